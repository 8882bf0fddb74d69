Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PVKto1
    Inherits System.Windows.Forms.Form

    '+**************************************************************************************************
    ' Druck der HAUS6-Konten des gewählten Hauses (Liste "ListViewVKtoNr"), für Drucken und Druckvorschau
    '+**************************************************************************************************

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The fonts are declared outside Try so that Finally can dispose of them. They stay
        ' Nothing when the method leaves before they are created, which is why Finally checks them
        ' first.
        Dim Fo1Bol, Fo1Std As Font
        ' Once PageUnit is set to millimetres below, these widths are millimetres. The 0.3 pen
        ' draws the rules around the header row, the 0.4 pen underlines the title and the 0.5 pen
        ' closes the list.
        Dim StiftD3 As New System.Drawing.Pen(Color.Black, 0.3), StiftD4 As New System.Drawing.Pen(Color.Black, 0.4), StiftD5 As New System.Drawing.Pen(Color.Black, 0.5)

10:
        Try
            ' An empty list prints nothing. Exit Sub still runs Finally, which disposes of the
            ' pens and skips the fonts.
            If ListViewVKtoNr.Items.Count = 0 Then
                MsgBox("kein Konto zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

20:         PrintDocument1.DefaultPageSettings.Landscape = False : HDruckenLandscape = False : SubDruVorbereitung()
            ' From here on, all coordinates are millimetres, including the fixed address column at
            ' 110.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter : HDruLVWeite = 0 : HDruFeldWeite = 0
            ' The total includes column 0. That column is never printed, but its pixel width still
            ' reduces the share that each printed column gets.
            For Z1 = 0 To ListViewVKtoNr.Columns.Count - 1 : HDruLVWeite += ListViewVKtoNr.Columns(Z1).Width : Next
            Fo1Bol = New Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
            Fo1Std = New Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)
30:         e.Graphics.DrawString(HAnwName1, Fo1Std, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwPLZ + " " + HAnwOrt, Fo1Std, Brushes.Black, 110, YPos) : YPos += HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName2, Fo1Std, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwStr, Fo1Std, Brushes.Black, 110, YPos) : YPos += HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName3, Fo1Std, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwTel, Fo1Std, Brushes.Black, 110, YPos) : YPos += HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName4, Fo1Std, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwEMail, Fo1Std, Brushes.Black, 110, YPos)
            HTextUeb1 = "HAUS6-Konten"
            ' The title is centred between the left margin and the date column. Example: with
            ' XPosDatumSeite 170, a margin of 20 and a title 30 wide, (170+20-30)\2 gives 80.
            ' Integer division drops any fraction.
            YPos += HDruZeilenhoehe * 3 : XPos = (XPosDatumSeite + HSysDruRandLinks - (e.Graphics.MeasureString(HTextUeb1, Fo1Bol, 0, StringFormat.GenericTypographic).Width)) \ 2
            XPos1 = XPos
            e.Graphics.DrawString(HTextUeb1, Fo1Bol, Brushes.Black, XPos, YPos)
            XPos = XPosDatumSeite : e.Graphics.DrawString(HTagesDatumTTMMJJJJ, Fo1Std, Brushes.Black, XPos, YPos)
            HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, Fo1Bol, 0, StringFormat.GenericTypographic).Width
            YPos += HDruZeilenhoehe : e.Graphics.DrawLine(StiftD4, XPos1, YPos, XPos1 + HDruStriWeite, YPos)
            ' SZ counts pages across PrintPage calls and is never reset in this method.
            XPos = XPosDatumSeite : SZ += 1 : e.Graphics.DrawString("Seite " & SZ, Fo1Std, Brushes.Black, XPos, YPos)

40:         XPos = HSysDruRandLinks : YPos += HDruZeilenhoehe * 2
            e.Graphics.DrawString("Haus Nr. " & H6ObjNr & Space(1) & HObjPLZ & Space(1) & Trim(HObjOrt) & Space(1) & Trim(HObjStr), Fo1Std, Brushes.Black, XPos, YPos)
            YPos += HDruZeilenhoehe : e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos) : YPos += 0.5

            ' Spalte 0 (Markierung) und die Sortierhilfsspalten mit Breite 0 werden nicht gedruckt
