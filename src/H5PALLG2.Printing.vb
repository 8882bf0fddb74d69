Partial Module H5PALLG2
    ''' <summary>
    ''' One portrait page of a list view for the evaluation forms' PrintPage (H5PEinzM, H5PKaut, H5PObjAu,
    ''' H5PEinzE): manager's address, the heading HTextUeb1 with date and page number SZ, the house,
    ''' the column headings, then the rows from HDruZ2 on. A row that does not fit ends the page
    ''' with HasMorePages = WeitereSeiten and HDruZ2 pointing at it.
    ''' </summary>
    Public Sub SubDruListViewSeite(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal LV As ListView,
                                   ByVal Dokument As System.Drawing.Printing.PrintDocument, ByVal WeitereSeiten As Boolean)
        Dim LVItem As ListViewItem
        Try
            'Hochformat
            Dokument.DefaultPageSettings.Landscape = False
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
            For Z1 = 0 To LV.Columns.Count - 2
                HDruLVWeite = HDruLVWeite + LV.Columns(Z1).Width
            Next Z1
            BoldFont = New Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
            NormalFont = New Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)
            Dim StiftD3 As New Pen(Color.Black, 0.3), StiftD4 As New Pen(Color.Black, 0.4)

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
            e.Graphics.DrawLine(StiftD4, XPos1, YPos, XPos1 + HDruStriWeite, YPos)

            XPos = XPosDatumSeite
            SZ = SZ + 1
            e.Graphics.DrawString("Seite " + CStr(SZ), NormalFont, Brushes.Black, XPos, YPos)

            XPos = HSysDruRandLinks
            YPos = YPos + 2 * HDruZeilenhoehe
            e.Graphics.DrawString("Haus Nr. " + CStr(H6ObjNr) + Space(1) + HObjPLZ + Space(1) + Trim(HObjOrt) + Space(1) + Trim(HObjStr), NormalFont, Brushes.Black, XPos, YPos)

            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos + 1

20:
            ' 1. Zeile 'Spaltentext'
            XPos = HSysDruRandLinks
            For Z1 = 1 To LV.Columns.Count - 2
                HText1 = LV.Columns(Z1).Text
                ' Scales each column's share of the list width to the page width. Example: widths
                ' summing to 240, a column of 120 and a page width of 180 give 90 mm.
                HDruFeldWeite = LV.Columns(Z1).Width * 100 / HDruLVWeite * (HDruBlattWeiteGes / 100)

                If LV.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                    SF = New StringFormat : SF.Alignment = StringAlignment.Far
                    ' With Far alignment, the text is anchored at the field's right edge so it
                    ' ends there.
                    XPos1 = CSng(XPos + HDruFeldWeite)
                    e.Graphics.DrawString(HText1, NormalFont, Brushes.Black, XPos1, YPos, SF)
                Else
                    SF = New StringFormat : SF.Alignment = StringAlignment.Near
                    e.Graphics.DrawString(HText1, NormalFont, Brushes.Black, XPos, YPos, SF)
                End If
                SF.Dispose()
                XPos = CSng(XPos + HDruFeldWeite)
            Next Z1

30:
            '- unter der Überschrift waagrechte Linie zeichnen
            XPos = HSysDruRandLinks

            YPos = CSng(YPos + HDruZeilenhoehe)
            e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)  'z.T.
            ' The rule sits under the header text without moving the row position, because the row
            ' loop adds one row height before each row.
            YPos = YPos - HDruZeilenhoehe

            YPos = YPos + 0.5    'besserer Textabstand von der obigen Linie 

50:
            ' Starts at HDruZ2, the row that did not fit on the previous page.
            For HDruZ1 = HDruZ2 To LV.Items.Count - 1
                YPos = YPos + HDruZeilenhoehe
                ' The overflowing row is not drawn here. HDruZ2 points at it so the next page
                ' begins with it.
                If (YPos > HDruBlattHoeheGes) Then
                    e.HasMorePages = WeitereSeiten
                    HDruZ2 = HDruZ1
                    BoldFont.Dispose() : NormalFont.Dispose() : StiftD3.Dispose() : StiftD4.Dispose()
                    Return
                End If
60:
                'Daten
                LVItem = LV.Items.Item(HDruZ1)
                XPos = HSysDruRandLinks
                ' Rows with a WhiteSmoke background get a rule drawn above them.
                If LVItem.BackColor = Color.WhiteSmoke Then
                    XPos = HSysDruRandLinks
                    e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                    YPos = YPos + 0.5 'besserer Textabstand von der obigen Linie
                End If

120:
130:            For Z1 = 1 To LV.Columns.Count - 2
135:
                    HText1 = LVItem.SubItems(Z1).Text
142:
                    HDruFeldWeite = LV.Columns(Z1).Width * 100 / HDruLVWeite * (HDruBlattWeiteGes / 100)
                    ' Zero-width columns are skipped, and XPos does not advance for them.
                    If HDruFeldWeite = 0 Then
                        Continue For
                    End If
