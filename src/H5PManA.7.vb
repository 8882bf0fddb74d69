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

    ''' <summary>
    ''' Fields and lists take Haus6Start's enter colour on focus or mouse-over and its leave colour after.
    ''' </summary>
    Private Sub SubFeldEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Enter, ListViewEhtNr.MouseEnter, ListViewObjNr.Enter, ListViewObjNr.MouseEnter, ListViewVKtoNr.Enter, ListViewVKtoNr.MouseEnter, TxtManAEhtAnteil.Enter, TxtManAEhtVStBetr.Enter
        sender.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub SubFeldLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManABisHilfe.MouseLeave, LblManASpHilfe.MouseLeave, LblManASuHilfe.MouseLeave, LblManAVonHilfe.MouseLeave, ListViewEhtNr.Leave, ListViewEhtNr.MouseLeave, ListViewObjNr.Leave, ListViewObjNr.MouseLeave, ListViewVKtoNr.Leave, ListViewVKtoNr.MouseLeave, TxtManAEhtAnteil.Leave, TxtManAEhtAnteil.MouseLeave, TxtManAEhtVStBetr.MouseLeave
        sender.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub MnuManAEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuManAEnde.Click
        FileClose() : Close()
    End Sub
    Private Sub MnuAusVermo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click
        FileClose() : Close() : H5PVermo.Show()
    End Sub
    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchAltDatLoe.Click
        FileClose() : Close() : H5PAltDatLoe.Show()
    End Sub
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        Haus6Start.SubBsBackColor() : Me.BackColor = Haus6Start.BackColor
    End Sub
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        Haus6Start.SubBsSchriftFelder() : SubBsFelderAkt()
    End Sub
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        Haus6Start.SubBsSchriftMenus() : MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
    End Sub

End Class
