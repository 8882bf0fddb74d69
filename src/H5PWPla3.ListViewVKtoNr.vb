' Lays out the entry fields next to the unit list, colours labels, the text box and the list views
' while the mouse or focus is on them, shows two other forms from menu entries, and sorts
' ListViewVKtoNr when a column header is clicked. Sorting works through shared state: the click
' handler stores a subitem index in HSortSpalte, then assigns a new CompareByColumnA as the list's
' sorter, whose Compare reads HSortSpalte for every pair of items. The sort direction is kept only
' as a trailing arrow character on the header text, which the next click reads to pick the other
' direction. Every error handler puts the routine name and the last numeric line label reached
' (Erl) into HSubFehlerText1, calls SubFehlermeldung, closes all files and ends the program.
Option Explicit On
Partial Class H5PWPla3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Orders ListView items by the text of subitem HSortSpalte. It has no direction of its own, so
    ''' the click handler gets a descending order by choosing a different subitem index (for example
    ''' 7 instead of 1).
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer
        ''' <summary>
        ''' Returns negative, zero or positive as String.Compare does. Any failure, such as an
        ''' HSortSpalte past the item's SubItems count or an argument that is not a ListViewItem,
        ''' goes to the handler and ends the program.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
22:         On Error GoTo FehlerSortierung
            ' String.Compare compares culture-aware text, not numbers, so "10" sorts before "9"
            ' and amounts sort by their characters.
            Compare = String.Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text, CType(y, ListViewItem).SubItems(HSortSpalte).Text)
            Exit Function
