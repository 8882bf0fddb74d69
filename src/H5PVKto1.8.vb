Partial Class H5PVKto1
    ' Menu entries that open another form, as in the other forms: files closed, this form closed, the other shown.
    Private Sub MnuAusEinzE_Click(sender As Object, e As EventArgs) Handles MnuAusEinzE.Click
        FileClose() : Close() : H5PEinzE.Show()
    End Sub
    Private Sub MnuBuchSollKaut_Click(sender As Object, e As EventArgs) Handles MnuBuchSollKaut.Click
        FileClose() : Close() : H5PSollKaut.Show()
    End Sub
    Private Sub MnuSichSich1_Click(sender As Object, e As EventArgs) Handles MnuSichSich1.Click
        FileClose() : Close() : H5PSich1.Show()
    End Sub
    Private Sub MnuSichSich2_Click(sender As Object, e As EventArgs) Handles MnuSichSich2.Click
        FileClose() : Close() : H5PSich2.Show()
    End Sub
    Private Sub MnuStVKto_Click(sender As Object, e As EventArgs) Handles MnuStVKto.Click
        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub
    ' Page margins (mm) from the settings file, as in the other forms; stored back on OK.
    Private Sub SeiteEinrichten_Click(sender As Object, e As EventArgs) Handles SeiteEinrichten.Click
        SubSys6Open() : SubSys6GetH()
        PageSetupDialog1.Document = PrintDocument1 : PageSetupDialog1.AllowOrientation = False : PageSetupDialog1.AllowPrinter = False : PageSetupDialog1.EnableMetric = True
        With PageSetupDialog1.Document.DefaultPageSettings.Margins
            .Left = HSysDruRandLinks * 3.937007874015748 : .Right = HSysDruRandRechts * 3.937007874015748
            .Bottom = HSysDruRandUnten * 3.937007874015748 : .Top = HSysDruRandOben * 3.937007874015748
        End With
        If PageSetupDialog1.ShowDialog = DialogResult.OK Then
            With PageSetupDialog1.PageSettings.Margins
                HSysDruRandLinks = .Left * 0.254 : HSysDruRandRechts = .Right * 0.254 : HSysDruRandUnten = .Bottom * 0.254 : HSysDruRandOben = .Top * 0.254
            End With
            SubSys6PutH()
        End If
        FileClose(DNr6Sys)
    End Sub
End Class
