Public Class H5PObj1Tests
    ' Opens Stammdaten > Häuser bearbeiten from the start window and saves a house through the form's fields.
    Friend Shared Function NeuesHaus(s As Haus6Start, strasse As String) As H5PObj1
        Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PObj1
        If Not f.Visible Then s.MnuStObj.PerformClick()
        Application.DoEvents()
        If f.TxtObj1Tab0Str.Text <> "" Then f.MnuObj1Erf.PerformClick()
        f.TxtObj1Tab0Str.Text = strasse
        f.TxtObj1Tab0PLZ.Text = "12345"
        f.TxtObj1Tab0Ort.Text = "Musterstadt"
        f.RadioObj1Tab0M.Checked = True
        f.TxtObj1Tab1BkIBAN1.Text = "DE02120300000000202051"
        f.TxtObj1Tab2QM.Text = "250"
        f.ButtonObj1Sp.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub EnterTwoHousesShowsThemInTheStartWindow()
        Run(Sub()
                Dim s = Start()
                Dim f = NeuesHaus(s, "Hauptstraße 1")
                NeuesHaus(s, "Nebenweg 7")
                Assert.Equal(2, f.ListViewObjNr.Items.Count)
                Assert.Equal("Haus 2 gespeichert", f.LblObj1SpEnde.Text)
                Assert.Equal(49500L, New FileInfo(Haus6DatenLw & FunDatei6Name(2S) & "KTO").Length)
                f.MnuObj1Ende.PerformClick()
                Application.DoEvents()
                Assert.Equal(2, s.ListViewObjNr.Items.Count)
                Assert.Equal("Nebenweg 7", s.ListViewObjNr.Items(1).SubItems(2).Text)
                ' the saved record is read back into the form's fields
                s.ListViewObjNr.Items(0).Selected = True
                s.MnuStObj.PerformClick()
                Application.DoEvents()
                f = Global.HAUS6Test.My.MyProject.Forms.H5PObj1
                Assert.Equal("Hauptstraße 1", f.TxtObj1Tab0Str.Text)
                Assert.Equal("Musterstadt", f.TxtObj1Tab0Ort.Text)
                Assert.Equal("250,000", Trim(f.TxtObj1Tab2QM.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveRejectsNonNumericAreaAndMissingStreet()
        Run(Sub()
                Dim s = Start()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PObj1
                s.MnuStObj.PerformClick()
                Application.DoEvents()
                f.TxtObj1Tab0Str.Text = ""
                f.ButtonObj1Sp.PerformClick()
                Assert.Contains("Bitte die Straße des Hauses eingeben !", Messages)
                f.TxtObj1Tab0Str.Text = "Hauptstraße 1"
                f.RadioObj1Tab0M.Checked = True
                f.TxtObj1Tab1BkIBAN1.Text = "DE02120300000000202051"
                f.TxtObj1Tab2QM.Text = "abc"
                f.ButtonObj1Sp.PerformClick()
                Assert.Contains("QM-Fläche ist nicht numerisch !", Messages)
                Assert.False(File.Exists(Haus6DatenLw & FunDatei6Name(1S) & "OBT"))
                Assert.Equal(0, f.ListViewObjNr.Items.Count)
            End Sub)
    End Sub

    ' Opened while the start window's list has no house selected (it selects its first house
    ' only when its menu bar is clicked): the houses are listed and one can be picked.
    <Fact>
    Public Sub OpensWithNoHouseSelectedInTheStartWindow()
        Run(Sub()
                Start()
                NewHouse(1, "M", "Ringstraße 5", 150, 2)
                NewHouse(2, "E", "Lindenweg 7", 90, 1)
                Dim s = Reopen()
                s.ListViewObjNr.Items(0).Selected = False
                s.MnuStObj.PerformClick()
                Application.DoEvents()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PObj1
                Assert.Equal(2, f.ListViewObjNr.Items.Count)
                f.ListViewObjNr.Items(1).Selected = True
                Assert.Equal("Lindenweg 7", f.TxtObj1Tab0Str.Text)
            End Sub)
    End Sub

    ' A number beyond the Decimal range typed into a number field is taken as 0 when the field is
    ' left, as text that is not a number is.
    <Fact>
    Public Sub NumberBeyondDecimalRangeBecomesZeroOnLeave()
        Run(Sub()
                Dim f = NeuesHaus(Start(), "Hauptstraße 1")
                f.TabControl.SelectedIndex = 2
                f.Activate()
                f.TxtObj1Tab2QM.Focus()
                f.TxtObj1Tab2QM.Text = "1E30"
                f.TxtObj1Tab2NFl.Focus()
                Assert.Equal(FunNumDru72(0D), f.TxtObj1Tab2QM.Text)
            End Sub)
    End Sub
End Class
