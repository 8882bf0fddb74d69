''' <summary>
''' Tests the payment booking window H5PZahl. Oeffnen builds two houses on a fresh data folder,
''' reopens the start window so it reads them, and opens the window from the booking menu; Ausgabe
''' marks account 1 and fills the amount and the three work-cost fields. Each test then saves
''' through the save button and checks the result in three places: the booked records read back with
''' Buchungen, the last-payments and bank lists, and the message texts Program collects. State such
''' as the marks and field texts carries over from one click to the next within a test, so the order
''' of steps matters.
''' </summary>
Public Class H5PZahlTests
    ' Expense fields of account 1 as the user fills them (the work-cost fields start empty).
    Private Sub Ausgabe(z As H5PZahl, betrag As String)
        ' The work-cost fields are set to 0 because a save with them empty is refused, as the
        ' zero-amount test shows.
        z.ListViewVKtoNr.Items(0).Selected = True          ' Konto 1 Hausmeister, 19 %
        z.TxtZahlBetr.Text = betrag
        z.TxtZahlArbeit2.Text = "0" : z.TxtZahlArbeit3.Text = "0" : z.TxtZahlArbeit4.Text = "0"
    End Sub

    Private Function Oeffnen() As H5PZahl
        ' Start gives a fresh data folder. Reopen disposes every open form, so the start window
        ' reads both new houses.
        Start()
        NeuesHaus(1, "Lindenstr. 1", "Meier", "Schulz")
        NeuesHaus(2, "Bahnhofstr. 7", "Krause")
        Dim s = Reopen()
        s.MnuBuchZahl.PerformClick()
        Application.DoEvents()
        Return Global.HAUS6Test.My.MyProject.Forms.H5PZahl
    End Function

    <Fact>
    Public Sub AusgabeBuchenSpeichertZahlungMitVorsteuerUndZeigtSieAlsLetzteZahlung()
        Run(Sub()
                Dim z = Oeffnen()
                Assert.Equal(2, z.ListViewObjNr.Items.Count)
                Assert.Equal(6, z.ListViewBanken.Items.Count)
                Assert.Equal(2, z.ListViewEhtNr.Items.Count)
                z.TxtZahlText1.Text = "Hausmeister Mai"
                Ausgabe(z, "-119")
                ' Moving the focus away raises Leave, which formats the amount and works out the
                ' input tax. At 19 %, the gross -119 contains 119 * 19 / 119 = 19.
                z.TxtZahlBetr.Focus() : z.TxtZahlText1.Focus()     ' Leave formats and forms the input tax
                Assert.Equal("19,00", Trim(z.TxtZahlVStBetr.Text))
                z.ButtonZahlSp.PerformClick()
                Assert.Equal("Zahlung gespeichert !", z.LblZahlSpEnde.Text)
                ' The one booking of house 1 with marker ZAL61 holds the amount with its sign,
                ' -119.
                Assert.Equal({-119D}, Buchungen(1, "ZAL61"))
                Assert.Equal(1, z.ListViewZahlAlt.Items.Count)
                Assert.Contains("Hausmeister Mai", z.ListViewZahlAlt.Items(0).SubItems(2).Text)
                ' The marked bank's balance includes the new booking, -119.
                Assert.Equal("-119,00", Trim(z.ListViewBanken.Items(0).SubItems(3).Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub LetzteZahlungLoeschenEntferntSatzUndKorrigiertKontostand()
        Run(Sub()
                Dim z = Oeffnen()
                Ausgabe(z, "-50,00")
                z.ButtonZahlSp.PerformClick()
                z.MnuZahlLoe.PerformClick()
                ' Deleting with no payment marked gives only the message; the Yes then confirms
                ' the real delete.
                Assert.Contains("keine Zahlung zum Löschen markiert !", Messages)
                z.ListViewZahlAlt.Items(0).Selected = True
                Answers.Enqueue(MsgBoxResult.Yes)
                z.MnuZahlLoe.PerformClick()
                Assert.Empty(Buchungen(1, "ZAL61"))
                Assert.Equal(0, z.ListViewZahlAlt.Items.Count)
                ' After the delete, the bank's balance is back to 0.
                Assert.Equal("0,00", Trim(z.ListViewBanken.Items(0).SubItems(3).Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub BetragNichtNumerischOderNullWirdNichtGespeichert()
        Run(Sub()
                Dim z = Oeffnen()
                z.ListViewVKtoNr.Items(0).Selected = True
                z.TxtZahlBetr.Text = "-10"
                z.ButtonZahlSp.PerformClick()
                ' Only account and amount are filled, so the empty work-cost field is reported by
                ' its label text.
                Assert.Contains(z.LblZahlArbeit2.Text & " prüfen !", Messages)  ' Arbeitskosten leer
                Ausgabe(z, "abc")
                z.ButtonZahlSp.PerformClick()
                Assert.Contains(Messages, Function(m) m.EndsWith(" prüfen !") And m.StartsWith(z.LblZahlBetr.Text))
                z.TxtZahlBetr.Text = "0"
                z.ButtonZahlSp.PerformClick()
                ' An amount of 0 is refused with the "= Null ?" question.
                Assert.Contains(Messages, Function(m) m.EndsWith(" = Null ?"))
                ' 1E30 is numeric but too large for Decimal, so Leave sets the field to 0,00 and
                ' nothing is booked.
                z.TxtZahlBetr.Text = "1E30"                            ' numeric, but beyond Decimal
                z.TxtZahlBetr.Focus() : z.TxtZahlText1.Focus()
                Assert.Equal("0,00", Trim(z.TxtZahlBetr.Text))
                Assert.Empty(Buchungen(1, "ZAL61"))
                Assert.False(z.LblZahlSpEnde.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub DatumNachHeuteFragtNachUndAbgerechneterMonatWirdAbgewiesen()
        Run(Sub()
                Dim z = Oeffnen()
                Ausgabe(z, "-50")
                ' A date after today asks for confirmation, and the No answer stops the save.
                z.DTPZahlDatum.Value = Today.AddDays(1)
                Answers.Enqueue(MsgBoxResult.No)
                z.ButtonZahlSp.PerformClick()
                Assert.Contains("Warnung ! Buchungsdatum richtig ?", Messages)
                z.DTPZahlDatum.Value = CDate("15.06.2020")
                ' The month lies inside the settled period of house 1, so the booking is refused.
                z.DTPZahlAbMo.Value = CDate("15.06.2020")      ' house 1 is settled up to 31.12.2020
                z.ButtonZahlSp.PerformClick()
                Assert.Contains(Messages, Function(m) m.Contains("bereits abgerechnet per 31.12.2020"))
                Assert.Empty(Buchungen(1, "ZAL61"))
            End Sub)
    End Sub

    <Fact>
    Public Sub MietzahlungMussDerAufteilungEntsprechen()
        Run(Sub()
                Dim z = Oeffnen()
                ' The rent account shows the split fields, and the save checks the amount against
                ' their sum.
                z.ListViewVKtoNr.Items(1).Selected = True          ' Konto 2 Miete (Verarbeitung 32)
                Assert.True(z.TxtZahlMKMiete.Visible)
                z.TxtZahlBetr.Text = "500"
                z.TxtZahlMKMiete.Text = "450"
                z.TxtZahlMKMiete.Focus() : z.TxtZahlText1.Focus()
                ' The split adds up to 450 while the amount is 500, so the save is refused and no
                ' ZAL62 record exists.
                Assert.Equal("450,00", Trim(z.LblZahlMSummeBetr.Text))
                z.ButtonZahlSp.PerformClick()
                Assert.Contains(Messages, Function(m) m.StartsWith("Aufteilung prüfen !"))
                Assert.Empty(Buchungen(1, "ZAL62"))
                z.TxtZahlMKMiete.Text = "500"
                z.TxtZahlMKMiete.Focus() : z.TxtZahlText1.Focus()
                z.ButtonZahlSp.PerformClick()
                ' Once the split equals the amount, exactly one booking of 500 is stored.
                Assert.Equal({500D}, Buchungen(1, "ZAL62"))
                ' with no flat or no bank marked, nothing is booked to the last booking's flat or bank
                z.ListViewEhtNr.SelectedItems.Clear()
                z.TxtZahlBetr.Text = "500" : z.TxtZahlMKMiete.Text = "500"
                z.ButtonZahlSp.PerformClick()
                Assert.Contains("Hier fehlt die Markierung für die Wohnung !", Messages)
                z.ListViewEhtNr.Items(0).Selected = True
                z.ListViewBanken.SelectedItems.Clear()
                z.TxtZahlBetr.Text = "500" : z.TxtZahlMKMiete.Text = "500"
                z.ButtonZahlSp.PerformClick()
                Assert.Contains(Messages, Function(m) m.StartsWith("Die Stammdaten für die Banken fehlen!"))
                ' The two refused saves added nothing, so the one earlier booking remains.
                Assert.Equal({500D}, Buchungen(1, "ZAL62"))
            End Sub)
    End Sub

    ' An owner's payment (account 2, Verarbeitung 32) is split into service charges and reserve,
    ' pre-filled from the flat; a reserve typed in forms the sum the payment is checked against.
    <Fact>
    Public Sub EigentuemerzahlungWirdNachNKUndRuecklageAufgeteilt()
        Run(Sub()
                Start()
                NeuesHaus(1, "Lindenstr. 1", "Meier")
                ' Sets flat record 1 as an owner's flat with service charges of 220 and a reserve
                ' of 50, then closes the program's files before the window reads them.
                HEhtSatzNr = 1 : SubEht6Open() : SubEht6GetH()
                HEhtEM = "E" : HEhtELNK = 220D : HEhtELRueck1 = 50D
                SubEht6PutH() : CloseFiles()
                SubEht6Form()
                Reopen().MnuBuchZahl.PerformClick()
                Application.DoEvents()
                Dim z = Global.HAUS6Test.My.MyProject.Forms.H5PZahl
                z.ListViewVKtoNr.Items(1).Selected = True
                Assert.Equal("50,00", Trim(z.TxtZahlERueck1.Text))
                ' The pre-filled sum is 220 + 50 = 270.
                Assert.Equal("270,00", Trim(z.LblZahlESummeBetr.Text))
                z.TxtZahlBetr.Text = "250"
                ' The typed reserve of 30 makes the sum 220 + 30 = 250, which matches the amount,
                ' so the save succeeds.
                z.TxtZahlERueck1.Text = "30"
                z.TxtZahlERueck1.Focus() : z.TxtZahlText1.Focus()
                z.ButtonZahlSp.PerformClick()
                Assert.Equal("Zahlung gespeichert !", z.LblZahlSpEnde.Text)
                H5PSollaTests.LiesBuchung(1)
                ' The stored booking splits into 220 of service charges and 30 of reserve.
                Assert.Equal(220D, HZalENK)
                Assert.Equal(30D, HZalERueck1)
            End Sub)
    End Sub

    <Fact>
    Public Sub MenueKontoauszugOeffnetKontoauszuege()
        Run(Sub()
                Dim z = Oeffnen()
                z.MnuAusKonto.PerformClick()
                ' The statement menu hides the payment window and shows the account statements
                ' window.
                Assert.False(z.Visible)
                Assert.True(Global.HAUS6Test.My.MyProject.Forms.H5PKonto.Visible)
            End Sub)
    End Sub
End Class
