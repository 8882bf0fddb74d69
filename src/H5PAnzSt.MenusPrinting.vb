Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
Partial Friend Class H5PAnzSt
    Inherits System.Windows.Forms.Form

    ' Print fonts of one job, taken from Haus6Start's print labels on each page.
    Private HDruFont, HDruFontBold As System.Drawing.Font

#Region "Anzeige"
    ''' <summary>
    ''' Marks the chosen house with "►" and builds the checked report for it again.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
10:     Try
            ' The event also fires while the old selection is being cleared. With nothing
            ' selected, the markers and the report are left as they are until the new item is
            ' selected.
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
            ' The loop variable is the shared field LVItemObjNr, so after the loop it points at
            ' the last row, not at the selected one. SubAnzStLeerstand assigns it again before
            ' reading it.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    ' Every unselected row loses its marker, so only the selected house shows "►"
                    ' in column 0, the column the header click ignores.
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next
            ' Column 3 holds E/M: a rental house shows the tenant choices, a condominium the owner
            ' and attendance choices, which stand in the same place.
            HText1 = ListViewObjNr.SelectedItems(0).SubItems(3).Text
            ' A value other than "M" or "E" hides all eight buttons. Hiding a button does not
            ' uncheck it, so SubAnzStAnzeigeNeu still runs the report of a checked button that has
            ' just been hidden.
            RadioAnzStMieterBetr.Visible = (HText1 = "M")
            RadioAnzStMieterStaMieten.Visible = (HText1 = "M")
            RadioAnzStMieterAkt.Visible = (HText1 = "M")
            RadioAnzStMieterAlle.Visible = (HText1 = "M")
            RadioAnzStAnwesenheitKurz.Visible = (HText1 = "E")
            RadioAnzStAnwesenheitLang.Visible = (HText1 = "E")
            RadioAnzStEigentuemerKurz.Visible = (HText1 = "E")
            RadioAnzStEigentuemerLang.Visible = (HText1 = "E")
            ' The report of the checked button is built again. SubAnzStLeerstand, for one, walks
            ' every row of ListViewObjNr and not only the selected house, so its result does not
            ' depend on which row was chosen.
            SubAnzStAnzeigeNeu()
        Catch ex As Exception
            ' The only label in this method is 10, so Erl can only point to the start of the Try
            ' and tells which routine failed, not which step.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose() with no argument closes every file opened with FileOpen. End then stops
            ' the whole program, so no file stays open behind it.
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Runs the report of the checked option button; with none checked the list stays empty.
    ''' </summary>
    Private Sub SubAnzStAnzeigeNeu()
        ' Each check is its own If, not ElseIf, so every checked button runs its report, in the
        ' order written here.
        If RadioAnzStEigentuemerKurz.Checked Then SubAnzStEigentuemerKurz()
        If RadioAnzStEigentuemerLang.Checked Then SubAnzStEigentuemerLang()
        If RadioAnzStAnwesenheitKurz.Checked Then SubAnzStAnwesenheitKurz()
        If RadioAnzStAnwesenheitLang.Checked Then SubAnzStAnwesenheitLang()
        ' The current-tenant and the all-tenant buttons both lead to SubAnzStMieterAktAlle.
        If RadioAnzStMieterAkt.Checked Or RadioAnzStMieterAlle.Checked Then SubAnzStMieterAktAlle()
        If RadioAnzStMieterBetr.Checked Then SubAnzStMieterBetr()
        If RadioAnzStMieterStaMieten.Checked Then SubAnzStMieterStaMieten()
        If RadioAnzStLeerstand.Checked Then SubAnzStLeerstand()
        If RadioAnzStAlleObj.Checked Then SubAnzStAlleObj()
        If RadioAnzStBankkonten.Checked Then SubAnzStBankkonten()
    End Sub

    ''' <summary>
    ''' Sorts the house list by the clicked header, as in the other forms: the arrow toggles
    ''' between up and down and only the clicked header keeps it.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            ' Column 0 only carries the "►" marker, so clicking its header neither sorts nor
            ' changes any arrow.
            If e.Column = 0 Then Exit Sub
