' Handles sort clicks and selection in ListViewEhtNr, closes the ListViewZus view, runs a menu
' action, and prints the rows of ListViewWPla as numbered pages measured in millimetres. Printing
' runs through PrintDocumentWPla. BeginPrint resets the page counter SZ and the resume row HDruZ2.
' PrintPage is then called once per page and draws the sender and address blocks, heading, date,
' page number and column headings before it continues the rows from HDruZ2. Column sorting keeps
' its state in the header text itself, as a trailing HPfeilSortAuf or HPfeilSortAb character, and
' stores the chosen value in HSortSpalte before it assigns a new CompareByColumnA. An exception in
' the click or print handlers reports the last line label passed through Err.Erl, closes open
' files and ends the program.
Partial Friend Class H5PWPla5
    Inherits Form

#Region "Variablendeklaration"

#End Region

#Region "Subs"

#End Region

#Region "Steuerelementereignisse"

    ''' <summary>
    ''' Each click moves the clicked header through three states, read from its last character. With
    ''' no arrow, HSortSpalte becomes the column index and HPfeilSortAuf is appended. With
    ''' HPfeilSortAuf, it becomes the column index plus 15 and the arrow switches to HPfeilSortAb.
    ''' With HPfeilSortAb, it becomes the column index and the arrow switches back. For example,
    ''' column 4 ending in HPfeilSortAuf sets HSortSpalte to 17 and the header to end in
    ''' HPfeilSortAb. Only columns 1, 4, 5 and 6 are sortable.
    ''' </summary>
    Private Sub ListViewEhtNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
4:
        Try

            If e.Column = 0 Then Exit Sub 'Gemäss Besprechung vom 3.4.13 ignorieren

            ' With more rows than HListViewEhtNrMaxAnz, the list is made taller and raised above
            ' neighbouring controls. This happens before the column check, so clicks on columns 2,
            ' 3 or 7 and up still enlarge it.
            If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ListViewEhtNr.BringToFront()
            End If


            ' The text is split before the loop below strips the arrows, so HColZeichenRechts
            ' still holds the clicked header's current sort state.
            HColTextGes = ListViewEhtNr.Columns(e.Column).Text
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
            HColZeichenRechts = Strings.Right(HColTextGes, 1)

10:
            Select Case e.Column

                Case 1
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 16
                            ' Assigning a new sorter to ListViewItemSorter makes the ListView sort
                            ' again, so every branch sets HSortSpalte before the assignment.
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA 'wichtig für Sortierung nach einer Spalte
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA 'wichtig für Sortierung nach einer Spalte
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA 'wichtig für Sortierung nach einer Spalte
                            ' The header had no arrow yet, so the whole text is kept and
                            ' HPfeilSortAuf is appended.
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

12:

                Case 4
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 17
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA 'wichtig für Sortierung nach einer Spalte
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA 'wichtig für Sortierung nach einer Spalte
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA 'wichtig für Sortierung nach einer Spalte
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

20:

                Case 5
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 18
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA 'wichtig für Sortierung nach einer Spalte
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 5
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA 'wichtig für Sortierung nach einer Spalte
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 5
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA 'wichtig für Sortierung nach einer Spalte
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

30:

                Case 6
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 19
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA 'wichtig für Sortierung nach einer Spalte
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA 'wichtig für Sortierung nach einer Spalte
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA 'wichtig für Sortierung nach einer Spalte
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case Else
                    ' Columns 2, 3 and 7 upward leave here, before the loop below, so no header
                    ' arrow changes.
                    Exit Sub
            End Select

