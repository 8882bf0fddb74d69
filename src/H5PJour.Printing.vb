' Prints the bank journal shown on this form and handles its print, preview, page-setup,
' help-popup and menu commands. Print and preview both go through PrintDocument1, so one PrintPage
' handler draws every page. That handler draws a header, the bank line, the rows of
' ListViewAnzeige and then the ListViewUSt summary, sizing each column as a share of the printable
' width. Its position, page counter and resume row live in shared H5PKonst fields, so each
' PrintPage call continues where the previous page stopped. Page setup converts margins between
' millimetres and hundredths of an inch before storing them.
Option Strict Off
Option Explicit On
Partial Friend Class H5PJour
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per printed or previewed page. It returns after setting e.HasMorePages when space
    ''' runs out, and the next call redraws the header and resumes at row HDruZ2. The numeric line
    ''' labels feed Err.Erl in the error message.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
         Handles PrintDocument1.PrintPage

        Dim Fo1Bol, Fo1Std As Font

10:
        Try
            ' With no rows the message is shown and the handler returns without setting
            ' HasMorePages, so the job ends after one empty page; Finally still runs with both
            ' fonts still Nothing.
            If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                Exit Sub
            End If

20:         PrintDocument1.DefaultPageSettings.Landscape = False : H5PKonst.HDruckenLandscape = False : SubDruVorbereitung()

            ' From here on every coordinate, line height and pen width is in millimetres.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter : H5PKonst.HDruLVWeite = 0 : H5PKonst.HDruFeldWeite = 0
            ' The sum of all on-screen column widths is the divisor for every proportional field
            ' width below. For example, widths 100, 200 and 100 give 400.
            For H5PKonst.Z1 = 0 To ListViewAnzeige.Columns.Count - 1 : H5PKonst.HDruLVWeite += ListViewAnzeige.Columns(H5PKonst.Z1).Width : Next
            Fo1Bol = New Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
            Fo1Std = New Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)