6:          HColTextGes = ListViewObjNr.Columns(e.Column).Text
            ' The text without its last character is only used below when that last character is
            ' an arrow.
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
            HColZeichenRechts = Strings.Right(HColTextGes, 1)
10:         Select Case e.Column
                Case 1
                    ' With no arrow or a descending arrow, the rows sort by column 1. With an
                    ' ascending arrow they sort by key column 6. For example, a first click on the
                    ' header sorts by 1 and adds the ascending arrow, a second sorts by 6 and
                    ' shows the descending arrow, and a third returns to 1.
                    HSortSpalte = If(HColZeichenRechts = HPfeilSortAuf, 6, 1)
                Case 2
                    ' Column 2 sorts through hidden key columns, 19 for ascending and 11 for
                    ' descending. ListViewObjNr must therefore have at least 20 columns copied
                    ' from the start screen's list.
                    HSortSpalte = If(HColZeichenRechts = HPfeilSortAuf, 11, 19)
                Case 3
                    ' Column 3 sorts by its own text for ascending and by hidden key column 14 for
                    ' descending.
                    HSortSpalte = If(HColZeichenRechts = HPfeilSortAuf, 14, 3)
                Case Else
                    ' Any other column leaves both the sorter and the header texts unchanged.
                    Exit Sub
            End Select
            ' The rows are reordered at once by column HSortSpalte, before any header text
            ' changes, so HSortSpalte has to be set first.
            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
            ' Ascending turns into descending and descending into ascending. A header with no
            ' arrow gets the ascending arrow added to its full text.
            Select Case HColZeichenRechts
                Case HPfeilSortAuf
                    HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                Case HPfeilSortAb
                    HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                Case Else
                    HColTextGes = HColTextGes & HPfeilSortAuf
            End Select
