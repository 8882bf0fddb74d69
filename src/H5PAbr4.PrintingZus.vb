Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one portrait page per call, in millimetres. HDruZ2 holds the index of the first list
    ''' item for this page, and SZ counts the pages. When the next row would pass HDruBlattHoeheGes,
    ''' the handler sets HasMorePages, stores the row index and returns, so the framework calls it
    ''' again for the next page with the full header redrawn.
    ''' </summary>
    Private Sub PrintDocumentZus_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentZus.PrintPage
25:
        Try

            ' Portrait is set on both the document and the shared flag before SubDruVorbereitung
            ' runs.
            PrintDocumentZus.DefaultPageSettings.Landscape = False
            HDruckenLandscape = False
            SubDruVorbereitung()

            ' All coordinates below, including the 110 column, the 0.4/0.5 offsets and the pen
            ' widths, are in millimetres after this.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter
            HDruFeldWeite = 0
            HDruLVWeite = 0

            ' The fonts are built from the two label fonts on Haus6Start. Using disposes them and
            ' the pens on every exit, including the early Exit Sub on a page break.
            Using Schriftart1 As New Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style), _
                  Schriftart2 As New Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style), _
                  Stift03 As New Pen(Color.Black, 0.3F), Stift04 As New Pen(Color.Black, 0.4F), Stift05 As New Pen(Color.Black, 0.5F), _
                  SFFar As New StringFormat With {.Alignment = StringAlignment.Far}, SFNear As New StringFormat With {.Alignment = StringAlignment.Near}

            'Anwalt 

            e.Graphics.DrawString(HAnwName1, Schriftart2, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, Schriftart2, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe

            e.Graphics.DrawString(HAnwName2, Schriftart2, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwStr, Schriftart2, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe

            e.Graphics.DrawString(HAnwName3, Schriftart2, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwTel, Schriftart2, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe

            e.Graphics.DrawString(HAnwName4, Schriftart2, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwEMail, Schriftart2, Brushes.Black, 110, YPos)

            ' This leaves two blank lines between the address block and the title line.
            YPos = YPos + HDruZeilenhoehe * 3

            ' This centres the title between the left margin and the date column, with integer
            ' division. For example, margin 20, date column 150 and title width 40 give
            ' (150+20-40)\2 = 65, so the title spans 65–105 around the midpoint 85. XPos1 keeps
            ' the start for the underline.
            XPos = (XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(LblListViewZus.Text, Schriftart1, 0, StringFormat.GenericTypographic).Width) \ 2
            XPos1 = XPos

            e.Graphics.DrawString(LblListViewZus.Text, Schriftart1, Brushes.Black, XPos, YPos)

            XPos = XPosDatumSeite
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, Schriftart2, Brushes.Black, XPos, YPos)
            ' GenericTypographic measures without padding, so the underline below matches the
            ' drawn title width.
            HDruStriWeite = e.Graphics.MeasureString(LblListViewZus.Text, Schriftart1, 0, StringFormat.GenericTypographic).Width
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(Stift04, XPos1, YPos, XPos1 + HDruStriWeite, YPos)

            XPos = XPosDatumSeite
            ' SZ grows by one on each PrintPage call, so the page number follows the number of
            ' pages produced.
            SZ = SZ + 1
            e.Graphics.DrawString("Seite " & SZ, Schriftart2, Brushes.Black, XPos, YPos)
            YPos = YPos + 0.4

            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe * 2
            e.Graphics.DrawString("Haus Nr. " & H6ObjNr & Space(1) & HObjPLZ & Space(1) & Trim(HObjOrt) & Space(1) & Trim(HObjStr), Schriftart2, Brushes.Black, XPos, YPos)

            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(Stift03, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos + 1

            XPos = HSysDruRandLinks

            ' Objects flagged "E" get a fixed title, and all others take the caption of
            ' LblListViewNKAbr.
            If HObjEM = "E" Then
                HText1 = "Hausgeldabrechnung"
            Else
                HText1 = LblListViewNKAbr.Text
            End If
            HText1 = HText1 & " " & "der Monate " & HAbrVonAbMoString & " bis " & HAbrBisAbMoString

            e.Graphics.DrawString(HText1, Schriftart2, Brushes.Black, XPos, YPos)

            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(Stift03, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos + 1

            ' drucken Zusatz-Liste

            HDruLVWeite = 0

            ' This is the total screen width of all columns. Each printed column gets its share of
            ' HDruBlattWeiteGes in proportion to it.
            For Z1 = 0 To ListViewZus.Columns.Count - 1                    ' Spalten werden gesucht und deren Breiten addiert
                HDruLVWeite = HDruLVWeite + ListViewZus.Columns(Z1).Width               ' fertig Spaltenbreite wird ermittelt
            Next

150:
            XPos = HSysDruRandLinks
            For Z1 = 0 To ListViewZus.Columns.Count - 1
                HText1 = ListViewZus.Columns(Z1).Text
                ' This scales a column to the sheet width. For example, column 100 of total 400 on
                ' a 180 mm sheet gives 100*100/400*(180/100) = 45 mm.
                HDruFeldWeite = (ListViewZus.Columns(Z1).Width * 100) / HDruLVWeite * (HDruBlattWeiteGes / 100)

                ' Right-aligned columns are drawn with Far alignment anchored at the cell's right
                ' edge, so numbers line up on the right.
                If ListViewZus.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                    SF = SFFar
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, Schriftart2, Brushes.Black, XPos1, YPos, SF)
                Else
                    SF = SFNear
                    e.Graphics.DrawString(HText1, Schriftart2, Brushes.Black, XPos, YPos, SF)
                End If
                XPos = XPos + HDruFeldWeite

            Next

            ' The rule is drawn one line below the headers, then YPos steps back, because each
            ' item row adds HDruZeilenhoehe before drawing. The net shift is only 0.5 mm.
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(Stift03, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos - HDruZeilenhoehe
            YPos = YPos + 0.5

            ' The loop resumes at HDruZ2, the row that did not fit on the previous page.
            For HDruZ1 = HDruZ2 To ListViewZus.Items.Count - 1

                ' YPos is advanced before the check, so a row that would pass the bottom limit is
                ' not drawn on this page.
                YPos = YPos + HDruZeilenhoehe

                If YPos > HDruBlattHoeheGes Then
                    ' HDruZ1 is the first unprinted row. Storing it in HDruZ2 makes the next call
                    ' start there.
                    e.HasMorePages = True
                    ' ist neuer 25.07.2019
                    HDruZ2 = HDruZ1
                    Exit Sub
                End If

320:
                XPos = HSysDruRandLinks

                LVItemZus = ListViewZus.Items(HDruZ1)

                ' Rows coloured WhiteSmoke or Gainsboro get a thin rule above them and a 0.5 mm
                ' shift down.
                If LVItemZus.BackColor = Color.WhiteSmoke Or LVItemZus.BackColor = Color.Gainsboro Then
                    XPos = HSysDruRandLinks
                    e.Graphics.DrawLine(Stift03, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                    YPos = YPos + 0.5
                End If

330:
                ' Column 0 is not printed here and XPos does not advance for it, so subitem 1
                ' starts at the left margin.
                For Z1 = 1 To ListViewZus.Columns.Count - 1

                    HText1 = LVItemZus.SubItems(Z1).Text
                    HDruFeldWeite = (ListViewZus.Columns(Z1).Width * 100) / HDruLVWeite * (HDruBlattWeiteGes / 100)

350:
                    If ListViewZus.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                        SF = SFFar
                        XPos1 = XPos + HDruFeldWeite
                        e.Graphics.DrawString(HText1, Schriftart2, Brushes.Black, XPos1, YPos, SF)
352:
                    Else
                        SF = SFNear
                        e.Graphics.DrawString(HText1, Schriftart2, Brushes.Black, XPos, YPos, SF)
                    End If
                    XPos = XPos + HDruFeldWeite

                Next

                ' Gainsboro rows also get a thicker rule one line below. This uses the same step
                ' down and back up as the header rule.
                If LVItemZus.BackColor = Color.Gainsboro Then
                    XPos = HSysDruRandLinks
                    YPos = YPos + HDruZeilenhoehe
                    e.Graphics.DrawLine(Stift05, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                    YPos = YPos - HDruZeilenhoehe
                    YPos = YPos + 0.5
                End If

358:
            Next

            End Using

        Catch ex As Exception
            ' Err.Erl reports the nearest numeric line label before the failure (25, 150, 320 …).
            ' After the message, all open files are closed and End stops the application.
            HSubFehlerText1 = ("Fehler in der Routine " & [Name].ToString & ".PrintDocumentZus.PrintPage !" & vbNewLine & "Fehlerzeile = " & Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub DruckenZus_Click(sender As Object, e As EventArgs) Handles DruckenZus.Click

        ' With an empty list there is nothing to paginate, so printing is refused.
        If ListViewZus.Items.Count = 0 Then
            MsgBox("keine Zusatzauswertung angezeigt !" & vbNewLine & "Sie müssen zunächst die Anzeige der Zusatzauswertung aufrufen !",
                    MsgBoxStyle.Information, HProgBez)         ' nix zum Drucken
            Exit Sub
        End If

        ' The chosen printer is copied into the document and kept in HDruckerName for other code
        ' that reads it.
        PrintDialog1.AllowSelection = True              ' Selection wählen
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSomePages = True
        PrintDialog1.Document = PrintDocumentZus
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            HDruckerName = PrintDialog1.PrinterSettings.PrinterName
            PrintDocumentZus.PrinterSettings.PrinterName = HDruckerName

            PrintDocumentZus.DefaultPageSettings.Landscape = False
            ' Print raises PrintPage repeatedly while HasMorePages stays True.
            PrintDocumentZus.Print()

        End If

    End Sub

    Private Sub MnuAbr4ZusKontrolleWoh_Click(sender As Object, e As EventArgs) Handles MnuAbr4ZusKontrolleWoh.Click

        ' SubAbr4InternAlle runs first, before the apartment check routine.
        SubAbr4InternAlle()
        SubAbr4ZusKontrolleWohnungen()

    End Sub

    Private Sub MnuAbr4ZusNeueVortraege_Click(sender As Object, e As EventArgs) Handles MnuAbr4ZusNeueVortraege.Click

        SubAbr4InternAlle()
        ' Objects flagged "E" use the E variant, and every other value uses the M variant.
        If HObjEM = "E" Then SubAbr4ZusNeueVortraegeE() Else SubAbr4ZusNeueVortraegeM()

    End Sub
    Private Sub MnuAbr4ZusPersTage_Click(sender As Object, e As EventArgs) Handles MnuAbr4ZusPersTage.Click

        SubAbr4ZusPersTage()

    End Sub
    Private Sub MnuAbr4ZusZ123_Click(sender As Object, e As EventArgs) Handles MnuAbr4ZusZ123.Click

        ' HAnzeigeZusZaehler must be set before the call. The values 123, 234 and 345 go to the
        ' group routine, while the single values 1–5 go to SubAbr4ZusZaehler15.
        HAnzeigeZusZaehler = 123
        SubAbr4ZusZaehlerGruppen()

    End Sub
    Private Sub MnuAbr4ZusZ1_Click(sender As Object, e As EventArgs) Handles MnuAbr4ZusZ1.Click

        ' Single meter number 1. The same pattern applies to 2–5 below.
        HAnzeigeZusZaehler = 1
        SubAbr4ZusZaehler15()

    End Sub
    Private Sub MnuAbr4ZusZ234_Click(sender As Object, e As EventArgs) Handles MnuAbr4ZusZ234.Click

        ' Group 234 uses the same group routine as 123.
        HAnzeigeZusZaehler = 234
        SubAbr4ZusZaehlerGruppen()

    End Sub
    Private Sub MnuAbr4ZusZ2_Click(sender As Object, e As EventArgs) Handles MnuAbr4ZusZ2.Click

        HAnzeigeZusZaehler = 2
        SubAbr4ZusZaehler15()

    End Sub
    Private Sub MnuAbr4ZusZ345_Click(sender As Object, e As EventArgs) Handles MnuAbr4ZusZ345.Click

        ' Group 345 uses the same group routine as 123.
        HAnzeigeZusZaehler = 345
        SubAbr4ZusZaehlerGruppen()

    End Sub
    Private Sub MnuAbr4ZusZ3_Click(sender As Object, e As EventArgs) Handles MnuAbr4ZusZ3.Click

        HAnzeigeZusZaehler = 3
        SubAbr4ZusZaehler15()

    End Sub
    Private Sub MnuAbr4ZusZ4_Click(sender As Object, e As EventArgs) Handles MnuAbr4ZusZ4.Click

        HAnzeigeZusZaehler = 4
        SubAbr4ZusZaehler15()

    End Sub
    Private Sub MnuAbr4ZusZ5_Click(sender As Object, e As EventArgs) Handles MnuAbr4ZusZ5.Click

        HAnzeigeZusZaehler = 5
        SubAbr4ZusZaehler15()

    End Sub
    Private Sub DruckvorschauAbr1_Click(sender As Object, e As EventArgs) Handles DruckvorschauAbr1.Click
22:
        Try
            ' Abr-Nr. eingegeben ?

            If RadioAbr4RechNrJ.Checked = True Then
                ' When the invoice-number option is chosen, the preview is abandoned unless
                ' FunRechNrLesen returns True.
                If Not FunRechNrLesen() Then Exit Sub
            End If

            ' The preview window is placed at 10,10 and sized from HW900 and HH540. It renders
            ' PrintDocumentNKAbr, not the supplementary list document.
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
            PrintPreviewDialog1.Document = PrintDocumentNKAbr
            If PrintPreviewDialog1.ShowDialog() = DialogResult.OK Then
                ' A real print follows only when the preview dialog returns OK.
                PrintDocumentNKAbr.Print()
            End If

        Catch ex As Exception
            ' This error path matches the print handler: it reports the last line label, closes
            ' all files and ends the application.
            HSubFehlerText1 = ("Fehler in der Routine " & [Name].ToString & ".DruckvorschauAbr1 !" & vbNewLine & "Fehlerzeile = " & Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

End Class
