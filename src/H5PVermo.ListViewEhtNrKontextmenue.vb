' Drives the H5PVermo form's context menu, its appearance menu, the hover and focus colouring of
' its list views, and the resizing and column sorting of those lists. The row-based menu items
' read a record number from the selected row's last column, load that record through SubEht6Open
' and SubEht6GetH, close the file, and then open another form. Values pass between steps and forms
' only through module-level variables such as HText1, HEhtSatzNr and the HUebergabe and HAufruf
' fields, so each must be set before the next form is shown. Every Try block ends the same way: it
' fills HSubFehlerText1, calls SubFehlermeldung, closes all open files and ends the program.
Partial Friend Class H5PVermo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Second menu strip of the form; MnuAnsichtBsFontMenus_Click gives it the same font as
    ''' MenuStrip1.
    ''' </summary>
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip

    'MouseEnter und MouseLeave Funktionen ------------------------------------------------------------------------------------------------
    Private Sub ButtonVermoAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVermoAnzNeu.MouseEnter
        ' Hover and focus colours throughout this class are copied from two labels on Haus6Start,
        ' LblColorEnter and LblColorLeave, so changing those labels recolours every control here.
        ButtonVermoAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonVermoAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVermoAnzNeu.MouseLeave
        ButtonVermoAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblvermoDatumHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblVermoDatumHilfe.MouseEnter
        LblVermoDatumHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblVermoDatumHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblVermoDatumHilfe.MouseLeave
        LblVermoDatumHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub MnuAnzStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        ' The object number is copied into HUebergabeObjNr and the caller marker "Vermo" is set
        ' before H5PObj1Anz is shown, so both values are already in place when that form opens.
        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "Vermo"
        ' This form is disabled before the other form is shown, and nothing in this class enables
        ' it again.
        Me.Enabled = False
        H5PObj1Anz.Show()
    End Sub

    'Funktion zum Anzeigen der Wohnungsstammdaten
    Private Sub MnuAnzEhtStamm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtStamm.Click
122:
        Try
            ' An empty list exits without a message; a filled list with no selection gets a hint
            ' instead.
            If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Keine Zeile für die Anzeige markiert !" & vbNewLine &
                       "Wohnung anklicken in der Anzeige aller Wohnungen oben rechts ! ",
                       MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

