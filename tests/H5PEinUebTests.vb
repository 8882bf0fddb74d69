' Auswertung > Einnahmenüberschuss (H5PEinUeb).
Public Class H5PEinUebTests
    <Fact>
    Public Sub EinnahmenUeberschussDesHauses()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusEinUeb.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PEinUeb
                Assert.True(f.Visible)
                f.DTPDatumVon.Value = #1/1/2024#
                f.DTPDatumBis.Value = #12/31/2024#
                f.ButtonAnzNeu.PerformClick()
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 0, 1, 2, 3, 4, 5, 6)
                Assert.NotEmpty(texte)
            End Sub)
    End Sub
End Class
