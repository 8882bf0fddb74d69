' Two form routines live here: one totals the monthly rent inputs and works out the VAT contained
' in that total, the other deletes a selected recent payment and then refreshes the bank balance
' list. The first adds the three text boxes into Hilf1 and shows the sum, then takes the VAT rate
' from TVKtoMwStProz by HVKtoNr. The second reads the record number from the last list column,
' reads that Zal6 record into HSatz, closes the file and calls the deletion routine. Both routines
' show an error and end the program on any exception.
Partial Class H5PZahl
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Each amount box adds to the total only if it is numeric and also passes FunDecOk, so an
    ''' empty or invalid box counts as zero.
    ''' </summary>
    Private Sub SubZahlMSummeUndMwSt()
        '-----------------------------
23:     'H5PZahl.SubZahlMSummeUndMwSt
        Try
            Hilf1 = 0
            If IsNumeric(TxtZahlMKMiete.Text) = True AndAlso FunDecOk(TxtZahlMKMiete.Text) Then
                Hilf1 = Hilf1 + CDec(TxtZahlMKMiete.Text)
            End If
            If IsNumeric(TxtZahlMGSMiete.Text) = True AndAlso FunDecOk(TxtZahlMGSMiete.Text) Then
                Hilf1 = Hilf1 + CDec(TxtZahlMGSMiete.Text)
            End If
            If IsNumeric(TxtZahlMNK.Text) = True AndAlso FunDecOk(TxtZahlMNK.Text) Then
                Hilf1 = Hilf1 + CDec(TxtZahlMNK.Text)
            End If
            HNumD = Hilf1
            LblZahlMSummeBetr.Text = FunNumDru72(HNumD)

            ' An account number outside 1 to 99 leaves after the sum is shown, so the VAT label
            ' and box keep their earlier values.
            If HVKtoNr < 1 Or HVKtoNr > 99 Then
                Exit Sub
            End If
            If HEhtMGewerbeMwStJN = True Then
                HTVKtoMwStProz = TVKtoMwStProz(HVKtoNr)
                HNumD = HTVKtoMwStProz
                LblZahlMMwStBetr.Text = FunNumDru22(HNumD) + " % MwSt. EUR "
                ' The total is treated as gross, and the VAT contained in it is extracted: a total
                ' of 119 at 19 % gives 119 / 119 * 19 = 19.00.
                HNumD = Hilf1 / (100 + HTVKtoMwStProz) * HTVKtoMwStProz
                HNumD = Math.Round(HNumD, 2)
                TxtZahlMMwStBetr.Text = FunNumDru72(HNumD)
            Else
                HNumD = 0
                LblZahlMMwStBetr.Text = FunNumDru22(HNumD) + " % MwSt. EUR "
                TxtZahlMMwStBetr.Text = FunNumDru72(HNumD)
                ' The VAT box is disabled only in this branch and is not re-enabled in this
                ' routine.
                TxtZahlMMwStBetr.Enabled = False
            End If

        Catch ex As Exception
            'Programmabbruch
            '***************
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name + _
            ".SubZahlMSummeUndMwSt !" + vbNewLine + _
            "Fehlerzeile = " + CStr(Err.Erl)
            ' After the error is reported, all open files are closed and the program ends.
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


    Private Sub SubZahlLoe()
        '------------------
80:     'H5PZahl.SubZahlLoe
        Try
            ' Both guards return before anything is deleted, so the bank list is refreshed only
            ' after a deletion attempt.
            If ListViewZahlAlt.Items.Count = 0 Then
                MsgBox("Die Anzeige der letzten Zahlungen ist leer !", _
                       vbInformation, _
                       HProgBez)
                Exit Sub
            End If
            If ListViewZahlAlt.SelectedItems.Count = 0 Then
                MsgBox("keine Zahlung zum Löschen markiert !", _
                       vbInformation, _
                       HProgBez)
                Exit Sub
            End If
            For Each LVItemZahlAlt In ListViewZahlAlt.SelectedItems
                HText1 = LVItemZahlAlt.SubItems(0).Text + _
                         LVItemZahlAlt.SubItems(1).Text + _
                         " EUR" + vbNewLine + _
                         LVItemZahlAlt.SubItems(2).Text
                If MsgBox("markierte letzte Zahlung:" + vbNewLine + _
                          HText1 + vbNewLine + _
                          "löschen ?", _
                          vbQuestion + vbYesNo, _
                          HProgBez) = vbNo Then
                    ' Answering No leaves the whole routine, so the bank balances are not redrawn.
                    Exit Sub
                End If
                ' HSatz-Nr. aus dem Listeneintrag holen:
107:            HText1 = LVItemZahlAlt.SubItems(ListViewZahlAlt.Columns.Count - 1).Text
                ' A non-numeric last column skips the item without any message.
                If IsNumeric(HText1) = False Then
                    Continue For
                End If

                HZalSatzNr = CInt(HText1)

                ' The file is opened, the record is read into HSatz, and the file is closed before
                ' the deletion call.
                Call SubZal6Open()   'öffnen Zal6-Datei
                Call SubZal6GetH()   'Zal6-Satz in den HSatz einlesen
                FileClose(DNr6Zal)
                Call SubZAL61626364Loeschen()
137:            ListViewZahlAlt.Items(LVItemZahlAlt.Index).Remove()
                ' Only the first selected item is handled, even when several are marked.
                Exit For

            Next LVItemZahlAlt

            'aktuelle Kontosalden der Banken anzeigen:
            '****************************************
150:        LVItemBanken = ListViewBanken.Items(0)
            ' Rows 0 to 5 of the bank list get HBkAkt1 to HBkAkt6 in column 3, so the list needs
            ' at least six rows.
            HNumD = HBkAkt1
            LVItemBanken.SubItems(3).Text = FunNumDru72(HNumD)
            LVItemBanken = ListViewBanken.Items(1)
            HNumD = HBkAkt2
            LVItemBanken.SubItems(3).Text = FunNumDru72(HNumD)
            LVItemBanken = ListViewBanken.Items(2)
            HNumD = HBkAkt3
            LVItemBanken.SubItems(3).Text = FunNumDru72(HNumD)
            LVItemBanken = ListViewBanken.Items(3)
            HNumD = HBkAkt4
            LVItemBanken.SubItems(3).Text = FunNumDru72(HNumD)
            LVItemBanken = ListViewBanken.Items(4)
            HNumD = HBkAkt5
            LVItemBanken.SubItems(3).Text = FunNumDru72(HNumD)
            LVItemBanken = ListViewBanken.Items(5)
            HNumD = HBkAkt6
            LVItemBanken.SubItems(3).Text = FunNumDru72(HNumD)


        Catch ex As Exception
            'Programmabbruch
            '***************
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name + _
            ".SubZahlLoe!" + vbNewLine + _
            "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
End Class