40:

            ' Strips a trailing arrow from every header, the clicked one included, so only one
            ' column shows a sort arrow once its new text is set below.
            For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                HSortSpalte1 = ListViewEhtNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If (HSortSpalte2 = HPfeilSortAuf) Or (HSortSpalte2 = HPfeilSortAb) Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

            ' HColTextGes was built from the header text before stripping, so it already carries
            ' the new arrow.
            ListViewEhtNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            ' Err.Erl returns the last numeric line label passed (4, 10, 12 and so on), which
            ' shows roughly where the error happened. FileClose then closes all files opened with
            ' FileOpen, and End stops the whole program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.ColumnClick !" & vbNewLine &
                             "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' SelectedIndexChanged fires on deselection as well as on selection, so one change of row can
    ''' run SubWPla5Woh1 twice.
    ''' </summary>
    Private Sub ListViewEhtNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
        'immer die Wohnungswerte neu ermitteln, wenn man aus der Label-Listview eine Whg.-Ehtmiete auswählt
        SubWPla5Woh1()
    End Sub


    ''' <summary>
    ''' Hides the button itself, the label and ListViewZus, and empties the label text and the list
    ''' items.
    ''' </summary>
    Private Sub ButtonListViewZusEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonListViewZusEnde.Click

        'das Zusammenstellen rückgängig machen

        ButtonListViewZusEnde.Visible = False
        LblListViewZus.Visible = False
        LblListViewZus.Text = Nothing


        ListViewZus.Items.Clear()
        ListViewZus.Visible = False


    End Sub

#End Region

#Region "Menüleiste"

    Private Sub MnuWPla5ZusListeNeueVor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuWPla5ZusListeNeueVor.Click

        SubWPla5InternAlle()
        SubWPla5ZusListeNeueVoraus()

    End Sub
#End Region

