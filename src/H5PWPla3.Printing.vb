' Prints a portrait "Wirtschaftsplan" from the form's two list views, and handles account
' selection, help popups and the exit menu. The PrintPage handler draws a header with address
' fields, a centred and underlined title with the date and page number, and the object line. It
' then draws the selected account's text, the sum line, and the columns and rows of ListViewEhtNr
' scaled to the page width. Paging relies on shared fields: HDruZ2 holds the row where the next
' page resumes, SZ counts pages, and XPos/YPos carry the drawing position between steps. Selecting
' an account shows its sum from TVKtoWPla and calls SubListViewEhtNrFuellen, which refills the
' rows that printing reads. Both handlers report errors with the numeric line labels through
' Err.Erl, close all files and end the program.
Imports System.Drawing.Printing

Partial Friend Class H5PWPla3
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------------------------PrintDocument1
    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Try
100:
            ' With no rows, the handler leaves HasMorePages False, so the job ends on this page
            ' with nothing drawn.
            If ListViewEhtNr.Items.Count = 0 Then
                MsgBox("Keine Zeilen zum Druck vorhanden !", vbInformation, HProgBez)
                Exit Sub
            End If
            '======================================================================================================================
            'Wirtschaftsplan
            PrintDocument1.DefaultPageSettings.Landscape = False ' Hochformat
            HDruckenLandscape = False
            SubDruVorbereitung()
            ' From here on, every coordinate, width and pen thickness is in millimetres: pen 0.3
            ' draws a 0.3 mm line and 110 means 110 mm from the page edge.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter
            HDruFeldWeite = 0

            ' The fonts copy the name, size and style of two labels on Haus6Start, so the print
            ' fonts follow those labels. They and the pens are disposed on both normal exits: the
            ' page break and the end of the rows.
            Dim Fontcell_Bold As New System.Drawing.Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
            Dim Fontcell As New System.Drawing.Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)
            Dim StiftD3 As New Pen(Color.Black, 0.3), StiftD4 As New Pen(Color.Black, 0.4)

            ' Each header line has two columns: the name fields at the current XPos and the
            ' address fields at a fixed 110 mm.
            e.Graphics.DrawString(HAnwName1, Fontcell, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, Fontcell, Brushes.Black, 110, YPos)

            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName2, Fontcell, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwStr, Fontcell, Brushes.Black, 110, YPos)

            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName3, Fontcell, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwTel, Fontcell, Brushes.Black, 110, YPos)

            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName4, Fontcell, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwEMail, Fontcell, Brushes.Black, 110, YPos)

            HTextUeb1 = "Wirtschaftsplan für die Monate " & HWPlaAbMoVonString & " bis " & HWPlaAbMoBisString

            YPos = YPos + HDruZeilenhoehe * 3
            ' Überschrift zentriert
            XPos = CLng(XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUeb1, Fontcell_Bold, 0, StringFormat.GenericTypographic).Width) \ 2
            ' XPos1 keeps the title's start so the underline below begins at the same point.
            XPos1 = XPos
            e.Graphics.DrawString(HTextUeb1, Fontcell_Bold, Brushes.Black, XPos, YPos)
            XPos = XPosDatumSeite
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, Fontcell, Brushes.Black, XPos, YPos)


            'Überschrift unterstreichen
            HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, Fontcell_Bold, 0, StringFormat.GenericTypographic).Width
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftD4, XPos1, YPos, XPos1 + HDruStriWeite, YPos)
            XPos = XPosDatumSeite
            ' SZ is only incremented here and is not reset in this handler, so each page call
            ' raises the printed page number by one.
            SZ = SZ + 1
            e.Graphics.DrawString("Seite " & SZ, Fontcell, Brushes.Black, XPos, YPos)
            YPos = YPos + 0.4
            'Objekt-Nr
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString("Haus Nr. " & H6ObjNr & Space(1) & HObjPLZ & Space(1) & Trim(HObjOrt) & Space(1) & Trim(HObjStr), Fontcell, Brushes.Black, XPos, YPos)

            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)

            YPos = YPos + 1
            ' HTextUeb1 is rebuilt for each selected account from subitems 1 to 3, each followed
            ' by two spaces.
            For Each LVItemVKtoNr In ListViewVKtoNr.SelectedItems
                HTextUeb1 = vbNullString
                For Z2 = 1 To 3
                    HTextUeb1 = HTextUeb1 & LVItemVKtoNr.SubItems(Z2).Text & Space(2)
                Next Z2
            Next
            e.Graphics.DrawString(HTextUeb1, Fontcell, Brushes.Black, XPos, YPos)

            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)

            YPos = YPos + 1
            'Zeile Su 
            HText1 = LblWPla3Su.Text & LblWPla3Bereits.Text & LblWPla3Rest.Text
            e.Graphics.DrawString(HText1, Fontcell, Brushes.Black, XPos, YPos)


            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)

            YPos = YPos + 1
            'ListViewEhtNr
            HDruLVWeite = 0
            ' Column 0 is left out. The total width of the other columns is the base for scaling
            ' each column to the printable width.
            For Z1 = 1 To ListViewEhtNr.Columns.Count - 1

                HDruLVWeite = HDruLVWeite + ListViewEhtNr.Columns(Z1).Width
            Next Z1

