' Keeps three list views sortable by header click, with a marker character at the end of a
' header's text (HPfeilSortAuf or HPfeilSortAb) recording which of two sort codes was chosen last.
' Each ColumnClick handler splits the clicked header into text and last character and picks a sort
' code for H5PKonst.HSortSpalte from a fixed per-column table. It then assigns a new
' CompareByColumnA as the list's ListViewItemSorter, strips the markers from every header and
' writes the flipped marker onto the clicked one. The handlers share state only through H5PKonst
' fields, including the loop counter Z1. The Banken list also switches between
' HListViewBankenHoeheVoll and HListViewBankenHoeheKlein on a plain click, and any header click
' other than column 0 leaves it at full height.
Partial Class H5PVermo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column 0 is ignored entirely. Every other column first gets the full height, even columns 4,
    ''' 5 and 6, which the second Select then leaves unsorted, so a click on those headers only
    ''' enlarges the list.
    ''' </summary>
    Private Sub ListViewBanken_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewBanken.ColumnClick

        ' An empty header text makes Len - 1 equal -1, which VB.Left rejects, so such a click ends
        ' in the Catch and stops the program.
        Try
            Select Case e.Column
                Case 0
                    Exit Sub

                Case Else
                    ListViewBanken.Height = HListViewBankenHoeheVoll
                    ' Moves the list to the top of its container's z-order, so the enlarged area
                    ' is drawn above sibling controls.
                    ListViewBanken.BringToFront()
            End Select

6:          H5PKonst.HColTextGes = ListViewBanken.Columns(e.Column).Text

7:          H5PKonst.HColTextOhneSortPfeil = VB.Left(H5PKonst.HColTextGes, Len(H5PKonst.HColTextGes) - 1)

8:          H5PKonst.HColZeichenRechts = VB.Right(H5PKonst.HColTextGes, 1)

10:         Select Case e.Column

                ' The split above decides the branch. For a header "Konto" followed by
                ' HPfeilSortAuf, HColTextOhneSortPfeil is "Konto" and HColZeichenRechts is the
                ' marker. For a plain "Konto" the split gives "Kont" and "o", which matches
                ' neither marker and takes Case Else.
                Case 1

                    ' Three-way toggle: a header ending in HPfeilSortAuf gets code 4 and
                    ' HPfeilSortAb, a header ending in HPfeilSortAb gets code 1 and HPfeilSortAuf,
                    ' and a header without a marker also gets code 1 and HPfeilSortAuf. Only a
                    ' header already showing HPfeilSortAuf reaches the alternate code.
                    Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 4
                            ' Setting ListViewItemSorter makes the ListView sort at once, so
                            ' whatever HSortSpalte holds at this moment is in place during that
                            ' sort; every branch therefore assigns HSortSpalte before this line.
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            ' The old marker is dropped by building from HColTextOhneSortPfeil, so
                            ' the header never carries two markers.
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb

                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 1
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf

                        Case Else
                            H5PKonst.HSortSpalte = 1
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            ' With no marker present, the full text is kept and the marker
                            ' appended; using HColTextOhneSortPfeil here would cut off the
                            ' header's real last character.
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf

                    End Select

                ' Same toggle as column 1, with codes 2 and 5.
                Case 2

                    Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 5
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb

                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 2
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf

                        Case Else
                            H5PKonst.HSortSpalte = 2
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf

                    End Select

12:

                ' Same toggle, with codes 3 and 6.
                Case 3

                    Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 6
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb

                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 3
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf

                        Case Else
                            H5PKonst.HSortSpalte = 3
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf

                    End Select

                ' Column 7 uses codes 8 and 9, so the codes do not follow one fixed offset from
                ' the column index.
                Case 7

                    Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 9
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb

                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 8
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf

                        Case Else
                            H5PKonst.HSortSpalte = 8
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf

                    End Select

                ' Columns 4 to 6 and any beyond 7 leave here without sorting or changing any
                ' header, but the height set by the first Select stays.
                Case Else
                    Exit Sub
            End Select

20:         For H5PKonst.Z1 = 0 To ListViewBanken.Columns.Count - 1
                ' Runs over every header, the clicked one included, so afterwards no header
                ' carries a marker. The clicked header gets its new text only after the loop;
                ' writing it earlier would let this loop strip the new marker again.
                H5PKonst.HSortSpalte1 = ListViewBanken.Columns(H5PKonst.Z1).Text
                H5PKonst.HSortSpalte2 = VB.Right(H5PKonst.HSortSpalte1, 1)
                ' Only a header whose last character is one of the two markers is shortened; other
                ' headers keep their text unchanged.
                If H5PKonst.HSortSpalte2 = H5PKonst.HPfeilSortAuf Or H5PKonst.HSortSpalte2 = H5PKonst.HPfeilSortAb Then
                    ' Example: "Konto" plus HPfeilSortAb has length 6, and Left with 5 leaves
                    ' "Konto".
                    H5PKonst.HSortSpalte1 = VB.Left(H5PKonst.HSortSpalte1, Len(H5PKonst.HSortSpalte1) - 1)
                    ListViewBanken.Columns(H5PKonst.Z1).Text = H5PKonst.HSortSpalte1
                End If
            Next H5PKonst.Z1

110:        ListViewBanken.Columns(e.Column).Text = H5PKonst.HColTextGes

        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed (6, 7, 8, 10, 12, 20 or 110 here), so
            ' the message narrows down which step failed.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewBanken.ColumnClick !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened through FileOpen, and the End
            ' that follows ends the whole program immediately, so no error in this handler leaves
            ' the form running.
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the Banken handler, no column is skipped before the split and the height never
    ''' changes. The table maps column 1 to codes 0/10, 3 to 2/11, 4 to 7/12, 5 to 8/13 and 6 to
    ''' 9/14; columns 0, 2 and 7 onward fall to Case Else.
    ''' </summary>
    Private Sub ListViewGuthaben_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewGuthaben.ColumnClick
        ' The header is split before the column is checked, so an empty header in a column that
        ' never sorts, such as 0 or 2, still ends in the Catch.
        Try
