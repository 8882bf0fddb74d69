' Compares two ListView items by the text of the subitem at index HSortSpalte, which must be set
' before sorting. Any error, such as a bad index or a non-ListViewItem, reports the failing line
' and ends the program.
Partial Friend Class H5PSollO
    Inherits System.Windows.Forms.Form

    'Vergleicht 2 Textwerte aus einer bestimmten Spalte(HsortSpalte) einer ListView
    Partial Friend Class CompareByColumnA
        Implements IComparer


        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim CompareByColumnA As Integer
            Try
22:             CompareByColumnA = String.Compare(DirectCast(x, ListViewItem).SubItems(HSortSpalte).Text, DirectCast(y, ListViewItem).SubItems(HSortSpalte).Text)
            Catch ex As Exception
                ' Err.Erl returns 22, the numeric label on the compare line.
                HSubFehlerText1 = "Fehler in der Routine H5PSollO.Sortierung Function Compare() !" & vbCrLf _
                                & "Fehlerzeile = " & Err.Erl
                Call SubFehlermeldung()
                FileClose()
                End
            End Try
            ' A negative result sorts x before y, and zero means equal.
            Return CompareByColumnA
        End Function


    End Class

End Class
