' Auswertung > Journal (H5PJour) and the shared test data of the evaluation screens.
Public Class H5PJourTests

    ' Writes one tenants' house (M) or owners' house (E) with a bank and two flats through the
    ' program's own record routines: accounts 1 water (expense), 2 payments for the billing
    ' year, 3 deposits, 4 outlays; per flat one rent, one deposit and one outlay payment, and one
    ' water expense with input tax. Then reopens the start window with the house selected.
    Friend Shared Function StartMitHaus(em As String) As Haus6Start
        Start()
        H6ObjNr = 1
        HObjEM = em
        H5PALLG2.SubObj6Form()
        HObjEM = em
        HObjStr = "Gartenweg 1"
        HObjlNKAbr = "31.12.2023"
        HObjEhtAnz = 2
        HObjBkBez1 = "Sparkasse" : HObjBkIBAN1 = "DE02120300000000202051" : HObjBevBank1JN = True
        H5PALLG2.SubObj6Open() : H5PALLG2.SubObj6PutH()
        H5PALLG2.SubVKto6Leersaetze() : CloseFiles()
        Dim konten = {"Wasser", "Miete", "Kaution", "Auslagen"}
        Dim ver = {1S, 32S, 33S, 30S}
        For k = 1 To 4
            HVKtoSatzNr = k
            H5PALLG2.SubVKto6Open() : H5PALLG2.SubVKto6GetH()
            HVKtoSKZ = "KTO61" : HVKtoKurz = konten(k - 1) : HVKtoVer = ver(k - 1) : HVKtoE1M2 = 2
            H5PALLG2.SubVKto6PutH() : CloseFiles()
        Next
        H5PALLG2.SubEht6Open() : H5PALLG2.SubZal6Open()
        Dim satz = 0
        For n = 1 To 2
            H5PALLG2.SubEht6Form()
            HEhtSKZ = "EHT61" : HEhtEM = em : HEhtNr1 = CShort(n) : HEhtAlphaCode = "Mieter" & n : HEhtEhtAnz = 1
            HEhtName1 = "Name" & n : HEhtKautAkt = 900D
            HEhtSatzNr = n
            H5PALLG2.SubEht6PutH()
            For Each art In {"Wasser", "Miete", "Kaution", "Auslagen"}
                H5PALLG2.SubZal6Form()
                HZalBk = 1 : HZalDat = "15.0" & n & ".2024" : HZalAbMo = "0" & n & ".2024"
                HZalText1 = art & n
                Select Case art
                    Case "Wasser"
                        HZalSKZ = "ZAL61" : HZalVKtoNr = 1 : HZalAus = -119D * n : HZalAusVSt = 19D * n
                    Case "Miete"
                        HZalSKZ = "ZAL62" : HZalVKtoNr = 2 : HZalEhtNr1 = CShort(n)
                        If em = "E" Then HZalENK = 500D * n Else HZalMKMiete = 500D * n : HZalMMwSt = 95D * (n - 1)
                    Case "Kaution"
                        HZalSKZ = "ZAL62" : HZalVKtoNr = 3 : HZalEhtNr1 = CShort(n) : HZalKaut = 300D * n
                    Case "Auslagen"
                        HZalSKZ = "ZAL62" : HZalVKtoNr = 4 : HZalEhtNr1 = CShort(n) : HZalAusl = -20D * n
                        If n = 1 Then HZalText2 = "Türschild"
                End Select
                satz += 1
                HZalSatzNr = satz
                H5PALLG2.SubZal6PutH()
            Next
        Next
        Dim s = Reopen()
        s.ListViewObjNr.Items(0).Selected = True
        Application.DoEvents()
        Return s
    End Function

    ' A control of a form, also where the form keeps it Private.
    Friend Shared Function Ctl(Of T As Control)(f As Form, name As String) As T
        Return DirectCast(f.Controls.Find(name, True)(0), T)
    End Function

    ' Prints the document through the program's own print handlers into a preview and returns
    ' the number of pages.
    Friend Shared Function Seiten(doc As System.Drawing.Printing.PrintDocument) As Integer
        Dim vorschau As New System.Drawing.Printing.PreviewPrintController
        doc.PrintController = vorschau
        doc.Print()
        Return vorschau.GetPreviewPageInfo().Length
    End Function

    Friend Shared Function Zeilen(lv As ListView, ParamArray spalten() As Integer) As List(Of String)
        Dim texte As New List(Of String)
        For Each it As ListViewItem In lv.Items
            texte.Add(String.Join("|", spalten.Select(Function(c) If(c < it.SubItems.Count, it.SubItems(c).Text.Trim(), "?"))))
        Next
        Console.Error.WriteLine(String.Join(vbLf, texte))
        Return texte
    End Function

    <Fact>
    Public Sub JournalZeigtAlleBuchungenDerBankMitSummenUndLoescht()
        Run(Sub()
                Dim s = StartMitHaus("M")
                s.MnuAusJour.PerformClick()
                Dim j = Global.HAUS6Test.My.MyProject.Forms.H5PJour
                Assert.True(j.Visible)
                Assert.Equal(1, j.ListViewBanken.SelectedItems.Count)
                ' laid out on the start window's width, the VAT sums inside the window
                Assert.Equal(s.MenuStrip2.Width, j.ListViewAnzeige.Width)
                Assert.True(j.ListViewUSt.Bottom <= j.ClientSize.Height)
                j.DTPJourVon.Value = #1/1/2024#
                j.DTPJourBis.Value = #12/31/2024#
                j.ButtonJourAnzNeu.PerformClick()
                Dim texte = Zeilen(j.ListViewAnzeige, 1, 4, 6, 8, 10, 14)
                Assert.Equal("Anzahl der Zahlungen = 8", j.LblJourAnzahl.Text)
                ' balance = all amounts: -119 - 238 + 500 + 1000 + 300 + 600 - 20 - 40, VAT 95, input tax 19 + 38
                Assert.Contains("|Kontostand EUR|1.983,00|95,00|57,00|", texte)
                Assert.Contains("15.02.2024|Miete2|1.000,00|95,00|0,00|MIETER2", texte)
                Assert.Equal("Vorsteuer EUR", j.ListViewUSt.Items(3).Text)
                Assert.Equal("57,00", j.ListViewUSt.Items(3).SubItems(2).Text.Trim())
                ' Text2 of an outlay follows it as a row of its own
                Assert.Equal("Türschild", j.ListViewAnzeige.Items(texte.IndexOf("15.01.2024|Auslagen1|-20,00|0,00|0,00|MIETER1") + 1).SubItems(4).Text.Trim())
                Assert.Equal(1, Seiten(j.PrintDocument1))

                ' delete the first payment: asks, then the journal is rebuilt without it
                j.ListViewAnzeige.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(4).Text.Trim() = "Wasser1").Selected = True
                Answers.Enqueue(MsgBoxResult.Yes)
                j.MnuJourLoe.PerformClick()
                Assert.Contains(Messages, Function(m) m.Contains("1 Zahlungen löschen ?"))
                Assert.Equal("Anzahl der Zahlungen = 7", j.LblJourAnzahl.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub JournalLoeschenOhneMarkierteZahlungUndFalscherZeitraum()
        Run(Sub()
                Dim s = StartMitHaus("M")
                s.MnuAusJour.PerformClick()
                Dim j = Global.HAUS6Test.My.MyProject.Forms.H5PJour
                j.MnuJourLoe.PerformClick()
                Assert.Contains(Messages, Function(m) m.StartsWith("keine Zahlung zum Löschen markiert"))
                j.DTPJourVon.Value = #12/31/2024#
                j.DTPJourBis.Value = #1/1/2024#
                j.ButtonJourAnzNeu.PerformClick()
                Assert.Contains(Messages, Function(m) m.StartsWith("Buchungsdatum von-bis prüfen"))
                Assert.Equal(0, j.ListViewAnzeige.Items.Count)
                ' with no house marked in the start window the journal opens with none marked
                j.Close()
                s.ListViewObjNr.SelectedItems.Clear()
                s.MnuAusJour.PerformClick()
                Assert.Equal(0, Global.HAUS6Test.My.MyProject.Forms.H5PJour.ListViewObjNr.SelectedItems.Count)
            End Sub)
    End Sub
End Class
