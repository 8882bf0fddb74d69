''' <summary>
''' Each test works through Run: it opens the program with Start and drives it by clicking its menu
''' items. Dialog choices come from the OnDialog callback. For settings, the test reads the system
''' record back with SubSys6Open, SubSys6GetH and CloseFiles, the same sequence the next start uses.
''' Other tests write house and flat records and check what the program reads, lists or formats from
''' them.
''' </summary>
Public Class SharedTests
    ''' <summary>
    ''' Returns the project's default form instances, so the OnDialog callbacks and the asserts
    ''' reach the same forms the menu handlers open.
    ''' </summary>
    Private Shared Function Forms() As Global.HAUS6Test.My.MyProject.MyForms
        Return Global.HAUS6Test.My.MyProject.Forms
    End Function

    <Fact>
    Public Sub AnsichtBackColorAndFieldFontAreSavedAndShown()
        Run(Sub()
                Dim s = Start()
                ' The callback sets the colour the dialog will report, in place of a user's pick.
                OnDialog = Sub(f) Forms.H5PComDia1.ColorDialog1.Color = Color.FromArgb(10, 20, 30)
                s.MnuAnsichtBsBackColor.PerformClick()
                ' Compared through ToArgb because Color equality also weighs a colour's name and
                ' kind, not just its channel values.
                Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb(), s.BackColor.ToArgb())
                OnDialog = Sub(f) Forms.H5PComDia1.FontDialog1.Font = New Font("Courier New", 12, FontStyle.Italic)
                s.MnuAnsichtBsFontFelder.PerformClick()
                Assert.Equal(12.0F, s.ListViewObjNr.Font.Size)
                Assert.True(s.ListViewObjNr.Font.Italic)
                ' read back from the system record, as the next start does
                SubSys6Open()
                SubSys6GetH()
                CloseFiles()
                ' 30 is the blue part of FromArgb(10, 20, 30), so this proves the stored blue
                ' channel came from the chosen colour.
                Assert.Equal(30, HSysBsBackColorB)
                Assert.Equal(12.0F, HSysBsFontSizeFelder)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnsichtMenuFontOffersOnlySizesKeptAfterRestart()
        Run(Sub()
                Dim s = Start()
                OnDialog = Sub(f) Forms.H5PComDia1.FontDialog1.Font = New Font("Tahoma", 14)
                s.MnuAnsichtBsFontMenus.PerformClick()
                ' The size actually shown is kept rather than the 14 requested, because the menu
                ' font need not take every size; the stored value must match what was shown.
                Dim shown = s.LblBsFontMenus.Font.Size
                ' read back from the system record, as the next start does
                SubSys6Open()
                SubSys6GetH()
                CloseFiles()
                Assert.Equal(shown, CSng(HSysBsFontSizeMenus))
            End Sub)
    End Sub

    <Fact>
    Public Sub FlatRecordReadsBackWhatWasWritten()
        Run(Sub()
                Start()
                NewHouse(1, "M", "Ringstraße 5", 150, 2)
                NewFlat(1, 1, "Anna Muster", 62.5D, 0)
                HEhtVBeg = "01.02.2024"
                HEhtMMiete1Von = "02.2024"
                HEhtMKMiete1 = 480.5D
                HEhtZ1End = 1234.5D
                SubEht6Open()
                SubEht6PutH()
                ' Runs between writing and reading, as the record helpers do before filling a
                ' fresh record; the asserts then check what SubEht6GetH returns.
                SubEht6Form()
                SubEht6GetH()
                CloseFiles()
                Assert.Equal("EHT61", HEhtSKZ)
                Assert.Equal("Anna Muster", Trim(HEhtName1))
                Assert.Equal(62.5D, HEhtQM)
                Assert.Equal("01.02.2024", Trim(HEhtVBeg))
                Assert.Equal(480.5D, HEhtMKMiete1)
                Assert.Equal(1234.5D, HEhtZ1End)
            End Sub)
    End Sub

    <Fact>
    Public Sub DistributionKeysSumTheCurrentFlatsOfTheMarkedHouse()
        Run(Sub()
                Dim s = Start()
                NewHouse(3, "E", "Lindenweg 7", 150, 2)
                NewFlat(1, 1, "Berta Eigen", 62.5D, 40)
                NewFlat(2, 2, "Carl Eigen", 80, 60)
                ' Flat number 2 appears twice, so the area sum must take only one of its two
                ' records.
                NewFlat(3, 2, "Dora Nachfolger", 80, 60)   ' a later owner of flat 2 counts once
                SubHaus6StartListViewObjNrFuellen()
                s.ListViewObjNr.Items(0).Selected = True
                s.MnuAnzEhtSuAbr.PerformClick()
                Dim lines = Forms.H5PEhtSuAbr.LstEhtSuAbrAnzeige.Items.Cast(Of String)().ToList()
                ' Area sum 62,50 + 80,00 = 142,50 differs from the house's 150,00, so the line
                ' ends with the "<>" mismatch mark.
                Assert.Contains(lines, Function(l) l.StartsWith("QM-Fläche") AndAlso l.Contains("150,00") AndAlso l.Contains("142,50") AndAlso l.EndsWith("<>"))
                Assert.Contains(lines, Function(l) l.StartsWith("Wohnungsanzahl") AndAlso Not l.EndsWith("<>"))
                ' Shares 40 + 60 = 100,00 match, so no mismatch mark.
                Assert.Contains(lines, Function(l) l.StartsWith("Prozentsatz-1") AndAlso l.Contains("100,00") AndAlso Not l.EndsWith("<>"))
                ' The start window stays disabled while the summary form is open and is enabled
                ' again when it closes.
                Assert.False(s.Enabled)
                Forms.H5PEhtSuAbr.Close()
                Assert.True(s.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub DistributionKeysListOnlyNamedKeysAndPercentagesInUse()
        Run(Sub()
                Dim s = Start()
                NewHouse(4, "M", "Mietweg 1", 150, 2)
                ' names left empty in the house form, one extra key named
                HObjGA1Name = "" : HObjGA2Name = "" : HObjGA3Name = "" : HObjGA4Name = "" : HObjGA5Name = ""
                HObjKBezZus1 = "Aufzug" : HObjKBezZus2 = "" : HObjKBezZus3 = "" : HObjKBezZus4 = ""
                HObjKBezZus5 = "" : HObjKBezZus6 = "" : HObjKBezZus7 = ""
                SubObj6Open()
                SubObj6PutH()
                CloseFiles()
                NewFlat(1, 1, "Eva Miete", 70, 50)
                NewFlat(2, 2, "Fritz Miete", 80, 0)
                SubHaus6StartListViewObjNrFuellen()
                s.ListViewObjNr.Items(0).Selected = True
                s.MnuAnzEhtSuAbr.PerformClick()
                Dim lines = Forms.H5PEhtSuAbr.LstEhtSuAbrAnzeige.Items.Cast(Of String)().ToList()
                Assert.Equal(9, lines.Count)
                Assert.Contains(lines, Function(l) l.StartsWith("Aufzug"))
                ' Shares 50 + 0 = 50,00 fall short of 100, which marks the line with "<>".
                Assert.Contains(lines, Function(l) l.StartsWith("Prozentsatz-1") AndAlso l.Contains("50,00") AndAlso l.EndsWith("<>"))
                Assert.Contains(lines, Function(l) l.StartsWith("Prozentsatz-2") AndAlso Not l.EndsWith("<>"))
                Forms.H5PEhtSuAbr.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub AmountsAndDescendingSortKeysKeepTheirFormat()
        Run(Sub()
                Start()
                ' a negative of a million or more: minus in front, and no error that ends the program
                Assert.Equal("-1.234.567,500 ", FunNumDru73(-1234567.5D))
                Assert.Equal("   -1.234,000 ", FunNumDru73(-1234D))
                Assert.Equal("99,95 ", FunNumDru22(99.95D))
                ' 100 does not fit this format's width, so the result is a row of question marks.
                Assert.Equal("?????", FunNumDru22(100D))
                ' descending keys as the lists sort them: letters first, then 9 down to 1, then 0
                Dim keys As New List(Of String)
                For Each eingabe In {"0", "1", "9", "A"}
                    HSortAlphaFeldAbVorgabe = eingabe
                    SubSortAlphaFeldAb()
                    keys.Add(HSortAlphaFeldAbAusgabe)
                Next
                ' Each key must sort before the previous one: 1 before 0, 9 before 1, A before 9.
                Assert.True(String.Compare(keys(1), keys(0)) < 0)
                Assert.True(String.Compare(keys(2), keys(1)) < 0)
                Assert.True(String.Compare(keys(3), keys(2)) < 0)
            End Sub)
    End Sub
End Class
