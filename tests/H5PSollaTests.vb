' Automatische Sollstellung für das gewählte Haus (Buchungen > H5PSolla) from the start window.
Public Class H5PSollaTests

    ' Writes a tenant house with two flats through the program's record routines (as H5PObj1 and
    ' H5PEht1 save them), then reopens the start window so it lists the house, and selects it.
    Friend Shared Function StartMitMietshaus() As Haus6Start
        Start()
        Haus(1, "M", 2)
        Return StartNeu()
    End Function

    ' House nr with flats let (M) or owned (E) since 2021, a rent of 400 + 100 per flat number,
    ' 120 service charges and a reserve (Rücklage 1) of 40 + 10 per flat number, settled up to
    ' 31.12.2020 (each house has its own flat and charge files).
    Friend Shared Sub Haus(nr As Short, em As String, anzahl As Integer)
        NewHouse(nr, em, "Teststr. " & nr, 100D, anzahl)
        H5PALLG2.SubObj6Open() : H5PALLG2.SubObj6GetH()
        HObjlNKAbr = "31.12.2020" : HObjlSoll = ""
        H5PALLG2.SubObj6PutH()
        H5PALLG2.SubVKto6Leersaetze()
        CloseFiles()
        For n = 1 To anzahl
            H5PALLG2.SubEht6Form()
            HEhtSKZ = "EHT61" : HEhtEM = em : HEhtNr1 = CShort(n) : HEhtName1 = "Name" & n : HEhtAlphaCode = "ALP" & n
            HEhtEhtAnz = 1 : HEhtVBeg = "01.01.2021" : HEhtMMiete1Von = "01.01.2021"
            HEhtMKMiete1 = 400D + 100D * n : HEhtMLNK = 120D : HEhtELNK = 120D : HEhtELRueck1 = 40D + 10D * n : HEhtSatzNr = n
            H5PALLG2.SubEht6Open() : H5PALLG2.SubEht6PutH()
            CloseFiles()
        Next
        H5PALLG2.SubEht6Form()      ' the flat fields empty, as on a fresh start of the program
    End Sub

    ' Reopens the start window so it lists the houses written, and selects the first.
    Friend Shared Function StartNeu() As Haus6Start
        Global.HAUS6Test.My.MyProject.Forms.Haus6Start.Dispose()
        Dim s = Global.HAUS6Test.My.MyProject.Forms.Haus6Start
        s.Show()
        s.ListViewObjNr.Items(0).Selected = True
        Application.DoEvents()
        Return s
    End Function

    ' Reads back the charge record with this number as the account statement does.
    Friend Shared Sub LiesBuchung(satzNr As Integer)
        HZalSatzNr = satzNr
        H5PALLG2.SubZal6Open() : H5PALLG2.SubZal6GetH()
        CloseFiles()
    End Sub

    <Fact>
    Public Sub SollstellungBuchtMieteJeWohnungUndMerktDatum()
        Run(Sub()
                Dim s = StartMitMietshaus()
                s.MnuBuchSolla.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PSolla
                Application.DoEvents()
                f.TxtSollaText1.Text = "Miete"
                f.ButtonAnzeigeNeu.PerformClick()
                Assert.Equal(3, f.ListViewAnzeigeEhtNr.Items.Count)
                f.ButtonSollaStart.PerformClick()
                Assert.Equal("2 Sollstellungen für Haus Nr. 1 gebucht !", f.LblSollaFertig.Text)
                Assert.Equal(1000L, New IO.FileInfo(Haus6DatenLw & HDatei36 & "ZAL").Length)
                LiesBuchung(2)
                Assert.Equal("ZAL63", HZalSKZ)
                Assert.Equal("Miete", HZalText1.Trim())
                Assert.Equal(2S, HZalEhtNr1)
                Assert.Equal(600D, HZalMKMiete)
                Assert.Equal(120D, HZalMNK)
                Assert.Equal(Format(f.DTPSollaAbMo.Value, "MM.yyyy"), HZalAbMo)
                H5PALLG2.SubObj6Open() : H5PALLG2.SubObj6GetH() : CloseFiles()
                Assert.Equal(Format(f.DTPSollaDatum.Value, "dd.MM.yyyy"), HObjlSoll)
            End Sub)
    End Sub

    ' Owners are charged their service charges and their reserve as stored with each flat.
    <Fact>
    Public Sub SollstellungBuchtEigentuemernNKUndRuecklage()
        Run(Sub()
                Start()
                Haus(1, "E", 2)
                StartNeu().MnuBuchSolla.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PSolla
                Application.DoEvents()
                f.ButtonAnzeigeNeu.PerformClick()
                f.ButtonSollaStart.PerformClick()
                Assert.Equal("2 Sollstellungen für Haus Nr. 1 gebucht !", f.LblSollaFertig.Text)
                For n = 1 To 2
                    LiesBuchung(n)
                    Assert.Equal(120D, HZalENK)
                    Assert.Equal(40D + 10D * n, HZalERueck1)
                Next
            End Sub)
    End Sub

    ' A month already settled in the annual statement is refused, and nothing is posted.
    <Fact>
    Public Sub AbgerechneterMonatWirdAbgewiesen()
        Run(Sub()
                Dim s = StartMitMietshaus()
                s.MnuBuchSolla.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PSolla
                Application.DoEvents()
                f.DTPSollaAbMo.Value = New Date(2020, 12, 1)
                f.ButtonAnzeigeNeu.PerformClick()
                f.ButtonSollaStart.PerformClick()
                Assert.Contains(Messages, Function(m) m.Contains("bereits abgerechnet zum 31.12.2020"))
                Assert.False(IO.File.Exists(Haus6DatenLw & HDatei36 & "ZAL") AndAlso New IO.FileInfo(Haus6DatenLw & HDatei36 & "ZAL").Length > 0)
            End Sub)
    End Sub

    ' Opened while the start window's list has no house selected: a house picked in the form's
    ' own list is charged.
    <Fact>
    Public Sub OhneGewaehltesHausImStartfensterWirdDasHierGewaehlteGebucht()
        Run(Sub()
                Dim s = StartMitMietshaus()
                s.ListViewObjNr.Items(0).Selected = False
                s.MnuBuchSolla.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PSolla
                Application.DoEvents()
                f.ListViewObjNr.Items(0).Selected = True
                f.ButtonAnzeigeNeu.PerformClick()
                f.ButtonSollaStart.PerformClick()
                Assert.Equal("2 Sollstellungen für Haus Nr. 1 gebucht !", f.LblSollaFertig.Text)
            End Sub)
    End Sub
End Class