152:
                    If LV.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                        SF = New StringFormat : SF.Alignment = StringAlignment.Far
                        XPos1 = XPos + HDruFeldWeite
                        e.Graphics.DrawString(HText1, NormalFont, Brushes.Black, XPos1, YPos, SF)
160:
                    Else
                        SF = New StringFormat : SF.Alignment = StringAlignment.Near
                        e.Graphics.DrawString(HText1, NormalFont, Brushes.Black, XPos, YPos, SF)
                    End If
                    SF.Dispose()
                    XPos = XPos + HDruFeldWeite
                Next Z1
            Next HDruZ1

            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            BoldFont.Dispose() : NormalFont.Dispose() : StiftD3.Dispose() : StiftD4.Dispose()

        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed, so the message names the step that failed.
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubDruListViewSeite !" + vbNewLine + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The print menu's "Seite einrichten" of the forms: the dialog shows the margins (mm) from the
    ''' settings file; on OK they are stored back there, which SubDruVorbereitung reads.
    ''' </summary>
    Public Sub SubSeiteEinrichten(ByVal Dialog As PageSetupDialog, ByVal Dokument As System.Drawing.Printing.PrintDocument)
        Try
        SubSys6Open()
        SubSys6GetH()
        ' Orientation stays as each print page sets it; 3.937... converts mm to hundredths of an inch.
        Dialog.Document = Dokument
        Dialog.AllowOrientation = False
        Dialog.AllowMargins = True
        Dialog.AllowPaper = True
        Dialog.AllowPrinter = False
        Dialog.EnableMetric = True
        Dialog.Document.DefaultPageSettings.Margins.Left = CInt(HSysDruRandLinks * 3.937007874015748)
        Dialog.Document.DefaultPageSettings.Margins.Right = CInt(HSysDruRandRechts * 3.937007874015748)
        Dialog.Document.DefaultPageSettings.Margins.Bottom = CInt(HSysDruRandUnten * 3.937007874015748)
        Dialog.Document.DefaultPageSettings.Margins.Top = CInt(HSysDruRandOben * 3.937007874015748)
        If Dialog.ShowDialog() = DialogResult.OK Then
            HSysDruRandLinks = CInt(Dialog.PageSettings.Margins.Left * 0.254)
            HSysDruRandRechts = CInt(Dialog.PageSettings.Margins.Right * 0.254)
            HSysDruRandUnten = CInt(Dialog.PageSettings.Margins.Bottom * 0.254)
            HSysDruRandOben = CInt(Dialog.PageSettings.Margins.Top * 0.254)
            SubSys6PutH()
        End If
        ' Closed after OK and after Cancel.
        FileClose(DNr6Sys)
        Catch ex As Exception
            ' E.g. no printer installed: as H5PEinUeb's page setup, all files are closed and the program ends.
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubSeiteEinrichten !"
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The booking-text list's column 0 of H5PSollO, H5PSollm and H5PSollKaut (their
    ''' SubListViewBuTexteSORT): sorts on it and turns the arrow in its header; an up arrow sorts
    ''' on hidden column 1 instead. HMarkierteSpalte is the form's clicked column; Sortierer is the
    ''' form's CompareByColumnA, which reads HSortSpalte.
    ''' </summary>
    Public Sub SubBuTexteSpalte0Sort(ByVal LV As ListView, ByVal HMarkierteSpalte As Integer, ByVal Sortierer As IComparer)
        Try
            If HMarkierteSpalte <> 0 Then Exit Sub
3:          HColTextGes = LV.Columns(HMarkierteSpalte).Text
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
            HColZeichenRechts = Strings.Right(HColTextGes, 1)
            ' HSortSpalte is set before the sorter, because assigning the sorter sorts at once.
            Select Case HColZeichenRechts
                Case HPfeilSortAuf
                    HSortSpalte = 1
                    HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                Case HPfeilSortAb
                    HSortSpalte = 0
                    HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                Case Else
                    HSortSpalte = 0
                    HColTextGes = HColTextGes & HPfeilSortAuf
            End Select
            LV.ListViewItemSorter = Sortierer
            LV.Columns(0).Text = HColTextGes
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubBuTexteSpalte0Sort !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Enters a just-booked 45-character text in a form's list of earlier booking texts as the
    ''' forms' loaders do: a text already listed is not entered again, and the hidden second
    ''' column gets the descending sort key of the text. The sorter is removed first, so the
    ''' entry is appended as it is; the caller sorts the list afterwards.
    ''' </summary>
    Public Sub SubBuTextEintragen(ByVal LV As ListView, ByVal BuText As String)
        For Each Eintrag As ListViewItem In LV.Items
            If Eintrag.Text = BuText Then Exit Sub
        Next
        LV.ListViewItemSorter = Nothing
        HSortAlphaFeldAbVorgabe = BuText
        SubSortAlphaFeldAb()
        LV.Items.Add(BuText).SubItems.Add(HSortAlphaFeldAbAusgabe)
    End Sub
End Module
