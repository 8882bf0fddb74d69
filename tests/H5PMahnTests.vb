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

    ' Flat 1 also owes a carry-forward of 80 running costs, of which it paid 30 on an account of
    ' type 31 in March, and is charged 600 rent for March. As in the Saldenliste (H5PSaldogO),
    ' "nur Vorträge" lists and asks the carry-forward and the payments against it alone, and
    ' "nur Abrechnungsmonat" the bookings of the month without them; list and letter agree.
    <Fact>
    Public Sub NurVortraegeUndNurMonatWieSaldenliste()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                HVKtoSatzNr = 5 : SubVKto6Open() : SubVKto6GetH() : HVKtoSKZ = "KTO61" : HVKtoKurz = "Abrechnung Vorj" : HVKtoVer = 31 : SubVKto6PutH() : CloseFiles()
                HEhtSatzNr = 1 : SubEht6Open() : SubEht6GetH() : HEhtMVNK = -80D : SubEht6PutH() : CloseFiles()
                NeueBuchung(1, "ZAL63", "15.03.2024", 600D, "Miete März")
                NeueBuchung(1, "ZAL62", "20.03.2024", 30D, "Abrechnung Vorj")
                SubZal6Open() : SubZal6GetH() : HZalVKtoNr = 5 : HZalMKMiete = 0D : HZalMNK = 30D : SubZal6PutH() : CloseFiles()
                s.MnuAusMahn.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PMahn
                f.TxtMahnMahnUeb.Text = "1. Mahnung"
                OnDialog = Sub(d) d.Hide()
                Dim brief = Function()
                                f.ListViewAnzeige.Items(0).Selected = True
                                f.PrintDocument1.PrintController = New Drawing.Printing.PreviewPrintController
                                f.Drucken1.PerformClick()
                                Return H5PJourTests.Zeilen(f.ListViewKontoauszug, 3, 4, 5, 6, 7, 8, 9).Last()
                            End Function
                Assert.Equal({"1/ 0|-100,00|-70,00|-170,00", "|-100,00|-70,00|-170,00"}, H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 4, 5, 6))
                f.DTPMahnNurVortraegeVon.Value = #1/1/2024#
                f.DTPMahnNurVortraegeBis.Value = #12/31/2024#
                f.RadioMahnNurVortraegeVon.Checked = True
                Assert.Equal({"1/ 0|0,00|-50,00|-50,00", "|0,00|-50,00|-50,00"}, H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 4, 5, 6))
                Assert.Equal("Saldo zu Ihren Lasten EUR||||||||50,00", brief())
                f.DTPMahnNurMonat.Value = #3/1/2024#
                f.RadioMahnNurMonat.Checked = True
                Assert.Equal({"1/ 0|-600,00|0,00|-600,00", "|-600,00|0,00|-600,00"}, H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 4, 5, 6))
                Assert.Equal("Saldo zu Ihren Lasten EUR||||||||600,00", brief())
            End Sub)
    End Sub

    ' With no house marked in the start window (a ctrl-click clears the mark) the form opens with
    ' the houses listed and none loaded.
    <Fact>
    Public Sub OhneMarkiertesHausOeffnetLeer()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.ListViewObjNr.Items(0).Selected = False
                s.MnuAusMahn.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PMahn
                Assert.Equal(1, f.ListViewObjNr.Items.Count)
                Assert.Equal(0, f.ListViewAnzeige.Items.Count)
            End Sub)
    End Sub
End Class
