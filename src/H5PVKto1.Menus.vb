Partial Class H5PVKto1
    ' Menu entries that open another form, as in the other forms: files closed, this form closed, the other shown.
    Private Sub MnuAusEinzE_Click(sender As Object, e As EventArgs) Handles MnuAusEinzE.Click
        FileClose() : Close() : If Not Visible Then H5PEinzE.Show()
    End Sub
    Private Sub MnuBuchSollKaut_Click(sender As Object, e As EventArgs) Handles MnuBuchSollKaut.Click
        FileClose() : Close() : If Not Visible Then H5PSollKaut.Show()
    End Sub
    Private Sub MnuSichSich1_Click(sender As Object, e As EventArgs) Handles MnuSichSich1.Click
        FileClose() : Close() : If Not Visible Then H5PSich1.Show()
    End Sub
    Private Sub MnuSichSich2_Click(sender As Object, e As EventArgs) Handles MnuSichSich2.Click
        FileClose() : Close() : If Not Visible Then H5PSich2.Show()
    End Sub
    Private Sub MnuStVKto_Click(sender As Object, e As EventArgs) Handles MnuStVKto.Click
        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub
    Private Sub SeiteEinrichten_Click(sender As Object, e As EventArgs) Handles SeiteEinrichten.Click
        SubSeiteEinrichten(PageSetupDialog1, PrintDocument1)
    End Sub
End Class
