Partial Class H5PSaldoaO
    ' Menu entries that open another form, as in the other forms: files closed, this form closed, the other shown.
    Private Sub MnuAbrAbr_Click(sender As Object, e As EventArgs) Handles MnuAbrAbr.Click
        FileClose() : Close() : H5PAbr1.Show()
    End Sub
    Private Sub MnuAbrManA_Click(sender As Object, e As EventArgs) Handles MnuAbrManA.Click
        FileClose() : Close() : H5PManA.Show()
    End Sub
    Private Sub MnuSichSich1_Click(sender As Object, e As EventArgs) Handles MnuSichSich1.Click
        FileClose() : Close() : H5PSich1.Show()
    End Sub
    Private Sub MnuSichSich2_Click(sender As Object, e As EventArgs) Handles MnuSichSich2.Click
        FileClose() : Close() : H5PSich2.Show()
    End Sub
    Private Sub SeiteEinrichten_Click(sender As Object, e As EventArgs) Handles SeiteEinrichten.Click
        SubSeiteEinrichten(PageSetupDialog1, PrintDocument1)
    End Sub
    Private Sub Druckerschrift_Click(sender As Object, e As EventArgs) Handles Druckerschrift.Click
        HComDia1 = "DS" : H5PComDia1.Show()
    End Sub
End Class
