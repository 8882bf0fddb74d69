' Handles header sorting, entry clicks and option changes for two list views and a group of radio
' buttons on the H5PEinzM form. Clicking a sortable header of ListViewEhtNr or ListViewAnzeige
' does three things: it toggles an arrow character at the end of that header's text, stores a
' numeric sort code in the shared field HSortSpalte, and assigns a new CompareByColumnA as the
' list's sorter. Clicking an entry in ListViewEhtNr collapses or expands that list and then
' switches to the RadioEinzMEineEht option. Each radio button's CheckedChanged handler leads to
' SubListViewAnzeigeAufbauStart, which rebuilds the display. Any runtime error in the guarded
' handlers is reported through SubFehlermeldung, after which the program ends.
Option Strict Off
Option Explicit On

Partial Friend Class H5PEinzM
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sorts ListViewEhtNr by the clicked header. The header's last character tells the current
    ''' direction, and the handler flips it. Only columns 1 to 4 are sortable, and a click on any
    ''' other column leaves the headers unchanged.
    ''' </summary>
    Private Sub ListViewEhtNr_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
4:      On Error GoTo ErrorHandler
        'Is es die 1 Spalte? ==> Sortierung nicht vorhanden
        If e.Column = 0 Then Exit Sub
        ' A long list is first expanded to full height and brought to the front so the freshly
        ' sorted entries are visible. HListViewEhtNrMaxAnz is the item count above which this
        ' happens.
        If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
            ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
            ListViewEhtNr.BringToFront()
        End If
        ' HColTextOhneSortPfeil is the header text minus its last character. It is only correct
        ' when that character is an arrow, so it is used only in the two arrow branches below.
        HColTextGes = ListViewEhtNr.Columns.Item(e.Column).Text
        HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)
        HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)
10:     Select Case e.Column
            Case 1 '==> 1 Spalte
                ' Example: header "Nr" plus HPfeilSortAuf becomes "Nr" plus HPfeilSortAb with code
                ' 5. A plain header "Nr" ends in "r", so it falls to Case Else, gets code 1 and
                ' has HPfeilSortAuf appended.
                Select Case HColZeichenRechts
                    '==> pfeil nach oben vorhanden ==> absteigende Sortierung
                    Case HPfeilSortAuf
                        ' For ListViewEhtNr the descending code is always the ascending code plus
                        ' 4: columns 1 to 4 use 1 to 4 ascending and 5 to 8 descending.
                        HSortSpalte = 5
                        ' CompareByColumnA is created without arguments, so the chosen order is
                        ' carried only by HSortSpalte. That field must therefore be set before
                        ' this assignment. Assigning a different sorter instance makes the
                        ' ListView sort its items again.
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        '==> pfeil nach unten vorhanden ==> aufsteigende Sortierung
                    Case HPfeilSortAb
                        HSortSpalte = 1
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        '==> kein pfeil vorhanden ==> aufsteigende Sortierung
                    Case Else
                        ' With no arrow present the first click always sorts ascending, the same
                        ' as a click on a descending header.
                        HSortSpalte = 1
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
12:
            Case 2 '==> 2 Spalte
                Select Case HColZeichenRechts
                    '==> pfeil nach oben vorhanden ==> absteigende Sortierung
                    Case HPfeilSortAuf
                        ' Column 2: code 6 sorts descending, code 2 ascending.
                        HSortSpalte = 6
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        '==> pfeil nach unten vorhanden ==> aufsteigende Sortierung
                    Case HPfeilSortAb
                        HSortSpalte = 2
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        '==> kein pfeil vorhanden ==> aufsteigende Sortierung
                    Case Else
                        HSortSpalte = 2
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
20:
            Case 3 '==> 3 Spalte
                Select Case HColZeichenRechts
                    '==> pfeil nach oben vorhanden ==> absteigende Sortierung
                    Case HPfeilSortAuf
                        ' Column 3: code 7 sorts descending, code 3 ascending.
                        HSortSpalte = 7
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        '==> pfeil nach unten vorhanden ==> aufsteigende Sortierung
                    Case HPfeilSortAb
                        HSortSpalte = 3
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        '==> kein pfeil vorhanden ==> aufsteigende Sortierung
                    Case Else
                        HSortSpalte = 3
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
30:
            Case 4 '==> 4 Spalte
                Select Case HColZeichenRechts
                    '==> pfeil nach oben vorhanden ==> absteigende Sortierung
                    Case HPfeilSortAuf
                        ' Column 4: code 8 sorts descending, code 4 ascending.
                        HSortSpalte = 8
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        '==> pfeil nach unten vorhanden ==> aufsteigende Sortierung
                    Case HPfeilSortAb
                        HSortSpalte = 4
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        '==> kein pfeil vorhanden ==> aufsteigende Sortierung
                    Case Else
                        HSortSpalte = 4
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            ' Columns beyond 4 exit here, before any header text is touched. The list may still
            ' have been expanded above.
            Case Else
                Exit Sub
        End Select
40:     For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
            ' Removes a trailing arrow from every header, including the clicked one. This runs
            ' before the new text is written, so only one header ever shows an arrow.
            HSortSpalte1 = ListViewEhtNr.Columns.Item(Z1).Text
            HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
            If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                ListViewEhtNr.Columns.Item(Z1).Text = HSortSpalte1
            End If
        Next Z1
        ' Written after the stripping loop on purpose. Doing it earlier would let the loop remove
        ' the arrow that was just set.
        ListViewEhtNr.Columns.Item(e.Column).Text = HColTextGes
        Exit Sub

ErrorHandler:
        ' Erl returns the last numeric line label reached before the error, so the message names
        ' the section that failed.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.ColumnClick !" & vbCrLf & "Fehlerzeile = " & Erl()
        Call SubFehlermeldung()
        ' FileClose without arguments closes every file opened through the Visual Basic file
        ' functions before End terminates the whole application.
        FileClose()
        End
    End Sub

    Private Sub RadioEinzMAlleEht_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEinzMAlleEht.CheckedChanged
        ' sender is typed as Object, so reading Checked is late-bound; that only compiles because
        ' Option Strict is Off. The test keeps the rebuild to the button that became checked,
        ' because CheckedChanged also fires when a button is unchecked.
        If sender.Checked = True Then
            Call SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    Private Sub RadioEinzMEineEht_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEinzMEineEht.CheckedChanged
        If sender.Checked = True Then
            Call SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    Private Sub RadioEinzMEineEht_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzMEineEht.Leave
        ' Focus loss restores the normal color. The colors come from labels on the Haus6Start
        ' form, so the look is changed in one place.
        RadioEinzMEineEht.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEinzMAlleEht_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzMAlleEht.Leave
        RadioEinzMAlleEht.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEinzMEineEht_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzMEineEht.MouseEnter
        ' Hovering shows the highlight color taken from Haus6Start.LblColorEnter.
        RadioEinzMEineEht.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzMAlleEht_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzMAlleEht.MouseEnter
        RadioEinzMAlleEht.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzMEineEht_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzMEineEht.MouseLeave
        ' Leaving with the mouse resets to the same color as losing focus.
        RadioEinzMEineEht.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEinzMAlleEht_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzMAlleEht.MouseLeave
        RadioEinzMAlleEht.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    ''' <summary>
    ''' Sorts ListViewAnzeige by the clicked header using the same arrow toggle as
    ''' ListViewEhtNr_ColumnClick. Columns 1 to 9 are sortable, each with its own pair of codes.
    ''' Column 0 has no early exit; it reaches Case Else after the header strings are read.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick
        On Error GoTo ErrorHandler
6:      HColTextGes = ListViewAnzeige.Columns.Item(e.Column).Text
7:      HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)
8:      HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)
100:    Select Case e.Column
            ' Column 1 is the only one whose ascending code is 0. Its descending code is 10.
            Case 1 '==> 1 Spalte
                Select Case HColZeichenRechts
                    '==> pfeil nach oben vorhanden ==> absteigende Sortierung
                    Case HPfeilSortAuf
                        ' Example: clicking a header that ends in HPfeilSortAuf stores 10 and
                        ' swaps the arrow to HPfeilSortAb.
                        HSortSpalte = 10
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        '==> pfeil nach unten vorhanden ==> aufsteigende Sortierung
                    Case HPfeilSortAb
                        HSortSpalte = 0 ' 1 Spalte (bei 0 Base)
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        '==> kein pfeil vorhanden ==> aufsteigende Sortierung
                    Case Else
                        HSortSpalte = 0 ' 1 Spalte (bei 0 Base)
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
200:
            ' Columns 2, 3 and 6 to 9 use consecutive pairs: 11/12, 13/14, 17/18, 19/20, 21/22 and
            ' 23/24, with the odd code ascending.
            Case 2 '==> 2 Spalte
210:            Select Case HColZeichenRechts
                    '==> pfeil nach oben vorhanden ==> absteigende Sortierung
                    Case HPfeilSortAuf
                        HSortSpalte = 12
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        '==> pfeil nach unten vorhanden ==> aufsteigende Sortierung
                    Case HPfeilSortAb
                        HSortSpalte = 11
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        '==> kein pfeil vorhanden ==> aufsteigende Sortierung
                    Case Else
                        HSortSpalte = 11
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
300:
            Case 3 '==> 3 Spalte
310:            Select Case HColZeichenRechts
                    '==> pfeil nach oben vorhanden ==> absteigende Sortierung
                    Case HPfeilSortAuf
                        HSortSpalte = 14
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        '==> pfeil nach unten vorhanden ==> aufsteigende Sortierung
                    Case HPfeilSortAb
                        HSortSpalte = 13
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        '==> kein pfeil vorhanden ==> aufsteigende Sortierung
                    Case Else
                        HSortSpalte = 13
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
400:
            ' Columns 4 and 5 do not follow the consecutive pattern. Column 4 uses 25 ascending
            ' and 15 descending, and column 5 uses 26 ascending and 16 descending.
            Case 4 '==> 4 Spalte
410:            Select Case HColZeichenRechts
                    '==> pfeil nach oben vorhanden ==> absteigende Sortierung
                    Case HPfeilSortAuf
                        HSortSpalte = 15
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        '==> pfeil nach unten vorhanden ==> aufsteigende Sortierung
                    Case HPfeilSortAb
                        HSortSpalte = 25
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        '==> kein pfeil vorhanden ==> aufsteigende Sortierung
                    Case Else
                        HSortSpalte = 25
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
500:
            ' Column 5: code 16 sorts descending, code 26 ascending.
            Case 5 '==> 5 Spalte
510:            Select Case HColZeichenRechts
                    '==> pfeil nach oben vorhanden ==> absteigende Sortierung
                    Case HPfeilSortAuf
                        HSortSpalte = 16
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        '==> pfeil nach unten vorhanden ==> aufsteigende Sortierung
                    Case HPfeilSortAb
                        HSortSpalte = 26
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        '==> kein pfeil vorhanden ==> aufsteigende Sortierung
                    Case Else
                        HSortSpalte = 26
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
600:
            ' Column 6: code 18 sorts descending, code 17 ascending.
            Case 6 '==> 6 Spalte
610:            Select Case HColZeichenRechts
                    '==> pfeil nach oben vorhanden ==> absteigende Sortierung
                    Case HPfeilSortAuf
                        HSortSpalte = 18
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        '==> pfeil nach unten vorhanden ==> aufsteigende Sortierung
                    Case HPfeilSortAb
                        HSortSpalte = 17
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        '==> kein pfeil vorhanden ==> aufsteigende Sortierung
                    Case Else
                        HSortSpalte = 17
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
700:
            Case 7 '==> 7 Spalte
710:            Select Case HColZeichenRechts
                    '==> pfeil nach oben vorhanden ==> absteigende Sortierung
                    Case HPfeilSortAuf
                        HSortSpalte = 20
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        '==> pfeil nach unten vorhanden ==> aufsteigende Sortierung
                    Case HPfeilSortAb
                        HSortSpalte = 19
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        '==> kein pfeil vorhanden ==> aufsteigende Sortierung
                    Case Else
                        HSortSpalte = 19
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
800:
            Case 8 '==> 8 Spalte
810:            Select Case HColZeichenRechts
                    '==> pfeil nach oben vorhanden ==> absteigende Sortierung
                    Case HPfeilSortAuf
                        HSortSpalte = 22
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        '==> pfeil nach unten vorhanden ==> aufsteigende Sortierung
                    Case HPfeilSortAb
                        HSortSpalte = 21
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        '==> kein pfeil vorhanden ==> aufsteigende Sortierung
                    Case Else
                        HSortSpalte = 21
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
900:
            Case 9 '==> 9 Spalte
910:            Select Case HColZeichenRechts
                    '==> pfeil nach oben vorhanden ==> absteigende Sortierung
                    Case HPfeilSortAuf
                        HSortSpalte = 24
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        '==> pfeil nach unten vorhanden ==> aufsteigende Sortierung
                    Case HPfeilSortAb
                        HSortSpalte = 23
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        '==> kein pfeil vorhanden ==> aufsteigende Sortierung
                    Case Else
                        HSortSpalte = 23
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            ' Column 0 and any column past 9 leave the headers and the current sorter untouched.
            Case Else
                Exit Sub
        End Select
1600:   For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
            ' Same stripping step as in the ListViewEhtNr handler: it clears every arrow before
            ' the clicked header gets its new one.
            HSortSpalte1 = ListViewAnzeige.Columns.Item(Z1).Text
            HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
            If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                ListViewAnzeige.Columns.Item(Z1).Text = HSortSpalte1
            End If
        Next Z1
1620:   ListViewAnzeige.Columns.Item(e.Column).Text = HColTextGes
        Exit Sub

ErrorHandler:
        ' The reported routine name has no dot before ColumnClick, which tells this handler apart
        ' from the ListViewEhtNr one in error messages.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeigeColumnClick !" & vbCrLf & "Fehlerzeile = " & Erl()
        Call SubFehlermeldung()
        FileClose()
        End
    End Sub


    ''' <summary>
    ''' Each click on an entry toggles the list between its full and its small height, then shows
    ''' the data for the single entry.
    ''' </summary>
    Private Sub ListViewEhtNr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Click
22:     On Error GoTo ErrorHandler
        ' At full height the list is collapsed to HListViewEhtNrHoeheKlein. The selected row is
        ' then scrolled into view so it stays visible in the smaller area.
        If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            ' SelectedIndices can be empty, for example after a click on blank space. Then -1 is
            ' stored and no scrolling happens.
            HListViewEhtNrIndex = If(ListViewEhtNr.SelectedIndices.Count > 0, ListViewEhtNr.SelectedIndices(0), -1)
            If HListViewEhtNrIndex >= 0 Then
                ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
            End If
        Else
            ' A collapsed list expands only when it holds more than HListViewEhtNrMaxAnz items; a
            ' short list keeps its height.
            If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ListViewEhtNr.BringToFront()
            End If
        End If
        ' Setting Checked to True raises CheckedChanged, which already calls
        ' SubListViewAnzeigeAufbauStart. The direct call in the Else branch covers the case where
        ' the option is already checked and no event fires, so each click rebuilds the display
        ' once.
        If RadioEinzMEineEht.Checked = False Then
            RadioEinzMEineEht.Checked = True
        Else
            Call SubListViewAnzeigeAufbauStart()
        End If
        Exit Sub

ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Click !" & vbCrLf & "Fehlerzeile = " & Erl()
        Call SubFehlermeldung()
        FileClose()
        End

    End Sub


    Private Sub RadioEinzMAbrjVorj_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEinzMAbrjVorj.CheckedChanged
        ' Same pattern as the other options: the rebuild runs only for the button that became
        ' checked.
        If sender.Checked = True Then
            Call SubListViewAnzeigeAufbauStart()
        End If
    End Sub
End Class
