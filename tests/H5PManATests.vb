Public Class H5PManATests
    ' Abrechnung > manuelle Aufteilungen from the start window's menu: the form takes over the start
    ' window's houses and loads the marked one; with no account split by hand it says so.
    <Fact>
    Public Sub ManuelleAufteilungUebernimmtHaeuserDesStartfensters()
        Run(Sub()
                Dim s = Start()
                H5PObj1Tests.NeuesHaus(s, "Hauptstraße 1")
                H5PObj1Tests.NeuesHaus(s, "Nebenweg 7")
                Global.HAUS6Test.My.MyProject.Forms.H5PObj1.MnuObj1Ende.PerformClick()
                Application.DoEvents()
                s.ListViewObjNr.Items(1).Selected = True
                s.MnuAbrManA.PerformClick()
                Application.DoEvents()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PManA
                Assert.Equal(2, f.ListViewObjNr.Items.Count)
                Assert.Equal("Nebenweg 7", f.ListViewObjNr.Items(1).SubItems(2).Text)
                Assert.Equal("►", f.ListViewObjNr.Items(1).SubItems(0).Text)
                Assert.Equal(2S, H6ObjNr)
                Assert.Contains(Messages, Function(m) m.StartsWith("kein Konto für") AndAlso m.EndsWith("mit manueller Aufteilung vorhanden !"))
                Assert.Equal(0, f.ListViewVKtoNr.Items.Count)
                f.MnuManAEnde.PerformClick()
                Application.DoEvents()
                Assert.True(s.ListViewObjNr.Items(1).Selected)
            End Sub)
    End Sub

    ' With no house saved the form opens empty and says how to enter one.
    <Fact>
    Public Sub OhneHausMeldungNochKeinHaus()
        Run(Sub()
                Dim s = Start()
                s.MnuAbrManA.PerformClick()
                Application.DoEvents()
                Assert.Contains(Messages, Function(m) m.StartsWith("Noch kein Haus gespeichert !"))
                Assert.Equal(0, Global.HAUS6Test.My.MyProject.Forms.H5PManA.ListViewObjNr.Items.Count)
            End Sub)
    End Sub

    ' One owners' house with two flats, account 40 split by hand (processing type 27) and, if
    ' given, an expense booked on it in June 2026, written with the program's own record
    ' routines; then Abrechnung > manuelle Aufteilungen from the start window's menu.
    Private Shared Function OeffneMitKonto(ausgabe As Decimal) As H5PManA
        Start()
        H6ObjNr = 1
        SubObj6Form()
        HObjEM = "E" : HObjStr = "Gartenweg 5" : HObjlNKAbr = "31.12.2025"
        SubObj6Open() : SubObj6PutH() : FileClose(DNr6Obj)
        SubVKto6Leersaetze()
        HVKtoSatzNr = 40
        SubVKto6Open() : SubVKto6GetH()
        HVKtoSKZ = "KTO61" : HVKtoKurz = "Heizkosten" : HVKtoVer = 27
        SubVKto6PutH() : FileClose(DNr6VKto)
        For n = 1 To 2
            SubEht6Form()
            HEhtSKZ = "EHT61" : HEhtEM = "E" : HEhtNr1 = CShort(n) : HEhtAlphaCode = "EIGNER" & n : HEhtSatzNr = n
            SubEht6Open() : SubEht6PutH() : FileClose(DNr6Eht)
        Next
        SubZal6Open() : FileClose(DNr6Zal)
        If ausgabe <> 0 Then
            SubZal6Form()
            HZalSKZ = "ZAL61" : HZalVKtoNr = 40 : HZalBk = 1 : HZalAus = ausgabe : HZalDat = "15.06.2026" : HZalAbMo = "06.2026" : HZalSatzNr = 1
            SubZal6Open() : SubZal6PutH() : FileClose(DNr6Zal)
        End If
        Dim s = Reopen()
        s.ListViewObjNr.Items(0).Selected = True
        s.MnuAbrManA.PerformClick()
        Application.DoEvents()
        Return Global.HAUS6Test.My.MyProject.Forms.H5PManA
    End Function

    ' The shares entered per flat are saved in its record and counted against the expenses:
    ' the rest is the expense sum less what is split, zero once all is split.
    <Fact>
    Public Sub AnteileJeWohnungGespeichertUndRestGegenAusgaben()
        Run(Sub()
                Dim f = OeffneMitKonto(-600D)
                Assert.Equal(1, f.ListViewVKtoNr.Items.Count)
                Assert.Equal(3, f.ListViewEhtNr.Items.Count)
                Assert.Contains(FunNumDru72(-600D), f.LblManASu.Text)
                ' The window as one reads it: title under both menu bars, account list several rows
                ' high, month pickers filled, the sum and the flats' share columns in sight.
                Assert.True(f.LblManAUeb1.Top >= f.MenuStrip2.Bottom)
                Assert.True(f.ListViewVKtoNr.ClientSize.Height > 3 * f.ListViewVKtoNr.GetItemRect(0).Height)
                Assert.Equal("01.2026", f.DTPManAVon.Text)
                Assert.True(TextRenderer.MeasureText(f.LblManASu.Text, f.LblManASu.Font).Width < f.LblManASu.Width)
                Assert.True(Enumerable.Range(0, 6).Sum(Function(i) f.ListViewEhtNr.Columns(i).Width) <= f.ListViewEhtNr.ClientSize.Width)
                Assert.True(f.ListViewEhtNr.Bottom <= f.ClientSize.Height)
                f.ListViewEhtNr.Items(1).Selected = True
                f.TxtManAEhtAnteil.Text = "-250"
                f.TxtManAEhtVStBetr.Text = "-10"
                f.ButtonManASp.PerformClick()
                f.ListViewEhtNr.Items(0).Selected = True
                f.TxtManAEhtAnteil.Text = "-350"
                f.TxtManAEhtVStBetr.Text = "0"
                f.ButtonManASp.PerformClick()
                Assert.Equal(" bereits aufgeteilt EUR " & FunNumDru72(-600D), f.LblManABereits.Text)
                Assert.Equal(" Rest EUR " & FunNumDru72(0D), f.LblManARest.Text)
                HEhtSatzNr = 2
                SubEht6Open() : SubEht6GetH() : FileClose(DNr6Eht)
                Assert.Equal(-250D, HEhtManAAbrB40)
                Assert.Equal(-10D, HEhtManAAbrV40)
            End Sub)
    End Sub

    ' Without a booked expense the form says so; a share that is not a number is refused.
    <Fact>
    Public Sub OhneAusgabenMeldungUndAnteilNurAlsZahl()
        Run(Sub()
                Dim f = OeffneMitKonto(0D)
                Assert.Contains(Messages, Function(m) m.StartsWith("Die Ausgaben-Summe für das Haus6-Konto-Nr. 40 Heizkosten") AndAlso m.Contains("fehlt !"))
                f.ListViewEhtNr.Items(0).Selected = True
                f.TxtManAEhtAnteil.Text = "viel"
                f.ButtonManASp.PerformClick()
                Assert.Contains("Anteil EUR prüfen!", Messages)
                HEhtSatzNr = 1
                SubEht6Open() : SubEht6GetH() : FileClose(DNr6Eht)
                Assert.Equal(0D, HEhtManAAbrB40)
            End Sub)
    End Sub

    ' Anzeige > Objektausgaben lists the account's payments from the month after the last
    ' settlement (31.12.2025) on, so January's payment is listed too.
    <Fact>
    Public Sub ObjektausgabenAbDemMonatNachDerAbrechnung()
        Run(Sub()
                Dim f = OeffneMitKonto(-600D)
                SubZal6Form()
                HZalSKZ = "ZAL61" : HZalVKtoNr = 40 : HZalBk = 1 : HZalAus = -100D : HZalDat = "15.01.2026" : HZalAbMo = "01.2026" : HZalSatzNr = 2
                SubZal6Open() : SubZal6PutH() : FileClose(DNr6Zal)
                f.MnuAnzObjAu.PerformClick()
                Dim a = Global.HAUS6Test.My.MyProject.Forms.H5PObjAuAnz
                Assert.Equal({"01.2026|-100,00", "06.2026|-600,00", "|-700,00"}, H5PJourTests.Zeilen(a.ListViewAnzeige, 4, 6))
            End Sub)
    End Sub
End Class
