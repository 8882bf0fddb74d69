Partial Class H5PWordgO
    ' Menu entries that open another form, as in the other forms: files closed, this form closed, the other shown.
    Private Sub MnuAusEinzE_Click(sender As Object, e As EventArgs) Handles MnuAusEinzE.Click
        FileClose() : Close() : H5PEinzE.Show()
    End Sub
    Private Sub MnuBuchAltDatLoe_Click(sender As Object, e As EventArgs) Handles MnuBuchAltDatLoe.Click
        FileClose() : Close() : H5PAltDatLoe.Show()
    End Sub
End Class
