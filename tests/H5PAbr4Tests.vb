' Annual statement (Abrechnung > Abrechnung erstellen): H5PAbr1 picks house and period, H5PAbr4
' (tenants, M) builds the statement per flat; owners (E) pass H5PAbr2 first.
Public Class H5PAbr4Tests

    ' Writes one house with two flats, one account and two bookings through the program's own
    ' record routines, then reopens the start window so it lists the house. A payment (ZAL61)
    ' needs a bank (HZalBk 1 to 6): SubZal6GetH blanks a record that fails SubZalPruefenAllg.
    Friend Shared Function StartMitHaus(em As String, Optional meAnteile As Decimal = 1000) As Haus6Start
        Start()
        ' The house fields are set between SubObj6Form and SubObj6PutH, and its file is closed by
        ' its number at once, before the account file is used.
        H6ObjNr = 1
        H5PALLG2.SubObj6Form()
        HObjEM = em
        HObjStr = "Gartenweg 1"
        HObjlNKAbr = "31.12.2023"
        HObjEhtAnz = 2
        ' meAnteile goes into HObjGA1; the owner test passes 0 here to reach the refusal for
        ' missing ME shares in H5PAbr2.
        HObjGA1 = meAnteile
        H5PALLG2.SubObj6Open() : H5PALLG2.SubObj6PutH() : FileClose(DNr6Obj)
        ' SubVKto6Leersaetze runs before account record 1 is read with SubVKto6GetH, so the
        ' account fields set next go on top of what GetH returned and are written back as record
        ' 1.
        H5PALLG2.SubVKto6Leersaetze()
        HVKtoSatzNr = 1
        H5PALLG2.SubVKto6Open() : H5PALLG2.SubVKto6GetH()
        HVKtoSKZ = "KTO61" : HVKtoKurz = "Wasser" : HVKtoVer = 1 : HVKtoE1M2 = 2
        H5PALLG2.SubVKto6PutH() : FileClose(DNr6VKto)
        ' The flat and payment files stay open across the loop, so each pass writes one flat and
        ' one booking; FileClose without arguments closes both afterwards.
        H5PALLG2.SubEht6Open() : H5PALLG2.SubZal6Open()
        For n = 1 To 2
            H5PALLG2.SubEht6Form()
            ' Both flats begin on 01.01.2023 and HEhtVEnd is not set here; the last test writes an
            ' end date of 31.12.2023 into them to leave the period without flats.
            HEhtSKZ = "EHT61" : HEhtEM = em : HEhtNr1 = CShort(n) : HEhtAlphaCode = "Mieter" & n : HEhtEhtAnz = 1 : HEhtVBeg = "01.01.2023" : HEhtGA1 = 500
            HEhtSatzNr = n
            H5PALLG2.SubEht6PutH()
            H5PALLG2.SubZal6Form()
            ' HZalAus is -300 for n = 1 and -600 for n = 2, -900 together, the total the tenant
            ' test expects on the Wasser line; HZalBk = 1 keeps the record from being blanked.
            HZalSKZ = "ZAL61" : HZalVKtoNr = 1 : HZalBk = 1 : HZalAus = -300D * n
            ' For n = 1 this builds the date 15.01.2024 and the month 01.2024; the string build
            ' only gives valid text for single-digit n.
            HZalDat = "15.0" & n & ".2024" : HZalAbMo = "0" & n & ".2024"
            HZalSatzNr = n
            H5PALLG2.SubZal6PutH()
        Next
        FileClose()
        ' Disposing the default instance makes the next read of My.Forms.Haus6Start create a new
        ' start window, which lists the house just written.
        Global.HAUS6Test.My.MyProject.Forms.Haus6Start.Dispose()
        Dim s = Global.HAUS6Test.My.MyProject.Forms.Haus6Start
        s.Show()
        ' Marking the first house and pumping messages with DoEvents lets the selection events run
        ' before a menu is clicked.
        s.ListViewObjNr.Items(0).Selected = True
        Application.DoEvents()
        Return s
    End Function

    <Fact>
    Public Sub AbrechnungMieterZeigtWohnungenUndErgebnisJeWohnung()
        Run(Sub()
                Dim s = StartMitHaus("M")
                ' For tenants (M) the forward button of H5PAbr1 leads straight to H5PAbr4, with no
                ' stop in H5PAbr2.
                s.MnuAbrAbr.PerformClick()
                Dim a1 = Global.HAUS6Test.My.MyProject.Forms.H5PAbr1
                a1.ButtonAbr1Vor.PerformClick()
                Dim a4 = Global.HAUS6Test.My.MyProject.Forms.H5PAbr4
                Assert.True(a4.Visible)
                Assert.Equal(2, a4.ListViewEhtNr.Items.Count)
                ' Marking the second flat and pumping messages fills ListViewNKAbr with that
                ' flat's statement lines.
                a4.ListViewEhtNr.Items(1).Selected = True
                Application.DoEvents()
                Dim texte As New List(Of String)
                For Each it As ListViewItem In a4.ListViewNKAbr.Items
                    texte.Add(it.Text)
                Next
                Assert.Contains("Summe", texte)
                Assert.Contains("Nachzahlung", texte)
                ' The check only needs a numeric value in the column that KopfEhtNr.EhtLNKEinnahme
                ' indexes.
                Assert.True(IsNumeric(a4.ListViewEhtNr.Items(1).SubItems(H5PAbr4.KopfEhtNr.EhtLNKEinnahme).Text))
                ' both bookings of the account (300 + 600), split by flats: half on flat 2
                Dim wasser = a4.ListViewNKAbr.Items(0)
                Assert.Equal("Wasser", Trim(wasser.Text))
                ' The amounts use a comma as decimal separator; column 1 holds the account total,
                ' column 6 the marked flat's share.
                Assert.Equal("-900,00", Trim(wasser.SubItems(1).Text))
                Assert.Equal("-450,00", Trim(wasser.SubItems(6).Text))
                ' print preview of the marked flat's statement
                Dim doc = a4.PrintDocumentNKAbr
                ' PreviewPrintController renders the pages without a printer; afterwards no error
                ' message may have been recorded and SZ must be at least 1.
                doc.PrintController = New Drawing.Printing.PreviewPrintController()
                doc.Print()
                Assert.DoesNotContain(Messages, Function(m) m.Contains("Fehler in der Routine"))
                Assert.True(SZ >= 1)
            End Sub)
    End Sub

    <Fact>
    Public Sub AbrechnungEigentuemerUeberH5PAbr2()
        Run(Sub()
                Dim s = StartMitHaus("E")
                s.MnuAbrAbr.PerformClick()
                Global.HAUS6Test.My.MyProject.Forms.H5PAbr1.ButtonAbr1Vor.PerformClick()
                Dim a2 = Global.HAUS6Test.My.MyProject.Forms.H5PAbr2
                Assert.True(a2.Visible)
                a2.ButtonAbr2Vor.PerformClick()
                ' Forwarding hides H5PAbr2 and shows H5PAbr4, whose statement for owners carries
                ' other summary lines than for tenants.
                Assert.False(a2.Visible)
                Dim a4 = Global.HAUS6Test.My.MyProject.Forms.H5PAbr4
                Assert.True(a4.Visible)
                a4.ListViewEhtNr.Items(0).Selected = True
                Application.DoEvents()
                Dim texte = a4.ListViewNKAbr.Items.Cast(Of ListViewItem).Select(Function(it) it.Text).ToList()
                Assert.Contains("Zwischensumme", texte)
                Assert.Contains("abzgl. Ihre Einzahlungen für Nebenkosten", texte)
                ' Flat 1 gets the same -450,00 share of the account here as flat 2 does in the
                ' tenant test.
                Assert.Equal("-450,00", Trim(a4.ListViewNKAbr.Items(0).SubItems(6).Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub AbrechnungEigentuemerOhneMEAnteileImHausWirdAbgewiesen()
        Run(Sub()
                ' With 0 ME shares in the house, H5PAbr2 records the message, stays visible and
                ' never shows H5PAbr4.
                Dim s = StartMitHaus("E", 0)
                s.MnuAbrAbr.PerformClick()
                Global.HAUS6Test.My.MyProject.Forms.H5PAbr1.ButtonAbr1Vor.PerformClick()
                Dim a2 = Global.HAUS6Test.My.MyProject.Forms.H5PAbr2
                a2.ButtonAbr2Vor.PerformClick()
                Assert.Contains("Aufteilung nach ME-Anteile," & vbCrLf & "jedoch fehlt die Angabe im Haus !", Messages)
                Assert.True(a2.Visible)
                Assert.False(Global.HAUS6Test.My.MyProject.Forms.H5PAbr4.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub AbrechnungBisVorVonWirdAbgewiesen()
        Run(Sub()
                Dim s = StartMitHaus("M")
                s.MnuAbrAbr.PerformClick()
                Dim a1 = Global.HAUS6Test.My.MyProject.Forms.H5PAbr1
                ' An end two months before the start is refused in H5PAbr1, so H5PAbr4 stays
                ' hidden.
                a1.DTPAbr1Bis.Value = a1.DTPAbr1Von.Value.AddMonths(-2)
                a1.ButtonAbr1Vor.PerformClick()
                Assert.Contains("Abrechnungsmonate von-bis prüfen !", Messages)
                Assert.False(Global.HAUS6Test.My.MyProject.Forms.H5PAbr4.Visible)
            End Sub)
    End Sub

    ' With no house marked in the start window the period form still opens, nothing marked.
    <Fact>
    Public Sub AbrechnungOhneMarkiertesHausOeffnet()
        Run(Sub()
                Dim s = StartMitHaus("M")
                s.ListViewObjNr.Items(0).Selected = False
                Application.DoEvents()
                s.MnuAbrAbr.PerformClick()
                Dim a1 = Global.HAUS6Test.My.MyProject.Forms.H5PAbr1
                Assert.True(a1.Visible)
                Assert.Equal(0, a1.ListViewObjNr.SelectedItems.Count)
            End Sub)
    End Sub

    ' An invoice number beyond the Long range is refused as a wrong number by every print entry.
    <Fact>
    Public Sub ZuGrosseRechnungsNrWirdAbgewiesen()
        Run(Sub()
                Dim s = StartMitHaus("M")
                s.MnuAbrAbr.PerformClick()
                Global.HAUS6Test.My.MyProject.Forms.H5PAbr1.ButtonAbr1Vor.PerformClick()
                Dim a4 = Global.HAUS6Test.My.MyProject.Forms.H5PAbr4
                a4.RadioAbr4RechNrJ.Checked = True
                ' Twenty nines exceed Long.MaxValue (about 9.2 × 10^18); each of the three print
                ' entries must show the message once, three in all.
                a4.TxtAbr4RechNr.Text = "99999999999999999999"
                a4.DruckvorschauAbr1.PerformClick()
                a4.DruckenAbr1.PerformClick()
                a4.DruckenAbrA.PerformClick()
                Assert.Equal(3, Messages.Where(Function(m) m = "Rechnungs-Nr. falsch !").Count())
                Assert.True(a4.Visible)
            End Sub)
    End Sub

    ' When no flat falls into the period the list stays empty; printing all prints nothing.
    <Fact>
    Public Sub AlleDruckenOhneWohnungImZeitraum()
        Run(Sub()
                Dim s = StartMitHaus("M")
                H5PALLG2.SubEht6Open()
                For n = 1 To 2
                    ' Each flat is read, given the end date 31.12.2023 and written back under the
                    ' same record number.
                    HEhtSatzNr = n : H5PALLG2.SubEht6GetH() : HEhtVEnd = "31.12.2023" : H5PALLG2.SubEht6PutH()
                Next
                FileClose()
                s.MnuAbrAbr.PerformClick()
                Global.HAUS6Test.My.MyProject.Forms.H5PAbr1.ButtonAbr1Vor.PerformClick()
                Dim a4 = Global.HAUS6Test.My.MyProject.Forms.H5PAbr4
                Assert.Equal(0, a4.ListViewEhtNr.Items.Count)
                Dim seiten = 0
                ' EndPrint counts finished print jobs, and OnDialog hides any dialog shown, so the
                ' click cannot block; zero jobs means nothing was printed.
                AddHandler a4.PrintDocumentNKAbr.EndPrint, Sub() seiten += 1
                OnDialog = Sub(d) d.Hide()
                a4.DruckenAbrA.PerformClick()
                Assert.Equal(0, seiten)
                Assert.True(a4.Visible)
            End Sub)
    End Sub
End Class