FehlerSortierung:
            ' Erl reports the last numeric label passed, here 22.
            HSubFehlerText1 = "Fehler in der Routine H5PWPla3.Sortierung Function Compare() !" + vbNewLine + "Fehlerzeile = " + CStr(Err().Erl)
            SubFehlermeldung()
            ' FileClose with no argument closes every file opened with FileOpen before End
            ' terminates the program.
            FileClose()
            End
        End Function
    End Class
    ''' <summary>
    ''' Shows the entry controls and places them in three rows right of ListViewEhtNr: header
    ''' labels, then value labels and the amount text box under them, then the button and its help
    ''' label.
    ''' </summary>
    Private Sub SubWPla3EingabeFelderAufbau()
50:     On Error GoTo FehlerhandlerSubWPla3EingabeFelderAufbau
        With Me
            LblWPla3EhtNr.Visible = True
            LblWPla3EhtNrAnzeige.Visible = True
            LblWPla3AlphaCode.Visible = True
            LblWPla3AlphaCodeAnzeige.Visible = True
            LblWPla3NeuerAnteil.Visible = True
            TxtWPla3NeuerAnteil.Visible = True
            LblWPla3SpHilfe.Visible = True
            ButtonWPla3Sp.Visible = True
            ' The block is shifted HW6 right of the list's right edge and MouseHoeheY below its
            ' top; every other control is placed relative to LblWPla3EhtNr, so moving it moves all
            ' of them.
            LblWPla3EhtNr.Left = ListViewEhtNr.Left + ListViewEhtNr.Width + HW6
            LblWPla3EhtNr.Top = ListViewEhtNr.Top + MouseHoeheY
            LblWPla3EhtNr.Height = HH24
            LblWPla3EhtNr.Width = HW57
            LblWPla3EhtNr.Text = "Woh."
            LblWPla3EhtNr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            ' Each display label sits directly under its header label with the same left edge and
            ' width, so the header and value pairs line up as columns.
            LblWPla3EhtNrAnzeige.Left = LblWPla3EhtNr.Left
            LblWPla3EhtNrAnzeige.Top = LblWPla3EhtNr.Top + LblWPla3EhtNr.Height
            LblWPla3EhtNrAnzeige.Height = LblWPla3EhtNr.Height
            LblWPla3EhtNrAnzeige.Width = LblWPla3EhtNr.Width
            LblWPla3EhtNrAnzeige.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            ' Columns are chained: each Left is the previous column's Left plus its Width, giving
            ' EhtNr at x, AlphaCode at x+HW57 and NeuerAnteil at x+HW57+HW111.
            LblWPla3AlphaCode.Left = LblWPla3EhtNr.Left + LblWPla3EhtNr.Width
            LblWPla3AlphaCode.Top = LblWPla3EhtNr.Top
            LblWPla3AlphaCode.Height = LblWPla3EhtNr.Height
            LblWPla3AlphaCode.Width = HW111
            LblWPla3AlphaCode.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblWPla3AlphaCodeAnzeige.Left = LblWPla3AlphaCode.Left
            LblWPla3AlphaCodeAnzeige.Top = LblWPla3EhtNrAnzeige.Top
            LblWPla3AlphaCodeAnzeige.Height = LblWPla3EhtNrAnzeige.Height
            LblWPla3AlphaCodeAnzeige.Width = LblWPla3AlphaCode.Width
            LblWPla3AlphaCodeAnzeige.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblWPla3NeuerAnteil.Left = LblWPla3AlphaCode.Left + LblWPla3AlphaCode.Width
            LblWPla3NeuerAnteil.Top = LblWPla3EhtNr.Top
            LblWPla3NeuerAnteil.Height = LblWPla3EhtNr.Height
            LblWPla3NeuerAnteil.Width = HW140
            LblWPla3NeuerAnteil.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblWPla3NeuerAnteil.Text = "neuer Anteil EUR"
            TxtWPla3NeuerAnteil.Left = LblWPla3NeuerAnteil.Left
            TxtWPla3NeuerAnteil.Top = LblWPla3EhtNrAnzeige.Top
            TxtWPla3NeuerAnteil.Height = LblWPla3EhtNrAnzeige.Height
            TxtWPla3NeuerAnteil.Width = LblWPla3NeuerAnteil.Width
            ButtonWPla3Sp.Left = LblWPla3EhtNr.Left
            ButtonWPla3Sp.Top = TxtWPla3NeuerAnteil.Top + TxtWPla3NeuerAnteil.Height
            ButtonWPla3Sp.Height = HH30
            ' The width is HW57+HW111-HW18, and the help label after it is HW18 wide, so the
            ' button plus the help label end exactly at the right edge of the AlphaCode column.
            ButtonWPla3Sp.Width = LblWPla3EhtNrAnzeige.Width + LblWPla3AlphaCodeAnzeige.Width - HW18
            ButtonWPla3Sp.BackColor = Haus6Start.LblColorLeave.BackColor
            ButtonWPla3Sp.ForeColor = Color.Black
            LblWPla3SpHilfe.Left = ButtonWPla3Sp.Left + ButtonWPla3Sp.Width
            LblWPla3SpHilfe.Top = ButtonWPla3Sp.Top
            LblWPla3SpHilfe.Height = TxtWPla3NeuerAnteil.Height
            LblWPla3SpHilfe.Width = HW18
        End With
        Exit Sub
FehlerhandlerSubWPla3EingabeFelderAufbau:
        HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".SubWPla3EingabeFelderAufbau!" + vbNewLine + "Fehlerzeile = " + CStr(Err().Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub


    ''' <summary>
    ''' Mouse enter and leave handlers swap between the Enter and Leave colours that Haus6Start's
    ''' labels hold, so all highlighted controls share one colour scheme.
    ''' </summary>
    Private Sub LblWPla3SuHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblWPla3SuHilfe.MouseEnter
        LblWPla3SuHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblWPla3BereitsHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblWPla3BereitsHilfe.MouseEnter
        LblWPla3BereitsHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblWPla3SpHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblWPla3SpHilfe.MouseEnter
        LblWPla3SpHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtWPla3NeuerAnteil_MouseEnter(sender As Object, e As EventArgs) Handles TxtWPla3NeuerAnteil.MouseEnter
        TxtWPla3NeuerAnteil.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblWPla3BereitsHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblWPla3BereitsHilfe.MouseLeave
        LblWPla3BereitsHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblWPla3SpHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblWPla3SpHilfe.MouseLeave
        LblWPla3SpHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblWPla3SuHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblWPla3SuHilfe.MouseLeave
        LblWPla3SuHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' This resets the colour on mouse leave even while the box still has focus from its Enter
    ''' handler.
    ''' </summary>
    Private Sub TxtWPla3NeuerAnteil_MouseLeave(sender As Object, e As EventArgs) Handles TxtWPla3NeuerAnteil.MouseLeave
        TxtWPla3NeuerAnteil.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    ''' <summary>
    ''' Object number and caller tag "WPla3" go into globals before Show, so the shown form can read
    ''' them when it loads. This form is then disabled, so input goes only to the other form.
    ''' </summary>
    Private Sub MnuAnzEhtSuAbr_Click(sender As Object, e As EventArgs) Handles MnuAnzEhtSuAbr.Click
111:    On Error GoTo FehlerhandlerMnuAnzEhtSuAbr
        HUebergabeObjNr = H6ObjNr
133:    HAufrufEhtSuAbr = "WPla3"
        H5PEhtSuAbr.Show()
        Me.Enabled = False
        Exit Sub
FehlerhandlerMnuAnzEhtSuAbr:
        HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".MnuAnzEhtSuAbr !" + vbNewLine + "Fehlerzeile = " + CStr(Err().Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub


    ''' <summary>
    ''' Same hand-over as the menu entry above, but this form is disabled before H5PObj1Anz is
    ''' shown.
    ''' </summary>
    Private Sub MnuAnzStObj_Click(sender As Object, e As EventArgs) Handles MnuAnzStObj.Click
112:    On Error GoTo FehlerhandlerMnuAnzStObj
        HUebergabeObjNr = H6ObjNr
133:    HAufrufObj1Anz = "WPla3"
        Me.Enabled = False
        H5PObj1Anz.Show()
        Exit Sub
FehlerhandlerMnuAnzStObj:
        HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".MnuWPla3AnzeigeObjStamm !" + vbNewLine + "Fehlerzeile = " + CStr(Err().Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub


    ''' <summary>
    ''' Sorts by the clicked header. Column 0 is never sorted, and column 5 is not sorted when
    ''' HObjEM is "M". The header minus its last character is kept as the arrow-free text, and that
    ''' last character decides the direction.
    ''' </summary>
    Private Sub ListViewVKtoNr_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles ListViewVKtoNr.ColumnClick
        ' The error message reports the label reached (4 to 110), which locates the step that
        ' failed.
        On Error GoTo FehlerhandlerListViewVKtoNr
