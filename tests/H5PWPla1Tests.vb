' Business plan (Abrechnung > Wirtschaftsplan): H5PWPla1 picks house and period and goes forward
' to H5PWPla3.
Public Class H5PWPla1Tests

    <Fact>
    Public Sub WirtschaftsplanVorZeigtPlanbetraegeJeKonto()
        Run(Sub()
                Dim s = H5PAbr4Tests.StartMitHaus("M")
                s.MnuAbrWPla.PerformClick()
                Dim w1 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla1
                Assert.Equal(1, w1.ListViewObjNr.SelectedItems.Count)
                Assert.Equal("01.2024", Mid(w1.DTPWPla1Von.Value, 4, 7))
                w1.ButtonWPla1Vor.PerformClick()
                Assert.False(w1.Visible)
                Dim w3 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla3
                Assert.True(w3.Visible)
                Assert.Equal("Wirtschaftsplan für das Haus Nr. 1 Gartenweg 1  für die Monate 01.2024 bis 12.2024", w3.LblWPla3Oben1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub WirtschaftsplanBisVorVonWirdAbgewiesen()
        Run(Sub()
                Dim s = H5PAbr4Tests.StartMitHaus("M")
                s.MnuAbrWPla.PerformClick()
                Dim w1 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla1
                w1.DTPWPla1Bis.Value = w1.DTPWPla1Von.Value.AddMonths(-1)
                w1.ButtonWPla1Vor.PerformClick()
                Assert.Contains("Wirtschaftsplanmonate von-bis prüfen !", Messages)
                Assert.True(w1.Visible)
            End Sub)
    End Sub
End Class
