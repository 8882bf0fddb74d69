' Auswertung > Einnahmenüberschuss (H5PEinUeb).
Public Class H5PEinUebTests
    <Fact>
    Public Sub EinnahmenUeberschussDesHauses()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusEinUeb.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PEinUeb
                f.DTPDatumVon.Value = #1/1/2024#
                f.DTPDatumBis.Value = #12/31/2024#
                f.ButtonAnzNeu.PerformClick()
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 0, 1, 2, 3, 4, 5, 6)
                ' Rents of 500 and 1,000 from the two flats give 1,500 in both the first and the
                ' last of the checked columns.
                Assert.Contains("Mieten Abr.-Jahr|1.500,00|||||||1.500,00", texte)
                ' The sum row expects income of 2,400 (rents 1,500 plus deposits 300 and 600),
                ' outgoings of 417 (water 119 and 238, outlays 20 and 40) and a surplus of 2,400 -
                ' 417 = 1,983, the balance the journal test expects.
                Assert.Contains("Summen|2.400,00||||417,00|||1.983,00", texte)
                Assert.Equal(1, H5PJourTests.Seiten(f.PrintDocument1))
            End Sub)
    End Sub

    <Fact>
    Public Sub ZeitraumVonNachBisWirdAbgewiesen()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusEinUeb.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PEinUeb
                ' A start date after the end date must be refused with the message below.
                f.DTPDatumVon.Value = #12/31/2024#
                f.DTPDatumBis.Value = #1/1/2024#
                f.ButtonAnzNeu.PerformClick()
                Assert.Contains("Buchungsdatum von-bis prüfen !", Messages)
            End Sub)
    End Sub

    ' With no house marked in the start window the form opens with none marked; a click on a house
    ' then shows its figures.
    <Fact>
    Public Sub OhneMarkiertesHausImStartfenster()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                ' StartMitHaus leaves the house marked, so it is unmarked here before the menu
                ' opens the form.
                s.ListViewObjNr.Items(0).Selected = False
                s.MnuAusEinUeb.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PEinUeb
                Assert.Equal(0, f.ListViewObjNr.SelectedItems.Count)
                ' No dates are set and no button is clicked: marking the house alone must fill the
                ' list with the same sums as for 2024.
                f.ListViewObjNr.Items(0).Selected = True
                Assert.Contains("Summen|2.400,00||||417,00|||1.983,00", H5PJourTests.Zeilen(f.ListViewAnzeige, 0, 1, 2, 3, 4, 5, 6))
            End Sub)
    End Sub
End Class
