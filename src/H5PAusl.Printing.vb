' Prints the rows of ListViewAnzeige as a portrait list, page by page, and handles header clicks
' that sort ListViewObjNr, plus two menu items that switch to other forms. BeginPrint resets the
' page counter SZ and the resume index HDruZ2. PrintPage then runs once per page: it draws the
' user's address block, a centred heading with date and page number, the house line and the column
' headers, and continues the rows from HDruZ2 until YPos passes HDruBlattHoeheGes. Layout values
' such as XPos, YPos, HDruZeilenhoehe and HDruBlattWeiteGes are shared fields of the class. In
' both event handlers an error is reported through SubFehlermeldung, all files are closed and the
' program ends.
Partial Friend Class H5PAusl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' BeginPrint runs once per print job, before the first PrintPage, so resetting the counters
    ''' here makes each job start at page 1 and item 0 instead of resuming where the previous job
    ''' stopped.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal eventSender As System.Object, ByVal eventArgs As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        SZ = 0
        HDruZ2 = 0
    End Sub

    ' ===================================================================================
    Private Sub PrintDocument1_PrintPage(ByVal eventSender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

50: 'Überblick der Fehleraufgefangenen Zeile vor Ausführung der Routine
        Try
            ' An empty list leaves PrintPage without setting HasMorePages, so the job ends after
            ' this page. The fonts are not created yet, so there is nothing to dispose.
            If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez) ' ================>>
                Exit Sub
            End If

            ' The flag is set before SubDruVorbereitung runs, so it matches the portrait setting
            ' during that call.
            PrintDocument1.DefaultPageSettings.Landscape = False
            HDruckenLandscape = False
            SubDruVorbereitung()

            ' From here on every coordinate, the fixed 110 mm column and the pen widths 0.4 and
            ' 0.3 are in millimetres.
            e.Graphics.PageUnit = System.Drawing.GraphicsUnit.Millimeter

            '=== Länge der ListViewAnzeige ermitteln === === === === === === === === === === === === === === === === === ===
            HDruLVWeite = 0
            HDruFeldWeite = 0

            ' The sum covers every column, including column 0 and the last column, in screen
            ' pixels. It is the denominator for scaling each printed column to the sheet width.
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                HDruLVWeite = HDruLVWeite + ListViewAnzeige.Columns(Z1).Width
            Next

            '=== === === === === === === === === === === === === === === === === === === === === === === === === === === ===

            Dim HDruSchriftFontUeb1 As New Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)

            ' Both fonts copy name, size and style from labels on Haus6Start, so the printout
            ' follows those labels. They are disposed on both normal exits from this method.
            Dim HDruSchriftFontAnw As New Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)

            '============ DRUCKEN ANWENDER ========================

