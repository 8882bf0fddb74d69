Imports System.Drawing.Printing

Public Class H5PTermigOTests
    ' Renders the form's PrintDocument as the print preview does and returns the page count.
    Friend Shared Function Vorschau(doc As PrintDocument) As Integer
        ' The document's own controller is kept so it can be put back after rendering; otherwise
        ' later prints from the form would stay in preview mode.
        Dim vorher = doc.PrintController
        Dim pc As New PreviewPrintController
        doc.PrintController = pc
        ' With PreviewPrintController set, Print runs the form's page events into pages held in
        ' memory and sends nothing to a printer.
        doc.Print()
        doc.PrintController = vorher
        ' The rendered pages stay in pc after the controller is swapped back, so they can still be
        ' counted here.
        Return pc.GetPreviewPageInfo().Length
    End Function

    <Fact>
    Public Sub DatesOfHouseAndFlatsAreListedUpToDateAndPrinted()
        Run(Sub()
                Dim s = StartMitHaeusern()
                s.MnuStTermigO.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PTermigO
                ' Up to 01.02.2099, only the entry dated 31.01.2099 is due.
                f.DTPTermigOBis.Value = New Date(2099, 2, 1)
                f.ButtonAnzNeugO.PerformClick()
                Assert.Equal(1, f.ListViewAnzeige.Items.Count)
                Assert.Equal("31.01.2099", f.ListViewAnzeige.Items(0).SubItems(1).Text)
                Assert.Equal("Heizungswartung", f.ListViewAnzeige.Items(0).SubItems(5).Text)
                f.DTPTermigOBis.Value = New Date(2099, 12, 31)
                f.ButtonAnzNeugO.PerformClick()
                ' Extending the range to the end of 2099 adds a second entry, listed after the
                ' first, with A1 in column 4.
                Assert.Equal(2, f.ListViewAnzeige.Items.Count)
                Assert.Equal("A1", f.ListViewAnzeige.Items(1).SubItems(4).Text)
                Assert.Equal(1, Vorschau(f.PrintDocument1))
                ' All houses: the printed title names the date of that option.
                f.DTPTermiaOBis.Value = New Date(2099, 6, 30)
                ' Checking RadioTermiaO selects the all-houses listing, which is refreshed by its
                ' own button.
                f.RadioTermiaO.Checked = True
                f.ButtonAnzNeuaO.PerformClick()
                Assert.Equal(2, f.ListViewAnzeige.Items.Count)
                ' Rendered so that the print title is set in HTextUeb1; the page count is not
                ' checked here.
                Vorschau(f.PrintDocument1)
                Assert.EndsWith("30.06.2099", HTextUeb1)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub NoDatesGiveMessage()
        Run(Sub()
                Dim s = StartMitHaeusern()
                s.MnuStTermigO.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PTermigO
                ' No entry of any house is due by 01.01.2026, so the form reports that none were
                ' found and leaves the list empty.
                f.DTPTermiaOBis.Value = New Date(2026, 1, 1)
                f.RadioTermiaO.Checked = True
                f.ButtonAnzNeuaO.PerformClick()
                Assert.Contains("keine Termine gefunden !", Messages)
                Assert.Equal(0, f.ListViewAnzeige.Items.Count)
                f.Close()
            End Sub)
    End Sub
End Class
