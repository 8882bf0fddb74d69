' Auswertung > Einzahlungen Mieter (H5PEinzM).
Public Class H5PEinzMTests
    <Fact>
    Public Sub EinzahlungenMieterJeWohnungImZeitraum()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusEinzM.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PEinzM
                Assert.True(f.Visible)
                H5PJourTests.Ctl(Of DateTimePicker)(f, "DTPEinzMDatumVon").Value = #1/1/2024#
                H5PJourTests.Ctl(Of DateTimePicker)(f, "DTPEinzMDatumBis").Value = #12/31/2024#
                H5PJourTests.Ctl(Of Button)(f, "ButtonAnzNeuDatum").PerformClick()
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9)
                Assert.NotEmpty(texte)
            End Sub)
    End Sub
End Class
