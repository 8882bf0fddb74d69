' Auswertung > Mehrwertsteuer (H5PMwSt).
Public Class H5PMwStTests
    <Fact>
    Public Sub MehrwertsteuerDerMietenImZeitraum()
        Run(Sub()
                ' StartMitHaus("M") returns the start window with its one house marked. The menu
                ' click then opens the VAT form, which is read through its default instance on the
                ' next line.
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusMwSt.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PMwSt
                f.DTPMwStDatumVon.Value = #1/1/2024#
                f.DTPMwStDatumBis.Value = #12/31/2024#
                f.ButtonMwStAnzNeu.PerformClick()
                ' Zeilen joins the chosen columns of each row with "|". Only the 15.02.2024
                ' booking falls in 2024, so the Summe row repeats its 1.000,00 and 95,00.
                Assert.Equal({"15.02.2024|Miete2|1.000,00|95,00|2/ 0", "|Summe EUR|1.000,00|95,00|"}, H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 4, 6, 8, 12))
                ' The whole report fits on one printed page.
                Assert.Equal(1, H5PJourTests.Seiten(f.PrintDocument1))
            End Sub)
    End Sub

    <Fact>
    Public Sub ZeitraumVonNachBisWirdAbgewiesen()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusMwSt.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PMwSt
                ' Von lies after bis, so the form must refuse before listing anything. The refusal
                ' is checked in the collected Messages.
                f.DTPMwStDatumVon.Value = #12/31/2024#
                f.DTPMwStDatumBis.Value = #1/1/2024#
                f.ButtonMwStAnzNeu.PerformClick()
                Assert.Contains("Buchungsdatum von-bis prüfen !", Messages)
            End Sub)
    End Sub

    ' With no house marked in the start window the form opens with the houses listed and none
    ' loaded.
    <Fact>
    Public Sub OhneMarkiertesHausOeffnetLeer()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                ' Unmarking the only house leaves the start window with no selection when the menu
                ' is clicked.
                s.ListViewObjNr.Items(0).Selected = False
                s.MnuAusMwSt.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PMwSt
                Assert.Equal(1, f.ListViewObjNr.Items.Count)
                Assert.Equal(0, f.ListViewAnzeige.Items.Count)
            End Sub)
    End Sub
End Class
