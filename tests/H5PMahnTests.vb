' Auswertung > Mahnungen (H5PMahn).
Public Class H5PMahnTests
    ' A tenant charged 600 rent who paid 500 and owes 20 outlay is listed with 120 in arrears; the
    ' marked reminder prints his account statement on one page. The other tenant is in credit.
    <Fact>
    Public Sub MahnungFuerMieterImRueckstand()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                NeueBuchung(1, "ZAL63", "15.03.2024", 600D, "Miete März")
                s.MnuAusMahn.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PMahn
                Assert.Equal({"1/ 0|MIETER1|-100,00|-20,00|-120,00", "|Summe|-100,00|-20,00|-120,00"}, H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 3, 4, 5, 6))
                f.ListViewAnzeige.Items(0).Selected = True
                f.TxtMahnMahnUeb.Text = "1. Mahnung"
                Dim vorschau As New Drawing.Printing.PreviewPrintController
                f.PrintDocument1.PrintController = vorschau
                OnDialog = Sub(d) d.Hide()
                f.Drucken1.PerformClick()
                Assert.Equal(1, vorschau.GetPreviewPageInfo().Length)
                Assert.Contains("Saldo zu Ihren Lasten EUR||||||||120,00", H5PJourTests.Zeilen(f.ListViewKontoauszug, 3, 4, 5, 6, 7, 8, 9))
            End Sub)
    End Sub

    ' Printing with no reminder marked and a period whose end lies before its start are refused.
    <Fact>
    Public Sub OhneMarkierungUndVerkehrterZeitraumWerdenAbgewiesen()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                NeueBuchung(1, "ZAL63", "15.03.2024", 600D, "Miete März")
                s.MnuAusMahn.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PMahn
                f.Drucken1.PerformClick()
                Assert.Contains("Keine Mahnung markiert !" & vbCrLf & " Eine Mahnung anklicken !", Messages)
                f.DTPMahnAlleVon.Value = #12/1/2024#
                f.DTPMahnAlleBis.Value = #1/1/2024#
                f.ButtonMahnAlleAnzNeu.PerformClick()
                Assert.Contains("Abrechnungsmonate von-bis prüfen !", Messages)
            End Sub)
    End Sub
End Class
