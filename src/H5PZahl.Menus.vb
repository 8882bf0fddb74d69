Partial Class H5PZahl
    ' Menu entries that open another form, as in the other forms: files closed, this form closed, the other shown.
    Private Sub MnuAbrAbr_Click(sender As Object, e As EventArgs) Handles MnuAbrAbr.Click
        FileClose() : Close() : If Not Visible Then H5PAbr1.Show()
    End Sub
    Private Sub MnuAbrManA_Click(sender As Object, e As EventArgs) Handles MnuAbrManA.Click
        FileClose() : Close() : If Not Visible Then H5PManA.Show()
    End Sub
    Private Sub MnuAbrWPla_Click(sender As Object, e As EventArgs) Handles MnuAbrWPla.Click
        FileClose() : Close() : If Not Visible Then H5PWPla1.Show()
    End Sub
    Private Sub MnuAusEinzE_Click(sender As Object, e As EventArgs) Handles MnuAusEinzE.Click
        FileClose() : Close() : If Not Visible Then H5PEinzE.Show()
    End Sub
    Private Sub MnuAusKonto_Click(sender As Object, e As EventArgs) Handles MnuAusKonto.Click
        FileClose() : Close() : If Not Visible Then H5PKonto.Show()
    End Sub
    Private Sub MnuAusMahn_Click(sender As Object, e As EventArgs) Handles MnuAusMahn.Click
        FileClose() : Close() : If Not Visible Then H5PMahn.Show()
    End Sub
    Private Sub MnuAusMwSt_Click(sender As Object, e As EventArgs) Handles MnuAusMwSt.Click
        FileClose() : Close() : If Not Visible Then H5PMwSt.Show()
    End Sub
    Private Sub MnuAusSaldoaO_Click(sender As Object, e As EventArgs) Handles MnuAusSaldoaO.Click
        FileClose() : Close() : If Not Visible Then H5PSaldoaO.Show()
    End Sub
    Private Sub MnuAusSaldogO_Click(sender As Object, e As EventArgs) Handles MnuAusSaldogO.Click
        FileClose() : Close() : If Not Visible Then H5PSaldogO.Show()
    End Sub
    Private Sub MnuAusVorSt_Click(sender As Object, e As EventArgs) Handles MnuAusVorSt.Click
        FileClose() : Close() : If Not Visible Then H5PVorSt.Show()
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
End Class
