' Auswertung > Einzahlungen Eigentümer (H5PEinzE).
Public Class H5PEinzETests
    <Fact>
    Public Sub EinzahlungenEigentuemerJeWohnungImZeitraum()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("E")
                s.MnuAusEinzE.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PEinzE
                Assert.True(f.Visible)
                f.DTPEinzEDatumVon.Value = #1/1/2024#
                f.DTPEinzEDatumBis.Value = #12/31/2024#
                f.ButtonAnzNeuDatum.PerformClick()
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9)
                Assert.NotEmpty(texte)
            End Sub)
    End Sub
End Class
