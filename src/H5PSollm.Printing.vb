' The partial form class prints the rows of ListViewAnzeige as a paged protocol of manual debit
' postings, shows help popups, opens other forms from menu items, normalises four amount fields
' when they lose focus, and sorts ListViewObjNr when a column heading is clicked. Printing keeps
' state between PrintPage calls in shared variables: HDruZ2 holds the row to resume from, SZ
' counts pages, and XPos/YPos carry the drawing position. The column heading text carries the sort
' state, as a trailing arrow character. Handlers that use On Error report the last numeric label
' through SubFehlermeldung, close open files and end the program.
Partial Friend Class H5PSollm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per printed page. Each call starts at row HDruZ2 and draws rows until YPos passes
    ''' HDruBlattHoeheGes. It then sets HasMorePages and stores the row that did not fit. After the
    ''' last row it resets HDruZ2 to 0, so the next print job starts at the top again.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim SFont1Big, SFont2Small As Font

20:     On Error GoTo FehlerZeile

        ' With an empty list nothing is drawn and HasMorePages stays False, so no further page is
        ' requested.
        If ListViewAnzeige.Items.Count = 0 Then
            MsgBox("Keine Zeilen zum Druck vorhanden !" & vbCrLf & _
                   "Noch keine Sollstellungen gespeichert.", MsgBoxStyle.Information, HProgBez)
            Exit Sub
        End If
        HTextUeb1 = "Protokoll der manuellen Sollstellung"

        ' Portrait is set on the document and in HDruckenLandscape before SubDruVorbereitung is
        ' called, so the preparation runs with the portrait flag.
        PrintDocument1.DefaultPageSettings.Landscape = False
        HDruckenLandscape = False

        SubDruVorbereitung()

        e.Graphics.PageUnit = GraphicsUnit.Millimeter                                   ' Seitenlayout ist in Millimetern
        ' Breite der ListView ist nur gleich der Breite der Spalten bei Tabellen mit einer Spalte oder wenn alle Spalten gleich sind
        ' In den anderen Fällen nicht
        ' deshalb muss die Breite der ListView selbst festgestellt werden

        HDruLVWeite = 0
        ' HDruLVWeite becomes the sum of all column widths in pixels, the denominator for scaling
        ' columns to paper; columns of 100 and 300 give 400.
        HDruFeldWeite = 0
        For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
            HDruLVWeite = HDruLVWeite + ListViewAnzeige.Columns(Z1).Width
        Next Z1

        ' The fonts are copies of the label fonts on Haus6Start, so the print follows the fonts
        ' set there; they and the pens are disposed on both exits below.
        SFont1Big = New Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
        SFont2Small = New Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)
        Dim StiftD3 As New Pen(Color.Black, 0.3), StiftD4 As New Pen(Color.Black, 0.4), StiftD5 As New Pen(Color.Black, 0.5)

        ' Kopfdaten rechts oben

30:     e.Graphics.DrawString(HAnwName1, SFont2Small, Brushes.Black, XPos, YPos)
        ' The second column of the sender block always starts at a fixed 110 mm, while the first
        ' uses the incoming XPos.
        e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, SFont2Small, Brushes.Black, 110, YPos)
        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawString(HAnwName2, SFont2Small, Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HAnwStr, SFont2Small, Brushes.Black, 110, YPos)
        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawString(HAnwName3, SFont2Small, Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HAnwTel, SFont2Small, Brushes.Black, 110, YPos)
        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawString(HAnwName4, SFont2Small, Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HAnwEMail, SFont2Small, Brushes.Black, 110, YPos)

        ' Text zentrieren
