' Event handlers of the H5PJour form, covering font menu choices, column sorting of the bank list,
' expanding and collapsing of ListViewObjNr, hover and focus colours of the list views, and menu
' jumps to other forms. Column clicks on ListViewBanken store the subitem index in the shared
' HSortSpalte, then install a CompareByColumnA sorter whose Compare reads that same value while
' sorting. The sort state is kept only in the header captions, whose last character is
' HPfeilSortAuf, HPfeilSortAb or neither. Every Try block here reacts to an exception the same
' way: it fills HSubFehlerText1, calls SubFehlermeldung, closes files and ends the program.
Partial Friend Class H5PJour
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Haus6Start.SubBsSchriftFelder runs before SubBsFelderAkt, so the form update comes after the
    ''' font step.
    ''' </summary>
    Private Sub MnuAnsichtBsFontFelder_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontFelder.Click
50:
        Try
            Haus6Start.SubBsSchriftFelder()
            SubBsFelderAkt()
        Catch ex As Exception
            ' The error text names this form, the routine and Err.Erl. After SubFehlermeldung,
            ' FileClose closes all files opened with FileOpen, and End stops the whole
            ' application, so no handler here returns after an exception.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontFelder !" &
                                     vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub MnuAnsichtBsFontMenus_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontMenus.Click
40:
        Try
            Haus6Start.SubBsSchriftMenus()
            ' Both menu strips get the Font of Haus6Start.LblBsFontMenus, so the menu font follows
            ' whatever SubBsSchriftMenus left on that label.
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontMenus !" &
                                   vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Each click on a sortable header moves that column through a cycle of sort keys, and the
    ''' arrow at the end of its caption shows which step of the cycle is active.
    ''' </summary>
    Private Sub ListViewBanken_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewBanken.ColumnClick
        Const LenSortPfeil As Int32 = 1
        Try
            ' Column 0 never sorts, and the Case Else further down ignores every column beyond 3.
            If e.Column = 0 Then Exit Sub
6:
            HColTextGes = ListViewBanken.Columns(e.Column).Text
7:
            ' This cuts exactly one trailing character. The result is only used when the caption
            ' really ends with an arrow; the Case Else branches append to the full text instead.
            HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - LenSortPfeil)
8:
            HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)
10:
            Select Case e.Column
                Case 1
                    ' Objekt-Nr. vergleichen 
                    Select Case HColZeichenRechts
                        ' For column 1, a caption without an arrow sorts by subitem 1 and gets
                        ' HPfeilSortAuf. The next click sorts by subitem 4 and gets HPfeilSortAb,
                        ' and the click after that returns to subitem 1. Columns 2 and 3 work the
                        ' same way with subitems 2/5 and 3/6, so the alternate key is the column
                        ' index plus 3.
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 4
                            ' HSortSpalte must be set before this assignment, because assigning
                            ' ListViewItemSorter makes the ListView sort at once, and
                            ' CompareByColumnA reads HSortSpalte during that sort.
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 1
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 2
                    ' Bankverbindung vergleichen 
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 5
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 2
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 2
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:
                Case 3
                    ' Kto-Nr. vergleichen 
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 6
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 3
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3
                            ListViewBanken.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case Else
                    Exit Sub
            End Select
20:
            ' Arrows are stripped from every header, including the clicked one, so at most one
            ' column ends up showing an arrow.
            For Z1 = 0 To ListViewBanken.Columns.Count - 1
                HSortSpalte1 = ListViewBanken.Columns(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - LenSortPfeil)
                    ListViewBanken.Columns(Z1).Text = HSortSpalte1
                End If
            Next
110:
            ' This runs after the loop so that the new arrow is not stripped again.
            ListViewBanken.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewBanken.ColumnClick !" &
                                   vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' The list toggles between two heights. At full height it shrinks and scrolls the first
    ''' selected entry back into view. Otherwise it only grows when it holds more than
    ''' HListViewObjNrMaxAnz entries, so short lists stay small. BringToFront keeps the resized list
    ''' above neighbouring controls.
    ''' </summary>
    Private Sub ListViewObjNr_Click(sender As Object, e As EventArgs) Handles ListViewObjNr.Click
