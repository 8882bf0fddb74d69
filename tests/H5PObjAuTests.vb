' Auswertung > Objektausgaben (H5PObjAu).
Public Class H5PObjAuTests
    <Fact>
    Public Sub AusgabenEinesKontosUndAllerKontenImZeitraum()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusObjAu.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PObjAu
                ' Restricts the report to the first account in the list, whose rows are labelled
                ' Wasser.
                f.ListViewVKtoNr.Items(0).Selected = True
                ' Starting at 01.02.2024 leaves out the 15.01.2024 booking that the month range
                ' below includes.
                f.DTPObjAuDatumVon.Value = #2/1/2024#
                f.DTPObjAuDatumBis.Value = #12/31/2024#
                f.ButtonObjAuDatumAnzNeu.PerformClick()
                ' With one booking, the Summe row repeats -238,00 and 38,00.
                Assert.Equal({"Wasser|15.02.2024|Wasser2|-238,00|38,00|5", "Wasser||Summe EUR|-238,00|38,00|"},
                             H5PJourTests.Zeilen(f.ListViewAnzeige, 2, 3, 5, 6, 7, 13))
                ' Switches to all accounts and to the range by settlement months, which has its
                ' own pickers and its own refresh button.
                f.RadioObjAuAlleKonten.Checked = True
                f.RadioObjAuAbMo.Checked = True
                f.DTPObjAuAbMoVon.Value = #1/1/2024#
                f.DTPObjAuAbMoBis.Value = #12/1/2024#
                f.ButtonObjAuAbMoAnzNeu.PerformClick()
                ' Both Wasser bookings now fall in January to December 2024. The Summe row gives
                ' -119,00 + -238,00 = -357,00 and 19,00 + 38,00 = 57,00.
                Assert.Equal({"Wasser|15.01.2024|Wasser1|-119,00|19,00|1", "Wasser|15.02.2024|Wasser2|-238,00|38,00|5", "Wasser||Summe EUR|-357,00|57,00|"},
                             H5PJourTests.Zeilen(f.ListViewAnzeige, 2, 3, 5, 6, 7, 13))
                Assert.Equal(1, H5PJourTests.Seiten(f.PrintDocument1))
                ' Printed upright on a single page.
                Assert.False(f.PrintDocument1.DefaultPageSettings.Landscape)
            End Sub)
    End Sub

    <Fact>
    Public Sub MonateVonNachBisWerdenAbgewiesen()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusObjAu.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PObjAu
                f.RadioObjAuAlleKonten.Checked = True
                ' December before January as settlement months must be refused with a message.
                f.DTPObjAuAbMoVon.Value = #12/1/2024#
                f.DTPObjAuAbMoBis.Value = #1/1/2024#
                f.ButtonObjAuAbMoAnzNeu.PerformClick()
                Assert.Contains("Abrechnungsmonate von-bis prüfen !", Messages)
                ' Nothing is listed after the refusal.
                Assert.Equal(0, f.ListViewAnzeige.Items.Count)
            End Sub)
    End Sub

    ' With no house marked in the start window the form opens with the houses listed and none
    ' loaded.
    <Fact>
    Public Sub OhneMarkiertesHausOeffnetLeer()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.ListViewObjNr.Items(0).Selected = False
                s.MnuAusObjAu.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PObjAu
                ' The one house is listed, but with none marked no report rows are loaded.
                Assert.Equal(1, f.ListViewObjNr.Items.Count)
                Assert.Equal(0, f.ListViewAnzeige.Items.Count)
            End Sub)
    End Sub
End Class