40:     YPos = YPos + HDruZeilenhoehe * 3
        ' Centres the title between HSysDruRandLinks and XPosDatumSeite as (left + right - width)
        ' \ 2. With a margin of 20, XPosDatumSeite 170 and a title width of 60, the result is
        ' (20+170-60)\2 = 65, so the title spans 65 to 125 around the midpoint 95; the integer
        ' division truncates to whole millimetres.
        XPos = (XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUeb1, SFont1Big, 0, StringFormat.GenericTypographic).Width) \ 2
        XPos1 = XPos
        e.Graphics.DrawString(HTextUeb1, SFont1Big, Brushes.Black, XPos, YPos)
        XPos = XPosDatumSeite
        e.Graphics.DrawString(HTagesDatumTTMMJJJJ, SFont2Small, Brushes.Black, XPos, YPos)
        ' The width is measured again to give the underline the title's exact length, starting at
        ' XPos1, which was kept from the centring step.
        HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, SFont1Big, 0, StringFormat.GenericTypographic).Width
        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawLine(StiftD4, XPos1, YPos, XPos1 + HDruStriWeite, YPos)
        XPos = XPosDatumSeite
        ' SZ is only incremented here, once per page call, so the page number continues across
        ' pages of one job.
        SZ = SZ + 1
        e.Graphics.DrawString("Seite " & SZ, SFont2Small, Brushes.Black, XPos, YPos)

        ' Spaltenüberschriften
        XPos = HSysDruRandLinks
        YPos = YPos + 2 * HDruZeilenhoehe
        e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
        YPos = YPos + 1

        XPos = HSysDruRandLinks
        For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
            HText1 = ListViewAnzeige.Columns(Z1).Text
            ' Column width on paper = pixel width / HDruLVWeite * HDruBlattWeiteGes. With 100 of
            ' 400 pixels on a 180 mm sheet: 100*100/400 = 25, times 1.8 gives 45 mm.
            HDruFeldWeite = ListViewAnzeige.Columns(Z1).Width * 100 / HDruLVWeite * (HDruBlattWeiteGes / 100)
            ' For right-aligned columns the anchor point is the field's right edge and
            ' StringAlignment.Far makes the text end there; left-aligned text starts at the
            ' field's left edge.
            If ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                SF = New StringFormat With {.Alignment = StringAlignment.Far}
                XPos1 = XPos + HDruFeldWeite
                e.Graphics.DrawString(HText1, SFont2Small, Brushes.Black, XPos1, YPos, SF)
            Else
                SF = New StringFormat With {.Alignment = StringAlignment.Near}
                e.Graphics.DrawString(HText1, SFont2Small, Brushes.Black, XPos, YPos, SF)
            End If
            SF.Dispose()
            XPos = XPos + HDruFeldWeite
        Next Z1


        XPos = HSysDruRandLinks
        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
        YPos = YPos + 1
        ' YPos is moved back one line because the row loop adds a line height before each row, so
        ' the first row lands right under the heading rule.
        YPos = YPos - HDruZeilenhoehe

50:     For HDruZ1 = HDruZ2 To ListViewAnzeige.Items.Count - 1
            YPos = YPos + HDruZeilenhoehe
            ' The check runs before a row is drawn, so the row that would overflow becomes HDruZ2
            ' and is printed first on the next page; fonts and pens are disposed before this early
            ' exit.
            If YPos > HDruBlattHoeheGes Then
                e.HasMorePages = True
                HDruZ2 = HDruZ1
                SFont1Big.Dispose() : SFont2Small.Dispose() : StiftD3.Dispose() : StiftD4.Dispose() : StiftD5.Dispose()
                Exit Sub
            End If

120:        XPos = HSysDruRandLinks
            LVItemAnzeige = ListViewAnzeige.Items(HDruZ1)
            ' Rows with a LightGray background get a thin rule above them, and the row text is
            ' moved down 0.5 mm to clear it.
            If LVItemAnzeige.BackColor = Color.LightGray Then
                ' Areal
                XPos = HSysDruRandLinks
                e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                YPos = YPos + 0.5
            End If

