' Handles focus, mouse and click events for the list views, radio buttons and menu items on this
' form. Enter and mouse-enter handlers paint a control with the back colour of
' Haus6Start.LblColorEnter, and the leave handlers restore the colour of LblColorLeave. A click on
' ListViewObjNr toggles it between a full and a small height, and ListViewEhtNr shrinks when it
' loses focus; both then scroll to the first selected item. The two menu handlers close open files
' and this form before showing another form. CompareByColumnA orders ListView items by the text in
' column HSortSpalte, and each Try block reports errors through HSubFehlerText1 and
' SubFehlermeldung before ending the program.
Partial Class H5PEinzE
    Inherits System.Windows.Forms.Form

    Private Sub ListViewObjNr_Click(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles ListViewObjNr.Click
22:
        Try
            ' A list at full height collapses to the small height. Otherwise it expands only when
            ' it holds more than HListViewObjNrMaxAnz items, so with a maximum of 5 and 3 items a
            ' click changes nothing.
            If ListViewObjNr.Height = (HListViewObjNrHoeheVoll) Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
                If ListViewObjNr.SelectedItems.Count > 0 Then
                    ' The first selected index is kept in the shared field HListViewObjNrIndex,
                    ' and EnsureVisible scrolls the shrunken list so that item stays in view.
                    HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                    If HListViewObjNrIndex >= 0 Then
                        ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
                    End If
                End If
                ' Brings the resized list in front of any neighbouring controls it may now
                ' overlap.
                ListViewObjNr.BringToFront()
            Else
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()
                End If
            End If
        Catch ex As Exception
            ' Err().Erl() gives the last line label passed before the error. The message is shown,
            ' files opened with FileOpen are closed, and End then stops the whole application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
            ".ListViewObjNr.Click !" & vbCrLf & _
            "Fehlerzeile = " & Err().Erl()
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewObjNr_Enter(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewEhtNr_Enter(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles ListViewEhtNr.Enter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewEhtNr_Leave(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles ListViewEhtNr.Leave
44:
        Try
            ' Unlike the toggle on ListViewObjNr, this list always drops to the small height on
            ' leave, whatever height it had.
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            If ListViewEhtNr.SelectedItems.Count > 0 Then
                HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices.Item(0)
                If HListViewEhtNrIndex >= 0 Then
                    ListViewEhtNr.Items.Item(HListViewEhtNrIndex).EnsureVisible()
                End If
            End If
            ' The mouse-leave handler sets this same colour, so moving the pointer away also shows
            ' the leave colour while the list still has focus.
            ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
            ".ListViewEhtNr.Leave !" & vbCrLf & _
            "Fehlerzeile = " & Err().Erl()
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewEhtNr_MouseEnter(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseEnter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewEhtNr_MouseLeave(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseLeave
        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewAnzeige_MouseEnter(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub MnuAusVermo_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles MnuAusVermo.Click
        ' FileClose with no arguments closes every file opened through FileOpen before this form
        ' closes and H5PVermo is shown.
        FileClose()
        Me.Close()
        H5PVermo.Show()
    End Sub

    Private Sub RadioEinzEAbMo_Enter(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles RadioEinzEAbMo.Enter
        RadioEinzEAbMo.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzEAbrj_Enter(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles RadioEinzEAbrj.Enter
        RadioEinzEAbrj.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzEAbrjVorj_Enter(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles RadioEinzEAbrjVorj.Enter
        RadioEinzEAbrjVorj.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzEDatum_Enter(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles RadioEinzEDatum.Enter
        RadioEinzEDatum.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzEVorj_Enter(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles RadioEinzEVorj.Enter
        RadioEinzEVorj.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzEAlleEht_Enter(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles RadioEinzEAlleEht.Enter
        RadioEinzEAlleEht.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzEEineEht_Enter(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles RadioEinzEEineEht.Enter
        RadioEinzEEineEht.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) Handles MnuBuchAltDatLoe.Click
        ' Files are closed before this form closes and H5PAltDatLoe is shown, as in the menu
        ' handler above.
        FileClose()
        Me.Close()
        H5PAltDatLoe.Show()
    End Sub

    ''' <summary>
    ''' HSortSpalte is read on every comparison, so it must hold the wanted column index before any
    ''' sort uses this comparer.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) _
                        As Integer Implements IComparer.Compare
22:
            Try
                ' The texts are compared as strings, so numbers in a column sort by characters:
                ' "10" comes before "9". A column index beyond an item's subitems raises an error
                ' that ends the program.
                Compare = String.Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text, _
                                         CType(y, ListViewItem).SubItems(HSortSpalte).Text)
            Catch ex As Exception
                HSubFehlerText1 = "Fehler in der Routine H5PEinzE.Sortierung Function Compare() !" & _
                    vbCrLf & "Fehlerzeile = " & Err().Erl()
                SubFehlermeldung()
                FileClose()
                End
            End Try
        End Function
    End Class ' CompareByColumnA

End Class