4:      If e.Column = 0 Then Exit Sub
5:      If HObjEM = "M" And e.Column = 5 Then Exit Sub
6:      HColTextGes = ListViewVKtoNr.Columns(e.Column).Text
7:      HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)
8:      HColZeichenRechts = Microsoft.VisualBasic.Right$(HColTextGes, 1)
10:     Select Case e.Column
            ' Each visible column maps to an ascending and a descending subitem: 1 to 1/7, 2 to
            ' 2/8, 3 to 3/9, 4 to 10/11, 5 to 12/13 and 6 to 14/15. Trace for a header "Name": the
            ' first click has no arrow and falls to Case Else, giving subitem 1 and "Name"+Auf.
            ' The next click sees Auf, giving subitem 7 and "Name"+Ab. A third click sees Ab,
            ' giving subitem 1 again.
            Case 1
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 7
                        ' HSortSpalte must be set before this line, because assigning a new sorter
                        ' instance makes the ListView sort at once using the current HSortSpalte.
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 1
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    ' With no arrow present, the whole header text is kept and the Auf arrow is
                    ' appended instead of replacing the last character.
                    Case Else
                        HSortSpalte = 1
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
12:
            Case 2
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 8
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 2
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 2
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            Case 3
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 9
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 3
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 3
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            ' From column 4 on, the subitem indexes no longer equal the column number, so both
            ' indexes must be changed together if columns move.
            Case 4
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 11
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 10
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 10
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            Case 5
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 13
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 12
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 12
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            Case 6
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 15
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 14
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 14
                        ListViewVKtoNr.ListViewItemSorter = New H5PWPla3.CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            ' Columns past 6 leave the sorter and all headers unchanged.
            Case Else
                Exit Sub
        End Select
20:     For Z1 = 0 To ListViewVKtoNr.Columns.Count - 1
            ' Strips a trailing arrow from every header, including the clicked one. The saved
            ' HColTextGes is then written back to the clicked header, so only that header shows an
            ' arrow.
            HSortSpalte1 = ListViewVKtoNr.Columns(Z1).Text
            HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
            If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                ListViewVKtoNr.Columns(Z1).Text = HSortSpalte1
            End If
        Next Z1
110:    ListViewVKtoNr.Columns(e.Column).Text = HColTextGes
        Exit Sub
FehlerhandlerListViewVKtoNr:
        ' Same reporting and shutdown as every other handler in the form.
        HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".ListViewVKtoNr.ColumnClick !" + vbNewLine + "Fehlerzeile = " + CStr(Err().Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub


    ''' <summary>
    ''' A plain click on the list does nothing.
    ''' </summary>
    Private Sub ListViewVKtoNr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewVKtoNr.Click
        Exit Sub
    End Sub


    ''' <summary>
    ''' Focus and mouse both set the same colours, so whichever leaves last decides the final
    ''' colour.
    ''' </summary>
    Private Sub ListViewVKtoNr_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewVKtoNr.Enter
        ListViewVKtoNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewVKtoNr_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewVKtoNr.Leave
        ListViewVKtoNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub ListViewVKtoNr_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewVKtoNr.MouseEnter
        ListViewVKtoNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub ListViewVKtoNr_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewVKtoNr.MouseLeave
        ListViewVKtoNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub ListViewEhtNr_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewEhtNr.Enter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub ListViewEhtNr_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewEhtNr.MouseEnter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub ListViewEhtNr_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewEhtNr.MouseLeave
        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' When focus leaves the unit list, its colour is reset and the selected row is scrolled into
    ''' view.
    ''' </summary>
    Private Sub ListViewEhtNr_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewEhtNr.Leave
12:     On Error GoTo FehlerhandlerListViewEhtNr
        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
        ' The Count check avoids indexing an empty SelectedIndices. Index 0 is the first selected
        ' row when several are selected.
        If ListViewEhtNr.SelectedItems.Count > 0 Then
            HListViewEhtNrIndex = Me.ListViewEhtNr.SelectedIndices(0)
            If HListViewEhtNrIndex >= 0 Then Me.ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
        End If
        Exit Sub
FehlerhandlerListViewEhtNr:
        HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".ListViewEhtNr.Leave !" + vbNewLine + "Fehlerzeile = " + CStr(Err().Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub


    ''' <summary>
    ''' Focus entering the amount box highlights it like a mouse enter does.
    ''' </summary>
    Private Sub TxtWPla3NeuerAnteil_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtWPla3NeuerAnteil.Enter
        TxtWPla3NeuerAnteil.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


End Class
