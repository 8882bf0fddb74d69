Partial Friend Class H5PManA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sorts the rows of a ListView by the text of column HSortSpalte (the form's own copy, as in
    ''' the other forms).
    ''' </summary>
    Friend Class CompareByColumnA
        Implements System.Collections.IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim Nr As Integer
22:         Try
                Nr = String.Compare(CType(x, ListViewItem).SubItems(CInt(HSortSpalte)).Text, CType(y, ListViewItem).SubItems(CInt(HSortSpalte)).Text)
            Catch ex As Exception
                HSubFehlerText1 = "Fehler in der Routine H5PManA.Sortierung Function Compare() !" & vbNewLine & "Fehlerzeile = " & Err.Erl
                SubFehlermeldung() : FileClose() : End
            End Try
            Return Nr
        End Function
    End Class

End Class