150:
            XPos = HSysDruRandLinks
            For Z1 = 1 To ListViewEhtNr.Columns.Count - 1

                HText1 = ListViewEhtNr.Columns(Z1).Text
                ' A column's print width is its share of the list width times HDruBlattWeiteGes,
                ' reduced to 90 %. Example: 100 px of 500 px on 180 mm gives 100*100/500*1.8 = 36
                ' mm, then 32.4 mm.
                HDruFeldWeite = CInt(ListViewEhtNr.Columns(Z1).Width * 100) / HDruLVWeite * (HDruBlattWeiteGes / 100)
                HDruFeldWeite = HDruFeldWeite * 0.9
                ' Right-aligned columns are drawn with StringAlignment.Far at the field's right
                ' edge, so the text ends there.
                If ListViewEhtNr.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                    SF = New StringFormat
                    'Textausrichtung bei Drucken rechtsbündig
                    SF.Alignment = StringAlignment.Far
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, Fontcell, Brushes.Black, XPos1, YPos, SF)
                Else
                    SF = New StringFormat
                    SF.Alignment = StringAlignment.Near

                    e.Graphics.DrawString(HText1, Fontcell, Brushes.Black, XPos, YPos, SF)
                End If
                SF.Dispose()
                XPos = XPos + HDruFeldWeite
            Next Z1

            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)

            ' The row loop adds a line height before each row, so stepping back one line and
            ' adding 0.5 places the first row 0.5 mm below the heading rule.
            YPos = YPos - HDruZeilenhoehe
            YPos = YPos + 0.5
            ' Rows resume at HDruZ2, which is 0 on the first page.
            For HDruZ1 = HDruZ2 To ListViewEhtNr.Items.Count - 1
                YPos = YPos + HDruZeilenhoehe
                ' Once a row would start below HDruBlattHoeheGes, the handler sets HasMorePages,
                ' stores that row in HDruZ2, disposes the fonts and pens and returns. The next
                ' call redraws the whole header and continues with that row.
                If YPos > HDruBlattHoeheGes Then
                    e.HasMorePages = True

                    HDruZ2 = HDruZ1 'Blattende erreicht
                    Fontcell_Bold.Dispose() : Fontcell.Dispose() : StiftD3.Dispose() : StiftD4.Dispose()
                    Exit Sub
                End If

320:
                XPos = HSysDruRandLinks

                LVItemEhtNr = ListViewEhtNr.Items(HDruZ1)
                ' A WhiteSmoke background marks a row that gets a thin rule above it and 0.5 mm of
                ' extra space.
                If LVItemEhtNr.BackColor = Color.WhiteSmoke Then

                    XPos = HSysDruRandLinks
                    e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                    YPos = YPos + 0.5
                End If
330:
                For Z1 = 1 To ListViewEhtNr.Columns.Count - 1
                    HText1 = LVItemEhtNr.SubItems(Z1).Text

                    HDruFeldWeite = CInt(ListViewEhtNr.Columns(Z1).Width * 100) / HDruLVWeite * (HDruBlattWeiteGes / 100)
                    ' Columns that scale to zero width are skipped without advancing XPos, so they
                    ' take no room on the page.
                    If HDruFeldWeite = 0 Then Continue For
                    HDruFeldWeite = HDruFeldWeite * 0.9
350:
                    If ListViewEhtNr.Columns(Z1).TextAlign = HorizontalAlignment.Right Then

                        SF = New StringFormat
                        'Textausrichtung bei Drucken rechtsbündig
                        SF.Alignment = StringAlignment.Far
                        XPos1 = XPos + HDruFeldWeite
                        e.Graphics.DrawString(HText1, Fontcell, Brushes.Black, XPos1, YPos, SF)
