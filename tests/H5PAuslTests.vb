' Auswertung > Auslagen (H5PAusl).
Public Class H5PAuslTests
    <Fact>
    Public Sub AuslagenAllerWohnungenMitTextzeileUndSumme()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusAusl.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PAusl
                Assert.Equal("Auslagen", f.LblAuslUeb1.Text)
                Assert.Equal(s.MenuStrip2.Width, f.ListViewAnzeige.Width)
                f.DTPAuslDatumVon.Value = #1/1/2024#
                f.DTPAuslDatumBis.Value = #12/31/2024#
                f.ButtonAuslDatumAnzNeu.PerformClick()
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 3, 5, 6, f.ListViewAnzeige.Columns.Count - 1)
                Assert.Equal({"1/ 0|15.01.2024|Auslagen1|-20,00|4", "||Türschild||", "2/ 0|15.02.2024|Auslagen2|-40,00|8", "||Summe EUR|-60,00|ZZZZZZZZZZZZZZZZZZZZ"}, texte)
                Assert.Equal(1, H5PJourTests.Seiten(f.PrintDocument1))
            End Sub)
    End Sub

    <Fact>
    Public Sub ZeitraumVonNachBisWirdAbgewiesen()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusAusl.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PAusl
                f.DTPAuslDatumVon.Value = #12/31/2024#
                f.DTPAuslDatumBis.Value = #1/1/2024#
                f.ButtonAuslDatumAnzNeu.PerformClick()
                Assert.Contains("Buchungsdatum von-bis prüfen !", Messages)
            End Sub)
    End Sub
End Class