#Region "Ausdruck"

    ''' <summary>
    ''' PrintPage keeps SZ and HDruZ2 across its calls: it raises SZ by one per page and resumes
    ''' rows at HDruZ2. Both must therefore be zeroed at the start of every print job. Otherwise a
    ''' second print, or a print after a preview, would continue the numbering and start at a
    ''' leftover row.
    ''' </summary>
    Private Sub PrintDocumentWPla_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocumentWPla.BeginPrint
        SZ = 0
        HDruZ2 = 0
    End Sub

    Private Sub PrintDocumentWPla_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentWPla.PrintPage

        Try

            ' With no rows, the handler returns before drawing and HasMorePages stays False, so
            ' the job ends after one empty page.
            If ListViewWPla.Items.Count = 0 Then
                MsgBox("keine Abrechnung angezeigt !" & vbNewLine &
                       "Sie müssen zunächst die Wohnung markieren !",
                       MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

100:
            PrintDocumentWPla.DefaultPageSettings.Landscape = False 'wichtig, da z.B. Listenausdruck evtl. auf Landschaft gesetzt wurde

            HDruckenLandscape = False

            Call SubDruVorbereitung()

            ' From here on, every coordinate, line height and pen width is in millimetres. For
            ' example, the right-hand text sits at 110 mm and the pens are 0.3 and 0.4 mm wide.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter

            HDruFeldWeite = 0

            ' The print fonts copy the name, size and style of two labels on Haus6Start, so
            ' changing those labels changes the printout. These fonts and pens are disposed on
            ' each normal exit path below.
            Dim screenFontBold As New Font(Haus6Start.LblDruSchriftFontBold.Font.Name,
                                       Haus6Start.LblDruSchriftFontBold.Font.Size,
                                       Haus6Start.LblDruSchriftFontBold.Font.Style)

            Dim screenFontStandard As New Font(Haus6Start.LblDruSchriftFontStandard.Font.Name,
                           Haus6Start.LblDruSchriftFontStandard.Font.Size,
                           Haus6Start.LblDruSchriftFontStandard.Font.Style)
            Dim StiftD3 As New Pen(Color.Black, 0.3F), StiftD4 As New Pen(Color.Black, 0.4F)

            ' The sender block has four lines. The left part is at XPos and the right part at 110
            ' mm, and each line is HDruZeilenhoehe below the one before.
            e.Graphics.DrawString(HAnwName1, screenFontStandard, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwPLZ + " " + HAnwOrt, screenFontStandard, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName2, screenFontStandard, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwStr, screenFontStandard, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName3, screenFontStandard, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwTel, screenFontStandard, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName4, screenFontStandard, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwEMail, screenFontStandard, Brushes.Black, 110, YPos)

            ' The contact lines go on the right at 110 mm, below the sender block, after one blank
            ' line.
            If RadioWPla5IhrAnsprechDruJ.Checked = True Then
                YPos = YPos + (HDruZeilenhoehe * 2) 'ich grosse Lücke lassen
                e.Graphics.DrawString("Ihr Ansprechpartner:", screenFontStandard, Brushes.Black, 110, YPos)    '25 geändert in 110, weil sonst Text im Anschriftenfeld angezeigt wird
                YPos = YPos + HDruZeilenhoehe
                e.Graphics.DrawString(TxtWPla5IhrAnsprechZ1.Text, screenFontStandard, Brushes.Black, 110, YPos)    '25 geändert in 110, weil sonst Text im Anschriftenfeld angezeigt wird
                YPos = YPos + HDruZeilenhoehe
                e.Graphics.DrawString(TxtWPla5IhrAnsprechZ2.Text, screenFontStandard, Brushes.Black, 110, YPos)    '25 geändert in 110, weil sonst Text im Anschriftenfeld angezeigt wird
                YPos = YPos + HDruZeilenhoehe
                e.Graphics.DrawString(TxtWPla5IhrAnsprechZ3.Text, screenFontStandard, Brushes.Black, 110, YPos)    '25 geändert in 110, weil sonst Text im Anschriftenfeld angezeigt wird
            End If

            ' Resetting YPos puts the address block at the same height whether or not the contact
            ' block was printed.
            YPos = YPosAnschrift 'wichtig
            XPos = HSysDruRandLinks

            e.Graphics.DrawString(HDruAnschriftLi1, screenFontStandard, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HDruAnschriftObjNrRe1, screenFontStandard, Brushes.Black, 110, YPos)    '25 geändert in 110, weil sonst Text im Anschriftenfeld angezeigt wird

            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HDruAnschriftLi2, screenFontStandard, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HDruAnschriftObjStrRe2, screenFontStandard, Brushes.Black, 110, YPos)    '25 geändert in 110, weil sonst Text im Anschriftenfeld angezeigt wird

            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HDruAnschriftLi3, screenFontStandard, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HDruAnschriftObjPLZOrtRe3, screenFontStandard, Brushes.Black, 110, YPos)

            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HDruAnschriftLi4, screenFontStandard, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HDruAnschriftEhtNr12LageRe4, screenFontStandard, Brushes.Black, 110, YPos)    '25 geändert in 110, weil sonst Text im Anschriftenfeld angezeigt wird

            ' The heading is then centred between the left margin and the date position, using
            ' XPos = (XPosDatumSeite + HSysDruRandLinks - heading width) \ 2. For example, (150 +
            ' 20 - 40) \ 2 = 65, so the 40 mm heading's centre lands at 85, halfway between 20 and
            ' 150.
            YPos = YPos + 2 * HDruZeilenhoehe

            'Seitennummer und Datum

            XPos = CLng(XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUebOben, screenFontBold, 0, StringFormat.GenericTypographic).Width) \ 2

            ' XPos1 keeps the heading's start, so the underline below begins at the same x.
            XPos1 = XPos
            e.Graphics.DrawString(HTextUebOben, screenFontBold, Brushes.Black, XPos, YPos) 'ÜBERSCHRIFT HIER !!! muss vor aktuellem Datum stehen, da XPosDatumSeite sonst verändert

            XPos = XPosDatumSeite
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, screenFontStandard, Brushes.Black, XPos, YPos)

            ' The underline is as long as the heading measured without padding
            ' (GenericTypographic). It is drawn one line lower, on the same line as the page
            ' number.
            HDruStriWeite = e.Graphics.MeasureString(HTextUebOben, screenFontBold, 0, StringFormat.GenericTypographic).Width
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftD4, XPos1, YPos, XPos1 + HDruStriWeite, YPos)


            XPos = XPosDatumSeite
            SZ = SZ + 1 'fortlaufende Seitennummer
            e.Graphics.DrawString("Seite " & SZ, screenFontStandard, Brushes.Black, XPos, YPos)
            YPos = YPos + 2
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            ' A full-width rule across HDruBlattWeiteGes closes the page header before the column
            ' headings.
            e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos + 1

            '##########################################################################################################
            'Weite Gesamt vom LV berechnen
            HDruLVWeite = 0
            ' HDruLVWeite is the sum of all on-screen column widths. Each printed column gets the
            ' same share of HDruBlattWeiteGes that it has of this sum.
            For Z1 = 0 To ListViewWPla.Columns.Count - 1
                HDruLVWeite = HDruLVWeite + ListViewWPla.Columns(Z1).Width
            Next Z1

            '##########################################################################################################
