' Handles events of the unit statement form: it sorts the unit list by a clicked column, loads a
' unit when it is selected, closes an auxiliary list, highlights text fields on entry, shows help
' popups, prints statements and adds a subtotal row. Sorting keeps its state in the header texts
' themselves, whose last character is an arrow, and records the chosen order in HSortSpalte.
' Printing one or all units uses the form-level HRechNr and HDruckerName. Printing all units
' relies on selecting each list item, so that SubAbr4Woh1 loads that unit's data before each
' Print. Routines with a Try block report the routine name and last line label on any exception,
' then end the application.
Imports System.Drawing.Printing
Imports System.Windows.Forms

Partial Class H5PAbr4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sorts the unit list by the clicked column and marks its header with an arrow character,
    ''' using the header's last character as the current state. An ascending arrow switches the
    ''' header to the descending arrow. A descending arrow, or no arrow, switches it to ascending.
    ''' Example for column 1: a header without an arrow gets the ascending arrow appended and
    ''' HSortSpalte 1; the next click finds that arrow, sets HSortSpalte 37 and swaps in the
    ''' descending arrow.
    ''' </summary>
    Private Sub ListViewEhtNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick

4:
        Try

            ' Column 0 never sorts; the return comes before the resize below, so a click there
            ' changes nothing.
            If e.Column = 0 Then Return

            ' With more items than HListViewEhtNrMaxAnz, the list grows to its full height and is
            ' brought over neighbouring controls. This runs before the column check, so clicks on
            ' columns without a sort case also enlarge it.
            If Not ListViewEhtNr.Items.Count <= HListViewEhtNrMaxAnz Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ListViewEhtNr.BringToFront()
            End If

            ' HColTextOhneSortPfeil drops the last character and is used only when that character
            ' is an arrow; a header without an arrow gets one appended to its full text instead.
            HColTextGes = ListViewEhtNr.Columns(e.Column).Text
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, (Len(HColTextGes) - 1))
            HColZeichenRechts = Strings.Right(HColTextGes, 1)

10:         Select Case e.Column

                ' Each case sets HSortSpalte before assigning the sorter, because assigning
                ' ListViewItemSorter sorts the items at once. A new CompareByColumnA is created on
                ' every click, so that assignment also happens when a comparer is already set. The
                ' case that shows the ascending arrow uses the column index, and the descending
                ' case uses a code from 37 to 41.
                Case 1
                    ' === Spalte Einheit-Nr.
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 37
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:

                Case 4
                    ' === Spalte Einheit-Art
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 38
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
20:

                Case 5
                    ' === Spalte Mieter-Nachname, Familienname
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 39
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 5
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 5
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
30:

                Case 6
                    ' === Spalte Mieter-Nachname, Firmenname
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 40
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
32:

                ' Columns 8 and 9 break the pattern: the cases showing the ascending arrow use 42
                ' and 44, and the descending cases use 43 and 45, not the column index.
                Case 8
                    ' === Spalte Eigentümer-Nachname, Familienname
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 43
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 42
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 42
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
34:

                Case 9
                    ' === Spalte Eigentümer-Nachname, Firmenname
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 45
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 44
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 44
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
40:

                Case 10
                    ' === Spalte E-Mail-Adresse
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 41
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 10
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 10
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' Columns without a sort case leave the header texts and the item order unchanged.
                Case Else
                    Return

            End Select

            ' === Löschen aller Sort-Pfeile in den anderen Spalten
