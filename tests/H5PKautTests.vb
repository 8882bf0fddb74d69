' Auswertung > Kautionen (H5PKaut).
Public Class H5PKautTests
    <Fact>
    Public Sub KautionenDesHausesUndEinerWohnung()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusKaut.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PKaut
                Assert.True(f.Visible)
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10)
                f.ListViewEhtNr.Items(1).Selected = True
                Application.DoEvents()
                texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10)
                Assert.NotEmpty(texte)
            End Sub)
    End Sub
End Class
