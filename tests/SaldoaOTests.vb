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

    ' Two houses: house 1 of H5PJourTests.StartMitHaus with a charge of 700 for flat 1 in February
    ' 2024, house 2 with a charge of 300 and a payment of 250 in March 2024. All flats up to this
    ' month, only those in debit, and March alone.
    <Fact>
    Public Sub SaldenAllerHaeuserJeWohnungNurMinusUndEinMonat()
        Run(Sub()
                H5PJourTests.StartMitHaus("M")
                NeueBuchung(1, "ZAL63", "01.02.2024", 700D, "Soll Feb")
                NeuesHaus(2, "Birkenweg 2", "Fink")
                NeueBuchung(2, "ZAL63", "01.03.2024", 300D, "Soll Mär")
                NeueBuchung(2, "ZAL62", "15.03.2024", 250D, "Zahlung Mär")
                Reopen().MnuAusSaldoaO.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PSaldoaO
                Assert.Equal({"1|1/ 0|Name1|-200,00|-20,00|-220,00", "1|2/ 0|Name2|1.000,00|-40,00|960,00", "2|1/ 0|Fink|-50,00|0,00|-50,00",
                              "||Summe aller Häuser|750,00|-60,00|690,00"}, H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 2, 3, 4, 5, 6))
                f.RadioSaldoaONurMinEht.Checked = True
                Assert.Equal({"1|1/ 0|-220,00", "2|1/ 0|-50,00", "||-270,00"}, H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 2, 6))
                f.RadioSaldoaOAlleEht.Checked = True
                f.DTPSaldoaONurMonat.Value = #3/1/2024#
                f.RadioSaldoaONurMonat.Checked = True
                Assert.Equal({"0,00", "0,00", "-50,00", "-50,00"}, H5PJourTests.Zeilen(f.ListViewAnzeige, 6))
                f.Close()
            End Sub)
    End Sub
End Class