60:
            ' XPos and YPos are not set earlier in this method, so the address block starts
            ' wherever the shared fields already point. It prints four lines in two columns, the
            ' right column at a fixed 110 mm.
            e.Graphics.DrawString(HAnwName1, HDruSchriftFontAnw, System.Drawing.Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, HDruSchriftFontAnw, System.Drawing.Brushes.Black, 110.0!, YPos)

            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName2, HDruSchriftFontAnw, System.Drawing.Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwStr, HDruSchriftFontAnw, System.Drawing.Brushes.Black, 110.0!, YPos)

            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName3, HDruSchriftFontAnw, System.Drawing.Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwTel, HDruSchriftFontAnw, System.Drawing.Brushes.Black, 110.0!, YPos)

            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName4, HDruSchriftFontAnw, System.Drawing.Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwEMail, HDruSchriftFontAnw, System.Drawing.Brushes.Black, 110.0!, YPos)

            '=== Überschrift 1 === === === === === === === === === === === === === === === === === === === === === === === === === === === ===

            If RadioAuslAlleHaus.Checked = True Then HTextUeb1 = RadioAuslAlleHaus.Text
            ' A later checked option overrides an earlier one. The date and month options append
            ' their range to whatever HTextUeb1 already holds, rather than replacing it.
            If RadioAuslEineEht.Checked = True Then HTextUeb1 = RadioAuslEineEht.Text
            If RadioAuslDatum.Checked = True Then
                HTextUeb1 = HTextUeb1 & Space(2) & DTPAuslDatumVon.Value & " bis " & DTPAuslDatumBis.Value
            End If
            If RadioAuslAbMo.Checked = True Then
                HTextUeb1 = HTextUeb1 & "  Monate " & DTPAuslAbMoVon.Value & " bis " & DTPAuslAbMoBis.Value
            End If

            YPos = YPos + HDruZeilenhoehe * 3

            ' The heading is centred between the left margin and the date column, and the \
            ' operator gives whole millimetres. Example: margin 20, date column 160, text width 60
            ' gives (180 − 60) \ 2 = 60, so the text spans 60 to 120, centred on 90.
            XPos = (XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUeb1, HDruSchriftFontUeb1, 0, System.Drawing.StringFormat.GenericTypographic).Width) \ 2
            ' XPos1 keeps the heading's start so the underline drawn below begins at the same
            ' point.
            XPos1 = XPos
            e.Graphics.DrawString(HTextUeb1, HDruSchriftFontUeb1, System.Drawing.Brushes.Black, XPos, YPos)
            XPos = XPosDatumSeite
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, HDruSchriftFontAnw, System.Drawing.Brushes.Black, XPos, YPos)
            ' The measured width sets the length of the underline, so the underline matches the
            ' heading text.
            HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, HDruSchriftFontUeb1, 0, System.Drawing.StringFormat.GenericTypographic).Width

            YPos = YPos + HDruZeilenhoehe
            Using HDruStift As New System.Drawing.Pen(Color.Black, 0.4)
                e.Graphics.DrawLine(HDruStift, XPos1, YPos, XPos1 + HDruStriWeite, YPos)
            End Using

            XPos = XPosDatumSeite
            ' SZ goes up once per PrintPage call, which makes it the page number for this page.
            SZ = SZ + 1
            e.Graphics.DrawString("Seite " & CStr(SZ), HDruSchriftFontAnw, System.Drawing.Brushes.Black, XPos, YPos)
            XPos = HSysDruRandLinks

            '=== Haus-Nr. anzeigen === === === === === === === === === === === === === === === === === === === === === === === === === === === ===

            YPos = YPos + HDruZeilenhoehe * 2
            ' Town and street are trimmed but the postcode is not, so padding in HObjPLZ shows in
            ' the printout.
            e.Graphics.DrawString("Haus Nr. " & CStr(H6ObjNr) & Space(1) & HObjPLZ & Space(1) & Trim(HObjOrt) & Space(1) & Trim(HObjStr), HDruSchriftFontAnw, System.Drawing.Brushes.Black, XPos, YPos)

            '=== Liste anzeigen === === === === === === === === === === === === === === === === === === === === === === === === === === === ===

            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            Using HDruStift As New System.Drawing.Pen(Color.Black, 0.3)
                ' HDruBlattWeiteGes is the printable width used both for separator lines and for
                ' scaling the columns.
                e.Graphics.DrawLine(HDruStift, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            End Using
            YPos = YPos + 1


70:

            XPos = HSysDruRandLinks

            '=== Überschriften in der Liste ermitteln === === === === === === === === === === === === === === === === === === === === === ===

            For Z1 = 1 To ListViewAnzeige.Columns.Count - 2 'ohne Zeilennummer
                ' The header loop skips column 0 and stops before the last column, while the row
                ' loop below prints through the last column. The last column's data therefore
                ' appears without a heading.
                HText1 = ListViewAnzeige.Columns(Z1).Text


                ' Each column's share of the total list width is applied to the sheet width.
                ' Example: 150 px of 600 px on a 180 mm sheet gives 25 × 1.8 = 45 mm. Because
                ' column 0 counts in the total but is not printed, the printed columns do not fill
                ' the whole sheet.
                HDruFeldWeite = ((ListViewAnzeige.Columns(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)

                '=== rechts- oder linksbündig ausgeben === === === === === === === === === === === === === === === === === === === === === === === ===
                If ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                    ' With Far alignment the anchor point is the right edge of the field, so
                    ' right-aligned text ends at XPos + HDruFeldWeite.
                    SF = New StringFormat
                    SF.Alignment = StringAlignment.Far
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, HDruSchriftFontAnw, System.Drawing.Brushes.Black, XPos1, YPos, SF)
                Else
                    SF = New StringFormat
                    SF.Alignment = StringAlignment.Near
                    e.Graphics.DrawString(HText1, HDruSchriftFontAnw, System.Drawing.Brushes.Black, XPos, YPos, SF)

                End If
                SF.Dispose()
                ' XPos advances by the field width whatever the text length, so text wider than
                ' its field runs into the next one.
                XPos = XPos + HDruFeldWeite
            Next

            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            Using HDruStift As New System.Drawing.Pen(Color.Black, 0.3)
                e.Graphics.DrawLine(HDruStift, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            End Using
            ' Stepping back one line lets the first increment in the row loop place the first row
            ' directly under the header line, with a 0.5 mm gap.
            YPos = YPos - HDruZeilenhoehe
            YPos = YPos + 0.5

100:
            ' The loop starts at HDruZ2, which is 0 on the first page and the first unprinted item
            ' on later pages.
            For HDruZ1 = HDruZ2 To ListViewAnzeige.Items.Count - 1
                YPos = YPos + HDruZeilenhoehe
                ' The height check runs before anything of the row is drawn. The row that
                ' overflows is stored in HDruZ2 and becomes the first row of the next page, so no
                ' row is lost or printed twice.
                If YPos > HDruBlattHoeheGes Then
                    e.HasMorePages = True
                    HDruZ2 = HDruZ1
                    ' Fonts are released before the early exit because each PrintPage call creates
                    ' its own.
                    HDruSchriftFontUeb1.Dispose()
                    HDruSchriftFontAnw.Dispose()
                    Exit Sub
                End If

120: 'Überblick der Fehleraufgefangenen Zeile vor Ausführung der Routine
                XPos = HSysDruRandLinks
                LVItemAnzeige = ListViewAnzeige.Items(HDruZ1)

                ' Rows with a WhiteSmoke background get a separator line above them. The extra 0.5
                ' mm shift comes after the height check and is not counted in it.
                If LVItemAnzeige.BackColor = Color.WhiteSmoke Then
                    XPos = HSysDruRandLinks
                    Using HDruStift As New System.Drawing.Pen(Color.Black, 0.3)
                        e.Graphics.DrawLine(HDruStift, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                    End Using
                    YPos = YPos + 0.5
                End If

130: 'Überblick der Fehleraufgefangenen Zeile vor Ausführung der Routine
                '=== Inhalt in der Liste ermitteln === === === === === === === === === === === === === === === === === === === === === === === === ===
                For Z1 = 1 To ListViewAnzeige.Columns.Count - 1 'Zeilennummer vorausgehen

                    ' Each item needs at least as many subitems as the list has columns. A shorter
                    ' item throws, which leads to the error path that ends the program.
                    HText1 = LVItemAnzeige.SubItems(Z1).Text

                    HDruFeldWeite = ((ListViewAnzeige.Columns(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)

                    ' Zero-width columns are skipped without moving XPos, so hidden columns take
                    ' no space on paper.
                    If HDruFeldWeite = 0 Then Continue For
                    '=== rechts- oder linksbündig ausgeben === === === === === === === === === === === === === === === === === === === === === === === ===
                    If ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                        SF = New StringFormat
                        SF.Alignment = StringAlignment.Far
                        XPos1 = XPos + HDruFeldWeite
                        e.Graphics.DrawString(HText1, HDruSchriftFontAnw, System.Drawing.Brushes.Black, XPos1, YPos, SF)
                    Else
                        SF = New StringFormat
                        SF.Alignment = StringAlignment.Near
                        e.Graphics.DrawString(HText1, HDruSchriftFontAnw, System.Drawing.Brushes.Black, XPos, YPos, SF)
                    End If
                    SF.Dispose()

                    XPos = XPos + HDruFeldWeite
                Next
            Next

            ' The closing line is drawn only on the page where the last row fits, because earlier
            ' pages leave at the overflow check.
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            Using HDruStift As New System.Drawing.Pen(Color.Black, 0.4)
                e.Graphics.DrawLine(HDruStift, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            End Using

            HDruSchriftFontUeb1.Dispose()
            HDruSchriftFontAnw.Dispose()

        Catch ex As Exception
            ' Err.Erl gives the number of the last numbered label passed before the error, such as
            ' 100 or 130, or 0 if none was passed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1PrintPage !" & vbNewLine &
                  "Fehlerzeile = " & CStr(Err.Erl)
            ' After the message, FileClose and End shut down the whole application, not just the
            ' print job.
            SubFehlermeldung()

            FileClose() 'alle offenen Dateien schließen
            End ' ===================================================================>>
        End Try
    End Sub

    Private Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
        ' All files opened with FileOpen are closed before this form closes and the account form
        ' is shown.
        FileClose() 'alle offenen Dateien schließen
        Me.Close()
        H5PKonto.Show()
    End Sub

    Private Sub MnuBuchSollKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollKaut.Click
        ' The same close-and-switch steps lead to the H5PSollKaut form.
        FileClose() 'alle offenen Dateien schließen
        Me.Close()
        H5PSollKaut.Show()
    End Sub

    Private Sub ListViewObjNr_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            '=== Sortierung in der Access-Datei und in der Liste === === === === === === === === === === === === === === === === === === === ===
            If eventArgs.Column = 0 Then Exit Sub

            '===Darstellung der Sortierung und Zuordnung des Sortierkriteriums === === === === === === === === === === === === === === === === === 

            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ' When the list holds more than HListViewObjNrMaxAnz items, it is enlarged and
                ' brought to the front, even for columns that are not sorted below.
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

6:
            HColTextGes = ListViewObjNr.Columns(eventArgs.Column).Text

7:
            ' The header text is assumed to have at least one character. For an empty header Len −
            ' 1 is −1, Strings.Left throws, and the error path runs.
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, CInt(Len(HColTextGes) - 1))

8:
            HColZeichenRechts = Strings.Right(HColTextGes, 1) '=== Prüfung des letzten Zeichens

10:
            '=== Nummer des Sortierkriteriums == == == == == == == == == == == == == == == == == == == == == == == == == == == == == == == == == =
            Select Case eventArgs.Column
                Case 1 'Spalte 1 = Hausnummer 

                    ' Each click cycles the arrow: no arrow or a down arrow gives an up arrow with
                    ' the base key, and an up arrow gives a down arrow with the alternate key.
                    ' Example: "Haus" + HPfeilSortAuf sets HSortSpalte 6 and the text "Haus" +
                    ' HPfeilSortAb.
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            ' HSortSpalte is set before the new sorter is assigned, because
                            ' assigning ListViewItemSorter sorts the list at once.
                            HSortSpalte = 6
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

12:
                Case 2
                    ' Column 2 uses key 19 for no arrow or a down arrow and key 11 after an up
                    ' arrow.
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 11
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                Case 3
                    ' Column 3 uses key 3 for no arrow or a down arrow and key 14 after an up
                    ' arrow.
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 14
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                Case Else
                    ' Other columns leave the sort order and all arrows unchanged.
                    Exit Sub
            End Select

20:
            '=== vorher einen eventuell vorhandenen Sortierpfeil entfernen === === === === === === === === === === === === === === === === === ===
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Arrows are removed from every header, including the clicked one, whose new text
                ' was built beforehand and is written back only after this loop.
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, CInt(Len(HSortSpalte1) - 1))
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next

110:
            ListViewObjNr.Columns(eventArgs.Column).Text = HColTextGes


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" & vbNewLine &
                  "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()

            FileClose() 'alle offenen Dateien schließen
            End ' ===================================================================>>
        End Try
    End Sub

End Class