150:

            XPos = HSysDruRandLinks
            For Z1 = 0 To ListViewWPla.Columns.Count - 1
                HText1 = ListViewWPla.Columns(Z1).Text
                ' For example, columns 100 and 300 wide give HDruLVWeite 400. With
                ' HDruBlattWeiteGes at 180, they print 45 and 135 mm wide.
                HDruFeldWeite = (((ListViewWPla.Columns(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100))

                ' Right-aligned columns are drawn at the column's right edge with Far alignment,
                ' so the text ends there rather than starting at XPos.
                If ListViewWPla.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                    SF = New StringFormat With {
                        .Alignment = StringAlignment.Far
                    }
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, screenFontStandard, Brushes.Black, XPos1, YPos, SF)
                Else
                    SF = New StringFormat With {
                        .Alignment = StringAlignment.Near
                    }
                    e.Graphics.DrawString(HText1, screenFontStandard, Brushes.Black, XPos, YPos, SF)
                End If
                SF.Dispose()

                XPos = XPos + HDruFeldWeite
            Next

            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)


            ' Steps back one line and adds 0.5, because the row loop adds a line height before it
            ' draws. The first row therefore lands 0.5 mm below the rule under the headings.
            YPos = YPos - HDruZeilenhoehe
            YPos = YPos + 0.5
            ' The loop starts at HDruZ2, the first row not yet printed, so a following page picks
            ' up where the previous one stopped. Each page repeats the header blocks and column
            ' headings first.
            For HDruZ1 = HDruZ2 To ListViewWPla.Items.Count - 1

                YPos = YPos + HDruZeilenhoehe
                ' The check comes before the row is drawn, so the overflowing row is stored in
                ' HDruZ2 and becomes the first row of the next page. Returning with HasMorePages
                ' True makes PrintPage run again.
                If YPos > HDruBlattHoeheGes Then
                    e.HasMorePages = True
                    HDruZ2 = HDruZ1
                    screenFontBold.Dispose() : screenFontStandard.Dispose() : StiftD3.Dispose() : StiftD4.Dispose()
                    Exit Sub
                End If

220:
                XPos = HSysDruRandLinks
                LVItemWPla = ListViewWPla.Items(HDruZ1)

                ' Rows coloured WhiteSmoke or Gainsboro get a rule above them and are moved down
                ' 0.5 mm. Gainsboro rows also get a rule below them after their cells are drawn.
                If LVItemWPla.BackColor = Color.WhiteSmoke Or LVItemWPla.BackColor = Color.Gainsboro Then
                    XPos = HSysDruRandLinks
                    e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                    YPos = YPos + 0.5
                End If