50:         For Z1 = 0 To ListViewEhtNr.Columns.Count - 1

                ' Every header, the clicked one included, loses a trailing arrow here. HColTextGes
                ' was built from the clicked header's old text before this loop and is written
                ' back afterwards. HSortSpalte1 and HSortSpalte2 hold the header text and its last
                ' character.
                HSortSpalte1 = ListViewEhtNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)                   ' === letztes Zeichen
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then 'löschen
                    HSortSpalte1 = Strings.Left(HSortSpalte1, (Len(HSortSpalte1) - 1))
                    ListViewEhtNr.Columns(Z1).Text = HSortSpalte1
                End If

            Next Z1

            ListViewEhtNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            ' Err.Erl gives the last numeric line label passed (4, 10, 12 and so on), which
            ' locates the failure in the message. After the message, FileClose closes all files
            ' opened with FileOpen, and End stops the whole application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNrColumnClick !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Each selection change reloads the unit's data through SubAbr4Woh1, and DruckenAbrA relies on
    ''' this to load each unit before printing it. ListView raises this event for deselection as
    ''' well as for selection.
    ''' </summary>
    Private Sub ListViewEhtNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
        Try
            SubAbr4Woh1()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNrSelected !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Closes the auxiliary list: it hides the list together with its button and label and clears
    ''' the items and label text, so the next opening starts empty.
    ''' </summary>
    Private Sub ButtonListViewZusEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonListViewZusEnde.Click
        ' === Ende der ListViewZus
        ButtonListViewZusEnde.Visible = False
        LblListViewZus.Visible = False
        LblListViewZus.Text = Nothing
        ListViewZus.Items.Clear()
        ListViewZus.Visible = False
    End Sub

    ''' <summary>
    ''' On entry, each text field is trimmed and takes the back colour of LblColorEnter on the
    ''' Haus6Start form, which serves as the shared highlight colour. The entry handlers that follow
    ''' do the same for their own fields.
    ''' </summary>
    Private Sub TxtAbr4IhrAnsprechZ1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4IhrAnsprechZ1.Enter
        TxtAbr4IhrAnsprechZ1.Text = Trim(TxtAbr4IhrAnsprechZ1.Text)
        TxtAbr4IhrAnsprechZ1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAbr4IhrAnsprechZ2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4IhrAnsprechZ2.Enter
        TxtAbr4IhrAnsprechZ2.Text = Trim(TxtAbr4IhrAnsprechZ2.Text)
        TxtAbr4IhrAnsprechZ2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAbr4IhrAnsprechZ3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4IhrAnsprechZ3.Enter
        TxtAbr4IhrAnsprechZ3.Text = Trim(TxtAbr4IhrAnsprechZ3.Text)
        TxtAbr4IhrAnsprechZ3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAbr4Z1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4Z1.Enter
        TxtAbr4Z1.Text = Trim(TxtAbr4Z1.Text)
        TxtAbr4Z1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAbr4Z2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4Z2.Enter
        TxtAbr4Z2.Text = Trim(TxtAbr4Z2.Text)
        TxtAbr4Z2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAbr4Z3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4Z3.Enter
        TxtAbr4Z3.Text = Trim(TxtAbr4Z3.Text)
        TxtAbr4Z3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAbr4Z4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4Z4.Enter
        TxtAbr4Z4.Text = Trim(TxtAbr4Z4.Text)
        TxtAbr4Z4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Help.ShowPopup shows the text as a popup window. PointToScreen turns the offset 10, 40
    ''' inside the group box into screen coordinates, so the popup appears over that box. The other
    ''' help labels work the same way with their own controls and offsets.
    ''' </summary>
    Private Sub LblGroupAbr4NeueVorausJNHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblGroupAbr4NeueVorausJNHilfe.Click
        Hilfe = "Die neuen monatl. Vorauszahlungen werden errechnet"
        Hilfe = Hilfe & vbCrLf & "und unter der Abrechnung gedruckt."
        Help.ShowPopup(Me, Hilfe, GroupAbr4NeueVorausJN.PointToScreen(New System.Drawing.Point(10, 40)))
    End Sub

    Private Sub LblGroupAbr4IhreZaehlerJNHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblGroupAbr4IhreZaehlerJNHilfe.Click
        Hilfe = "Die Zählerstände bei dieser Einheit werden "
        Hilfe = Hilfe & vbCrLf & "unter der Abrechnung angezeigt und gedruckt."
        Help.ShowPopup(Me, Hilfe, GroupAbr4IhreZaehlerJN.PointToScreen(New System.Drawing.Point(10, 40)))
    End Sub

    Private Sub LblGroupAbr4IhreEinzJNHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblGroupAbr4IhreEinzJNHilfe.Click
        Hilfe = "Diese Anzeige enthält alle Vorauszahlungen des "
        ' The text names the owner when HEhtEM is "E" and the tenant for any other value.
        If HEhtEM = "E" Then
            Hilfe = Hilfe & "Eigentümers."
        Else
            Hilfe = Hilfe & "Mieters."
        End If
        Help.ShowPopup(Me, Hilfe, GroupAbr4IhreEinzJN.PointToScreen(New System.Drawing.Point(10, 40)))
    End Sub

    Private Sub LblGroupAbr4LohnAntJNHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblGroupAbr4LohnAntJNHilfe.Click
        Hilfe = "Die Anzeige enthält die Lohnanteile für haushaltsnahe Beschäftigungen"
        Hilfe = Hilfe & vbCrLf & "und Dienstleistungen nach § 35a EStG."
        Help.ShowPopup(Me, Hilfe, GroupAbr4LohnAntJN.PointToScreen(New System.Drawing.Point(10, 40)))
    End Sub

    Private Sub LblTxtAbr4Z1Hilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblTxtAbr4Z1Hilfe.Click
        Hilfe = "Hier sind 4 Textzeilen unter der Abrechnung vorgesehen,"
        Hilfe = Hilfe & vbCrLf & "z. B. Zahlungstermine, Belegprüfung oder Rückfragen."
        Help.ShowPopup(Me, Hilfe, TxtAbr4Z1.PointToScreen(New System.Drawing.Point(400, 20)))
    End Sub

    ''' <summary>
    ''' Reads the invoice number field into HRechNr for the three print entries. IsNumeric also
    ''' accepts decimals, and CLng rounds them to the nearest even number, so "7.5" gives 8. A
    ''' text that is not numeric, or a number beyond the Long range (IsNumeric passes it, CLng
    ''' cannot convert it), is reported as a wrong number, and False is returned.
    ''' </summary>
    Private Function FunRechNrLesen() As Boolean
        If IsNumeric(TxtAbr4RechNr.Text) Then
            Try
                HRechNr = CLng(TxtAbr4RechNr.Text)
                Return True
            Catch exOv As OverflowException
            End Try
        End If
        ' This point is reached both when IsNumeric rejects the text and when CLng overflows.
        ' HRechNr then keeps its previous value, and the caller cancels the print.
        MsgBox("Rechnungs-Nr. falsch !", MsgBoxStyle.Information, HProgBez)
        Return False
    End Function

    ''' <summary>
    ''' Prints the statement of the currently loaded unit once. With invoice numbers switched on,
    ''' the number is read first, and an unreadable number stops the routine before the dialog
    ''' opens. With them off, HRechNr keeps its earlier value.
    ''' </summary>
    Private Sub DruckenAbr1_Click(sender As Object, e As EventArgs) Handles DruckenAbr1.Click
