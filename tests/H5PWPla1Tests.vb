' Business plan (Abrechnung > Wirtschaftsplan): H5PWPla1 picks house and period and goes forward
' to H5PWPla2 (planned expenses per account), H5PWPla3, then H5PWPla5 (tenants, M) or H5PWPla4 and H5PWPla5 (owners, E).
Public Class H5PWPla1Tests

    <Fact>
    Public Sub WirtschaftsplanPlanbetraegeJeKonto()
        Run(Sub()
                ' Builds a tenants' house and opens the business plan from the start window's
                ' menu, with the house already selected.
                Dim s = H5PAbr4Tests.StartMitHaus("M")
                s.MnuAbrWPla.PerformClick()
                Dim w1 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla1
                Assert.Equal(1, w1.ListViewObjNr.SelectedItems.Count)
                ' The date is converted to text as dd.MM.yyyy, and Mid from position 4 with length
                ' 7 keeps MM.yyyy; for example, 01.01.2024 becomes 01.2024.
                Assert.Equal("01.2024", Mid(w1.DTPWPla1Von.Value, 4, 7))
                ' Sets the comparison period to the plan period, so the old amounts are the
                ' expenses booked in those months.
                w1.DTPWPla1AltVon.Value = w1.DTPWPla1Von.Value
                w1.DTPWPla1AltBis.Value = w1.DTPWPla1Bis.Value
                w1.ButtonWPla1Vor.PerformClick()
                Assert.False(w1.Visible)
                Dim w2 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla2
                Assert.True(w2.Visible)
                Assert.Equal("Wirtschaftsplan für das Haus Nr. 1 Gartenweg 1  für die Monate 01.2024 bis 12.2024", w2.LblWPla2Oben1.Text)
                ' the account's expenses of the comparison months (-300 and -600)
                Dim zeile = w2.ListViewVKtoNr.Items(0)
                Assert.Equal("900,00", Trim(zeile.SubItems(2).Text))
                zeile.Selected = True
                ' A new amount that is not a number is refused, and the row keeps its old value.
                w2.TxtWPla2Neu.Text = "viel"
                w2.ButtonWPla2Sp.PerformClick()
                Assert.Contains("Ausgaben neu EUR prüfen !", Messages)
                w2.TxtWPla2Neu.Text = "1200"
                w2.ButtonWPla2Sp.PerformClick()
                Assert.Equal("1.200,00", Trim(zeile.SubItems(3).Text))
                ' Reads account record 1 straight from the file. FileClose here is Program's,
                ' which closes the program's own file numbers.
                HVKtoSatzNr = 1
                H5PALLG2.SubVKto6Open() : H5PALLG2.SubVKto6GetH() : FileClose()
                ' The plan is stored as positive 1200, while the old amount keeps the expenses'
                ' sign, -900.
                Assert.Equal(1200D, HVKtoWPla)
                Assert.Equal(-900D, HVKtoAlt)
                w2.ButtonWPla2Vor.PerformClick()
                Global.HAUS6Test.My.MyProject.Forms.H5PWPla3.ButtonWPla3Vor.PerformClick()
                Dim w5 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla5
                w5.ListViewEhtNr.Items(0).Selected = True
                Application.DoEvents()
                ' First throws if the flat's plan has no Wasser row, which fails the test.
                Dim wasser = w5.ListViewWPla.Items.Cast(Of ListViewItem).First(Function(it) Trim(it.Text) = "Wasser")
                Dim betraege = wasser.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(t) Trim(t.Text)).ToList()
                Assert.Contains("900,00", betraege)
                Assert.Contains("1.200,00", betraege)
                Assert.Contains("600,00", betraege)
            End Sub)
    End Sub

    <Fact>
    Public Sub WirtschaftsplanMieterZeigtVorauszahlungJeWohnung()
        Run(Sub()
                Dim s = H5PAbr4Tests.StartMitHaus("M")
                s.MnuAbrWPla.PerformClick()
                ' Each step goes forward with its default values; for tenants, step 3 leads
                ' directly to H5PWPla5.
                Global.HAUS6Test.My.MyProject.Forms.H5PWPla1.ButtonWPla1Vor.PerformClick()
                Global.HAUS6Test.My.MyProject.Forms.H5PWPla2.ButtonWPla2Vor.PerformClick()
                Global.HAUS6Test.My.MyProject.Forms.H5PWPla3.ButtonWPla3Vor.PerformClick()
                Dim w5 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla5
                Assert.True(w5.Visible)
                Assert.Equal(2, w5.ListViewEhtNr.Items.Count)
                ' Selecting the second flat and letting events run fills that flat's plan list.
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
                ' An owners' house goes through H5PWPla4 before reaching H5PWPla5, and going
                ' forward hides H5PWPla4.
                Dim s = H5PAbr4Tests.StartMitHaus("E")
                s.MnuAbrWPla.PerformClick()
                Global.HAUS6Test.My.MyProject.Forms.H5PWPla1.ButtonWPla1Vor.PerformClick()
                Global.HAUS6Test.My.MyProject.Forms.H5PWPla2.ButtonWPla2Vor.PerformClick()
                Global.HAUS6Test.My.MyProject.Forms.H5PWPla3.ButtonWPla3Vor.PerformClick()
                Dim w4 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla4
                Assert.True(w4.Visible)
                w4.ButtonWPla4Vor.PerformClick()
                Assert.False(w4.Visible)
                Dim w5 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla5
                Assert.True(w5.Visible)
                w5.ListViewEhtNr.Items(0).Selected = True
                Application.DoEvents()
                ' Owners' plans end with the monthly Hausgeld line rather than the tenants'
                ' advance-payment sentence.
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
                ' An end month earlier than the start month is refused, and the first step stays
                ' open.
                w1.DTPWPla1Bis.Value = w1.DTPWPla1Von.Value.AddMonths(-1)
                w1.ButtonWPla1Vor.PerformClick()
                Assert.Contains("Wirtschaftsplanmonate von-bis prüfen !", Messages)
                Assert.True(w1.Visible)
            End Sub)
    End Sub
End Class