140:
            ' The loop runs once for each selected row, and every pass overwrites the same global
            ' variables. A non-numeric row leaves the whole loop through Exit Sub, not just that
            ' pass.
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
142:
                ' The record number is taken from the last column, whatever the column count is.
                ' For example, with 9 columns it comes from SubItems(8).
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
150:
                ' A row whose last column is not numeric, such as a heading or total line, is
                ' treated as if no row were selected.
                If IsNumeric(HText1) = False Then
                    MsgBox("Keine Zeile für die Anzeige markiert !" & vbNewLine &
                           "Wohnung anklicken in der Anzeige aller Wohnungen, oben rechts! ",
                           MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If

160:
                ' HEhtSatzNr has to be set before SubEht6Open and SubEht6GetH run, because those
                ' routines take no parameters. The file is then closed by its number DNr6Eht right
                ' after the single read.
                HEhtSatzNr = CInt(HText1)
                Call SubEht6Open()
                Call SubEht6GetH()
                ' The file is closed before the display form opens, so that form starts with no
                ' handle on DNr6Eht still held here.
                FileClose(DNr6Eht)

173:
                ' "Vermo" is stored in HAufrufEhtAnz before H5PEhtAnz.Show, so the value is set
                ' when the form is shown.
                HAufrufEhtAnz = "Vermo"
                Me.Enabled = False
                Call H5PEhtAnz.Show()

            Next LVItemEhtNr
        Catch ex As Exception
            ' Err().Erl returns the number of the last numeric line label passed before the error,
            ' for example 160 if the failure happened during the record read.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtStamm !" & vbNewLine &
                                       "Fehlerzeile = " & Err().Erl
            Call SubFehlermeldung()
            ' FileClose with no arguments closes every file opened with FileOpen, and End then
            ' stops the whole application instead of returning to the form.
            FileClose()
            End
        End Try

    End Sub

    'Funktion zum Anzeigen des aktuellen Quartals - Kontoauszuges
    Private Sub MnuAnzEhtKtoAuszug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtKtoAuszug.Click
10:
        Try
            If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Keine Zeile für die Anzeige markiert !" & vbNewLine &
                       "Wohnung anklicken in der Anzeige aller Wohnungen, oben rechts! ",
                       MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

20:
            ' Same selection and record-loading steps as MnuAnzEhtKtoAuszug's sibling
            ' MnuAnzEhtStamm_Click, but the target here is the account display H5PKontoAnz.
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems

22:
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(HText1) = False Then
                    MsgBox("Keine Zeile für die Anzeige markiert !" & vbNewLine &
                           "Wohnung anklicken in der Anzeige aller Wohnungen, oben rechts! ",
                           MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If

30:
                ' The record read must happen before the two lines below, because they copy
                ' HEhtNr1 and HEhtNr2 as they stand after SubEht6GetH.
                HEhtSatzNr = CInt(HText1)
                Call SubEht6Open()
                Call SubEht6GetH()
                FileClose(DNr6Eht)

                ' The two numbers are passed on through HUebergabeEht1Nr and HUebergabeEht2Nr, and
                ' HAufrufKontoAnz marks this form as the caller.
                HUebergabeEht1Nr = HEhtNr1
                HUebergabeEht2Nr = HEhtNr2

330:
                HAufrufKontoAnz = "Vermo"
                Me.Enabled = False
                H5PKontoAnz.Show()

            Next LVItemEhtNr
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtKtoAuszug !" & vbNewLine &
                                       "Fehlerzeile = " & Err().Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    'Ansicht Hintergrundfarbe des Bildschirmes
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
34:
        Try
            ' Haus6Start.SubBsBackColor runs first, and its BackColor is then copied here. The new
            ' colour therefore reaches this form only after that call has finished.
            Call Haus6Start.SubBsBackColor()
            Me.BackColor = Haus6Start.BackColor

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsBackColor !" & vbNewLine &
                                       "Fehlerzeile = " & Err().Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    'Ansicht Schrift Felder im Bildschirm
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
50:
        Try
            ' After Haus6Start.SubBsSchriftFelder has run, SubBsFelderAkt applies the field font
            ' to this form's controls.
            Call Haus6Start.SubBsSchriftFelder()
            SubBsFelderAkt()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontFelder !" & vbNewLine &
                                       "Fehlerzeile = " & Err().Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    'Ansicht Schrift Menüs im Bildschirm
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
40:
        Try
            Call Haus6Start.SubBsSchriftMenus()
            ' The menu font is read from Haus6Start.LblBsFontMenus and given to both menu strips,
            ' so they stay alike.
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontMenus !" & vbNewLine &
                                       "Fehlerzeile = " & Err().Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    'Listview ObjNr Grösseänderung
    Private Sub ListViewObjNr_Click(ByVal sender As Object, e As System.EventArgs) Handles ListViewObjNr.Click
22:
        Try
            ' Clicking toggles the height. At full height the list shrinks, and the first selected
            ' row, if any, is scrolled into view. HListViewObjNrIndex becomes -1 when nothing is
            ' selected, which skips EnsureVisible.
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
                If ListViewObjNr.SelectedItems.Count > 0 Then HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0) Else HListViewObjNrIndex = -1
                If HListViewObjNrIndex >= 0 Then
                    ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
                Exit Sub
            End If
            ' The list only grows when it holds more rows than HListViewObjNrMaxAnz. For example,
            ' with a maximum of 5, a list of 5 rows stays small.
            If ListViewObjNr.Items.Count <= HListViewObjNrMaxAnz Then Exit Sub
            ListViewObjNr.Height = HListViewObjNrHoeheVoll
            ' BringToFront keeps the enlarged list drawn above any controls it now overlaps.
            ListViewObjNr.BringToFront()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" & vbNewLine &
                                        "Fehlerzeile = " & Err().Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub ListViewObjNr_Leave(sender As Object, e As System.EventArgs) Handles ListViewObjNr.Leave
55:
        Try
            ' Leaving the list always returns it to the small height and the leave colour. The
            ' selection is kept and scrolled into view.
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            If ListViewObjNr.SelectedItems.Count > 0 Then
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                If HListViewObjNrIndex >= 0 Then
                    ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            End If
            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Leave !" & vbNewLine &
                                            "Fehlerzeile = " & Err().Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    'Focus bekommen
    Private Sub ListViewObjNr_Enter(sender As Object, e As System.EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewBanken_Enter(sender As Object, e As System.EventArgs) Handles ListViewBanken.Enter
        ListViewBanken.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewBanken_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewBanken.Leave
        ListViewBanken.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewBanken_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewBanken.MouseEnter
        ListViewBanken.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewBanken_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewBanken.MouseLeave
        ListViewBanken.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    'Funktion für Spaltensortierung
    Private Sub ListViewEhtNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
4:
        Try
            ' Column 0 is ignored entirely; for columns beyond 4 only the enlargement below takes
            ' effect before Select Case exits.
            If e.Column = 0 Then Exit Sub
            If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ListViewEhtNr.BringToFront()
            End If
            HColTextGes = ListViewEhtNr.Columns.Item(e.Column).Text
            ' The last header character is assumed to be a possible sort arrow.
            ' HColTextOhneSortPfeil drops it and HColZeichenRechts keeps it. An empty header text
            ' would give Left a length of -1, which raises an error and leads to the Catch block.
            HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)
            HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)

