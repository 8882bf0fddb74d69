' Handles the user-interface events of the H5PZahl form. It sorts the bank list by the clicked
' column, expands and collapses two list views that act as drop-down lists, clears the entry
' fields, switches to other forms from menu items, and recolors controls on focus and hover. The
' sort handler and the expand/collapse handlers keep their state in form-level fields:
' HSortSpalte, the HListView…Index values, and the height and position constants. The header
' markers and list heights therefore stay in step with those fields. Every handler with a Try
' block builds its message in HSubFehlerText1, calls SubFehlermeldung, closes files and ends the
' program.
Partial Friend Class H5PZahl
    Inherits System.Windows.Forms.Form


    'Neue Version !! 28.05.2016

    Private Sub ButtonListViewVKtoNr_MouseLeave(sender As Object, e As EventArgs) Handles ButtonListViewVKtoNr.MouseLeave
        ' Focus and hover colors are copied from the back colors of two labels on Haus6Start.
        ' Every handler of this kind follows whatever those labels are set to.
        ButtonListViewVKtoNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    ''' <summary>
    ''' Toggles the sort direction of the clicked column by reading the last character of its header
    ''' text: ascending becomes descending, descending becomes ascending, and no marker starts
    ''' ascending. Only columns 1 to 3 sort. Column 0 and higher columns return without touching any
    ''' header. Each column and direction has its own HSortSpalte code: column 1 gives 1 up and 4
    ''' down, column 2 gives 2 and 5, and column 3 gives 6 and 7.
    ''' </summary>
    Private Sub ListViewBanken_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewBanken.ColumnClick

        Dim HColHead As System.Windows.Forms.ColumnHeader

        Try

            ' Column 0 is rejected before its header text is read, so it never receives a marker.
            If e.Column = 0 Then
                Exit Sub
            End If

            'Hole den Text der aktuellen Spaltenüberschrift !

6:          HColHead = ListViewBanken.Columns(e.Column)

            ' HColTextGes is a shared field and ends up as the new header text written after the
            ' loop below. An empty header would give Left a length of -1, which raises an
            ' exception that ends in the Catch block.
            HColTextGes = HColHead.Text

7:          HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)

10:         Select Case e.Column
                Case 1 'Aufsteigende Sortierung !
                    Select Case HColZeichenRechts
                        ' Example: a header ending in HPfeilSortAuf has that last character cut
                        ' off into HColTextOhneSortPfeil. HPfeilSortAb is appended in its place
                        ' and HSortSpalte becomes 4.
                        Case Is = HPfeilSortAuf 'Sind wir in der Spalte schon hochsortiert, 
                            'dann ab jetzt runtersortieren !

                            HSortSpalte = 4
                            ' Assigning a different comparer instance makes the ListView sort its
                            ' items again. A new instance is created each time, so the resort
                            ' happens even though the comparer type never changes.
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            'Melde dich sofort für den Spaltentitel zum Runtersortieren:
                            'hängen Pfeil runter an Spalte an:
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case Is = HPfeilSortAb 'Sind wir in der Spalte runtersortiert, 
                            'dann ab jetzt wieder hochsortieren !

                            HSortSpalte = 1
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            'Melde dich sofort für den Spaltentitel zum Hochsortieren:
                            'hängen Pfeil hoch an Spalte an:
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        ' This branch also covers a header whose last character is an ordinary
                        ' letter. The full text is kept and the marker appended, so
                        ' HColTextOhneSortPfeil is not used here.
                        Case Else 'Zeichen heißt weder "↑" noch "↓"
                            'dann Spalte erst mal hochsortieren !

                            HSortSpalte = 1
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf 'Rest wie oben !

                    End Select
12:

                ' Column 2 uses the same toggle with code 2 for ascending and 5 for descending.
                Case 2
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf 'Sind wir in der Spalte schon hochsortiert, 
                            'dann ab jetzt runtersortieren !

                            HSortSpalte = 5
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            'Melde dich sofort für den Spaltentitel zum Runtersortieren:
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case Is = HPfeilSortAb 'Sind wir in der Spalte runtersortiert, 
                            'dann ab jetzt wieder hochsortieren !

                            HSortSpalte = 2
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            'Melde dich sofort für den Spaltentitel zum Hochsortieren:
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else 'Zeichen heißt weder "↑" noch "↓"
                            'dann Spalte erst mal hochsortieren !

                            HSortSpalte = 2
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf 'Rest wie oben !

                    End Select

                ' Column 3 uses 6 for ascending and 7 for descending, so it does not follow the
                ' "column plus 3" pattern of columns 1 and 2.
                Case 3
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf 'Sind wir in der Spalte schon hochsortiert, 
                            'dann ab jetzt runtersortieren !

                            HSortSpalte = 7
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            'Melde dich sofort für den Spaltentitel zum Runtersortieren:
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case Is = HPfeilSortAb 'Sind wir in der Spalte runtersortiert, 
                            'dann ab jetzt wieder hochsortieren !

                            HSortSpalte = 6
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            'Melde dich sofort für den Spaltentitel zum Hochsortieren:
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else 'Zeichen heißt weder "↑" noch "↓"
                            'dann Spalte erst mal hochsortieren !

                            HSortSpalte = 6
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf 'Rest wie oben !

                    End Select

                ' Any other column leaves the sort order and all headers unchanged.
                Case Else
                    Exit Sub
            End Select


            'Holt die Anzahl der Spalten: 

20:         For Z1 = 0 To ListViewBanken.Columns.Count - 1

                ' The loop strips a trailing marker from every header, the clicked one included.
                ' The new text is written only after the loop, otherwise the loop would remove the
                ' marker just added. Z1, HSortSpalte1 and HSortSpalte2 are not declared inside
                ' this method.
                HSortSpalte1 = ListViewBanken.Columns(Z1).Text

                'Löschen aller anderen Sortierpfeile !

                HSortSpalte2 = (Microsoft.VisualBasic.Right(HSortSpalte1, 1))

                'Testen, ob die Spalte ein Sortierzeichen rechts trägt:

                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then

                    'Sortierungszeichen löschen:

                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)

                    'Spaltenüberschrift ohne Sortierzeichen:
                    ListViewBanken.Columns(Z1).Text = HSortSpalte1

                    'Else: Spaltenüberschrift OK, nichts ändern

                End If

            Next

            'Setzt das Sortierzeichen hinter die angeklickte Spaltenüberschrift:

110:        ListViewBanken.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception

            ' Err.Erl adds the last numeric label reached before the failure, so the message
            ' narrows down which step of the handler failed.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewBanken.ColumnClick !" +
                              vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()
            ' FileClose without arguments closes every file opened through the VB file functions.
            ' End then stops the whole application at once, so no further handlers or closing
            ' events of this form run.
            FileClose()
            End

        End Try

    End Sub
    ''' <summary>
    ''' Toggles the list based on its current height. At full height it collapses to the small size
    ''' and position. Otherwise it expands only when it holds more items than HListViewEhtNrMaxAnz.
    ''' Example: with HListViewEhtNrMaxAnz = 5 and 3 items, a click leaves the list unchanged.
    ''' </summary>
    Private Sub ListViewEhtNr_Click(sender As Object, e As EventArgs) Handles ListViewEhtNr.Click

