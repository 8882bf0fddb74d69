' Auswertung > Vorsteuer (H5PVorSt).
Public Class H5PVorStTests
    <Fact>
    Public Sub VorsteuerAllerAusgabenImZeitraum()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusVorSt.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PVorSt
                Assert.True(f.Visible)
                f.DTPVorStDatumVon.Value = #1/1/2024#
                f.DTPVorStDatumBis.Value = #12/31/2024#
                f.ButtonVorStAnzNeu.PerformClick()
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 3, 4, 6, 10, 14, 16, 18)
                Assert.NotEmpty(texte)
            End Sub)
    End Sub
End Class