6:          H5PKonst.HColTextGes = ListViewGuthaben.Columns(e.Column).Text

7:          H5PKonst.HColTextOhneSortPfeil = VB.Left(H5PKonst.HColTextGes, Len(H5PKonst.HColTextGes) - 1)

8:          H5PKonst.HColZeichenRechts = VB.Right(H5PKonst.HColTextGes, 1)

100:        Select Case e.Column

                ' Worked sequence: a first click on an unmarked header gives HSortSpalte 0 and
                ' appends HPfeilSortAuf. A second click sees HPfeilSortAuf, gives 10 and switches
                ' to HPfeilSortAb. A third click sees HPfeilSortAb and returns to 0 with
                ' HPfeilSortAuf.
                Case 1

310:                Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 10
                            ' A fresh comparer is assigned in every branch, so the list is sorted
                            ' again even when the same column is clicked twice.
                            ListViewGuthaben.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb

                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 0
                            ListViewGuthaben.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf

                        Case Else
                            H5PKonst.HSortSpalte = 0
                            ListViewGuthaben.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf

                    End Select

400:

                ' Same toggle, with codes 2 and 11.
                Case 3

410:                Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 11
                            ListViewGuthaben.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb

                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 2
                            ListViewGuthaben.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf

                        Case Else
                            H5PKonst.HSortSpalte = 2
                            ListViewGuthaben.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf

                    End Select

500:

                ' Same toggle, with codes 7 and 12.
                Case 4

510:                Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 12
                            ListViewGuthaben.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb

                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 7
                            ListViewGuthaben.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf

                        Case Else
                            H5PKonst.HSortSpalte = 7
                            ListViewGuthaben.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf

                    End Select

600:

                ' Same toggle, with codes 8 and 13.
                Case 5

610:                Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 13
                            ListViewGuthaben.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb

                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 8
                            ListViewGuthaben.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf

                        Case Else
                            H5PKonst.HSortSpalte = 8
                            ListViewGuthaben.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf

                    End Select

700:

                ' Same toggle, with codes 9 and 14.
                Case 6

710:                Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 14
                            ListViewGuthaben.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb

                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 9
                            ListViewGuthaben.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf

                        Case Else
                            H5PKonst.HSortSpalte = 9
                            ListViewGuthaben.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf

                    End Select


                ' Leaves without sorting; headers, including any marker elsewhere, stay as they
                ' were.
                Case Else
                    Exit Sub
            End Select

1600:       For H5PKonst.Z1 = 0 To ListViewGuthaben.Columns.Count - 1
                ' Same marker stripping as in the Banken handler; the clicked header's new text is
                ' written only after this loop ends.
                H5PKonst.HSortSpalte1 = ListViewGuthaben.Columns(H5PKonst.Z1).Text
                H5PKonst.HSortSpalte2 = VB.Right(H5PKonst.HSortSpalte1, 1)
                If H5PKonst.HSortSpalte2 = H5PKonst.HPfeilSortAuf Or H5PKonst.HSortSpalte2 = H5PKonst.HPfeilSortAb Then
                    H5PKonst.HSortSpalte1 = VB.Left(H5PKonst.HSortSpalte1, Len(H5PKonst.HSortSpalte1) - 1)
                    ListViewGuthaben.Columns(H5PKonst.Z1).Text = H5PKonst.HSortSpalte1
                End If
            Next H5PKonst.Z1

