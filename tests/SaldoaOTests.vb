Public Class SaldoaOTests
    ' Salden alle Häuser from the start window's menu: with no house saved, the list holds only the
    ' total row of all houses, with zero balances.
    <Fact>
    Public Sub SaldenAllerHaeuserOhneHausZeigtNurSummenzeile()
        Run(Sub()
                Dim s = Start()
                s.MnuAusSaldoaO.PerformClick()
                Application.DoEvents()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PSaldoaO
                Assert.True(f.RadioSaldoaOAlleBis.Checked)
                Assert.Equal(1, f.ListViewAnzeige.Items.Count)
                Assert.Equal("Summe aller Häuser", f.ListViewAnzeige.Items(0).SubItems(3).Text)
                Assert.Equal("0,00", f.ListViewAnzeige.Items(0).SubItems(6).Text.Trim())
                f.Close()
            End Sub)
    End Sub
End Class
