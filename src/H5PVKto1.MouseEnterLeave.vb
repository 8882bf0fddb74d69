Option Explicit On

Partial Class H5PVKto1
    Inherits System.Windows.Forms.Form

    '+**************************************************************************************************

    Private Sub ButtonVKto1Abbruch_Click(sender As Object, e As EventArgs) Handles ButtonVKto1Abbruch.Click
350:    Try
            ' The count of typed keys is cleared before any check, so even a click on an empty
            ' list resets ZKeyPress to 0.
            ZKeyPress = 0
            ' An empty list gives nothing to load and no message.
            If ListViewVKtoNr.Items.Count = 0 Then
                ' Leaving here skips the selection fallback below, so Items(0) is never touched on
                ' an empty list.
                Exit Sub
            End If
            ' A row that is already selected is used as it is. Only an empty selection falls back
            ' to the first row, which the For Each below then picks up through SelectedItems.
            If ListViewVKtoNr.SelectedItems.Count = 0 Then
                ' With no selection, the first row is selected so the loop below has something to
                ' load.
                ListViewVKtoNr.Items(0).Selected = True
            End If
380:        For Each LVItemVKtoNr In ListViewVKtoNr.SelectedItems
                ' Sub-item 1 is the column headed as the first account number.
                HText1 = LVItemVKtoNr.SubItems(1).Text
                ' Each selected row is handled in turn, and the first row that fails any check
                ' ends the whole routine, so rows after it are not loaded. A numeric text beyond
                ' the Short range, such as "100000", makes CShort throw, which reaches the Catch
                ' block and ends the program.
                If IsNumeric(HText1) Then
                    ' IsNumeric passes only strings that can be read as a number. The range check
                    ' below keeps accounts to 1 through 99.
                    HVKtoNr = CShort(HText1)
                    ' Or evaluates both comparisons. For "0" the first holds and for "120" the
                    ' second, and either one shows the message and stops. For "42" both fail, so
                    ' the row goes on to the read.
                    If HVKtoNr < 1 Or HVKtoNr > 99 Then
                        ' The style 0 + 16 means an OK button with the critical icon.
                        MsgBox("HAUS6-Konto-Nr. von 1 - 99 !", 0 + 16, HProgBez)
                        ' Leaving here keeps HVKtoNr at the rejected number and leaves TxtVKto1Nr
                        ' as it was.
                        Exit Sub
                    End If
                    ' HVKtoNr already holds the checked number from 1 to 99 when this call is
                    ' made.
                    SubVKto1LesenAnzeigen()
                    ' HSatzGefunden is read right after SubVKto1LesenAnzeigen to tell whether the
                    ' account could be read.
                    If HSatzGefunden Then
                        ' Once an account is loaded, its number field is locked so the number
                        ' cannot be edited.
                        TxtVKto1Nr.Enabled = False
                    Else
                        ' On a failed read TxtVKto1Nr keeps whatever Enabled state it had, and the
                        ' loop stops at this row.
                        MsgBox("Konto konnte nicht gelesen werden !", MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                Else
                    ' Reached when sub-item 1 holds text that IsNumeric rejects, such as an empty
                    ' cell or letters.
                    MsgBox("falsche HAUS6-KontoNr. ", 0 + 16, HProgBez)
                    Exit Sub
                End If
            Next
        Catch ex As Exception
            ' The Erl values for this routine come from labels 350 and 380.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonVKto1Abbruch.Click!" & vbNewLine &
                              "Fehlerzeile = " & CStr(Err.Erl)
            ' HSubFehlerText1 is filled just above, so the message shown names this handler
            ' together with the Erl value.
            Call SubFehlermeldung()
            ' Because End follows, nothing after the Try block runs once an exception has been
            ' caught here.
            FileClose()
            End
        End Try
    End Sub

    '+**************************************************************************************************

    Private Sub ButtonVKto1Abbruch_MouseEnter(sender As Object, e As EventArgs) Handles ButtonVKto1Abbruch.MouseEnter
        ' All hover colours are read from the labels on Haus6Start, so the colour scheme is
        ' changed in one place. Every MouseEnter sets the enter colour and the matching MouseLeave
        ' restores the leave colour.
        ButtonVKto1Abbruch.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub ButtonVKto1Abbruch_MouseLeave(sender As Object, e As EventArgs) Handles ButtonVKto1Abbruch.MouseLeave
        ' Load gives this button the same LblColorLeave, so after hovering it returns to exactly
        ' the colour it was given on load.
        ButtonVKto1Abbruch.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub LblVKto1NrHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblVKto1NrHilfe.MouseEnter
        ' Each help label has its own MouseEnter and MouseLeave pair. A new help label needs both
        ' handlers to light up and to go back.
        LblVKto1NrHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub LblVKto1AusgabenTragenHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblVKto1AusgabenTragenHilfe.MouseEnter
        LblVKto1AusgabenTragenHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub LblVKto1BemHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblVKto1BemHilfe.MouseEnter
        LblVKto1BemHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub LblVKto1MwStProzHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblVKto1MwStProzHilfe.MouseEnter
        LblVKto1MwStProzHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub LblVKto1AusgabenTragenHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblVKto1AusgabenTragenHilfe.MouseLeave
        ' The Load routine assigns no BackColor to the help labels, so after the first hover each
        ' one keeps LblColorLeave, whatever colour it had before.
        LblVKto1AusgabenTragenHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub LblVKto1BemHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblVKto1BemHilfe.MouseLeave
        LblVKto1BemHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub LblVKto1MwStProzHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblVKto1MwStProzHilfe.MouseLeave
        LblVKto1MwStProzHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub LblVKto1NrHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblVKto1NrHilfe.MouseLeave
        LblVKto1NrHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub TxtVKto1Bem_MouseEnter(sender As Object, e As EventArgs) Handles TxtVKto1Bem.MouseEnter
        ' The input fields follow the same pattern as the help labels: enter sets LblColorEnter,
        ' and only the matching leave handler undoes it.
        TxtVKto1Bem.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    '+**************************************************************************************************

    Private Sub TxtVKto1Kurz_MouseEnter(sender As Object, e As EventArgs) Handles TxtVKto1Kurz.MouseEnter
        TxtVKto1Kurz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    '+**************************************************************************************************

    Private Sub TxtVKto1MwStProz_MouseEnter(sender As Object, e As EventArgs) Handles TxtVKto1MwStProz.MouseEnter
        TxtVKto1MwStProz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub TxtVKto1Nr_MouseEnter(sender As Object, e As EventArgs) Handles TxtVKto1Nr.MouseEnter
        TxtVKto1Nr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    '+**************************************************************************************************

    Private Sub TxtVKto1Bem_MouseLeave(sender As Object, e As EventArgs) Handles TxtVKto1Bem.MouseLeave
        ' As with the labels, Load sets no BackColor for the text boxes, so a field that has been
        ' hovered shows LblColorLeave from then on.
        TxtVKto1Bem.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub TxtVKto1Kurz_MouseLeave(sender As Object, e As EventArgs) Handles TxtVKto1Kurz.MouseLeave
        TxtVKto1Kurz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub TxtVKto1MwStProz_MouseLeave(sender As Object, e As EventArgs) Handles TxtVKto1MwStProz.MouseLeave
        TxtVKto1MwStProz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub TxtVKto1Nr_MouseLeave(sender As Object, e As EventArgs) Handles TxtVKto1Nr.MouseLeave
        TxtVKto1Nr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub RadioVKto1E_MouseEnter(sender As Object, e As EventArgs) Handles RadioVKto1E.MouseEnter
        ' The two radio buttons sit inside PanVKto1EM, so only the button itself changes colour,
        ' not the panel around it.
        RadioVKto1E.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub RadioVKto1M_MouseEnter(sender As Object, e As EventArgs) Handles RadioVKto1M.MouseEnter
        RadioVKto1M.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub RadioVKto1E_MouseLeave(sender As Object, e As EventArgs) Handles RadioVKto1E.MouseLeave
        RadioVKto1E.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub RadioVKto1M_MouseLeave(sender As Object, e As EventArgs) Handles RadioVKto1M.MouseLeave
        RadioVKto1M.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub CboVKto1Ver_MouseEnter(sender As Object, e As EventArgs) Handles CboVKto1Ver.MouseEnter
        ' The combo box is coloured the same way. Load sets its Left, Top and Width but not its
        ' Height.
        CboVKto1Ver.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    '+**************************************************************************************************

    Private Sub CboVKto1Ver_MouseLeave(sender As Object, e As EventArgs) Handles CboVKto1Ver.MouseLeave
        CboVKto1Ver.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    '+********************************************************************************************************************************************************************

    Private Sub ListViewVKtoNr_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewVKtoNr.ColumnClick

        ' The sort state lives only in the header text: its last character is the arrow, and the
        ' next click reads it back from there.
        Try
4:          If e.Column = 0 Then
                ' Column 0 is never sortable, and leaving here also keeps any arrow already shown
                ' on another header.
                Exit Sub
            End If
5:          If HObjEM = "M" And e.Column = 5 Then
                ' With HObjEM equal to "M", a click on column 5 is ignored in the same way, so
                ' Case 5 below only runs for other values of HObjEM.
                Exit Sub
            End If

            ' The header text is read before any header is changed. An empty header gives VB.Left
            ' a length of -1, which throws and reaches the Catch block.
            HColTextGes = ListViewVKtoNr.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = VB.Right(HColTextGes, 1)

10:         Select Case e.Column
                ' Columns 1 to 3 share one pattern: the descending code is the column number plus
                ' 6, so column 2 toggles between 2 and 8.
                Case 1
                    '******** 1. Konto-Nr ************************
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            ' An up arrow means the list is already sorted ascending, so this
                            ' click switches to code 7 and shows a down arrow. Each column has its
                            ' own pair of codes: 1/7, 2/8, 3/9, 4 uses 10/11, 5 uses 12/13 and 6
                            ' uses 14/15.
                            HSortSpalte = 7
                            ' HSortSpalte is set before the sorter is assigned, because setting
                            ' ListViewItemSorter sorts the list at once.
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            ' Example: a header "Nr" followed by the up arrow becomes "Nr"
                            ' followed by the down arrow. The new text is held in HColTextGes and
                            ' only written back after the loop below.
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        ' A down arrow flips back to ascending with the plain column code, so
                        ' repeated clicks on column 1 alternate between 1 and 7.
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            ' A new CompareByColumnA instance always replaces the previous sorter
                            ' object, so the list is sorted again on every click, not only when
                            ' the code changes.
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        ' A header without an arrow keeps its full text and gets the up arrow
                        ' appended, so no character is cut off.
                        Case Else
                            ' This branch also handles a header whose arrow was removed by the
                            ' loop below after another column was clicked, so returning to that
                            ' column starts again at ascending.
                            HSortSpalte = 1
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:

                Case 2
                    '******** 2. Konto-Nr ************************
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 8
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 2
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 2
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' Column 3 toggles between 3 and 9 in the same way.
                Case 3
                    '******** 3. Konto-Nr ************************
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 9
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 3
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' From column 4 on, the ascending codes continue at 10, 12 and 14, each with its
                ' descending code one higher. A click on column 4 while it shows an up arrow
                ' therefore sets 11.
                Case 4
                    '******** 1. Kostentraeger2 ************************
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 11
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 10
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 10
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' Reached only when the guard above let column 5 through, and it toggles between
                ' 12 and 13.
                Case 5
                    '******** 2. Kostentraeger2 ************************
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 13
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 12
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 12
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' Column 6 toggles between 14 and 15, the highest codes set here.
                Case 6
                    '******** 3. Kostentraeger2 ************************
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 15
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 14
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 14
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select


                ' Columns beyond 6 leave the list and the headers unchanged.
                Case Else
                    Exit Sub
            End Select

20:         For Z1 = 0 To ListViewVKtoNr.Columns.Count - 1
                ' Every header, the clicked one included, loses a trailing arrow here. After the
                ' final assignment below, at most one header carries an arrow.
                HSortSpalte1 = ListViewVKtoNr.Columns(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                ' Only a last character equal to one of the two arrows is cut, and other headers
                ' keep their full text. An empty header passes through, since VB.Right returns an
                ' empty string for it.
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewVKtoNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next
110:        ListViewVKtoNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            ' Err.Erl gives the number of the last numeric line label passed, such as 4, 5, 7, 10,
            ' 20 or 110, so these labels must stay for the report to point anywhere.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewVKtoNr.ColumnClick !" & vbNewLine &
                              "Fehlerzeile = " & CStr(Err.Erl)
            ' The message text is set just above, so SubFehlermeldung reports this handler with
            ' the last label passed.
            Call SubFehlermeldung()
            ' FileClose with no arguments closes every file opened with FileOpen. End then stops
            ' the whole program, so any error here ends the session.
            FileClose()
            End
        End Try
    End Sub
End Class