50:         For Z1 = 1 To ListViewVKtoNr.Columns.Count - 1
                ' Each column gets its pixel share of the printable width. Example: 100 px of 500
                ' px on 180 mm gives (100*100/500)*(180/100) = 36 mm. A zero-width column is
                ' skipped without moving XPos.
                HDruFeldWeite = ((ListViewVKtoNr.Columns(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)
                If HDruFeldWeite = 0 Then Continue For
                SubVKto1DruFeld(e, ListViewVKtoNr.Columns(Z1).Text, ListViewVKtoNr.Columns(Z1).TextAlign, Fo1Std)
            Next
            XPos = HSysDruRandLinks : YPos += HDruZeilenhoehe : e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            ' YPos steps back one row height so that the loop's first increment places the first
            ' row 0.5 mm below the rule.
            YPos -= HDruZeilenhoehe : YPos += 0.5
            ' HDruZ2 ist die erste noch nicht gedruckte Zeile; BeginPrint setzt sie für jeden Druck auf 0
60:         For HDruZ1 = HDruZ2 To ListViewVKtoNr.Items.Count - 1
                YPos += HDruZeilenhoehe
                ' The row that overflows is not drawn. Its index is saved so the next page starts
                ' with it, after the page header has been drawn again.
                If YPos > HDruBlattHoeheGes + 8 Then e.HasMorePages = True : HDruZ2 = HDruZ1 : Exit Sub
                XPos = HSysDruRandLinks : LVItemVKtoNr = ListViewVKtoNr.Items(HDruZ1)
                For Z1 = 1 To ListViewVKtoNr.Columns.Count - 1
                    HDruFeldWeite = ((ListViewVKtoNr.Columns(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)
                    If HDruFeldWeite = 0 Then Continue For
                    ' Each row needs at least as many subitems as the list has columns. Otherwise
                    ' the exception handler ends the program.
                    SubVKto1DruFeld(e, LVItemVKtoNr.SubItems(Z1).Text, ListViewVKtoNr.Columns(Z1).TextAlign, Fo1Std)
                Next
            Next
70:         XPos = HSysDruRandLinks : YPos += HDruZeilenhoehe : e.Graphics.DrawLine(StiftD5, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            ' This point is reached only on the last page, so the next print run starts again at
            ' row 0.
            HDruZ2 = 0
        Catch ex As Exception
            ' Err.Erl reports the last label passed, such as 50 for the column header loop.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1.PrintPage !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            ' FileClose and End stop the whole application after any printing error.
            FileClose()
            End
        Finally
            ' Finally also runs on the early exit for a page break, so each page frees its own
            ' fonts and pens.
            If Fo1Bol IsNot Nothing Then Fo1Bol.Dispose()
            If Fo1Std IsNot Nothing Then Fo1Std.Dispose()
            StiftD3.Dispose() : StiftD4.Dispose() : StiftD5.Dispose()
        End Try
    End Sub

    ' Ein Feld der Druckzeile: rechtsbündig an das Feldende oder linksbündig an XPos; danach XPos um die Feldweite weiter
    Private Sub SubVKto1DruFeld(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal HFeldText As String, ByVal HAusr As HorizontalAlignment, ByVal Fo1Std As Font)
        ' A new StringFormat is created for every field and disposed of before returning.
        SF = New StringFormat
        If HAusr = HorizontalAlignment.Right Then
            SF.Alignment = StringAlignment.Far
            ' With far alignment, the text ends at the right edge of the field.
            e.Graphics.DrawString(HFeldText, Fo1Std, Brushes.Black, XPos + HDruFeldWeite, YPos, SF)
        Else
            SF.Alignment = StringAlignment.Near
            e.Graphics.DrawString(HFeldText, Fo1Std, Brushes.Black, XPos, YPos, SF)
        End If
        SF.Dispose()
        ' XPos advances by the field width for both alignments, which keeps the columns aligned
        ' from row to row.
        XPos += HDruFeldWeite
    End Sub

End Class