22:
        Try
            Select Case ListViewObjNr.Height
                Case Is = HListViewObjNrHoeheVoll
                    ListViewObjNr.Height = HListViewObjNrHoeheKlein
                    If ListViewObjNr.SelectedItems.Count > 0 Then
                        HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                        If HListViewObjNrIndex >= 0 Then
                            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                        End If
                    End If
                    ListViewObjNr.BringToFront()
                Case Else
                    If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                        ListViewObjNr.Height = HListViewObjNrHoeheVoll
                        ListViewObjNr.BringToFront()
                    End If
            End Select
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Click !" &
                                   vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub ListViewObjNr_Leave(sender As Object, e As EventArgs) Handles ListViewObjNr.Leave
55:
        Try
            ' Losing focus always collapses the list, whatever its height, and keeps the selected
            ' entry visible, just as the collapse branch of the Click handler does.
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            If ListViewObjNr.SelectedItems.Count > 0 Then
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                If HListViewObjNrIndex >= 0 Then
                    ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            End If
            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Leave !" &
                                    vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' All hover and focus colours are the BackColor of Haus6Start's LblColorEnter and
    ''' LblColorLeave labels, so changing those labels recolours every list view here.
    ''' </summary>
    Private Sub ListViewObjNr_MouseEnter(sender As Object, e As EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewObjNr_MouseLeave(sender As Object, e As EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewObjNr_Enter(sender As Object, e As EventArgs) Handles ListViewObjNr.Enter
        '20211009 eingebaut nachdem *kein* lvObjAtr.MouseEnter beim Alt-Tab eintritt, aber *immer* lvObjNr.Enter !!!
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeige_MouseEnter(sender As Object, e As EventArgs) Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewAnzeige_MouseLeave(sender As Object, e As EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewUSt_MouseEnter(sender As Object, e As EventArgs) Handles ListViewUSt.MouseEnter
        ListViewUSt.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewUSt_MouseLeave(sender As Object, e As EventArgs) Handles ListViewUSt.MouseLeave
        ListViewUSt.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewBanken_MouseLeave(sender As Object, e As EventArgs) Handles ListViewBanken.MouseLeave
        ListViewBanken.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewBanken_MouseEnter(sender As Object, e As EventArgs) Handles ListViewBanken.MouseEnter
        ListViewBanken.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewBanken_Enter(sender As Object, e As EventArgs) Handles ListViewBanken.Enter
        '20211009 eingebaut nachdem *kein* lvBank.MouseEnter beim Alt-Tab eintritt, aber *immer* lvBank.Enter !!!
        ListViewBanken.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub ListViewBanken_Leave(sender As Object, e As EventArgs) Handles ListViewBanken.Leave
        ListViewBanken.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' FileClose runs before this form closes and H5PVermo is shown, so no file opened with
    ''' FileOpen stays open for the next form.
    ''' </summary>
    Private Sub MnuAusVermo_Click(sender As Object, e As EventArgs) Handles MnuAusVermo.Click
        '20210122
        FileClose()
        Me.Close()
        H5PVermo.Show()
    End Sub

    ''' <summary>
    ''' This hands over to H5PAltDatLoe the same way MnuAusVermo_Click hands over to H5PVermo.
    ''' </summary>
    Private Sub MnuBuchAltDatLoe_Click(sender As Object, e As EventArgs) Handles MnuBuchAltDatLoe.Click
        '20220121
        FileClose()
        Me.Close()
        H5PAltDatLoe.Show()
    End Sub

    ' Sortierung (von MS kopiert)
    Friend Class CompareByColumnA
        Implements IComparer
        ''' <summary>
        ''' Compares the text of subitem HSortSpalte of both items with String.Compare, which is
        ''' culture- and case-sensitive. A negative, zero or positive result places x before, level
        ''' with or after y. Numbers compare as text, so "10" sorts before "9". An item with fewer
        ''' than HSortSpalte + 1 subitems raises an exception, which ends the program through the
        ''' error path.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim result As Integer
22:
            Try
                result = String.Compare(DirectCast(x, ListViewItem).SubItems(HSortSpalte).Text, DirectCast(y, ListViewItem).SubItems(HSortSpalte).Text)

                Return result
            Catch ex As Exception
                HSubFehlerText1 = "Fehler in der Routine H5PJour.Sortierung Function Compare() !" &
                                        vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
                SubFehlermeldung()
                FileClose()
                End
            End Try
        End Function
    End Class
End Class
