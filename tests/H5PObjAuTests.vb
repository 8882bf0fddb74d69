' Auswertung > Objektausgaben (H5PObjAu).
Public Class H5PObjAuTests
    <Fact>
    Public Sub AusgabenAllerKontenImZeitraum()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusObjAu.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PObjAu
                Assert.True(f.Visible)
                f.RadioObjAuAlleKonten.Checked = True
                f.DTPObjAuDatumVon.Value = #1/1/2024#
                f.DTPObjAuDatumBis.Value = #12/31/2024#
                f.ButtonObjAuDatumAnzNeu.PerformClick()
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 0, 1, 2, 3, 4, 5, 6, 7, 8, 13)
                Assert.NotEmpty(texte)
            End Sub)
    End Sub
End Class
