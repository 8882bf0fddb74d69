Partial Class H5PTermigO
    ' Menu entries that open another form, as in the other forms: files closed, this form closed, the other shown.
    Private Sub MnuAusEinzE_Click(sender As Object, e As EventArgs) Handles MnuAusEinzE.Click
        FileClose() : Close() : H5PEinzE.Show()
    End Sub
End Class