33:     Try

            'Achtung !
            'Wenn Liste gerade durch Klick geöffnet wurde, dann wird sie sofort wieder geschlossen,
            'weil das Öffnen der Liste auch einen Klick verursacht, d.h. Liste ist offen und wird nun
            'durch den nächsten Klick geschlossen.
            ' d.h nur durch einen weiteren Klick wird sie wieder geöffnet.

            If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                ' Top and Height change together, so the list returns to its collapsed position as
                ' well as its collapsed size.
                ListViewEhtNr.Top = HListViewEhtNrTopKlein
                ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                ' Without a selection the index is set to -1, which makes the check below skip
                ' EnsureVisible. Otherwise the selected row is scrolled into the small view.
                If ListViewEhtNr.SelectedItems.Count > 0 Then HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0) Else HListViewEhtNrIndex = -1


                If HListViewEhtNrIndex >= 0 Then

                    ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                End If

            Else

                If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                    ListViewEhtNr.Top = HListViewEhtNrTopVoll
                    ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                    ' BringToFront draws the enlarged list above the other controls in the same
                    ' container.
                    ListViewEhtNr.BringToFront()
                End If

            End If

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewEhtNr.Click !" +
                              vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()

            FileClose()
            End

        End Try
    End Sub
    ''' <summary>
    ''' Losing focus restores the small size and position whatever the current height is. A later
    ''' Click then sees the small height and opens the list again.
    ''' </summary>
    Private Sub ListViewEhtNr_Leave(sender As Object, e As EventArgs) Handles ListViewEhtNr.Leave