122:
        Try
            If RadioAbr4RechNrJ.Checked Then
                If Not FunRechNrLesen() Then Return
            End If

            PrintDialog1.AllowSelection = True
            PrintDialog1.AllowPrintToFile = False
            PrintDialog1.AllowSomePages = True

125:        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' Only the printer name is taken from the dialog and written into
                ' PrintDocumentNKAbr's own settings, and portrait orientation is forced for every
                ' print.
                HDruckerName = PrintDialog1.PrinterSettings.PrinterName
                PrintDialog1.Document = PrintDocumentNKAbr

                PrintDocumentNKAbr.PrinterSettings.PrinterName = HDruckerName
                PrintDocumentNKAbr.DefaultPageSettings.Landscape = False

                ' Print raises the document's print events, whose handlers draw the statement,
                ' before it returns.
                PrintDocumentNKAbr.Print()

            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".DruckenAbr1 !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Prints one statement per unit in list order, each with the next invoice number. Example: an
    ''' entered number 100 is lowered to 99 and raised by one before each print, so the first unit
    ''' gets 100 and the third gets 102.
    ''' </summary>
    Private Sub DruckenAbrA_Click(sender As Object, e As EventArgs) Handles DruckenAbrA.Click
23:
        Try
            If RadioAbr4RechNrJ.Checked Then
                If Not FunRechNrLesen() Then Return
                HRechNr = HRechNr - 1
            End If

            PrintDialog1.AllowSelection = True
            PrintDialog1.AllowPrintToFile = False
            PrintDialog1.AllowSomePages = True

            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                HDruckerName = PrintDialog1.PrinterSettings.PrinterName

                ' Item 0 is deselected first because setting Selected to True on an item that is
                ' already selected raises no SelectedIndexChanged, and the first unit's data would
                ' then not be loaded before its print. On an empty list nothing is printed.
                If ListViewEhtNr.Items.Count > 0 AndAlso ListViewEhtNr.Items(0).Selected = True Then ListViewEhtNr.Items(0).Selected = False

                For ZEht1 = 0 To ListViewEhtNr.Items.Count - 1

                    ' Selecting the item raises SelectedIndexChanged, which loads this unit
                    ' through SubAbr4Woh1 before the print below.
                    ListViewEhtNr.Items(ZEht1).Selected = True

                    ' With invoice numbers switched off, HRechNr still counts up from its earlier
                    ' value for each unit.
                    HRechNr = HRechNr + 1
                    PrintDialog1.Document = PrintDocumentNKAbr
                    PrintDocumentNKAbr.PrinterSettings.PrinterName = HDruckerName
                    PrintDocumentNKAbr.DefaultPageSettings.Landscape = False
                    PrintDocumentNKAbr.Print()

                Next ZEht1
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".DruckenAbrA !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Adds a grey subtotal row to ListViewNKAbr. The row is skipped when both the expense total
    ''' and the amount total are zero.
    ''' </summary>
    Private Sub SubAbr4ZwSumme()
        Try
            ' === ZwSumme
            If HWSuAbrAusgaben <> 0 Or HWSuAbrBetrag <> 0 Then
170:            LVItemNKAbr = ListViewNKAbr.Items.Add("Zwischensumme")
                LVItemNKAbr.BackColor = Color.WhiteSmoke
                LVItemNKAbr.ForeColor = Color.Black
                HNumD = HWSuAbrAusgaben
                ' The row fills eight cells: the label, the formatted expense total, the tax cell,
                ' the words split over two cells, an empty cell, the formatted amount total and a
                ' final empty cell. CStr(Nothing) adds a cell with no text.
                LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
                LVItemNKAbr.SubItems.Add(CStr(Nothing))                       ' === MWSt
174:            LVItemNKAbr.SubItems.Add("umlagefähige")
                LVItemNKAbr.SubItems.Add("Ausgaben")
                LVItemNKAbr.SubItems.Add(CStr(Nothing))
                HNumD = HWSuAbrBetrag
                LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
                LVItemNKAbr.SubItems.Add(CStr(Nothing))
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4ZwSumme !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
