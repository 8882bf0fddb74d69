Imports System.Drawing.Printing
Imports System.Reflection

' Flats (Stammdaten > Wohnungen, H5PEht1) opened from the start window's menu on a house written
' with the program's own record routines.
Public Class H5PEht1Tests

    Private Shared Function OpenFlats(em As String) As H5PEht1
        Start()
        H6ObjNr = 1
        SubObj6Form()
        HObjEM = em : HObjStr = "Gartenweg 5" : HObjlNKAbr = "31.12.2025"
        ' The house record is written with the chosen kind, a street and a closing date.
        SubObj6Open() : SubObj6PutH() : FileClose(DNr6Obj)
        ' The start window lists a house only with its account file of 99 records.
        SubVKto6Form()
        HVKtoSatzNr = 99
        SubVKto6Open() : SubVKto6PutH() : FileClose(DNr6VKto)
        ' Disposing the default start window makes the My.Forms accessor build a new one, which
        ' lists the house just written.
        Global.HAUS6Test.My.MyProject.Forms.Haus6Start.Dispose()
        Dim s = Global.HAUS6Test.My.MyProject.Forms.Haus6Start
        s.Show()
        Application.DoEvents()
        ' House 1 is marked before the flats are opened from the menu.
        s.ListViewObjNr.Items(0).Selected = True
        s.MnuStEht.PerformClick()
        Application.DoEvents()
        Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PEht1
        ' The flats form's booking menu carries the same text as the start window's.
        Assert.Equal(s.MnuBuchZahl.Text, f.MnuBuchZahl.Text)
        Return f
    End Function

    Private Shared Sub EnterFlat(f As H5PEht1, nr1 As String, name As String, alpha As String)
        ' Each call begins a new entry; the start date counts only once its picker is checked.
        f.MnuEht1Erf.PerformClick()
        f.TxtEht1Tab0EhtNr1.Text = nr1
        f.TxtEht1Tab0EhtNr2.Text = "0"
        f.TxtEht1Tab0Name1.Text = name
        f.TxtEht1Tab0AlphaCode.Text = alpha
        f.DTPEht1Tab0VBeg.Value = New Date(2024, 1, 1)
        f.DTPEht1Tab0VBeg.Checked = True
        f.ButtonEht1Sp.PerformClick()
    End Sub

    Private Shared Sub Handler(f As H5PEht1, name As String)
        ' Calls a private handler by name with the form as sender, because the test never moves
        ' focus and so no Leave event fires.
        GetType(H5PEht1).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub EnterChangeDeleteAndPrintFlats()
        Run(Sub()
                Dim f = OpenFlats("M")
                ' Opening the form with no flats stored shows a message.
                Assert.Contains(Messages, Function(m) m.StartsWith("keine Wohnung gespeichert"))
                EnterFlat(f, "1", "Meier", "MEIER")
                EnterFlat(f, "2", "Schulz", "SCHULZ")
                Assert.Equal("Wohnung gespeichert !", f.LblEht1SpEnde.Text)
                Assert.Equal(2, f.ListViewEhtNr.Items.Count)
                ' After the second save, the new flat stays marked, with its alpha code in column
                ' 2.
                Assert.Equal("SCHULZ", f.ListViewEhtNr.SelectedItems(0).SubItems(2).Text)

                ' change the marked flat
                f.ListViewEhtNr.Items(0).Selected = True
                Assert.Equal("Meier", f.TxtEht1Tab0Name1.Text)
                f.TxtEht1Tab0Name1.Text = "Meier-Lang"
                f.ButtonEht1Sp.PerformClick()
                ' the list is read back from the flat file after the save
                f.ListViewEhtNr.Items(1).Selected = True
                f.ListViewEhtNr.Items(0).Selected = True
                Assert.Equal("Meier-Lang", f.TxtEht1Tab0Name1.Text)
                ' Column 4 shows the start date that EnterFlat set.
                Assert.Equal("01.01.2024", f.ListViewEhtNr.Items(0).SubItems(4).Text)

                ' print preview renders the marked flat's sheet
                Dim doc = f.PrintDocument1
                doc.PrintController = New PreviewPrintController()
                doc.Print()
                Assert.Equal(1, SZ)

                ' delete the second flat (no bookings)
                f.ListViewEhtNr.Items(1).Selected = True
                Answers.Enqueue(MsgBoxResult.Yes)
                ' The queued Yes answers the delete question for the flat, which has no bookings.
                f.MnuEht1Loe.PerformClick()
                Assert.Contains(Messages, Function(m) m.StartsWith("Die Wohnung wurde gelöscht"))
                Assert.Equal(1, f.ListViewEhtNr.Items.Count)
                Assert.Equal(10000L, FileLen(Haus6DatenLw & HDatei36 & "EHT"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveRejectsMissingAlphaCodeZeroNumberAndRepeatedNumber()
        Run(Sub()
                Dim f = OpenFlats("M")
                ' Three saves are refused: an empty alpha code, a first part of 0 outside 1 to
                ' 999, and a first part that is not a number.
                EnterFlat(f, "1", "Meier", "")
                Assert.Contains(Messages, Function(m) m.Contains("Alpha-Code muss immer ausgefüllt sein"))
                EnterFlat(f, "0", "Meier", "MEIER")
                Assert.Contains(Messages, Function(m) m.Contains("1. Teil von 1 - 999"))
                EnterFlat(f, "x", "Meier", "MEIER")
                Assert.Contains(Messages, Function(m) m.StartsWith("Wohnungs-Nr. 1. Teil prüfen"))
                ' Because all three were refused, the list stays empty.
                Assert.Equal(0, f.ListViewEhtNr.Items.Count)
                EnterFlat(f, "1", "Meier", "MEIER")
                EnterFlat(f, "1", "Schulz", "SCHULZ")
                ' A second 1/0 is refused as already stored, which leaves one flat.
                Assert.Contains(Messages, Function(m) m.Contains("1/0 ist schon gespeichert"))
                Assert.Equal(1, f.ListViewEhtNr.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChangeOfTenantTakesMeterAndNextNumberAndRentIsChecked()
        Run(Sub()
                Dim f = OpenFlats("M")
                f.MnuEht1Erf.PerformClick()
                ' Readings of 100 and 150,5 (with a decimal comma) give a consumption of 50.5,
                ' shown once the end field's Leave handler runs.
                f.TxtEht1Tab2Z1Anf.Text = "100"
                f.TxtEht1Tab2Z1End.Text = "150,5"
                Handler(f, "TxtEht1Tab2Z1End_Leave")
                Assert.Equal(FunNumDru73(50.5D), f.LblEht1Tab2Z1Verbrauch.Text)
                ' Saved without a new entry, so the readings stay with flat 1/0.
                EnterFlatKeepTabs(f)
                ' a new tenant in flat 1 gets 1/1 and the old end reading as start
                f.MnuEht1Erf.PerformClick()
                f.TxtEht1Tab0EhtNr1.Text = "1"
                ' Leaving the number field with 1 finds the stored flat 1/0: the second part
                ' becomes 1, and its end reading of 150.5 becomes the new start reading.
                Handler(f, "TxtEht1Tab0EhtNr1_Leave")
                Assert.Equal(" 1", f.TxtEht1Tab0EhtNr2.Text)
                Assert.Equal(150.5D, CDec(f.TxtEht1Tab2Z1Anf.Text))
                f.TxtEht1Tab1MKMiete1.Text = "viel"
                f.TxtEht1Tab0Name1.Text = "Neu"
                f.TxtEht1Tab0AlphaCode.Text = "NEU"
                f.DTPEht1Tab0VBeg.Checked = True
                f.ButtonEht1Sp.PerformClick()
                ' A rent that is not a number stops the save with a message and switches to the
                ' rent tab, index 1.
                Assert.Contains(Messages, Function(m) m.StartsWith("Betrag prüfen: viel"))
                Assert.Equal(1, f.TabControl.SelectedIndex)
                ' the rent tab, laid out for the first time, puts the carried rent right below the carried charges
                Assert.Equal(f.LblEht1Tab1MVNK.Bottom, f.LblEht1Tab1MVKGSMiete.Top)
            End Sub)
    End Sub

    ''' <summary>
    ''' Saves flat 1/0 without clicking MnuEht1Erf, so values already typed into other tabs are
    ''' saved with it; the tenancy runs from 01.01.2024 to 31.12.2024.
    ''' </summary>
    Private Shared Sub EnterFlatKeepTabs(f As H5PEht1)
        f.TxtEht1Tab0EhtNr1.Text = "1"
        f.TxtEht1Tab0EhtNr2.Text = "0"
        f.TxtEht1Tab0Name1.Text = "Meier"
        f.TxtEht1Tab0AlphaCode.Text = "MEIER"
        f.DTPEht1Tab0VBeg.Checked = True
        f.DTPEht1Tab0VEnd.Value = New Date(2024, 12, 31)
        f.DTPEht1Tab0VBeg.Value = New Date(2024, 1, 1)
        f.DTPEht1Tab0VEnd.Checked = True
        f.ButtonEht1Sp.PerformClick()
    End Sub

    <Fact>
    Public Sub OwnerSumsFollowTheAmounts()
        Run(Sub()
                Dim f = OpenFlats("E")
                f.TxtEht1Tab1ELNK.Text = "100"
                f.TxtEht1Tab1ELRueck1.Text = "20,5"
                Handler(f, "TxtEht1Tab1ELRueck1_Leave")
                ' 100 plus 20,5 gives 120.5 in the owner sum after Leave.
                Assert.Equal(FunNumDru72(120.5D), f.LblEht1Tab1ELSummeBetr.Text)
                f.TxtEht1Tab1EVNK.Text = "-30"
                Handler(f, "TxtEht1Tab1EVNK_Leave")
                ' -30 alone gives a sum of -30.
                Assert.Equal(FunNumDru72(-30D), f.LblEht1Tab1EVSummeBetr.Text)
            End Sub)
    End Sub

    ' Closing the form compares the flats' shares with the house's sums and names each that differs.
    <Fact>
    Public Sub ClosingComparesFlatSumsWithHouseSums()
        Run(Sub()
                Dim f = OpenFlats("E")
                For Each w In {"1", "2"}
                    f.MnuEht1Erf.PerformClick()
                    f.TxtEht1Tab0EhtNr1.Text = w
                    f.TxtEht1Tab0EhtNr2.Text = "0"
                    f.TxtEht1Tab0Name1.Text = "Eigner " & w
                    f.TxtEht1Tab0AlphaCode.Text = "EIGNER" & w
                    f.DTPEht1Tab0VBeg.Checked = True
                    ' Flat 1 gets 80 square metres and flat 2 gets 70.
                    f.TxtEht1Tab2QM.Text = If(w = "1", "80", "70")
                    f.ButtonEht1Sp.PerformClick()
                Next
                f.MnuEht1Ende.PerformClick()
                Application.DoEvents()
                ' Closing adds the flats' areas to 150, while the house record written by
                ' OpenFlats gives 0, so the difference is reported.
                Assert.Contains(Messages, Function(m) m.StartsWith("Summe der Eigentümer-QM-Fläche = 150") AndAlso m.Contains("aber Haus-Summe = 0"))
            End Sub)
    End Sub
End Class
