' Builds list views for the settlement form and saves and prints its results: one list traces how
' the first reserve develops through the period, and another sums the settlement results into a
' single balance. The routines share state through form-wide H-variables rather than parameters,
' for example HAbr4RueckEnd1, HWSuAbrBetrag, HObjEM and the HAnzeigeRueck flags. Record access
' always opens a file, reads the record into those variables and closes it. Errors are reported
' with the last passed line label, and the application then terminates.
Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    Private Sub SubAbr4ZusRueck1Allg()

        Try
180:        LblListViewZus.Visible = True
            LblListViewZus.BringToFront()

            LblListViewZus.Text = "Entwicklung der " & Trim(HObjRueckBez1)

            ButtonListViewZusEnde.Visible = True
            ButtonListViewZusEnde.BringToFront()

            ListViewZus.Visible = True
            ListViewZus.BringToFront()

            ' The running end balance: the carried-forward start, plus both deposit sums, plus
            ' every matching payment amount added below.
            HAbr4RueckEnd1 = 0D

220:        ListViewZus.Columns.Clear()
            ' A zero-width first column holds the hidden sort key. The three opening rows leave it
            ' empty, booked payments get a day number, and the closing row gets HZwSortEndeString.
            ListViewZus.Columns.Add(Nothing, 0)
            ListViewZus.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("Buchungen", HW300, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("Betrag EUR", HW90, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(Space(3) & "Bankkonto", HW200, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("HAUS6-Konto", HW150, HorizontalAlignment.Left)
            ListViewZus.Items.Clear()
            ' The sorter is detached while rows are added and reattached at the end.
            ListViewZus.ListViewItemSorter = Nothing

230:        LVItemZus = ListViewZus.Items.Add(vbNullString)
            LVItemZus.SubItems.Add(HAbrVonDatumString)
            LVItemZus.SubItems.Add("Vortrag ")
            HNumD = HObjRueckAnf1
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HAbr4RueckEnd1 = HObjRueckAnf1
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

            LVItemZus = ListViewZus.Items.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add("Einzahlungen für Vorjahr ")
            HNumD = HEinzRueckSu1VorJ
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HAbr4RueckEnd1 = HAbr4RueckEnd1 + HEinzRueckSu1VorJ
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

            LVItemZus = ListViewZus.Items.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add("Einzahlungen für Abr-Jahr ")
            HNumD = HEinzRueckSu1AbrJ
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HAbr4RueckEnd1 = HAbr4RueckEnd1 + HEinzRueckSu1AbrJ
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

            ' Scans all 1000 slots of TAusR1234ZalSatzNr. A zero slot is empty and skipped, so
            ' gaps in the table are allowed.
            IndZalEnd = 1000
            For IndZalAnf = 1 To IndZalEnd
                HZalSatzNr = TAusR1234ZalSatzNr(IndZalAnf)
                If HZalSatzNr = 0 Then
                    Continue For
                End If
                ' Each record opens the payment file, reads the record into the HZal variables and
                ' closes the file before the next slot.
                SubZal6Open()
                SubZal6GetH()
                FileClose(DNr6Zal)
                HVKtoVer = TVKtoVer(HZalVKtoNr)
                ' Only payments whose account type from TVKtoVer is 41, 42 or 51 count toward this
                ' reserve. Every other payment is read but neither shown nor added.
                If HVKtoVer = 41 Or HVKtoVer = 42 Or HVKtoVer = 51 Then
                    ' The key is the number of days between HDate1900 and the payment date,
                    ' formatted by FunNumDru60, so chronological order follows from the key rather
                    ' than from the date text in column 1.
                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                    LVItemZus = ListViewZus.Items.Add(FunNumDru60(HNumI))
                    LVItemZus.SubItems.Add(HZalDat)
                    LVItemZus.SubItems.Add(Trim(HZalText1) & Space(2) & Trim(HZalText2) & Space(1) & Trim(HZalText3))
                    HNumD = HZalAus
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    ' Amounts are added with their stored sign. Example: start 1000.00, deposits
                    ' 200.00 and 300.00, and one matching payment of 150.00 give an end balance of
                    ' 1650.00.
                    HAbr4RueckEnd1 = HAbr4RueckEnd1 + HZalAus

                    HText2 = vbNullString
                    HBK = HZalBk
                    ' SubBkAkt16Teil4 takes its input from HBK and leaves the IBAN in HGewBkIBAN.
                    SubBkAkt16Teil4()
                    HText2 = HGewBkIBAN
                    ' The three leading spaces match the padded "Bankkonto" column header.
                    LVItemZus.SubItems.Add(Space(3) & HText2)

                    HText2 = vbNullString
                    HFunAnz1 = HZalVKtoNr
                    HText2 = FunAnz3N(HFunAnz1)
                    HText2 = HText2 & Space(2) & TVKtoKurz(HZalVKtoNr)
                    LVItemZus.SubItems.Add(HText2)

                End If

            Next IndZalAnf

            LVItemZus = ListViewZus.Items.Add(HZwSortEndeString)
            LVItemZus.BackColor = Color.Gainsboro
            LVItemZus.ForeColor = Color.Black
            LVItemZus.SubItems.Add(HAbrBisDatumString)
            LVItemZus.SubItems.Add("Endstand ")
            HNumD = HAbr4RueckEnd1
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

            HSortSpalte = 0
            ' Assigning a comparer to ListViewItemSorter makes the ListView sort at once.
            ' HSortSpalte is reset to 0 beforehand.
            ListViewZus.ListViewItemSorter = New CompareByColumnA

        Catch ex As Exception
            ' Err.Erl reports the last numeric line label passed (180, 220 or 230), which narrows
            ' down where the failure happened. FileClose() then closes all open files before End
            ' stops the program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4ZusRueck1Allg !" & vbNewLine &
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

    Private Sub SubAbr4ObjSpeichern()
        '================================================================================
        '
        ' Die Routine schreibt die Daten auf die Objektdatei.
        '
        '=================================================================================

700:
        Try
            ' Read-modify-write: the whole object record is loaded first, so fields this routine
            ' does not touch are written back unchanged by SubObj6PutH.
            SubObj6Open()
            SubObj6GetH()
            ' Only for HObjEM "E" are the four reserve sums and their Auft values stored. For any
            ' other value those fields keep what was read from the file.
            If HObjEM = "E" Then
                HObjR1AltBetr = HAbr2RueckSu1
                HObjR2AltBetr = HAbr2RueckSu2
                HObjR3AltBetr = HAbr2RueckSu3
                HObjR4AltBetr = HAbr2RueckSu4
                HObjR1AltVer = Convert.ToInt16(HRueckAuft1)
                HObjR2AltVer = Convert.ToInt16(HRueckAuft2)
                HObjR3AltVer = Convert.ToInt16(HRueckAuft3)
                HObjR4AltVer = Convert.ToInt16(HRueckAuft4)
            End If

            HObjTextAbrZ1 = TxtAbr4Z1.Text
            HObjTextAbrZ2 = TxtAbr4Z2.Text
            HObjTextAbrZ3 = TxtAbr4Z3.Text
            HObjTextAbrZ4 = TxtAbr4Z4.Text

            ' Stores whether the contact block is printed, taken from the radio button state.
            If RadioAbr4IhrAnsprechDruJ.Checked Then
                HObjIhrAnsprechDruJN = True
            Else
                HObjIhrAnsprechDruJN = False
            End If
            HObjIhrAnsprechZ1 = TxtAbr4IhrAnsprechZ1.Text
            HObjIhrAnsprechZ2 = TxtAbr4IhrAnsprechZ2.Text
            HObjIhrAnsprechZ3 = TxtAbr4IhrAnsprechZ3.Text

            ' Writes the modified record and closes the object file. Both must happen after all
            ' fields are set.
            SubObj6PutH()
            FileClose(DNr6Obj)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4ObjSpeichern !" & vbNewLine &
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

    Private Sub SubAbr4Hausgeld()

5:
        Try
            LblListViewHausgeld.Visible = True
            ListViewHausgeld.Visible = True

            HText2 = "Zusammenstellung der Abrechnungsergebnisse"
            LblListViewHausgeld.Text = HText2
            LblListViewHausgeld.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblListViewHausgeld.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            ' Two columns: a wide text column for the label and a right-aligned column for the
            ' amount.
            ListViewHausgeld.Columns.Clear()
            ListViewHausgeld.Columns.Add("Abrechnung", HW415, HorizontalAlignment.Left)
            ListViewHausgeld.Columns.Add("Betrag EUR", HW105, HorizontalAlignment.Right)
            ListViewHausgeld.Items.Clear()

10:         HWSuAbrBetrag = 0D

20:         LVItemHausgeld = ListViewHausgeld.Items.Add(HTextBkOderNkVoll & "abrechnung")
            ' LVItemEhtNr must already hold the selected row. Subitem 29 carries the main
            ' settlement result, and subitems 33 to 36 carry the four reserve results.
            HText1 = LVItemEhtNr.SubItems(29).Text
            ' Non-numeric text, for example an empty cell, gives a blank amount and adds nothing
            ' to the total.
            If IsNumeric(HText1) Then
                HNumD = CDec(HText1)
                LVItemHausgeld.SubItems.Add(FunNumDru72(HNumD))
                HWSuAbrBetrag = HWSuAbrBetrag + CDec(HText1)
            Else
                LVItemHausgeld.SubItems.Add(vbNullString)
            End If

            '==== Rück1

30:         If HAnzeigeRueck1 Then
                HText1 = "Abrechnung " & HObjRueckBez1
                LVItemHausgeld = ListViewHausgeld.Items.Add(HText1)
                HText1 = LVItemEhtNr.SubItems(33).Text
                If IsNumeric(HText1) Then
                    HNumD = CDec(HText1)
                    LVItemHausgeld.SubItems.Add(FunNumDru72(HNumD))
                    HWSuAbrBetrag = HWSuAbrBetrag + HNumD
                Else
                    LVItemHausgeld.SubItems.Add(vbNullString)
                End If
            End If

            '==== Rück2

50:         If HAnzeigeRueck2 Then
                HText1 = "Abrechnung " & HObjRueckBez2
                LVItemHausgeld = ListViewHausgeld.Items.Add(HText1)
                HText1 = LVItemEhtNr.SubItems(34).Text
                If IsNumeric(HText1) Then
                    HNumD = CDec(HText1)
                    LVItemHausgeld.SubItems.Add(FunNumDru72(HNumD))
                    HWSuAbrBetrag = HWSuAbrBetrag + HNumD
                Else
                    LVItemHausgeld.SubItems.Add(vbNullString)
                End If
            End If

            '==== Rück3

60:         If HAnzeigeRueck3 Then
                HText1 = "Abrechnung " & HObjRueckBez3
                LVItemHausgeld = ListViewHausgeld.Items.Add(HText1)
                HText1 = LVItemEhtNr.SubItems(35).Text
                If IsNumeric(HText1) Then
                    HNumD = CDec(HText1)
                    LVItemHausgeld.SubItems.Add(FunNumDru72(HNumD))
                    HWSuAbrBetrag = HWSuAbrBetrag + CDec(HText1)
                Else
                    LVItemHausgeld.SubItems.Add(vbNullString)
                End If
            End If

            '==== Rück4

            If HAnzeigeRueck4 Then
                HText1 = "Abrechnung " & HObjRueckBez4
                LVItemHausgeld = ListViewHausgeld.Items.Add(HText1)
                HText1 = LVItemEhtNr.SubItems(36).Text
                If IsNumeric(HText1) Then
                    HNumD = CDec(HText1)
                    LVItemHausgeld.SubItems.Add(FunNumDru72(HNumD))
                    HWSuAbrBetrag = HWSuAbrBetrag + HNumD
                Else
                    LVItemHausgeld.SubItems.Add(vbNullString)
                End If
            End If

            ' The sign of the total picks the label, and zero counts as a credit. Example: 120.50
            ' + (-300.00) = -179.50 gives "Nachzahlung" with -179.50.
            If HWSuAbrBetrag < 0 Then
                HText1 = "Nachzahlung"
            Else
                HText1 = "Guthaben"
            End If
            LVItemHausgeld = ListViewHausgeld.Items.Add(HText1)
            LVItemHausgeld.BackColor = Color.WhiteSmoke
            LVItemHausgeld.ForeColor = Color.Black
            HNumD = HWSuAbrBetrag
            LVItemHausgeld.SubItems.Add(FunNumDru72(HNumD))

            ' An empty row separates the summary from the rows SubAbr4AbschlussBankenEigent adds
            ' next.
            LVItemHausgeld = ListViewHausgeld.Items.Add(vbNullString)
            LVItemHausgeld.SubItems.Add(vbNullString)

80:         SubAbr4AbschlussBankenEigent()

        Catch ex As Exception
            ' On error this routine closes the form before End, instead of closing files.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4AbrHausgeld !" & vbNewLine &
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            Me.Close()
            End

        End Try

    End Sub

    Private Sub MnuAbr4ZusNeueVoraus_Click(sender As Object, e As EventArgs) Handles MnuAbr4ZusNeueVoraus.Click

        ' Unlike the other menu handlers, this one runs SubAbr4InternAlle before showing its
        ' overview.
        SubAbr4InternAlle()
        SubAbr4ZusNeueVoraus()

    End Sub

    Private Sub MnuAbr4ZusRueck1Allg_Click(sender As Object, e As EventArgs) Handles MnuAbr4ZusRueck1Allg.Click

        SubAbr4ZusRueck1Allg()

    End Sub

    Private Sub MnuAbr4ZusRueck2Allg_Click(sender As Object, e As EventArgs) Handles MnuAbr4ZusRueck2Allg.Click

        SubAbr4ZusRueck2Allg()

    End Sub

    Private Sub MnuAbr4ZusRueck3Allg_Click(sender As Object, e As EventArgs) Handles MnuAbr4ZusRueck3Allg.Click

        SubAbr4ZusRueck3Allg()

    End Sub

    Private Sub MnuAbr4ZusRueck4Allg_Click(sender As Object, e As EventArgs) Handles MnuAbr4ZusRueck4Allg.Click

        SubAbr4ZusRueck4Allg()

    End Sub

    Private Sub PrintDocumentNKAbr_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles PrintDocumentNKAbr.BeginPrint
        '=============================================================================
        '
        ' Programmaufruf vor dem Print.
        '
        '=============================================================================

120:
        Try
            ' Resets the page counter and every section flag and line counter at the start of each
            ' print job, so a repeated print does not continue from the previous job's state.
            SZ = 0

            HDruBlattkopf = True
            HDruHausgeldJN = False
            HDruNKAbrJN = False
            HDruRueck1 = False
            HDruRueck2 = False
            HDruRueck3 = False
            HDruRueck4 = False
            HDruIhreEinzJN = False
            HDruLohnAnt = False
            HDruZZHausgeld = 0
            HDruZZNKAbr = 0
            HDruZZRueck1 = 0
            HDruZZRueck2 = 0
            HDruZZRueck3 = 0
            HDruZZRueck4 = 0
            HDruZZIhreEinz = 0
            HDruZZLohnAnt = 0

            ' HObjEM decides the sections: "E" prints house money, the utility settlement and each
            ' reserve that is currently displayed, while "M" prints only the utility settlement.
            ' Any other value leaves these sections off.
            If HObjEM = "E" Then
                HDruHausgeldJN = True
                HDruNKAbrJN = True
                HDruRueck1 = HAnzeigeRueck1
                HDruRueck2 = HAnzeigeRueck2
                HDruRueck3 = HAnzeigeRueck3
                HDruRueck4 = HAnzeigeRueck4
            End If
            If HObjEM = "M" Then
                HDruNKAbrJN = True
            End If
            ' The deposit and wage-share sections follow their radio buttons regardless of HObjEM.
            If RadioAbr4IhreEinzJ.Checked Then HDruIhreEinzJN = True
            If RadioAbr4LohnAntJ.Checked Then HDruLohnAnt = True

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocumentNKAbr_BeginPrint !" & vbNewLine &
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

End Class
