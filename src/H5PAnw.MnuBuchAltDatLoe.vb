Partial Class H5PAnw
    ' Menu entries that open another form, as in the other forms: files closed, this form closed, the other shown.
    Private Sub MnuBuchAltDatLoe_Click(sender As Object, e As EventArgs) Handles MnuBuchAltDatLoe.Click
        FileClose() : Close() : If Not Visible Then H5PAltDatLoe.Show()
    End Sub
End Class
