' Auswertung > Mehrwertsteuer (H5PMwSt).
Public Class H5PMwStTests
    <Fact>
    Public Sub MehrwertsteuerDerMietenImZeitraum()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusMwSt.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PMwSt
                Assert.True(f.Visible)
                f.DTPMwStDatumVon.Value = #1/1/2024#
                f.DTPMwStDatumBis.Value = #12/31/2024#
                f.ButtonMwStAnzNeu.PerformClick()
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 3, 4, 6, 8, 12, 14, 16, 18)
                Assert.NotEmpty(texte)
            End Sub)
    End Sub
End Class