352:

                    Else
                        SF = New StringFormat
                        SF.Alignment = StringAlignment.Near

                        e.Graphics.DrawString(HText1, Fontcell, Brushes.Black, XPos, YPos, SF)

                    End If
                    SF.Dispose()

                    XPos = XPos + HDruFeldWeite
357:
                Next Z1
358:
            Next HDruZ1

            ' After the last row, a thicker 0.4 mm rule closes the table. Setting HDruZ2 back to 0
            ' lets the next print job start again at the first row.
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftD4, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)

            'Seitenzähler für mehr als 1 Seite zurückstellen für neue Pflichtfeldausdrucke
            HDruZ2 = 0
            Fontcell_Bold.Dispose() : Fontcell.Dispose() : StiftD3.Dispose() : StiftD4.Dispose()
        Catch ex As Exception
            ' Err.Erl reports the last numeric label passed (100, 150, 320 and so on), which shows
            ' roughly where the page failed. After the message, files are closed and End stops the
            ' whole program.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".PrintDocument1.PrintPage!" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------MENÜ------------------------------------------------
    Private Sub MnuWPla3Ende_Click(sender As System.Object, e As System.EventArgs) Handles MnuWPla3Ende.Click
        ' FileClose with no arguments closes every file opened with VB file functions before the
        ' form closes.
        FileClose()

        Me.Close()
    End Sub
    '--------------------------------------------------------------------------------------------HILFEN
    'Hilfe: Su
    Private Sub LblWPla3SuHilfe_Click(sender As System.Object, e As System.EventArgs) Handles LblWPla3SuHilfe.Click
        Hilfe = "Das ist die geschätzte Ausgabe aus dem vorherigen Bildschirm."
        ' The popup appears 100 by 20 pixels from the label's top-left corner, converted to screen
        ' coordinates.
        Help.ShowPopup(Me, Hilfe, LblWPla3Su.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    'Hilfe: Restbetrag
    Private Sub LblWPla3BereitsHilfe_Click(sender As System.Object, e As System.EventArgs) Handles LblWPla3BereitsHilfe.Click
        Hilfe = "Dieser Betrag wurde bereits auf die Wohnungen aufgeteilt."
        Hilfe = Hilfe & vbCrLf & "Der Restbetrag sollte auf Null stehen."

        Help.ShowPopup(Me, Hilfe, LblWPla3Bereits.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    '-----------------------------------------------------------------------------------------------ListViewVKtoNr--------------------------------

    Private Sub ListViewVKtoNr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewVKtoNr.SelectedIndexChanged
20:
        Try

            ' Both guards return before any marks or labels change, for example while the
            ' selection is briefly empty during a change.
            If ListViewVKtoNr.Items.Count = 0 Then

                Exit Sub
            End If

            If ListViewVKtoNr.SelectedItems.Count = 0 Then

                Exit Sub
            End If

            ' Column 0 acts as the selection marker: selected rows show ► and all others are
            ' cleared.
            For Each LVItemVKtoNr In ListViewVKtoNr.Items
                If LVItemVKtoNr.Selected = False Then
                    LVItemVKtoNr.SubItems(0).Text = vbNullString
                Else
                    LVItemVKtoNr.SubItems(0).Text = "►"
                End If
            Next

            'Kto Summe in LblWPla3Su aufs Form
            For Each LVItemVKtoNr In ListViewVKtoNr.SelectedItems
                HVKtoNr = LVItemVKtoNr.SubItems(1).Text
                'Konto-Nr. außerhalb von 01 - 99
                If HVKtoNr < 1 Or HVKtoNr > 99 Then
                    MsgBox("HAUS6-Konto-Nr. von 1 - 99 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                'Zeile Su 
                HSu1 = TVKtoWPla(HVKtoNr)
                HNumD = HSu1
                ' The amount is formatted by FunNumDru72 and appended to the label text.
                ' ListViewEhtNr is then refilled for this account, and those rows are what the
                ' print routine later reads.
                LblWPla3Su.Text = "Ausgaben Wirtschaftsplan EUR" & FunNumDru72(HNumD)
                'ListViewEhtNr befüllen je nach Zeile in ListViewVKtoNr
                SubListViewEhtNrFuellen()
            Next

            ' The cursor is set back to the default once the list has been refilled.
            Cursor = Cursors.Default

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewVKtoNr.Selected!" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Sub
End Class