1620:       ListViewGuthaben.Columns(e.Column).Text = H5PKonst.HColTextGes


        Catch ex As Exception
            ' Err.Erl reports the last label passed, here one of 6, 7, 8, 100, 310 to 710, 1600 or
            ' 1620.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewGuthaben.ColumnClick !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Uses exactly the same column-to-code table as the Guthaben handler, column for column and
    ''' marker for marker, on its own list.
    ''' </summary>
    Private Sub ListViewRueckstaende_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewRueckstaende.ColumnClick

        ' As in the Guthaben handler, the split runs for every column, so an empty header anywhere
        ' ends in the Catch.
        Try
6:          H5PKonst.HColTextGes = ListViewRueckstaende.Columns(e.Column).Text

7:          H5PKonst.HColTextOhneSortPfeil = VB.Left(H5PKonst.HColTextGes, Len(H5PKonst.HColTextGes) - 1)

8:          H5PKonst.HColZeichenRechts = VB.Right(H5PKonst.HColTextGes, 1)

100:        Select Case e.Column

                ' Column 1 toggles between codes 0 and 10.
                Case 1

310:                Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 10
                            ListViewRueckstaende.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb

                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 0
                            ListViewRueckstaende.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf

                        Case Else
                            H5PKonst.HSortSpalte = 0
                            ListViewRueckstaende.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf

                    End Select

400:

                ' Column 3 toggles between codes 2 and 11.
                Case 3

410:                Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 11
                            ListViewRueckstaende.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb

                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 2
                            ListViewRueckstaende.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf

                        Case Else
                            H5PKonst.HSortSpalte = 2
                            ListViewRueckstaende.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf

                    End Select

500:

                ' Column 4 toggles between codes 7 and 12.
                Case 4

510:                Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 12
                            ListViewRueckstaende.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb

                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 7
                            ListViewRueckstaende.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf

                        Case Else
                            H5PKonst.HSortSpalte = 7
                            ListViewRueckstaende.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf

                    End Select

600:

                ' Column 5 toggles between codes 8 and 13.
                Case 5

610:                Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 13
                            ListViewRueckstaende.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb

                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 8
                            ListViewRueckstaende.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf

                        Case Else
                            H5PKonst.HSortSpalte = 8
                            ListViewRueckstaende.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf

                    End Select

700:

                ' Column 6 toggles between codes 9 and 14.
                Case 6

710:                Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 14
                            ListViewRueckstaende.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb

                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 9
                            ListViewRueckstaende.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf

                        Case Else
                            H5PKonst.HSortSpalte = 9
                            ListViewRueckstaende.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf

                    End Select


                ' Columns 0, 2 and 7 onward leave without sorting or touching any header.
                Case Else
                    Exit Sub
            End Select

1600:       For H5PKonst.Z1 = 0 To ListViewRueckstaende.Columns.Count - 1
                ' Strips the markers from all headers before the clicked header is written below
                ' the loop.
                H5PKonst.HSortSpalte1 = ListViewRueckstaende.Columns(H5PKonst.Z1).Text
                H5PKonst.HSortSpalte2 = VB.Right(H5PKonst.HSortSpalte1, 1)
                If H5PKonst.HSortSpalte2 = H5PKonst.HPfeilSortAuf Or H5PKonst.HSortSpalte2 = H5PKonst.HPfeilSortAb Then
                    H5PKonst.HSortSpalte1 = VB.Left(H5PKonst.HSortSpalte1, Len(H5PKonst.HSortSpalte1) - 1)
                    ListViewRueckstaende.Columns(H5PKonst.Z1).Text = H5PKonst.HSortSpalte1
                End If
            Next H5PKonst.Z1

1620:       ListViewRueckstaende.Columns(e.Column).Text = H5PKonst.HColTextGes


        Catch ex As Exception
            ' The label reported by Err.Erl tells which labelled step was last reached before the
            ' failure.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewRueckstaende.ColumnClick !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' Closes all files opened through FileOpen before End stops the program.
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' A plain click on the list toggles between the two heights; only enlarging brings the list to
    ''' the front.
    ''' </summary>
    Private Sub ListViewBanken_Click(sender As Object, e As EventArgs) Handles ListViewBanken.Click

        ' Any height other than HListViewBankenHoeheVoll, whether the small height or another
        ' value, counts as not full and leads to enlarging.
        If ListViewBanken.Height = HListViewBankenHoeheVoll Then
            ' Shrinking needs no z-order change, since a smaller list covers nothing new.
            ListViewBanken.Height = HListViewBankenHoeheKlein

        Else
            ListViewBanken.Height = HListViewBankenHoeheVoll
            ListViewBanken.BringToFront()
        End If
    End Sub

End Class
