Partial Class H5PObjAu
    ' Menu entries that open another form, as in the other forms: files closed, this form closed, the other shown.
    Private Sub MnuAusVermo_Click(sender As Object, e As EventArgs) Handles MnuAusVermo.Click
        FileClose() : Close() : H5PVermo.Show()
    End Sub
    Private Sub MnuBuchAltDatLoe_Click(sender As Object, e As EventArgs) Handles MnuBuchAltDatLoe.Click
        FileClose() : Close() : H5PAltDatLoe.Show()
    End Sub
    Private Sub MnuStWordgO_Click(sender As Object, e As EventArgs) Handles MnuStWordgO.Click
        FileClose() : Close() : H5PWordgO.Show()
    End Sub
    Private Sub MnuAnsichtBsBackColor_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsBackColor.Click
        Haus6Start.SubBsBackColor() : BackColor = Haus6Start.BackColor
    End Sub
    Private Sub MnuAnsichtBsFontFelder_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontFelder.Click
        Haus6Start.SubBsSchriftFelder() : SubBsFelderAkt()
    End Sub
    Private Sub MnuAnsichtBsFontMenus_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontMenus.Click
        Haus6Start.SubBsSchriftMenus()
        MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
        MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
    End Sub
    ' Like the other forms: the house's master data in H5PObj1Anz, which enables this form again ("ObjAu").
    Private Sub MnuAnzStObj_Click(sender As Object, e As EventArgs) Handles MnuAnzStObj.Click
        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "ObjAu"
        Enabled = False
        H5PObj1Anz.Show()
    End Sub
    ' The capacity warning's OK closes the warning.
    Private Sub ButtonWarnungOK_Click(sender As Object, e As EventArgs) Handles ButtonWarnungOK.Click
        GroupWarnung.Visible = False
    End Sub
End Class
