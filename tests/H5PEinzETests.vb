' Auswertung > Einzahlungen Eigentümer (H5PEinzE).
Public Class H5PEinzETests
    <Fact>
    Public Sub EinzahlungenEigentuemerJeWohnungImZeitraumUndDruck()
        Run(Sub()
                ' An owners' house, where StartMitHaus books each flat's rent as an owners'
                ' payment of 500 times the flat number.
                Dim s = H5PJourTests.StartMitHaus("E")
                s.MnuAusEinzE.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PEinzE
                Assert.Equal("Einzahlungen der Woh.-Eigentümer", f.LblEinzEUeb1.Text)
                f.DTPEinzEDatumVon.Value = #1/1/2024#
                f.DTPEinzEDatumBis.Value = #12/31/2024#
                f.ButtonAnzNeuDatum.PerformClick()
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 3, 4, 6)
                ' Columns 1, 3, 4 and 6 give date, flat, the upper-cased alpha code and amount;
                ' the rows are the two owners' payments and their sum 500 + 1,000 = 1,500.
                Assert.Equal({"15.01.2024|1/ 0|MIETER1|500,00", "15.02.2024|2/ 0|MIETER2|1.000,00", "||Summe EUR|1.500,00"}, texte)
                ' The whole list fits on one printed page.
                Assert.Equal(1, H5PJourTests.Seiten(f.PrintDocument1))
            End Sub)
    End Sub

    <Fact>
    Public Sub NurFuerEigentumswohnungenUndZeitraumPruefen()
        Run(Sub()
                ' a tenants' house offers no owners' payments
                Dim s = H5PJourTests.StartMitHaus("M")
                ' On a tenants' house the menu item is disabled.
                Assert.False(s.MnuAusEinzE.Enabled)
                s = H5PJourTests.StartMitHaus("E")
                s.MnuAusEinzE.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PEinzE
                ' Billing-month mode has its own pickers and button, and its own refusal message
                ' for a reversed range.
                f.RadioEinzEAbMo.Checked = True
                f.DTPEinzEAbMoVon.Value = #12/1/2024#
                f.DTPEinzEAbMoBis.Value = #1/1/2024#
                f.ButtonAnzNeuAbMo.PerformClick()
                Assert.Contains("Abrechnungsmonate von-bis prüfen !", Messages)
            End Sub)
    End Sub

    ' With no house marked in the start window the form opens with none marked; a click on a house
    ' then lists its payments.
    <Fact>
    Public Sub OhneMarkiertesHausImStartfenster()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("E")
                ' Unmarks the house StartMitHaus left marked, so the form opens with none.
                s.ListViewObjNr.Items(0).Selected = False
                s.MnuAusEinzE.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PEinzE
                Assert.Equal(0, f.ListViewObjNr.SelectedItems.Count)
                f.ListViewObjNr.Items(0).Selected = True
                ' Three rows: the two payments of the house and the sum row.
                Assert.Equal(3, f.ListViewAnzeige.Items.Count)
            End Sub)
    End Sub
End Class
