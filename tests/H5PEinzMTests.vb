' Auswertung > Einzahlungen Mieter (H5PEinzM).
Public Class H5PEinzMTests
    <Fact>
    Public Sub EinzahlungenMieterJeWohnungImZeitraum()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusEinzM.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PEinzM
                ' Unlike the other forms' tests, these controls are fetched by name through Ctl.
                H5PJourTests.Ctl(Of DateTimePicker)(f, "DTPEinzMDatumVon").Value = #1/1/2024#
                H5PJourTests.Ctl(Of DateTimePicker)(f, "DTPEinzMDatumBis").Value = #12/31/2024#
                H5PJourTests.Ctl(Of Button)(f, "ButtonAnzNeuDatum").PerformClick()
                ' Column 9 is added to the owners' list's columns; both payment rows expect 2
                ' there, and the sum row leaves it empty.
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 3, 4, 6, 9)
                ' Only the rent payments of the tenants' house are listed: 500 for flat 1 in
                ' January and 1,000 for flat 2 in February, summed to 1,500.
                Assert.Equal({"15.01.2024|1/ 0|MIETER1|500,00|2", "15.02.2024|2/ 0|MIETER2|1.000,00|2", "||Summe EUR|1.500,00|"}, texte)
            End Sub)
    End Sub

    <Fact>
    Public Sub ZeitraumVonNachBisWirdAbgewiesen()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusEinzM.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PEinzM
                H5PJourTests.Ctl(Of DateTimePicker)(f, "DTPEinzMDatumVon").Value = #12/31/2024#
                H5PJourTests.Ctl(Of DateTimePicker)(f, "DTPEinzMDatumBis").Value = #1/1/2024#
                H5PJourTests.Ctl(Of Button)(f, "ButtonAnzNeuDatum").PerformClick()
                Assert.Contains("Buchungsdatum von-bis prüfen !", Messages)
                ' A refused range must not leave any rows behind.
                Assert.Equal(0, f.ListViewAnzeige.Items.Count)
            End Sub)
    End Sub

    ' With no house marked in the start window the form opens with none marked; a click on a house
    ' then lists its payments.
    <Fact>
    Public Sub OhneMarkiertesHausImStartfenster()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                ' Unmarks the house StartMitHaus left marked, so the form opens with none.
                s.ListViewObjNr.Items(0).Selected = False
                s.MnuAusEinzM.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PEinzM
                Assert.Equal(0, f.ListViewObjNr.SelectedItems.Count)
                ' Marking the house in the form alone, without any date or button, must list both
                ' payments and the sum row.
                f.ListViewObjNr.Items(0).Selected = True
                Assert.Equal(3, f.ListViewAnzeige.Items.Count)
            End Sub)
    End Sub
End Class
