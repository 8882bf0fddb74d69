Partial Class H5PWordgO
    Inherits System.Windows.Forms.Form

    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseLeave
        ' The leave colour is taken from a label on Haus6Start.
        ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Closes every file opened with FileOpen and then this form, and shows H5PVermo, so this menu
    ''' item hands control back to that form.
    ''' </summary>
    Private Sub MnuAusVermo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click
        FileClose()
        Me.Close()
        H5PVermo.Show()
    End Sub

#Region "Objekte"

    ''' <summary>
    ''' Compares two ListViewItem rows by their subitem at index HSortSpalte, which must point to an
    ''' existing column before any sort uses this comparer.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements System.Collections.IComparer
        ''' <summary>
        ''' Sorts column HSortSpalte as text with String.Compare, so numbers compare as text, e.g.
        ''' "10" before "9".
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim InStr1 As String
            Dim InStr2 As String
22:         Try
                ' An argument that is not a ListViewItem, or an HSortSpalte past a row's last
                ' subitem, throws and goes to the Catch.
                InStr1 = CType(x, ListViewItem).SubItems(HSortSpalte).Text
                InStr2 = CType(y, ListViewItem).SubItems(HSortSpalte).Text

                ' The result is negative, zero or positive; for "Bach" against "Berg" it is
                ' negative, so Bach sorts first.
                Return String.Compare(InStr1, InStr2)
            Catch ex As Exception
                ' On any failure the error text is reported, all open files are closed and End
                ' stops the whole program, so no comparison result is returned.
                HSubFehlerText1 = "Fehler in der Routine H5PWordgO.Sortierung Function Compare() !" &
                                  vbCrLf & "Fehlerzeile = " & Err.Erl
                Call SubFehlermeldung()
                FileClose()
                End
            End Try
        End Function
    End Class
#End Region
End Class