130:        For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
140:            HText1 = LVItemAnzeige.SubItems(Z1).Text
                ' Cells use the same scaling and alignment as the headings, so they line up under
                ' them; SubItems(Z1) needs each item to have one subitem per column, otherwise the
                ' error handler is reached.
                HDruFeldWeite = ListViewAnzeige.Columns(Z1).Width * 100 / HDruLVWeite * (HDruBlattWeiteGes / 100)
                If ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                    SF = New StringFormat With {.Alignment = StringAlignment.Far}
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, SFont2Small, Brushes.Black, XPos1, YPos, SF)
                Else
                    SF = New StringFormat With {.Alignment = StringAlignment.Near}
                    e.Graphics.DrawString(HText1, SFont2Small, Brushes.Black, XPos, YPos, SF)
                End If
                SF.Dispose()
                XPos = XPos + HDruFeldWeite
            Next Z1

        Next HDruZ1

        XPos = HSysDruRandLinks
        YPos = YPos + HDruZeilenhoehe
        ' A thicker 0.5 mm rule closes the table after the last row; this point is reached only
        ' once per job, on the final page.
        e.Graphics.DrawLine(StiftD5, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
        HDruZ2 = 0
        SFont1Big.Dispose() : SFont2Small.Dispose() : StiftD3.Dispose() : StiftD4.Dispose() : StiftD5.Dispose()
        Exit Sub

' Err.Erl returns the last numeric label passed, such as 50 or 130, so the reported line is the
' nearest label before the failure; End then terminates the whole application.
FehlerZeile:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1.PrintPage !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    Private Sub LblSollmDatumHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSollmDatumHilfe.Click
        Hilfe = "Die Datumsangabe sollte in Beziehung zum Abrechnungsmonat stehen."
        Hilfe = Hilfe & vbCrLf & "Sie können das Datum über die Tastatur oder über den Terminkalender erfassen, Format TT.MM.JJJJ"
        ' The popup appears 100 by 20 pixels from the label's top-left corner, converted to screen
        ' coordinates.
        Help.ShowPopup(Me, Hilfe, LblSollmDatumHilfe.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblSollmAbMoHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSollmAbMoHilfe.Click
        Hilfe = "Über diese Eingabe wird die Einbeziehung der Sollstellung in die Mahnung, in den Kontoauszug und in die Saldenliste gesteuert."
        Hilfe = Hilfe & vbCrLf & "Sie können den Monat über die Tastatur oder den Terminkalender erfassen, Format MM.JJJJ"
        Help.ShowPopup(Me, Hilfe, LblSollmAbMoHilfe.PointToScreen(New Point(100, 20)))
    End Sub

    ''' <summary>
    ''' Close can be cancelled by the form's closing handling; if the form is still visible
    ''' afterwards, the other form is not opened.
    ''' </summary>
    Private Sub MnuBuchSollKaut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSollKaut.Show()
    End Sub

    Private Sub H5PSollm_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        LblSollmSpEnde.Visible = False
    End Sub

    Private Sub MnuAusEinzE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusEinzE.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PEinzE.Show()
    End Sub

    Private Sub TxtSollmERueck1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmERueck1.Leave
        TxtSollmERueck1.BackColor = Haus6Start.LblColorLeave.BackColor
        ' Text that is not numeric or fails FunDecOk becomes 0, is reformatted through FunNumDru72
        ' and written back, and then SubSollmESumme recomputes the total.
        If IsNumeric(TxtSollmERueck1.Text) AndAlso FunDecOk(TxtSollmERueck1.Text) Then HNumD = TxtSollmERueck1.Text Else HNumD = 0
        TxtSollmERueck1.Text = FunNumDru72(HNumD)
        SubSollmESumme()
    End Sub

    Private Sub TxtSollmERueck2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmERueck2.Leave
        TxtSollmERueck2.BackColor = Haus6Start.LblColorLeave.BackColor
        ' Same handling as the first refund field, so all four fields feed the same total.
        If IsNumeric(TxtSollmERueck2.Text) AndAlso FunDecOk(TxtSollmERueck2.Text) Then HNumD = TxtSollmERueck2.Text Else HNumD = 0
        TxtSollmERueck2.Text = FunNumDru72(HNumD)
        SubSollmESumme()
    End Sub

    Private Sub TxtSollmERueck3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmERueck3.Leave
        TxtSollmERueck3.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtSollmERueck3.Text) AndAlso FunDecOk(TxtSollmERueck3.Text) Then HNumD = TxtSollmERueck3.Text Else HNumD = 0
        TxtSollmERueck3.Text = FunNumDru72(HNumD)
        SubSollmESumme()
    End Sub

    Private Sub TxtSollmERueck4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmERueck4.Leave
        TxtSollmERueck4.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtSollmERueck4.Text) AndAlso FunDecOk(TxtSollmERueck4.Text) Then HNumD = TxtSollmERueck4.Text Else HNumD = 0
        TxtSollmERueck4.Text = FunNumDru72(HNumD)
        SubSollmESumme()
    End Sub

    Private Sub MnuStTermigO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStTermigO.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PTermigO.Show()
    End Sub


    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        On Error GoTo FehlerZeile
        ' Column 0 never sorts. If the list holds more than HListViewObjNrMaxAnz items, it is
        ' enlarged to full height before sorting; columns above 3 leave after that step.
        If e.Column = 0 Then Exit Sub
        If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
            ListViewObjNr.Height = HListViewObjNrHoeheVoll
            ListViewObjNr.BringToFront()
        End If

6:      HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:      HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
8:      HColZeichenRechts = VB.Right(HColTextGes, 1)

10:     Select Case e.Column
            ' Sortierung prüfen und umstellen --- Gegenstück am Anfang der RoutineSort() beachten !!
            Case 1
                ' The last heading character is the sort arrow. No arrow gives the ascending arrow
                ' with key 1, ascending switches to descending with key 6, and descending switches
                ' back to ascending with key 1. The direction is expressed through which
                ' HSortSpalte the new CompareByColumnA sorter receives, and assigning the sorter
                ' re-sorts the list.
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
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
            ' Column 2 follows the same cycle with key 19 for the ascending arrow and 11 for the
            ' descending arrow.
            Case 2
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
            ' Column 3 uses key 3 for the ascending arrow and 14 for the descending arrow.
            Case 3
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
                Exit Sub
        End Select

20:     For Z1 = 0 To ListViewObjNr.Columns.Count - 1
            ' Arrows are stripped from every heading before the new text is written to the clicked
            ' column, so only one column shows a sort arrow at a time.
            HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
            HSortSpalte2 = VB.Right(HSortSpalte1, 1)
            If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                ListViewObjNr.Columns(Z1).Text = HSortSpalte1
            End If
        Next Z1

110:    ListViewObjNr.Columns(e.Column).Text = HColTextGes
        Exit Sub

FehlerZeile:
        ' Reports the last label passed, closes files and ends the program, as the print handler
        ' does.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.ColumnClick !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

End Class
