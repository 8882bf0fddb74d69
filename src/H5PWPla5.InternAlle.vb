' Shows a wait cursor, calls SubWPla5TabLoe, clears any selection in ListViewEhtNr, then selects
' every row.
Partial Friend Class H5PWPla5
    Inherits System.Windows.Forms.Form

    Private Sub SubWPla5InternAlle()
        Me.Cursor = Cursors.WaitCursor
        '==========================
        SubWPla5TabLoe()
        '
        For Z1 = 0 To (ListViewEhtNr.Items.Count - 1)
            ' An empty list skips both loops, leaving nothing selected.
            If ListViewEhtNr.Items(Z1).Selected = True Then
                ListViewEhtNr.Items(Z1).Selected = False
            End If
        Next
        '
        For ZEht1 = 0 To (ListViewEhtNr.Items.Count - 1)
            ListViewEhtNr.Items(ZEht1).Selected = True
        Next
        ' Reached only without an exception, otherwise the wait cursor stays.
        Me.Cursor = Cursors.Default
    End Sub

End Class
