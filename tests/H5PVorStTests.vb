' Auswertung > Vorsteuer (H5PVorSt).
Public Class H5PVorStTests
    <Fact>
    Public Sub VorsteuerAllerAusgabenSortiertNachVorsteuer()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusVorSt.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PVorSt
                f.DTPVorStDatumVon.Value = #1/1/2024#
                f.DTPVorStDatumBis.Value = #12/31/2024#
                f.ButtonVorStAnzNeu.PerformClick()
                ' Compares columns 1, 4 and 10 of each row, joined with "|". The two expenses
                ' carry input tax of 19 and 38, and the last row is their total, 19 + 38 = 57.
                Assert.Equal({"15.01.2024|Wasser1|19,00", "15.02.2024|Wasser2|38,00", "|Summe EUR|57,00"}, H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 4, 10))
                ' the VorSt. column sorts by input tax, the second click turns the order round
                For Each erwartet In {"19,00|38,00", "38,00|19,00"}
                    ' OnColumnClick is protected, so it is called through reflection to raise
                    ' ColumnClick the way a click on header 10 would.
                    GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.ListViewAnzeige, {New ColumnClickEventArgs(10)})
                    Assert.Equal(erwartet, f.ListViewAnzeige.Items(0).SubItems(10).Text.Trim() & "|" & f.ListViewAnzeige.Items(1).SubItems(10).Text.Trim())
                Next
                ' The preview of the sorted list fits on one page.
                Assert.Equal(1, H5PJourTests.Seiten(f.PrintDocument1))
            End Sub)
    End Sub

    <Fact>
    Public Sub ZeitraumVonNachBisWirdAbgewiesen()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusVorSt.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PVorSt
                ' The start date is later than the end date, so the display is refused with a
                ' message.
                f.DTPVorStDatumVon.Value = #12/31/2024#
                f.DTPVorStDatumBis.Value = #1/1/2024#
                f.ButtonVorStAnzNeu.PerformClick()
                Assert.Contains("Buchungsdatum von-bis prüfen !", Messages)
            End Sub)
    End Sub
End Class
