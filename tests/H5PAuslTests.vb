' Auswertung > Auslagen (H5PAusl).
Public Class H5PAuslTests
    <Fact>
    Public Sub AuslagenAllerWohnungenImZeitraum()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusAusl.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PAusl
                Assert.True(f.Visible)
                f.DTPAuslDatumVon.Value = #1/1/2024#
                f.DTPAuslDatumBis.Value = #12/31/2024#
                f.ButtonAuslDatumAnzNeu.PerformClick()
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10)
                Assert.NotEmpty(texte)
            End Sub)
    End Sub
End Class
