Public Class H5PVermoTests
    ' Vermögensbericht from the start window's menu for an owners' house entered through H5PObj1:
    ' the bank list shows the house's bank with its opening balance, the preview prints the report.
    <Fact>
    Public Sub VermoegensberichtZeigtBankUndDruckt()
        Run(Sub()
                Dim s = Start()
                s.MnuStObj.PerformClick()
                Application.DoEvents()
                Dim o = Global.HAUS6Test.My.MyProject.Forms.H5PObj1
                o.TxtObj1Tab0Str.Text = "Hauptstraße 1"
                o.TxtObj1Tab0PLZ.Text = "12345"
                o.TxtObj1Tab0Ort.Text = "Musterstadt"
                o.RadioObj1Tab0E.Checked = True
                o.TxtObj1Tab1BkBez1.Text = "Sparkasse"
                o.TxtObj1Tab1BkIBAN1.Text = "DE02120300000000202051"
                o.TxtObj1Tab1BkAnf1.Text = "1500,00"
                o.TxtObj1Tab2QM.Text = "250"
                o.ButtonObj1Sp.PerformClick()
                o.MnuObj1Ende.PerformClick()
                Application.DoEvents()
                s.MnuStVKto.PerformClick()
                Application.DoEvents()
                Global.HAUS6Test.My.MyProject.Forms.H5PVKto1.ButtonKeinKontoMuster.PerformClick()
                Global.HAUS6Test.My.MyProject.Forms.H5PVKto1.Close()
                Application.DoEvents()
                NewFlat(1, 1, "Meier", 80, 40)
                NewFlat(2, 2, "Schulz", 120, 60)
                s.ListViewObjNr.Items(0).Selected = True
                s.MnuAusVermo.PerformClick()
                Application.DoEvents()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PVermo
                Assert.Equal(2, f.ListViewEhtNr.Items.Count)
                Assert.Equal(1, f.ListViewBanken.Items.Count)
                Assert.Equal("Sparkasse", f.ListViewBanken.Items(0).SubItems(2).Text)
                Assert.Equal("1.500,00", f.ListViewBanken.Items(0).SubItems(7).Text.Trim())
                ' the preview is confirmed, which prints (here into a preview controller)
                OnDialog = Sub(d) d.Hide()
                f.PrintDocument1.PrintController = New Drawing.Printing.PreviewPrintController()
                f.DruckvorschauHaus.PerformClick()
                Assert.Equal(1, HDruZ1)
                Assert.Equal("Haus Nr. 1", HDruAnschriftObjNrRe1)
                f.Close()
            End Sub)
    End Sub

    ' The credit list of two owners sorts by balance on a click on its header, the other way round
    ' on the next click; the total row stays last.
    <Fact>
    Public Sub GuthabenSortiertNachSaldo()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("E")
                s.MnuAusVermo.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PVermo
                f.DTPVermoDatumBis.Value = #12/31/2024#
                f.ButtonVermoAnzNeu.PerformClick()
                Assert.Equal({"1/ 0|Name1|0,00|480,00|480,00", "2/ 0|Name2|0,00|960,00|960,00", "|Summe|0,00|1.440,00|1.440,00"}, H5PJourTests.Zeilen(f.ListViewGuthaben, 1, 3, 4, 5, 6))
                For Each erwartet In {"Name1|Name2|Summe", "Name2|Name1|Summe"}
                    GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.ListViewGuthaben, {New ColumnClickEventArgs(6)})
                    Assert.Equal(erwartet, String.Join("|", H5PJourTests.Zeilen(f.ListViewGuthaben, 3)))
                Next
            End Sub)
    End Sub
End Class
