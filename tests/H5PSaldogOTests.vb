' Auswertung > Salden ein Haus (H5PSaldogO): the balances of all tenants of the marked house.
Public Class H5PSaldogOTests
    ' House 1 of H5PJourTests.StartMitHaus with a charge of 700 for flat 1 in February and a
    ' carry-forward of -150 rent for flat 1; the balance form opened from the start window's menu.
    Private Shared Function SaldenMitSoll() As H5PSaldogO
        Dim s = H5PJourTests.StartMitHaus("M")
        NeueBuchung(1, "ZAL63", "01.02.2024", 700D, "Soll Feb")
        HEhtSatzNr = 1 : SubEht6Open() : SubEht6GetH() : HEhtMVKGSMiete = -150D : SubEht6PutH() : CloseFiles()
        s.MnuAusSaldogO.PerformClick()
        Return Global.HAUS6Test.My.MyProject.Forms.H5PSaldogO
    End Function

    ' All bookings from 01 to 12.2024 with the carry-forward (flat 1: 500 - 700 - 150 rent, 20 outlay;
    ' flat 2: 1000 rent, 40 outlay), only the flats in debit, and February alone.
    <Fact>
    Public Sub SaldenAllerMieterAlleNurMinusUndEinMonat()
        Run(Sub()
                Dim f = SaldenMitSoll()
                f.DTPSaldogOAlleVon.Value = #1/1/2024#
                f.DTPSaldogOAlleBis.Value = #12/31/2024#
                f.ButtonSaldogOAlleAnzNeu.PerformClick()
                Assert.Equal({"1/ 0|Name1|-350,00|-20,00|-370,00", "2/ 0|Name2|1.000,00|-40,00|960,00", "Summe||650,00|-60,00|590,00"},
                             H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 3, 4, 5, 6))
                f.RadioSaldogONurMinEht.Checked = True
                Assert.Equal({"1/ 0|-370,00", "Summe|-370,00"}, H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 6))
                f.RadioSaldogOAlleEht.Checked = True
                f.DTPSaldogONurMonat.Value = #2/1/2024#
                f.RadioSaldogONurMonat.Checked = True
                Assert.Equal({"1/ 0|-700,00", "2/ 0|960,00", "Summe|260,00"}, H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 6))
            End Sub)
    End Sub

    ' The carry-forward list shows each flat once under its alpha code and sums it once; months
    ' from after to are refused and the list stays as it was.
    <Fact>
    Public Sub NurVortraegeJeWohnungEinmalUndVonNachBisAbgewiesen()
        Run(Sub()
                Dim f = SaldenMitSoll()
                f.DTPSaldogONurVortraegeVon.Value = #1/1/2024#
                f.DTPSaldogONurVortraegeBis.Value = #12/31/2024#
                f.RadioSaldogONurVortraegeVon.Checked = True
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 3, 6)
                Assert.Equal({"1/ 0|MIETER1|-150,00", "2/ 0|MIETER2|0,00", "Summe||-150,00"}, texte)
                f.DTPSaldogONurVortraegeBis.Value = #12/31/2023#
                f.ButtonSaldogONurVortraegeAnzNeu.PerformClick()
                Assert.Contains("Abrechnungsmonate von-bis prüfen !", Messages)
                Assert.Equal(texte, H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 3, 6))
            End Sub)
    End Sub
End Class