30:         e.Graphics.DrawString(H5PKonst.HAnwName1, Fo1Std, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            ' Each header line pairs a left entry at XPos with a right entry at a fixed 110 mm,
            ' and only the right-hand draw advances YPos.
            e.Graphics.DrawString(H5PKonst.HAnwPLZ + " " + H5PKonst.HAnwOrt, Fo1Std, System.Drawing.Brushes.Black, 110, H5PKonst.YPos) : H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwName2, Fo1Std, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            e.Graphics.DrawString(H5PKonst.HAnwStr, Fo1Std, System.Drawing.Brushes.Black, 110, H5PKonst.YPos) : H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwName3, Fo1Std, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            e.Graphics.DrawString(H5PKonst.HAnwTel, Fo1Std, System.Drawing.Brushes.Black, 110, H5PKonst.YPos) : H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwName4, Fo1Std, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            e.Graphics.DrawString(H5PKonst.HAnwEMail, Fo1Std, System.Drawing.Brushes.Black, 110, H5PKonst.YPos)
            ' Left(..., 10) takes the first ten characters of the picker dates converted to text.
            H5PKonst.HTextUeb1 = "Bank-Journal vom " + Microsoft.VisualBasic.Strings.Left(DTPJourVon.Value, 10) + " bis " + Microsoft.VisualBasic.Strings.Left(DTPJourBis.Value, 10)
            ' This centres the title between the left margin and the date column: (a + b - w) \ 2.
            ' The \ operator is integer division, so the start lands on a whole millimetre.
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe * 3 : H5PKonst.XPos = (H5PKonst.XPosDatumSeite + H5PKonst.HSysDruRandLinks - _
                            (e.Graphics.MeasureString(H5PKonst.HTextUeb1, Fo1Bol, 0, StringFormat.GenericTypographic).Width)) \ 2
            ' XPos1 keeps the title start so the underline below begins under it.
            H5PKonst.XPos1 = H5PKonst.XPos
            e.Graphics.DrawString(H5PKonst.HTextUeb1, Fo1Bol, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.XPosDatumSeite : e.Graphics.DrawString(H5PKonst.HTagesDatumTTMMJJJJ, Fo1Std, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            ' The title width is measured again so the underline spans exactly the title text.
            H5PKonst.HDruStriWeite = e.Graphics.MeasureString(H5PKonst.HTextUeb1, Fo1Bol, 0, StringFormat.GenericTypographic).Width
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe : SubDruLinie(e.Graphics, 0.4, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.XPos1 + H5PKonst.HDruStriWeite, H5PKonst.YPos)
            ' SZ is only incremented here, so the page number counts every PrintPage call made
            ' since it was last set elsewhere.
            H5PKonst.XPos = H5PKonst.XPosDatumSeite : H5PKonst.SZ += 1 : e.Graphics.DrawString("Seite " & H5PKonst.SZ, Fo1Std, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.XPos = H5PKonst.HSysDruRandLinks : H5PKonst.YPos += H5PKonst.HDruZeilenhoehe * 2
            e.Graphics.DrawString("Haus Nr. " & H5PKonst.H6ObjNr & Space(1) & H5PKonst.HObjPLZ & Space(1) & Trim(H5PKonst.HObjOrt) & Space(1) & Trim(H5PKonst.HObjStr), Fo1Std, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe : SubDruLinie(e.Graphics, 0.3, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos) : H5PKonst.YPos += 1

40:         H5PKonst.YPos += 0.5 : H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            ' Only the last selected bank survives the loop. If nothing is selected, HText1 keeps
            ' whatever it held before.
            For Each LVItemBanken In ListViewBanken.SelectedItems
                H5PKonst.HText1 = LVItemBanken.SubItems(2).Text + Space(2) + LVItemBanken.SubItems(3).Text
            Next
            e.Graphics.DrawString(H5PKonst.HText1, Fo1Std, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe : SubDruLinie(e.Graphics, 0.3, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos) : H5PKonst.YPos += 0.5
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks

            ' The header loop skips column 0 and the last column, while the row loop below runs up
            ' to the last column.
            For H5PKonst.Z1 = 1 To ListViewAnzeige.Columns.Count - 2
                H5PKonst.HText1 = ListViewAnzeige.Columns(H5PKonst.Z1).Text
                ' Field width = share of the list width × printable width. With 200 of 400 and
                ' HDruBlattWeiteGes 180, this gives 50 × 1.8 = 90 mm.
                H5PKonst.HDruFeldWeite = ((ListViewAnzeige.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite) * (H5PKonst.HDruBlattWeiteGes / 100)
                ' Right-aligned columns are drawn with Far alignment anchored at the field's right
                ' edge, so the text ends flush with the next field.
                If ListViewAnzeige.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                    H5PKonst.SF = New StringFormat
                    H5PKonst.SF.Alignment = StringAlignment.Far
                    H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                    e.Graphics.DrawString(H5PKonst.HText1, Fo1Std, System.Drawing.Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                Else
                    H5PKonst.SF = New StringFormat
                    H5PKonst.SF.Alignment = StringAlignment.Near
                    e.Graphics.DrawString(H5PKonst.HText1, Fo1Std, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                End If
                H5PKonst.XPos += H5PKonst.HDruFeldWeite
            Next
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks : H5PKonst.YPos += H5PKonst.HDruZeilenhoehe : SubDruLinie(e.Graphics, 0.3, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
            ' YPos backs off one line because the row loop adds a line before drawing. The first
            ' row therefore sits 0.5 mm below the header rule.
            H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe : H5PKonst.YPos += 0.5
            ' HDruZ2 is the first row for this page: 0 on a fresh job, the stored break row after
            ' a page break.
            For H5PKonst.HDruZ1 = H5PKonst.HDruZ2 To ListViewAnzeige.Items.Count - 1
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                ' The overflowing row is not drawn. Its index is saved so the next page starts
                ' with it, after the header is redrawn.
                If H5PKonst.YPos > H5PKonst.HDruBlattHoeheGes + 8 Then e.HasMorePages = True : H5PKonst.HDruZ2 = H5PKonst.HDruZ1 : Exit Sub
120:            H5PKonst.XPos = H5PKonst.HSysDruRandLinks : LVItemAnzeige = ListViewAnzeige.Items(H5PKonst.HDruZ1)
                ' Rows coloured WhiteSmoke get a thin rule above them and are pushed down 0.5 mm.
                If LVItemAnzeige.BackColor = System.Drawing.Color.WhiteSmoke _
                        Then H5PKonst.XPos = H5PKonst.HSysDruRandLinks : SubDruLinie(e.Graphics, 0.3, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos) : H5PKonst.YPos += 0.5
130:            For H5PKonst.Z1 = 1 To ListViewAnzeige.Columns.Count - 1
                    H5PKonst.HText1 = LVItemAnzeige.SubItems(H5PKonst.Z1).Text
                    H5PKonst.HDruFeldWeite = ((ListViewAnzeige.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite) * (H5PKonst.HDruBlattWeiteGes / 100)
                    ' Columns with zero on-screen width are skipped without advancing XPos, so
                    ' they take no space on paper.
                    If H5PKonst.HDruFeldWeite = 0 Then Continue For
                    If ListViewAnzeige.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                        H5PKonst.SF = New StringFormat
                        H5PKonst.SF.Alignment = StringAlignment.Far
                        H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                        e.Graphics.DrawString(H5PKonst.HText1, Fo1Std, System.Drawing.Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                    Else
                        H5PKonst.SF = New StringFormat
                        H5PKonst.SF.Alignment = StringAlignment.Near
                        e.Graphics.DrawString(H5PKonst.HText1, Fo1Std, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                    End If
                    H5PKonst.XPos += H5PKonst.HDruFeldWeite
                Next
            Next
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks : H5PKonst.YPos += H5PKonst.HDruZeilenhoehe : SubDruLinie(e.Graphics, 0.5, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos) : H5PKonst.YPos += 1
200:        H5PKonst.HDruZ2 = 99999999 : H5PKonst.XPos = H5PKonst.HSysDruRandLinks : H5PKonst.YPos += 2 * H5PKonst.HDruZeilenhoehe
            ' HDruZ2 was just set to 99999999, so a page break here makes the next call's row loop
            ' run zero times. That page then holds only the header and this summary. The summary
            ' needs room for its items plus two lines; for example, three items at 5 mm per line
            ' need 25 mm.
            If H5PKonst.YPos > H5PKonst.HDruBlattHoeheGes - (ListViewUSt.Items.Count + 2) * H5PKonst.HDruZeilenhoehe _
                        Then e.HasMorePages = True : Exit Sub
            For H5PKonst.Z1 = 0 To ListViewUSt.Columns.Count - 1
                H5PKonst.HText1 = ListViewUSt.Columns(H5PKonst.Z1).Text
                ' The summary columns are scaled by the main list's total width HDruLVWeite, so
                ' they stay in proportion to the journal columns above.
                H5PKonst.HDruFeldWeite = ((ListViewUSt.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite) * (H5PKonst.HDruBlattWeiteGes / 100)
                If ListViewUSt.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                    H5PKonst.SF = New StringFormat
                    H5PKonst.SF.Alignment = StringAlignment.Far
                    H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                    e.Graphics.DrawString(H5PKonst.HText1, Fo1Std, System.Drawing.Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                Else
                    H5PKonst.SF = New StringFormat
                    H5PKonst.SF.Alignment = StringAlignment.Near
                    e.Graphics.DrawString(H5PKonst.HText1, Fo1Std, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                End If
                H5PKonst.XPos += H5PKonst.HDruFeldWeite
            Next
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks : H5PKonst.YPos += H5PKonst.HDruZeilenhoehe : SubDruLinie(e.Graphics, 0.4, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
            H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe : H5PKonst.YPos += 0.5
            ' Unlike the journal rows, the summary rows have no page-break check inside the loop;
            ' the fit test above is the only check.
            For H5PKonst.HDruZ1 = 0 To ListViewUSt.Items.Count - 1
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks : H5PKonst.YPos += H5PKonst.HDruZeilenhoehe : LVItemAnzeige = ListViewUSt.Items(H5PKonst.HDruZ1)
                If LVItemAnzeige.BackColor = System.Drawing.Color.WhiteSmoke Then H5PKonst.XPos = H5PKonst.HSysDruRandLinks : SubDruLinie(e.Graphics, 0.3, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos) : H5PKonst.YPos += 0.5
                For H5PKonst.Z1 = 0 To ListViewUSt.Columns.Count - 1
                    H5PKonst.HText1 = LVItemAnzeige.SubItems(H5PKonst.Z1).Text
                    H5PKonst.HDruFeldWeite = ((ListViewUSt.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite) * (H5PKonst.HDruBlattWeiteGes / 100)
                    If ListViewUSt.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                        H5PKonst.SF = New StringFormat
                        H5PKonst.SF.Alignment = StringAlignment.Far
                        H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                        e.Graphics.DrawString(H5PKonst.HText1, Fo1Std, System.Drawing.Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                    Else
                        H5PKonst.SF = New StringFormat
                        H5PKonst.SF.Alignment = StringAlignment.Near
                        e.Graphics.DrawString(H5PKonst.HText1, Fo1Std, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                    End If
                    H5PKonst.XPos += H5PKonst.HDruFeldWeite
                Next
            Next
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks : H5PKonst.YPos += H5PKonst.HDruZeilenhoehe : SubDruLinie(e.Graphics, 0.4, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
            ' Resetting the resume row lets the next print job start at row 0. HasMorePages stays
            ' False, which ends the job.
            H5PKonst.HDruZ2 = 0

        Catch ex As Exception
            ' Err.Erl yields the last numeric line label passed (10, 20, 30, …), which narrows the
            ' failing section.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1.PrintPage!" & vbNewLine & "Fehlerzeile = " & Err.Erl.ToString()
            ' FileClose with no arguments closes every open file before End stops the whole
            ' program.
            SubFehlermeldung() : FileClose() : End
        Finally
            ' Finally runs on every path, including the early Exit Sub returns inside Try, so the
            ' fonts are freed each page.
            If Fo1Bol IsNot Nothing Then Fo1Bol.Dispose()
            If Fo1Std IsNot Nothing Then Fo1Std.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' The pen width is in the Graphics page unit, which PrintPage sets to millimetres. The pen is
    ''' disposed after each line.
    ''' </summary>
    Private Sub SubDruLinie(ByVal g As Graphics, ByVal breite As Single, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)

        Using p As New System.Drawing.Pen(Color.Black, breite)
            g.DrawLine(p, x1, y1, x2, y2)
        End Using
    End Sub

    Private Sub Drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drucken.Click

112:
        Try
            ' Printing to a file is switched off, and the print button has no other route than
            ' this dialog.
            PrintDialog1.Document = PrintDocument1 : PrintDialog1.AllowSelection = True : PrintDialog1.AllowPrintToFile = False
            PrintDialog1.AllowSomePages = True
            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The chosen printer name is kept in H5PKonst.HDruckerName and copied to the
                ' document before printing.
                H5PKonst.HDruckerName = PrintDialog1.PrinterSettings.PrinterName : PrintDialog1.Document = PrintDocument1
                PrintDocument1.PrinterSettings.PrinterName = H5PKonst.HDruckerName : PrintDocument1.DefaultPageSettings.Landscape = False
                ' Print() raises PrintPage repeatedly until a call leaves HasMorePages False.
                PrintDocument1.Print()
            End If

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken !" & vbNewLine & "Fehlerzeile = " & Err.Erl.ToString()
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' Margins are stored in millimetres but PageSettings uses hundredths of an inch. 1 mm = 3.937…
    ''' hundredths; 1 hundredth = 0.254 mm.
    ''' </summary>
    Private Sub SeiteEinrichten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click

        SubSys6Open() : SubSys6GetH()

        PageSetupDialog1.Document = PrintDocument1 : PageSetupDialog1.AllowOrientation = False : PageSetupDialog1.AllowMargins = True : PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False : PageSetupDialog1.EnableMetric = True
        ' Margins are Integers, so 20 mm becomes 78.74 and is rounded to 79.
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = H5PKonst.HSysDruRandLinks * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = H5PKonst.HSysDruRandRechts * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = H5PKonst.HSysDruRandUnten * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = H5PKonst.HSysDruRandOben * 3.937007874015748
        PageSetupDialog1.EnableMetric = True : If PageSetupDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The converted millimetre value is written back into the margin itself before being
            ' copied to the field. For example, 79 × 0.254 = 20.066, which is stored as 20.
            PageSetupDialog1.PageSettings.Margins.Left = PageSetupDialog1.PageSettings.Margins.Left * 0.254
            H5PKonst.HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left
            PageSetupDialog1.PageSettings.Margins.Right = PageSetupDialog1.PageSettings.Margins.Right * 0.254
            H5PKonst.HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right
            PageSetupDialog1.PageSettings.Margins.Bottom = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
            H5PKonst.HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom
            PageSetupDialog1.PageSettings.Margins.Top = PageSetupDialog1.PageSettings.Margins.Top * 0.254
            H5PKonst.HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top
            SubSys6PutH()
        End If : FileClose(H5PKonst.DNr6Sys)

    End Sub

    Private Sub Druckvorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click

        ' The preview renders by calling the same PrintPage handler, so it moves the shared resume
        ' row and page counter like a real print.
        PrintPreviewDialog1.Document = PrintDocument1 : PrintPreviewDialog1.SetBounds(10, 10, H5PKonst.HW900, H5PKonst.HH540)
        ' HDruZ2 is reset first so the real print starts at row 0 and not where the preview
        ' stopped.
        If PrintPreviewDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then H5PKonst.HDruZ2 = 0 : PrintDocument1.Print()
    End Sub

    Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click

        ' HComDia1 is set to "DS" before H5PComDia1 is shown.
        H5PKonst.HComDia1 = "DS" : H5PComDia1.Show()
    End Sub

    Private Sub LblJourHilfeVon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblJourVonHilfe.Click

        H5PKonst.Hilfe = "Das Journal zeigt alle gebuchten Zahlungen des gewählten Bankkontos und ist die Grundlage für die Abstimmung mit dem Bankauszug."
        H5PKonst.Hilfe += vbNewLine & "In der Voreinstellung ist das von-Datum das Buchungsdatum der ältesten Zahlung."
        H5PKonst.Hilfe += vbNewLine & "Das Datum können Sie ändern."

        ' The popup is placed at a fixed offset from the date picker, converted to screen
        ' coordinates.
        Help.ShowPopup(Me, H5PKonst.Hilfe, DTPJourVon.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblJourBisHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblJourBisHilfe.Click

        H5PKonst.Hilfe = "Das Journal zeigt alle gebuchten Zahlungen des gewählten Bankkontos und ist die Grundlage für die Abstimmung mit dem Bankauszug."
        H5PKonst.Hilfe += vbNewLine & "In der Voreinstellung ist das bis-Datum das Buchungsdatum der jüngsten Zahlung."
        H5PKonst.Hilfe += vbNewLine & "Das Datum können Sie ändern."

        Help.ShowPopup(Me, H5PKonst.Hilfe, DTPJourBis.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub ButtonJourAnzNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJourAnzNeu.Click

        SubListViewAnzeigeAufbau()
    End Sub

    Private Sub MnuBuchSollKaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click

        ' All open files are closed before this form closes and the next form is shown.
        FileClose() : Close() : H5PSollKaut.Show()
    End Sub

    Private Sub MnuAusEinzE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusEinzE.Click

        FileClose() : Close() : H5PEinzE.Show()
    End Sub

    Private Sub MnuStTermigO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStTermigO.Click

        FileClose() : Close() : H5PTermigO.Show()
    End Sub

    Private Sub LblListViewAnzeigeHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.Click

        H5PKonst.Hilfe = "Das Journal zeigt alle gebuchten Zahlungen des gewählten Bankkontos "
        H5PKonst.Hilfe += vbNewLine & "und ist die Grundlage für die Abstimmung mit dem Bankauszug."
        H5PKonst.Hilfe += vbNewLine & "Die Anzeige können Sie nach jeder Spalte sortieren."

        Help.ShowPopup(Me, H5PKonst.Hilfe, ListViewAnzeige.PointToScreen(New Point(800, 20)))
    End Sub

    Private Sub LblListViewUStHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewUStHilfe.Click

        H5PKonst.Hilfe = "Zur Vorbereitung der USt.-Erklärung im System Ist-Versteuerung"
        H5PKonst.Hilfe += vbNewLine & "finden Sie hier alle Zahlungen zusammengefasst."

        Help.ShowPopup(Me, H5PKonst.Hilfe, ListViewUSt.PointToScreen(New Point(400, 20)))
    End Sub

End Class
