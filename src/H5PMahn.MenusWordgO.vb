Partial Class H5PMahn
    ' Menu entries that open another form, as in the other forms: files closed, this form closed, the other shown.
    Private Sub MnuStWordgO_Click(sender As Object, e As EventArgs) Handles MnuStWordgO.Click
        FileClose() : Close() : H5PWordgO.Show()
    End Sub
End Class
