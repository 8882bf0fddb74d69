Partial Friend Class H5PAnzSt
	Inherits System.Windows.Forms.Form

	Partial Friend Class CompareByColumnA
        Implements System.Collections.IComparer

#Region "Methoden..."
		''' <summary>
		''' Casts both items to ListViewItem and compares the text of the subitem at index
		''' HSortSpalte with String.Compare, so the result is negative, zero or positive, and a null
		''' string sorts first.
		''' </summary>
		Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
			Const ModName As String = ".Sortierung Function Compare()"
			' A cast failure or a column index beyond either item's subitems ends the program
			' rather than returning.
			Try
22:             Return String.Compare(CType(x, System.Windows.Forms.ListViewItem).SubItems(CInt(HSortSpalte)).Text, CType(y, System.Windows.Forms.ListViewItem).SubItems(CInt(HSortSpalte)).Text)
			Catch ex As Exception
                ' Erl reports the last numbered line reached, so it is 0 here.
                HSubFehlerText1 = "Fehler in der Routine H5PAnzSt" & ModName & " !" & vbNewLine & "Fehlerzeile = " & Err().Erl
				SubFehlermeldung()
				' With no arguments this closes every file opened with FileOpen, before End stops
				' the program.
				FileClose()
				End
			End Try
		End Function
#End Region

	End Class 

End Class
