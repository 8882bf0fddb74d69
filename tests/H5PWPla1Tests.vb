' Business plan (Abrechnung > Wirtschaftsplan): H5PWPla1 picks house and period and goes forward
' to H5PWPla3, then H5PWPla5 (tenants, M) or H5PWPla4 and H5PWPla5 (owners, E).
Public Class H5PWPla1Tests

    <Fact>
    Public Sub WirtschaftsplanVorZeigtPlanbetraegeJeKonto()
        Run(Sub()
                Dim s = H5PAbr4Tests.StartMitHaus("M")
                s.MnuAbrWPla.PerformClick()
                Dim w1 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla1
                Assert.Equal(1, w1.ListViewObjNr.SelectedItems.Count)
                Assert.Equal("01.2024", Mid(w1.DTPWPla1Von.Value, 4, 7))
                w1.ButtonWPla1Vor.PerformClick()
                Assert.False(w1.Visible)
                Dim w3 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla3
                Assert.True(w3.Visible)
                Assert.Equal("Wirtschaftsplan für das Haus Nr. 1 Gartenweg 1  für die Monate 01.2024 bis 12.2024", w3.LblWPla3Oben1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub WirtschaftsplanMieterZeigtVorauszahlungJeWohnung()
        Run(Sub()
                Dim s = H5PAbr4Tests.StartMitHaus("M")
                s.MnuAbrWPla.PerformClick()
                Global.HAUS6Test.My.MyProject.Forms.H5PWPla1.ButtonWPla1Vor.PerformClick()
                Global.HAUS6Test.My.MyProject.Forms.H5PWPla3.ButtonWPla3Vor.PerformClick()
                Dim w5 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla5
                Assert.True(w5.Visible)
                Assert.Equal(2, w5.ListViewEhtNr.Items.Count)
                w5.ListViewEhtNr.Items(1).Selected = True
                Application.DoEvents()
                ' the bank choice no longer stops the plan (FunAlphaFeldPruefen's text under Not)
                Assert.DoesNotContain(Messages, Function(m) m.Contains("Fehler in der Routine"))
                Dim texte = w5.ListViewWPla.Items.Cast(Of ListViewItem).Select(Function(it) it.Text).ToList()
                Assert.Contains("Summe EUR", texte)
                Assert.Contains(texte, Function(t) t.StartsWith("Die neuen Vorauszahlungen für Nebenkosten betragen monatlich EUR"))
            End Sub)
    End Sub

    <Fact>
    Public Sub WirtschaftsplanEigentuemerUeberH5PWPla4()
        Run(Sub()
                Dim s = H5PAbr4Tests.StartMitHaus("E")
                s.MnuAbrWPla.PerformClick()
                Global.HAUS6Test.My.MyProject.Forms.H5PWPla1.ButtonWPla1Vor.PerformClick()
                Global.HAUS6Test.My.MyProject.Forms.H5PWPla3.ButtonWPla3Vor.PerformClick()
                Dim w4 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla4
                Assert.True(w4.Visible)
                w4.ButtonWPla4Vor.PerformClick()
                Assert.False(w4.Visible)
                Dim w5 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla5
                Assert.True(w5.Visible)
                w5.ListViewEhtNr.Items(0).Selected = True
                Application.DoEvents()
                Dim texte = w5.ListViewWPla.Items.Cast(Of ListViewItem).Select(Function(it) Trim(it.Text)).ToList()
                Assert.Contains("Die neuen Vorauszahlungen monatlich:", texte)
                Assert.Contains("Hausgeld EUR", texte)
            End Sub)
    End Sub

    <Fact>
    Public Sub WirtschaftsplanBisVorVonWirdAbgewiesen()
        Run(Sub()
                Dim s = H5PAbr4Tests.StartMitHaus("M")
                s.MnuAbrWPla.PerformClick()
                Dim w1 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla1
                w1.DTPWPla1Bis.Value = w1.DTPWPla1Von.Value.AddMonths(-1)
                w1.ButtonWPla1Vor.PerformClick()
                Assert.Contains("Wirtschaftsplanmonate von-bis prüfen !", Messages)
                Assert.True(w1.Visible)
            End Sub)
    End Sub
End Class