230:
                For Z1 = 0 To ListViewWPla.Columns.Count - 1

                    ' Each item needs a subitem for every column, because SubItems(Z1) is read
                    ' before the width check.
                    HText1 = LVItemWPla.SubItems(Z1).Text
                    HDruFeldWeite = (((ListViewWPla.Columns(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100))

                    ' Zero-width columns have no share of the page, so they are skipped and XPos
                    ' needs no advance.
                    If HDruFeldWeite = 0 Then GoTo WeiterWPla

250:
                    If ListViewWPla.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                        SF = New StringFormat With {
                        .Alignment = StringAlignment.Far
                    }
                        XPos1 = XPos + HDruFeldWeite
                        e.Graphics.DrawString(HText1, screenFontStandard, Brushes.Black, XPos1, YPos, SF)
252:
                    Else
                        SF = New StringFormat With {
                        .Alignment = StringAlignment.Near
                    }
                        e.Graphics.DrawString(HText1, screenFontStandard, Brushes.Black, XPos, YPos, SF)
                    End If
                    SF.Dispose()
255:
                    XPos = XPos + HDruFeldWeite
257:
WeiterWPla:
                Next Z1

                If LVItemWPla.BackColor = Color.Gainsboro Then
                    XPos = HSysDruRandLinks
                    ' The rule is drawn one line lower, under the row. YPos then goes back and
                    ' gains 0.5 mm, so the next row's line step stays unchanged.
                    YPos = YPos + HDruZeilenhoehe
                    e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                    YPos = YPos - HDruZeilenhoehe
                    YPos = YPos + 0.5
                End If
258:
            Next

            'Zusatztexte 08.05.2022

            If Strings.Left(TxtWPla5Z1.Text, 14) <> "evtl. 4 Zeilen" Then
                ' The four extra lines print only once the first box no longer starts with its
                ' prompt text. Only Z1 is checked, so Z2 to Z4 print even if they are empty.
                ' Four lines that do not fit below the rows go to a page of their own.
                If YPos + 4 * HDruZeilenhoehe > HDruBlattHoeheGes Then
                    e.HasMorePages = True
                    ' Setting HDruZ2 to the row count makes the row loop run zero times on the
                    ' next page. That page then holds only the header blocks, the column headings
                    ' and the four lines.
                    HDruZ2 = ListViewWPla.Items.Count
                    screenFontBold.Dispose() : screenFontStandard.Dispose() : StiftD3.Dispose() : StiftD4.Dispose()
                    Exit Sub
                End If
                XPos = HSysDruRandLinks
                YPos = YPos + HDruZeilenhoehe
                e.Graphics.DrawString(TxtWPla5Z1.Text, screenFontStandard, Brushes.Black, XPos, YPos)
                YPos = YPos + HDruZeilenhoehe
                e.Graphics.DrawString(TxtWPla5Z2.Text, screenFontStandard, Brushes.Black, XPos, YPos)
                YPos = YPos + HDruZeilenhoehe
                e.Graphics.DrawString(TxtWPla5Z3.Text, screenFontStandard, Brushes.Black, XPos, YPos)
                YPos = YPos + HDruZeilenhoehe
                e.Graphics.DrawString(TxtWPla5Z4.Text, screenFontStandard, Brushes.Black, XPos, YPos)
            End If
            ' Reaching this point leaves HasMorePages False, which ends the print job.
            screenFontBold.Dispose() : screenFontStandard.Dispose() : StiftD3.Dispose() : StiftD4.Dispose()


        Catch ex As Exception
            ' Same handling as in the column click: report the error with the last line label,
            ' close files and end the program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocumentWPla.PrintPage!" & vbNewLine &
                         "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' Zeroes the same class-level counters when PrintDocumentZus starts a job, so it never begins
    ''' with a page number or resume row left over from PrintDocumentWPla or an earlier run.
    ''' </summary>
    Private Sub PrintDocumentZus_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocumentZus.BeginPrint

        SZ = 0 'Beim Hinzufügen von Seiten wichtig

        HDruZ2 = 0


    End Sub

#End Region

End Class