33:     Try

            ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor

            'Variable setzen, damit Event Click beim nächsten Mal wieder die Liste öffnen kann: 
            ListViewEhtNr.Top = HListViewEhtNrTopKlein
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein

            'Getroffene Auswahl anzeigen:

            If ListViewEhtNr.SelectedItems.Count > 0 Then
                ' Unlike Click, this keeps the previous HListViewEhtNrIndex when nothing is
                ' selected instead of resetting it to -1.
                HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)

                If HListViewEhtNrIndex >= 0 Then

                    ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                End If


            End If


        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewEhtNr.Leave !" +
                              vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()

            FileClose()
            End

        End Try

    End Sub


    Private Sub ListViewEhtNr_MouseEnter(sender As Object, e As EventArgs) Handles ListViewEhtNr.MouseEnter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewEhtNr_MouseLeave(sender As Object, e As EventArgs) Handles ListViewEhtNr.MouseLeave
        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Repeats the height toggle of ListViewEhtNr_Click for a separate button. When collapsing, it
    ''' neither records the selected index nor scrolls the selection into view.
    ''' </summary>
    Private Sub ButtonListViewEhtNr_Click(sender As Object, e As EventArgs) Handles ButtonListViewEhtNr.Click

35:     Try

            If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                ListViewEhtNr.Top = HListViewEhtNrTopKlein
                ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            Else
                If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                    ListViewEhtNr.Top = HListViewEhtNrTopVoll
                    ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                    ListViewEhtNr.BringToFront()

                End If

            End If

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ButtonListViewEhtNr.Click !" +
                              vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()

            FileClose()
            End

        End Try

    End Sub

    Private Sub ButtonListViewEhtNr_MouseEnter(sender As Object, e As EventArgs) Handles ButtonListViewEhtNr.MouseEnter
        ButtonListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonListViewEhtNr_MouseLeave(sender As Object, e As EventArgs) Handles ButtonListViewEhtNr.MouseLeave
        ButtonListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewBanken_MouseLeave(sender As Object, e As EventArgs) Handles ListViewBanken.MouseLeave
        ListViewBanken.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewBanken_MouseEnter(sender As Object, e As EventArgs) Handles ListViewBanken.MouseEnter
        ListViewBanken.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_MouseEnter(sender As Object, e As EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' ListViewBanken returns to the leave color both when the pointer leaves and when focus
    ''' leaves. Moving the pointer away therefore clears the focus color even while the list keeps
    ''' focus.
    ''' </summary>
    Private Sub ListViewBanken_Leave(sender As Object, e As EventArgs) Handles ListViewBanken.Leave
        ListViewBanken.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewZahlAlt_Leave(sender As Object, e As EventArgs) Handles ListViewZahlAlt.Leave
        ListViewZahlAlt.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewZahlAlt_MouseEnter(sender As Object, e As EventArgs) Handles ListViewZahlAlt.MouseEnter
        ListViewZahlAlt.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_MouseLeave(sender As Object, e As EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Both Leave and MouseLeave restore the leave color, so the picker loses its highlight whether
    ''' focus or the pointer moves away.
    ''' </summary>
    Private Sub DTPZahlAbMo_Leave(sender As Object, e As EventArgs) _
        Handles DTPZahlAbMo.Leave

        DTPZahlAbMo.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub DTPZahlAbMo_MouseLeave(sender As Object, e As EventArgs) _
        Handles DTPZahlAbMo.MouseLeave

        DTPZahlAbMo.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub DTPZahlAbMo_MouseEnter(sender As Object, e As EventArgs) _
        Handles DTPZahlAbMo.MouseEnter

        DTPZahlAbMo.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    ''' <summary>
    ''' Only the height changes here. ListViewObjNr keeps its Top, whereas the EhtNr list also moves
    ''' between HListViewEhtNrTopKlein and HListViewEhtNrTopVoll.
    ''' </summary>
    Private Sub ListViewObjNr_Leave(sender As Object, e As EventArgs) Handles ListViewObjNr.Leave

22:     Try

            ListViewObjNr.Height = HListViewObjNrHoeheKlein

            'Getroffene Auswahl anzeigen:

            If ListViewObjNr.SelectedItems.Count > 0 Then
                ' The stored index is updated only when an item is selected. Otherwise the value
                ' from the last Click is kept.
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)

                If HListViewObjNrIndex >= 0 Then

                    ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If

            End If

            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNrNr.Leave !" +
                              vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()
            End

        End Try

    End Sub


    ''' <summary>
    ''' Same toggle as ListViewEhtNr_Click but by height alone, with the top edge fixed. This
    ''' handler also brings the list to the front when it collapses.
    ''' </summary>
    Private Sub ListViewObjNr_Click(sender As Object, e As EventArgs) Handles ListViewObjNr.Click

22:     Try

            'Achtung !
            'Wenn Liste gerade durch Klick geöffnet wurde, dann wird sie sofort wieder geschlossen,
            'weil das Öffnen der Liste auch einen Klick verursacht, d.h. Liste ist offen und wird nun
            'durch den nächsten Klick geschlossen.
            ' d.h nur durch einen weiteren Klick wird sie wieder geöffnet.

            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein

                ' Without a selection the index drops to -1, so EnsureVisible below is skipped.
                If ListViewObjNr.SelectedItems.Count > 0 Then HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0) Else HListViewObjNrIndex = -1 'Aktuell

                If HListViewObjNrIndex >= 0 Then

                    ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If

                ListViewObjNr.BringToFront()
            Else

                ' The list grows only when its item count exceeds HListViewObjNrMaxAnz. Smaller
                ' lists keep their collapsed height on every click.
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()

                End If

            End If


        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Click !" +
                              vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()
            End

        End Try

    End Sub


    Private Sub ListViewObjNr_Enter(sender As Object, e As EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewEhtNr_Enter(sender As Object, e As EventArgs) Handles ListViewEhtNr.Enter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewVKtoNr_Enter(sender As Object, e As EventArgs) Handles ListViewVKtoNr.Enter
        ListViewVKtoNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewZahlAlt_Enter(sender As Object, e As EventArgs) Handles ListViewZahlAlt.Enter
        ListViewZahlAlt.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewBuTexte_Enter(sender As Object, e As EventArgs) Handles ListViewBuTexte.Enter
        ListViewBuTexte.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonListViewVKtoNr_Enter(sender As Object, e As EventArgs) Handles ButtonListViewVKtoNr.Enter
        ListViewVKtoNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewBanken_Enter(sender As Object, e As EventArgs) Handles ListViewBanken.Enter
        ListViewBanken.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' As with ListViewBanken, the pointer leaving resets the color even if the list still has
    ''' focus.
    ''' </summary>
    Private Sub ListViewZahlAlt_MouseLeave(sender As Object, e As EventArgs) Handles ListViewZahlAlt.MouseLeave
        ListViewZahlAlt.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub DTPZahlAbMo_Enter(sender As Object, e As EventArgs) _
        Handles DTPZahlAbMo.Enter
        DTPZahlAbMo.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlArbeit2_Enter(sender As Object, e As EventArgs) _
        Handles TxtZahlArbeit2.Enter
        TxtZahlArbeit2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlArbeit3_Enter(sender As Object, e As EventArgs) _
        Handles TxtZahlArbeit3.Enter
        TxtZahlArbeit3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlArbeit4_Enter(sender As Object, e As EventArgs) _
        Handles TxtZahlArbeit4.Enter
        TxtZahlArbeit4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlBetr_Enter(sender As Object, e As EventArgs) _
        Handles TxtZahlBetr.Enter
        TxtZahlBetr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlENK_Enter(sender As Object, e As EventArgs) _
        Handles TxtZahlENK.Enter
        TxtZahlENK.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlMGSMiete_Enter(sender As Object, e As EventArgs) _
        Handles TxtZahlMGSMiete.Enter
        TxtZahlMGSMiete.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlMKMiete_Enter(sender As Object, e As EventArgs) _
        Handles TxtZahlMKMiete.Enter
        TxtZahlMKMiete.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlMMwStBetr_Enter(sender As Object, e As EventArgs) _
        Handles TxtZahlMMwStBetr.Enter
        TxtZahlMMwStBetr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlMNK_Enter(sender As Object, e As EventArgs) _
        Handles TxtZahlMNK.Enter
        TxtZahlMNK.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlVStBetr_Enter(sender As Object, e As EventArgs) _
        Handles TxtZahlVStBetr.Enter
        TxtZahlVStBetr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlVStProz_Enter(sender As Object, e As EventArgs) _
        Handles TxtZahlVStProz.Enter
        TxtZahlVStProz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlERueck1_Enter(sender As Object, e As EventArgs) Handles TxtZahlERueck1.Enter
        TxtZahlERueck1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlERueck2_Enter(sender As Object, e As EventArgs) Handles TxtZahlERueck2.Enter
        TxtZahlERueck2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlERueck3_Enter(sender As Object, e As EventArgs) Handles TxtZahlERueck3.Enter
        TxtZahlERueck3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlERueck4_Enter(sender As Object, e As EventArgs) Handles TxtZahlERueck4.Enter
        TxtZahlERueck4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlSoli_Enter(sender As Object, e As EventArgs) Handles TxtZahlSoli.Enter
        TxtZahlSoli.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlKESt_Enter(sender As Object, e As EventArgs) Handles TxtZahlKESt.Enter
        TxtZahlKESt.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub ButtonListViewVKtoNr_Leave(sender As Object, e As EventArgs) Handles ButtonListViewVKtoNr.Leave
        ButtonListViewVKtoNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Closes all VB file handles and this form before showing H5PVermo.
    ''' </summary>
    Private Sub MnuAusVermo_Click(sender As Object, e As EventArgs) Handles MnuAusVermo.Click

        FileClose()
        Me.Close()
        ' Closing can be cancelled by a closing handler. If the form is still visible, the handler
        ' stops so H5PVermo is not opened beside it.
        If Me.Visible Then Exit Sub

        H5PVermo.Show()

    End Sub

    Private Sub ButtonZahlAbbruch_MouseEnter(sender As Object, e As EventArgs) Handles ButtonZahlAbbruch.MouseEnter
        ButtonZahlAbbruch.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonZahlAbbruch_MouseLeave(sender As Object, e As EventArgs) Handles ButtonZahlAbbruch.MouseLeave
        ButtonZahlAbbruch.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub DTPZahlDatum_Enter(sender As Object, e As EventArgs) _
        Handles DTPZahlDatum.Enter
        DTPZahlDatum.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Discards the current entry. The three text fields are blanked, and zero is written into
    ''' every amount field and both sum labels. It is formatted by FunNumDru72, or by FunNumDru22
    ''' for TxtZahlVStProz.
    ''' </summary>
    Private Sub ButtonZahlAbbruch_Click(sender As Object, e As EventArgs) Handles ButtonZahlAbbruch.Click

238:    Try

            'Alle Werte aus den Feldern löschen !
            '------------------------------------

            TxtZahlText1.Text = Nothing
            TxtZahlText2.Text = Nothing
            TxtZahlText3.Text = Nothing
            ' HNumD is a shared field set to 0 once and reused as the value for every formatted
            ' field below.
            HNumD = 0
            TxtZahlBetr.Text = FunNumDru72(HNumD)
            TxtZahlVStProz.Text = FunNumDru22(HNumD)
            TxtZahlVStBetr.Text = FunNumDru72(HNumD)

            TxtZahlENK.Text = FunNumDru72(HNumD)

            TxtZahlERueck1.Text = FunNumDru72(HNumD)
            TxtZahlERueck2.Text = FunNumDru72(HNumD)
            TxtZahlERueck3.Text = FunNumDru72(HNumD)
            TxtZahlERueck4.Text = FunNumDru72(HNumD)

            TxtZahlMKMiete.Text = FunNumDru72(HNumD)
            TxtZahlMGSMiete.Text = FunNumDru72(HNumD)
            TxtZahlMNK.Text = FunNumDru72(HNumD)
            TxtZahlMMwStBetr.Text = FunNumDru72(HNumD)

            TxtZahlKESt.Text = FunNumDru72(HNumD)
            TxtZahlSoli.Text = FunNumDru72(HNumD)

            TxtZahlArbeit2.Text = FunNumDru72(HNumD)
            TxtZahlArbeit3.Text = FunNumDru72(HNumD)
            TxtZahlArbeit4.Text = FunNumDru72(HNumD)

            LblZahlESummeBetr.Text = FunNumDru72(HNumD)
            LblZahlMSummeBetr.Text = FunNumDru72(HNumD)

            ' HZahlOW is reset to a single space rather than an empty string, and HVKtoNr and
            ' ZKeyPress are reset to 0. These shared fields then no longer carry values from the
            ' discarded entry.
            HZahlOW = Space(1)
            HVKtoNr = 0

            ZKeyPress = 0
            ' Focus returns to DTPZahlDatum, so the next entry starts at the date field. Its Enter
            ' handler applies the focus color.
            DTPZahlDatum.Focus()


        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ButtonZahlAbbruch.Click !" +
                                vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()
            End

        End Try

    End Sub


    ''' <summary>
    ''' Same close-then-switch sequence as MnuAusVermo_Click, here opening H5PAltDatLoe.
    ''' </summary>
    Private Sub MnuBuchAltDatLoe_Click(sender As Object, e As EventArgs) Handles MnuBuchAltDatLoe.Click

        FileClose()
        Me.Close()
        ' If the close was cancelled, this form stays open and H5PAltDatLoe is not shown.
        If Me.Visible Then Exit Sub

        H5PAltDatLoe.Show()

    End Sub

    Partial Friend Class CompareByColumnA
        Implements IComparer

    End Class

End Class
