Partial Friend Class H5PEinzM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints one page per call. HDruZ2 carries the first unprinted row to the next call and SZ
    ''' carries the page count, so both must be reset before each print job starts.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
10:
            ' With no rows this returns without drawing and without setting HasMorePages, so
            ' printing ends after this one empty page.
            If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            HTextUeb1 = Trim(LblEinzMUeb1.Text) + ", "
            If RadioEinzMVorj.Checked Then HTextUeb1 += "Vorjahr, "
            If RadioEinzMAbrj.Checked Then HTextUeb1 += "Abr-Jahr, "
            ' In the dd.MM.yyyy form, the first 10 characters are the date without the time.
            If RadioEinzMDatum.Checked Then HTextUeb1 += Strings.Left(DTPEinzMDatumVon.Value, 10) + " - " + Strings.Left(DTPEinzMDatumBis.Value, 10)
            ' In the same form, Mid from position 4 for 7 characters is the MM.yyyy part.
            If RadioEinzMAbMo.Checked Then HTextUeb1 += Mid(DTPEinzMAbMoVon.Value, 4, 7) + " - " + Mid(DTPEinzMAbMoBis.Value, 4, 7)

            'Hochformat
            PrintDocument1.DefaultPageSettings.Landscape = False
            HDruckenLandscape = False
            SubDruVorbereitung()

            e.Graphics.PageUnit = GraphicsUnit.Millimeter

            HDruLVWeite = 0
            HDruFeldWeite = 0
            Dim NormalFont As Font
            Dim BoldFont As Font

            ' Sums columns 0 through Count-2. The print loops start at column 1, so column 0 takes
            ' its share of the width but is never printed, and the last column is left out of
            ' both.
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 2
                HDruLVWeite = HDruLVWeite + ListViewAnzeige.Columns(Z1).Width
            Next Z1
            BoldFont = New Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
            NormalFont = New Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)

            e.Graphics.DrawString(HAnwName1, NormalFont, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwPLZ + " " + HAnwOrt, NormalFont, Brushes.Black, 110, YPos)

            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName2, NormalFont, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwStr, NormalFont, Brushes.Black, 110, YPos)

            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName3, NormalFont, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwTel, NormalFont, Brushes.Black, 110, YPos)

            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName4, NormalFont, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwEMail, NormalFont, Brushes.Black, 110, YPos)

            ' die Seiten-Nr
            YPos = YPos + HDruZeilenhoehe * 3
            ' Centres the heading between the left margin and the date column. Example: margin 20,
            ' date at 160, heading 60 wide gives (180-60)\2 = 60, so the heading spans 60 to 120
            ' around the midpoint 90. The \ division truncates to whole millimetres.
            XPos = (XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUeb1, BoldFont, 0, StringFormat.GenericTypographic).Width) \ 2  'Das 1. Zeichen in der Mitte
            ' Keeps the heading's start so the underline can be drawn under it.
            XPos1 = XPos

            e.Graphics.DrawString(HTextUeb1, BoldFont, Brushes.Black, XPos, YPos)

            XPos = XPosDatumSeite
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, NormalFont, Brushes.Black, XPos, YPos)
            HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, BoldFont, 0, StringFormat.GenericTypographic).Width
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(New Pen(Color.Black, 0.4), XPos1, YPos, XPos1 + HDruStriWeite, YPos)

            XPos = XPosDatumSeite
            SZ = SZ + 1
            e.Graphics.DrawString("Seite " + CStr(SZ), NormalFont, Brushes.Black, XPos, YPos)

            XPos = HSysDruRandLinks
            YPos = YPos + 2 * HDruZeilenhoehe
            e.Graphics.DrawString("Haus Nr. " + CStr(H6ObjNr) + Space(1) + HObjPLZ + Space(1) + Trim(HObjOrt) + Space(1) + Trim(HObjStr), NormalFont, Brushes.Black, XPos, YPos)

            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(New Pen(Color.Black, 0.3), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos + 1

20:
            ' 1. Zeile 'Spaltentext'
            XPos = HSysDruRandLinks
            For Z1 = 1 To ListViewAnzeige.Columns.Count - 2
                HText1 = ListViewAnzeige.Columns(Z1).Text
                ' Scales each column's share of the list width to the page width. Example: widths
                ' summing to 240, a column of 120 and a page width of 180 give 90 mm.
                HDruFeldWeite = ListViewAnzeige.Columns(Z1).Width * 100 / HDruLVWeite * (HDruBlattWeiteGes / 100)

                If ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                    SF = New StringFormat : SF.Alignment = StringAlignment.Far
                    ' With Far alignment, the text is anchored at the field's right edge so it
                    ' ends there.
                    XPos1 = CSng(XPos + HDruFeldWeite)
                    e.Graphics.DrawString(HText1, NormalFont, Brushes.Black, XPos1, YPos, SF)
                Else
                    SF = New StringFormat : SF.Alignment = StringAlignment.Near
                    e.Graphics.DrawString(HText1, NormalFont, Brushes.Black, XPos, YPos, SF)
                End If
                XPos = CSng(XPos + HDruFeldWeite)
            Next Z1

30:
            '- unter der Überschrift waagrechte Linie zeichnen
            XPos = HSysDruRandLinks

            YPos = CSng(YPos + HDruZeilenhoehe)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.3), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)  'z.T.
            ' The rule sits under the header text without moving the row position, because the row
            ' loop adds one row height before each row.
            YPos = YPos - HDruZeilenhoehe

            YPos = YPos + 0.5    'besserer Textabstand von der obigen Linie 

50:
            ' Starts at HDruZ2, the row that did not fit on the previous page.
            For HDruZ1 = HDruZ2 To ListViewAnzeige.Items.Count - 1
                YPos = YPos + HDruZeilenhoehe
                ' The overflowing row is not drawn here. HDruZ2 points at it so the next page
                ' begins with it.
                If (YPos > HDruBlattHoeheGes) Then
                    e.HasMorePages = True
                    HDruZ2 = HDruZ1
                    Return
                End If
60:
                'Daten
                LVItemAnzeige = ListViewAnzeige.Items.Item(HDruZ1)
                XPos = HSysDruRandLinks
                ' Rows with a WhiteSmoke background get a rule drawn above them.
                If LVItemAnzeige.BackColor = Color.WhiteSmoke Then
                    XPos = HSysDruRandLinks
                    e.Graphics.DrawLine(New Pen(Color.Black, 0.3), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                    YPos = YPos + 0.5 'besserer Textabstand von der obigen Linie
                End If

120:
130:            For Z1 = 1 To ListViewAnzeige.Columns.Count - 2
135:
                    HText1 = LVItemAnzeige.SubItems(Z1).Text
142:
                    HDruFeldWeite = ListViewAnzeige.Columns(Z1).Width * 100 / HDruLVWeite * (HDruBlattWeiteGes / 100)
                    ' Zero-width columns are skipped, and XPos does not advance for them.
                    If HDruFeldWeite = 0 Then
                        Continue For
                    End If
152:
                    If ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                        SF = New StringFormat : SF.Alignment = StringAlignment.Far
                        XPos1 = XPos + HDruFeldWeite
                        e.Graphics.DrawString(HText1, NormalFont, Brushes.Black, XPos1, YPos, SF)
160:
                    Else
                        SF = New StringFormat : SF.Alignment = StringAlignment.Near
                        e.Graphics.DrawString(HText1, NormalFont, Brushes.Black, XPos, YPos, SF)
                    End If
                    XPos = XPos + HDruFeldWeite
                Next Z1
            Next HDruZ1

            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(New Pen(Color.Black, 0.3), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)

        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed, which shows which step failed. After
            ' the message, open files are closed and End stops the whole program.
            HSubFehlerText1 = "Fehler in der Routine " + Name + ".PrintDocument1.PrintPage !" + vbNewLine + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub LblEinzMAbrjHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzMAbrjHilfe.Click
        Hilfe = "Alle Einzahlungen, die mit einem HAUS6-Konto der Verarbeitungsart 'Zahlungen Abr-Jahr' verbucht wurden."
        Help.ShowPopup(Me, Hilfe, RadioEinzMAbrj.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblEinzMVorjHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzMVorjHilfe.Click
        Hilfe = "Alle Einzahlungen, die mit einem HAUS6-Konto der Verarbeitungsart 'Zahlungen Vorjahr' verbucht wurden."
        Help.ShowPopup(Me, Hilfe, RadioEinzMVorj.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub ButtonAnzNeuAbMo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeuAbMo.Click
        ' Checking a radio that is already checked changes nothing, so in that case the list is
        ' rebuilt directly.
        If RadioEinzMAbMo.Checked = False Then
            RadioEinzMAbMo.Checked = True
        Else
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    Private Sub ButtonAnzNeuDatum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeuDatum.Click
        If RadioEinzMDatum.Checked = False Then
            RadioEinzMDatum.Checked = True
        Else
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    Private Sub MnuBuchSollKaut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
        ' Closes all files opened with FileOpen before switching to the deposits form.
        FileClose()
        Me.Close()
        H5PSollKaut.Show()
    End Sub

    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            ' Column 0 is not sortable.
            If e.Column = 0 Then
                Exit Sub
            End If

            ' When there are more rows than HListViewObjNrMaxAnz, the list is expanded to full
            ' height and brought in front of other controls so the sorted rows can be seen.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

6:
            HColTextGes = ListViewObjNr.Columns(e.Column).Text

7:
            ' The last character of the header is the sort arrow if one is shown. This stripped
            ' text is only used when an arrow is present.
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)

8:
            HColZeichenRechts = Strings.Right(HColTextGes, 1)

10:
            ' Each click toggles the direction: an up arrow becomes down, while a down arrow or no
            ' arrow becomes up. Each column and direction has its own HSortSpalte code. Setting
            ' ListViewItemSorter sorts the list at once.
            Select Case e.Column
                Case 1
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 6    'H5PKonst
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1    'H5PKonst
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1    'H5PKonst
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select
12:
                Case 2
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 11   'H5PKonst.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 19    'H5PKonst.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                        Case Else
                            HSortSpalte = 19    'H5PKonst.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select

                Case 3
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 14   'H5PKonst.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 3    'H5PKonst
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3    'H5PKonst
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select
                Case Else
                    Exit Sub
            End Select

20:
            ' Removes the arrows from all headers so only the clicked column shows one.
            ' HColTextGes was built from the text before this loop runs.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

110:
            ListViewObjNr.Columns(e.Column).Text = HColTextGes

            ' end of Column-Click sorting
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " + Name + ".ListViewObjNrColumnClick !" + vbNewLine + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