10:
            ' Each column from 1 to 4 cycles the same way. A header ending in HPfeilSortAuf sets
            ' HSortSpalte to the column number plus 4 and switches the arrow to HPfeilSortAb. A
            ' header ending in HPfeilSortAb, or with no arrow, sets HSortSpalte to the column
            ' number itself and shows HPfeilSortAuf. For example, clicking column 2 when it ends
            ' in HPfeilSortAuf gives HSortSpalte 6 and the arrow HPfeilSortAb.
            Select Case e.Column
                Case 1
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 5
                            ' HSortSpalte is set before a new CompareByColumnA is assigned.
                            ' Assigning ListViewItemSorter makes the ListView sort straight away.
                            Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1
                            Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            ' With no arrow present, the full header text is kept and the arrow is
                            ' appended, not substituted for the last character.
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:
                Case 2
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 6
                            Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 2
                            Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 2
                            Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
20:
                Case 3
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 7
                            Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 3
                            Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3
                            Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
30:
                Case 4
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 8
                            Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 4
                            Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 4
                            Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                ' Columns above 4 leave here, so their header texts and the current sort stay
                ' unchanged.
                Case Else
                    Exit Sub
            End Select

40:
            ' Every header loses a trailing arrow first, including the clicked one, so only one
            ' column shows an arrow at a time. HColTextGes then writes the clicked header back
            ' with its new arrow.
            For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                HSortSpalte1 = ListViewEhtNr.Columns.Item(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns.Item(Z1).Text = HSortSpalte1
                End If
            Next
            ListViewEhtNr.Columns.Item(e.Column).Text = HColTextGes
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.ColumnClick !" & vbNewLine &
                                   "Fehlerzeile = " & Err().Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
    'Listview EhtNr Grösseänderung
    Private Sub ListViewEhtNr_Click(ByVal sender As Object, e As System.EventArgs) Handles ListViewEhtNr.Click
23:
        Try
            ' Same toggle as ListViewObjNr_Click, using the EhtNr heights, maximum row count and
            ' index variable.
            If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                If ListViewEhtNr.SelectedItems.Count > 0 Then HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices.Item(0) Else HListViewEhtNrIndex = -1
                If HListViewEhtNrIndex >= 0 Then
                    ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                End If
                Exit Sub
            End If
            ' A list at or below HListViewEhtNrMaxAnz rows never grows on click. Its column click
            ' grows it under the same condition.
            If ListViewEhtNr.Items.Count <= HListViewEhtNrMaxAnz Then Exit Sub
            ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
            ListViewEhtNr.BringToFront()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Click !" & vbNewLine &
                                        "Fehlerzeile = " & Err().Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ButtonVermoAnzNeu_Click(sender As Object, e As System.EventArgs) Handles ButtonVermoAnzNeu.Click
        ' The button rebuilds the list display by calling SubListViewAnzeigeAufbauStart.
        SubListViewAnzeigeAufbauStart()
    End Sub

    ''' <summary>
    ''' The Rueckstaende and Guthaben lists, like the Banken list above, use the enter colour for
    ''' both mouse-over and keyboard focus, and the leave colour when the mouse or focus leaves.
    ''' </summary>
    Private Sub ListView2Rueckstaende_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewRueckstaende.MouseEnter
        ListViewRueckstaende.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewGuthaben_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewGuthaben.MouseEnter
        ListViewGuthaben.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewRueckstaende_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewRueckstaende.MouseLeave
        ListViewRueckstaende.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewGuthaben_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewGuthaben.MouseLeave
        ListViewGuthaben.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewRueckstaende_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewRueckstaende.Leave
        ' A focus leave resets the colour even if the mouse is still over the list, and the next
        ' MouseEnter sets it again.
        ListViewRueckstaende.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewGuthaben_Enter(sender As Object, e As System.EventArgs) Handles ListViewGuthaben.Enter
        ListViewGuthaben.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewGuthaben_Leave(sender As Object, e As System.EventArgs) Handles ListViewGuthaben.Leave
        ListViewGuthaben.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewRueckstaende_Enter(sender As Object, e As System.EventArgs) Handles ListViewRueckstaende.Enter
        ' Getting focus sets the enter colour, the same as the MouseEnter handler for this list.
        ListViewRueckstaende.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
End Class
