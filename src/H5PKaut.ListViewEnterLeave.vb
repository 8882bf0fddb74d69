' Gives the form's list views and radio buttons focus and hover feedback by copying the enter or
' leave back color from Haus6Start's labels. When a list loses focus it also drops back to its
' small height and scrolls its first selected row into view. A nested comparer orders list items
' by the text of the column held in HSortSpalte. Two menu handlers close all open files and this
' form before showing another form, and each error handler reports through HSubFehlerText1 and
' SubFehlermeldung before ending the program.
Partial Friend Class H5PKaut
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compares by the subitem at index HSortSpalte as it stands when sorting runs, using plain
    ''' string comparison, so digits sort as text: "10" comes before "9" because '1' precedes '9'.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
22:
            Try
                ' An item with fewer than HSortSpalte + 1 subitems, or an argument that is not a
                ' ListViewItem, throws here and lands in the handler below, which ends the program
                ' rather than returning a result.
                Return String.Compare(DirectCast(x, ListViewItem).SubItems(HSortSpalte).Text, DirectCast(y, ListViewItem).SubItems(HSortSpalte).Text)
            Catch excp As Exception
                ' Err.Erl yields the last numeric line label reached, here 22, which ties the
                ' message to this routine.
                HSubFehlerText1 = "Fehler in der Routine H5PKaut.Sortierung Function Compare() !" & vbNewLine & _
                                   "Fehlerzeile = " & Err.Erl
                Call SubFehlermeldung()
                ' FileClose without arguments closes every file opened with FileOpen, so nothing
                ' stays open when End stops the application.
                FileClose()
                End
            End Try
        End Function
    End Class

#Region "Subs"

    '*******************************************************************************************
    '* Form control & events
    '* Diese Prozedur wird aufgerufen, wenn das Objekt "ListViewObjNr" den Fokus verliert.
    '*******************************************************************************************
    '
    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave
33:
        Try
            ' Leaving focus always restores the small height from HListViewObjNrHoeheKlein,
            ' whether or not a row is selected.
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            If ListViewObjNr.SelectedItems.Count > 0 Then
                ' Only the first selected index is kept; with no selection HListViewObjNrIndex
                ' keeps its earlier value.
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)

                If (Not HListViewObjNrIndex < 0) Then
                    ' After the height shrinks the selected row could sit outside the visible
                    ' area, so the list scrolls to it.
                    ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            End If
            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
        Catch excp As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Leave !" & vbNewLine & _
                                       "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Hover and focus share the enter color, so moving the mouse out resets the color even while
    ''' the list still has focus.
    ''' </summary>
    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    '*******************************************************************************************
    '* Diese Prozedur wird aufgerufen, wenn das Objekt "ListViewEhtNr" den Fokus erhält.
    '*******************************************************************************************
    '
    Private Sub ListViewEhtNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Enter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    '*******************************************************************************************
    '* Diese Prozedur wird aufgerufen, wenn das Objekt "ListViewEhtNr" den Fokus verliert.
    '*******************************************************************************************
    '
    Private Sub ListViewEhtNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Leave
44:
        Try
            ' Same steps as the ObjNr list: small height first, then remember and reveal the first
            ' selected row.
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            If ListViewEhtNr.SelectedItems.Count > 0 Then
                ' HListViewEhtNrIndex is updated only when a row is selected.
                HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)

                If (Not HListViewEhtNrIndex < 0) Then
                    ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                End If
            End If
            ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
        Catch excp As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Leave !" & vbNewLine & _
                                       "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
        '
    End Sub
    Private Sub ListViewEhtNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseEnter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewEhtNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseLeave
        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewAnzeige_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    '
    Private Sub MnuAusVermo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click
        ' All open files are closed before this form closes and H5PVermo is shown, so that form
        ' starts without files left open by this one.
        FileClose()
        Me.Close()
        H5PVermo.Show()
    End Sub

    '
    Private Sub RadioKautHaus_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioKautHaus.Enter
        RadioKautHaus.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioKautEineEht_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioKautEineEht.Enter
        RadioKautEineEht.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    '
    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchAltDatLoe.Click
        ' Same order as the other menu handler: close files, close this form, then show
        ' H5PAltDatLoe.
        FileClose()
        Me.Close()
        H5PAltDatLoe.Show()
    End Sub

#End Region

End Class