20:         For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    ListViewObjNr.Columns(Z1).Text = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                End If
            Next Z1
            ListViewObjNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            ' Erl here reports the last label passed: 6, 10 or 20.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ' Each report is built when its button becomes checked, not when it loses the check.
    Private Sub RadioAnzStEigentuemerKurz_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStEigentuemerKurz.CheckedChanged
        If RadioAnzStEigentuemerKurz.Checked Then SubAnzStEigentuemerKurz()
    End Sub
    Private Sub RadioAnzStEigentuemerLang_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStEigentuemerLang.CheckedChanged
        If RadioAnzStEigentuemerLang.Checked Then SubAnzStEigentuemerLang()
    End Sub
    Private Sub RadioAnzStAnwesenheitKurz_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStAnwesenheitKurz.CheckedChanged
        If RadioAnzStAnwesenheitKurz.Checked Then SubAnzStAnwesenheitKurz()
    End Sub
    Private Sub RadioAnzStAnwesenheitLang_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStAnwesenheitLang.CheckedChanged
        If RadioAnzStAnwesenheitLang.Checked Then SubAnzStAnwesenheitLang()
    End Sub
    Private Sub RadioAnzStMieterAkt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterAkt.CheckedChanged
        If RadioAnzStMieterAkt.Checked Then SubAnzStMieterAktAlle()
    End Sub
    Private Sub RadioAnzStMieterBetr_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterBetr.CheckedChanged
        If RadioAnzStMieterBetr.Checked Then SubAnzStMieterBetr()
    End Sub
    Private Sub RadioAnzStMieterStaMieten_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterStaMieten.CheckedChanged
        If RadioAnzStMieterStaMieten.Checked Then SubAnzStMieterStaMieten()
    End Sub
    ''' <summary>
    ''' Checking the vacancy button rebuilds the vacancy list for all houses in ListViewObjNr.
    ''' </summary>
    Private Sub RadioAnzStLeerstand_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStLeerstand.CheckedChanged
        If RadioAnzStLeerstand.Checked Then SubAnzStLeerstand()
    End Sub
    Private Sub RadioAnzStAlleObj_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStAlleObj.CheckedChanged
        If RadioAnzStAlleObj.Checked Then SubAnzStAlleObj()
    End Sub

    ''' <summary>
    ''' The share group for the attendance list only marks the choice; the attendance list checks
    ''' GA1 itself when none is chosen, and ButtonAnzStEigentuemerAnzNeu builds it with the choice.
    ''' </summary>
    Private Sub RadioAnzStEigentuemerGA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStEigentuemerGA1.CheckedChanged, RadioAnzStEigentuemerGA2.CheckedChanged, RadioAnzStEigentuemerGA3.CheckedChanged, RadioAnzStEigentuemerGA4.CheckedChanged, RadioAnzStEigentuemerGA5.CheckedChanged
        ' Only the five share buttons are wired to this handler, so sender is always a
        ' RadioButton. CheckedChanged fires on the button that gains the check and on the one that
        ' loses it, so both colours are updated.
        With CType(sender, RadioButton)
            .BackColor = If(.Checked, Haus6Start.LblColorEnter.BackColor, Haus6Start.LblColorLeave.BackColor)
        End With
    End Sub

    Private Sub ButtonAnzStEigentuemerAnzNeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzStEigentuemerAnzNeu.Click
        ' Only the two attendance lists are rebuilt. With any other report checked, the click does
        ' nothing; SubAnzStLeerstand also hides this button.
        If RadioAnzStAnwesenheitKurz.Checked Then SubAnzStAnwesenheitKurz()
        If RadioAnzStAnwesenheitLang.Checked Then SubAnzStAnwesenheitLang()
    End Sub
    Private Sub ButtonAnzStEigentuemerAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzStEigentuemerAnzNeu.MouseEnter
        ' The button takes the start screen's highlight colour while the mouse is over it, and the
        ' normal colour again on leaving.
        ButtonAnzStEigentuemerAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonAnzStEigentuemerAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzStEigentuemerAnzNeu.MouseLeave
        ButtonAnzStEigentuemerAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAnzStAnwesenheitOrtDatum_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAnzStAnwesenheitOrtDatum.Enter
        TxtAnzStAnwesenheitOrtDatum.BackColor = Haus6Start.LblColorEnter.BackColor
        ' Leading and trailing blanks are removed when the field is entered. The trimmed text is
        ' what PrintPage later prints under the title.
        TxtAnzStAnwesenheitOrtDatum.Text = Trim(TxtAnzStAnwesenheitOrtDatum.Text)
    End Sub
#End Region

#Region "Drucken"
    Private Sub SeiteEinrichten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        ' Page settings are applied to PrintDocument1, so the preview and the print both use them.
        SubSeiteEinrichten(PageSetupDialog1, PrintDocument1)
    End Sub

    Private Sub Druckerschrift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
        ' HComDia1 "DS" lets H5PComDia1 choose the printer font.
        HComDia1 = "DS"
        ' PrintPage builds its fonts anew from Haus6Start's print labels on every page, so a font
        ' chosen there is picked up by the next page printed.
        H5PComDia1.Show()
    End Sub

    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
        ' The preview renders the job through BeginPrint and PrintPage. Printing after the preview
        ' runs BeginPrint again, so page numbers and rows start over.
        PrintPreviewDialog1.Document = PrintDocument1
        ' The preview window is placed at 10,10 with the size HW900 by HH540.
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
        If PrintPreviewDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' BeginPrint resets HDruZ2 as well, so a job always begins with the first row.
            HDruZ2 = 0
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub Drucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drucken.Click
112:    Try
            PrintDialog1.Document = PrintDocument1
            ' The dialog also offers printing to a file and a page range, on top of the printer
            ' choice.
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = True
            If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                HDruZ2 = 0
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Once per job: page count and the first row to print start again.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' SZ is the page number printed under the date, and HDruZ2 the index of the first row for
        ' the next page. Both start again for each job, preview or print.
        SZ = 0
        HDruZ2 = 0
    End Sub

    ''' <summary>
    ''' Prints the manager's address, the report title HTextUeb1 (with place and date for the
    ''' attendance list), the headers and the rows of ListViewAnzeige; columns of width 0 hold sort
    ''' keys and are left out. Each column gets its share of the list width on the sheet.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
500:    Try
            ' The method returns before anything is drawn. HasMorePages stays False, so the job
            ' ends with this page.
            If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            ' The sheet is set to portrait on every page before SubDruVorbereitung runs. The
            ' header below starts at XPos and YPos as they stand after that call.
            PrintDocument1.DefaultPageSettings.Landscape = False
            HDruckenLandscape = False
            SubDruVorbereitung()
            ' With millimetres as the page unit, the 110 for the right address column, the line
            ' heights and the pen widths 0.3 and 0.4 are all in millimetres.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter
            ' HDruLVWeite sums the widths of columns 1 and up; hidden key columns add 0.
            ' SubAnzStDruZeile divides by this sum to share the sheet width among the shown
            ' columns.
            HDruLVWeite = 0
            For Z1 = 1 To ListViewAnzeige.Columns.Count - 1
                HDruLVWeite = HDruLVWeite + ListViewAnzeige.Columns(Z1).Width
            Next
            ' New fonts are made on each page and disposed before the page ends, on both the
            ' page-break path and the last page.
            HDruFontBold = New System.Drawing.Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
            HDruFont = New System.Drawing.Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)
            Dim StiftD3 As New Pen(Color.Black, 0.3), StiftD4 As New Pen(Color.Black, 0.4)
            ' Four address lines are printed, names on the left at XPos and place, street, phone
            ' and e-mail at 110 mm. A gap of three rows follows before the title.
            e.Graphics.DrawString(HAnwName1, HDruFont, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, HDruFont, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName2, HDruFont, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwStr, HDruFont, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName3, HDruFont, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwTel, HDruFont, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName4, HDruFont, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwEMail, HDruFont, Brushes.Black, 110, YPos)
            YPos = YPos + 3 * HDruZeilenhoehe
            ' The title is centred between the left margin and the date column and underlined.
            HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, HDruFontBold, 0, StringFormat.GenericTypographic).Width
            ' "\" rounds both operands to whole numbers and drops the remainder. For example, a
            ' date column at 150, a margin of 20 and a title 60 wide give (150 + 20 - 60) \ 2 =
            ' 55.
            XPos = (XPosDatumSeite + HSysDruRandLinks - HDruStriWeite) \ 2
            XPos1 = XPos
            e.Graphics.DrawString(HTextUeb1, HDruFontBold, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, HDruFont, Brushes.Black, XPosDatumSeite, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftD4, XPos1, YPos, XPos1 + HDruStriWeite, YPos)
            ' SZ counts pages within the job and is printed on the underline row, below the date.
            SZ = SZ + 1
            e.Graphics.DrawString("Seite " & SZ, HDruFont, Brushes.Black, XPosDatumSeite, YPos)
            ' The place and date line is printed only while its text box is visible.
            ' SubAnzStLeerstand hides it, so the vacancy list never prints it.
            If TxtAnzStAnwesenheitOrtDatum.Visible Then
                YPos = YPos + HDruZeilenhoehe
                e.Graphics.DrawString(TxtAnzStAnwesenheitOrtDatum.Text, HDruFont, Brushes.Black, XPos1, YPos)
            End If
510:        XPos = HSysDruRandLinks
            YPos = YPos + 2 * HDruZeilenhoehe
            e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos + 0.5
            ' Passing Nothing makes SubAnzStDruZeile print the column headers instead of a row.
            SubAnzStDruZeile(e, Nothing)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftD3, HSysDruRandLinks, YPos, HSysDruRandLinks + HDruBlattWeiteGes, YPos)
            ' YPos is set back one row height, so the loop's first step puts the first row 0.5 mm
            ' below the header line. With a row height of 5 and the line at 80, YPos becomes 75.5
            ' and then 80.5.
            YPos = YPos + 0.5 - HDruZeilenhoehe
530:        For HDruZ1 = HDruZ2 To ListViewAnzeige.Items.Count - 1
                YPos = YPos + HDruZeilenhoehe
                ' The row that does not fit any more starts the next page.
                If YPos > (HDruBlattHoeheGes - HDruZeilenhoehe) Then
                    e.HasMorePages = True
                    ' The row that did not fit is stored, so the next PrintPage call starts its
                    ' loop there. The fonts and pens are freed because the next page makes its
                    ' own.
                    HDruZ2 = HDruZ1
                    HDruFontBold.Dispose() : HDruFont.Dispose() : StiftD3.Dispose() : StiftD4.Dispose()
                    Exit Sub
                End If
                SubAnzStDruZeile(e, ListViewAnzeige.Items(HDruZ1))
            Next
            ' After the last row the start index returns to 0, so a new print begins with the
            ' first row.
            HDruZ2 = 0
            HDruFontBold.Dispose() : HDruFont.Dispose() : StiftD3.Dispose() : StiftD4.Dispose()
        Catch ex As Exception
            ' Erl reports the last label passed: 500, 510 or 530.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1PrintPage !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Prints one line at YPos: the column headers when Zeile is Nothing, else the row's cells;
    ''' right-aligned columns end at the right edge of their field.
    ''' </summary>
    Private Sub SubAnzStDruZeile(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal Zeile As ListViewItem)
        ' XPos, Z1, HText1 and SF are shared fields. The caller's row loop uses HDruZ1, so this
        ' inner loop can reuse Z1.
        XPos = HSysDruRandLinks
        For Z1 = 1 To ListViewAnzeige.Columns.Count - 1
            ' Column 0 and every column of width 0 are skipped, and they take no space on the
            ' sheet.
            If ListViewAnzeige.Columns(Z1).Width = 0 Then Continue For
            If Zeile Is Nothing Then
                HText1 = ListViewAnzeige.Columns(Z1).Text
            ElseIf Z1 < Zeile.SubItems.Count Then
                HText1 = Zeile.SubItems(Z1).Text
            Else
                HText1 = vbNullString
            End If
            ' Each field gets the same share of the sheet width as its column has of the list
            ' width. For example, with list width 300 and sheet width 180, a column 75 wide gets
            ' 75 * 180 / 300 = 45 mm.
            HDruFeldWeite = ListViewAnzeige.Columns(Z1).Width * HDruBlattWeiteGes / HDruLVWeite
            If ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                SF = New StringFormat With {.Alignment = StringAlignment.Far}
                ' With Far alignment, the point given is the text's right end, so right-aligned
                ' values end at the field's right edge.
                e.Graphics.DrawString(HText1, HDruFont, Brushes.Black, XPos + HDruFeldWeite, YPos, SF)
            Else
                SF = New StringFormat With {.Alignment = StringAlignment.Near}
                e.Graphics.DrawString(HText1, HDruFont, Brushes.Black, XPos, YPos, SF)
            End If
            ' A new StringFormat is made for each cell and freed right after it is drawn.
            SF.Dispose()
            XPos = XPos + HDruFeldWeite
        Next
    End Sub
#End Region

#Region "Menü"
    ''' <summary>
    ''' The forms of these menus need a saved house; without one a message names the only call
    ''' possible and True is returned.
    ''' </summary>
    Private Function FunKeinHaus() As Boolean
        ' Only the start screen's house list decides, not this form's copy of it.
        If Haus6Start.ListViewObjNr.Items.Count > 0 Then Return False
        MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Return True
    End Function

    Private Sub MnuStAnz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStAnz.Click
        ' This form is the report module already.
        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub

    Private Sub MnuStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStObj.Click
        ' Every file opened with FileOpen is closed and this form is closed before the target form
        ' is shown. The same steps repeat in each menu handler below.
        FileClose()
        Me.Close()
        H5PObj1.Show()
    End Sub

    Private Sub MnuStAnw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        H5PAnw.Show()
    End Sub

    Private Sub MnuStTermigO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStTermigO.Click
        FileClose()
        Me.Close()
        H5PTermigO.Show()
    End Sub

    Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click
        FileClose()
        Me.Close()
        H5PSolla.Show()
    End Sub

    Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click
        FileClose()
        Me.Close()
        H5PSollO.Show()
    End Sub

    Private Sub MnuBuchSollm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollm.Click
        FileClose()
        Me.Close()
        H5PSollm.Show()
    End Sub

    Private Sub MnuBuchSollKaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
        FileClose()
        Me.Close()
        H5PSollKaut.Show()
    End Sub

    Private Sub MnuBuchZahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Me.Close()
        H5PZahl.Show()
    End Sub

    Private Sub MnuBuchLoe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Me.Close()
        H5PBuLoe.Show()
    End Sub

    Private Sub MnuAusJour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusJour.Click
        FileClose()
        Me.Close()
        H5PJour.Show()
    End Sub

    Private Sub MnuAusEinzM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusEinzM.Click
        FileClose()
        Me.Close()
        H5PEinzM.Show()
    End Sub

    Private Sub MnuAusEinzE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusEinzE.Click
        FileClose()
        Me.Close()
        H5PEinzE.Show()
    End Sub

    Private Sub MnuAusAusl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusAusl.Click
        FileClose()
        Me.Close()
        H5PAusl.Show()
    End Sub

    Private Sub MnuAusKaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusKaut.Click
        FileClose()
        Me.Close()
        H5PKaut.Show()
    End Sub

    Private Sub MnuAusObjAu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Me.Close()
        H5PObjAu.Show()
    End Sub

    Private Sub MnuAusEinUeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Me.Close()
        H5PEinUeb.Show()
    End Sub

    Private Sub MnuAusVorSt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Me.Close()
        H5PVorSt.Show()
    End Sub

    Private Sub MnuAusMwSt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusMwSt.Click
        FileClose()
        Me.Close()
        H5PMwSt.Show()
    End Sub

    Private Sub MnuAusKonto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusKonto.Click
        FileClose()
        Me.Close()
        H5PKonto.Show()
    End Sub

    Private Sub MnuAusSaldogO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusSaldogO.Click
        FileClose()
        Me.Close()
        H5PSaldogO.Show()
    End Sub

    Private Sub MnuAusSaldoaO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusSaldoaO.Click
        FileClose()
        Me.Close()
        H5PSaldoaO.Show()
    End Sub

    Private Sub MnuAusMahn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusMahn.Click
        FileClose()
        Me.Close()
        H5PMahn.Show()
    End Sub

    Private Sub MnuAbrManA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Me.Close()
        H5PManA.Show()
    End Sub

    Private Sub MnuAbrWPla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbrWPla.Click
        FileClose()
        Me.Close()
        H5PWPla1.Show()
    End Sub

    Private Sub MnuSichSich2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Me.Close()
        H5PSich2.Show()
    End Sub

    Private Sub MnuStVKto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStVKto.Click
        ' Without a saved house the handler returns after the message, and this form stays open.
        If FunKeinHaus() Then Exit Sub
        FileClose()
        Me.Close()
        H5PVKto1.Show()
    End Sub

    Private Sub MnuStEht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStEht.Click
        If FunKeinHaus() Then Exit Sub
        FileClose()
        Me.Close()
        H5PEht1.Show()
    End Sub

    Private Sub MnuStWordgO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStWordgO.Click
        If FunKeinHaus() Then Exit Sub
        FileClose()
        Me.Close()
        H5PWordgO.Show()
    End Sub

    Private Sub MnuAbrAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbrAbr.Click
        If FunKeinHaus() Then Exit Sub
        FileClose()
        Me.Close()
        H5PAbr1.Show()
    End Sub

    Private Sub MnuSichSich1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSichSich1.Click
        If FunKeinHaus() Then Exit Sub
        FileClose()
        Me.Close()
        H5PSich1.Show()
    End Sub

    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click
        ' The result is not used. Clicking the menu heading only shows the warning, while its
        ' items open their forms without this check.
        FunKeinHaus()
    End Sub

    Private Sub MnuAus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAus.Click
        FunKeinHaus()
    End Sub

    Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click
        FunKeinHaus()
    End Sub
#End Region
End Class
