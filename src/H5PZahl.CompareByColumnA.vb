' Sorts ListView rows alphanumerically by the text in column HSortSpalte, and stops the whole
' program if a comparison fails.
Partial Friend Class H5PZahl
    Inherits Form
#Region "Klasse erstellen zum sortieren"
    Partial Friend Class CompareByColumnA ' behandelt alphanumerische Inhalte = STRING
        Implements IComparer
        '
        Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            Dim COMP As Integer
22:         Try
                ' Culture-aware string order, so "10" sorts before "9"; a negative, zero or
                ' positive result puts x before, level with or after y.
                COMP = [String].Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text, _
                                        CType(y, ListViewItem).SubItems(HSortSpalte).Text)
            Catch ex As Exception
                ' Any failure, such as a row without that column, is reported, files are closed,
                ' and End terminates the application.
                HSubFehlerText1 = "Fehler in der Routine H5PZahl.Sortierung Function Compare() !" & vbCrLf & _
                            "Fehlerzeile = " & Err.Erl
                SubFehlermeldung()
                FileClose()
                End
            End Try
            Return COMP
        End Function                    'Compare

    End Class                           'class Sortierung   H5PZahl_CompareByColumnA

#End Region
End Class
