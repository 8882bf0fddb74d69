''' <summary>
''' Drives the old-data deletion form on a house whose flat list holds two flats, with ZAL61
''' bookings on 10.01 and 10.06.2024 and ZAL63 bookings on 01.01 and 01.06.2024, opened from the
''' start window's menu after the data is reopened. Each test picks a cutoff date and has the form
''' list what lies before it. It then checks the deletion through the messages shown, the bookings
''' left in the file and the form's lists. A Yes queued in Answers before a delete click answers the
''' confirmation that the deletion asks for.
''' </summary>
Public Class H5PAltDatLoeTests
    Private Function Oeffnen() As H5PAltDatLoe
        Start()
        NeuesHaus(1, "Lindenstr. 1", "Meier", "Schulz")
        NeueBuchung(1, "ZAL61", "10.01.2024", -119D, "Wasser alt")
        NeueBuchung(1, "ZAL61", "10.06.2024", -80D, "Wasser neu")
        NeueBuchung(1, "ZAL63", "01.01.2024", -500D, "Soll Jan")
        NeueBuchung(1, "ZAL63", "01.06.2024", -500D, "Soll Jun")
        NeuesHaus(2, "Bahnhofstr. 7", "Krause")
        Dim s = Reopen()
        s.MnuBuchAltDatLoe.PerformClick()
        ' DoEvents lets the form opened by the menu click finish loading before the test reads its
        ' controls through the default instance.
        Application.DoEvents()
        Return Global.HAUS6Test.My.MyProject.Forms.H5PAltDatLoe
    End Function

    <Fact>
    Public Sub AlteZahlungenBisDatumWerdenGezeigtGedrucktUndGezaehltGeloescht()
        Run(Sub()
                Dim a = Oeffnen()
                ' With a cutoff of 31.03.2024, only the 10.01 booking of the two ZAL61 bookings
                ' lies before it, so exactly one row is listed and it carries that date.
                a.DTPAlteZahl.Value = CDate("31.03.2024")
                a.ButtonAlteZahlAnzNeu.PerformClick()
                Assert.Equal(1, a.ListViewAnzeige.Items.Count)
                Assert.Equal("10.01.2024", a.ListViewAnzeige.Items(0).Text)
                Dim seiten = 0
                ' EndPrint is raised once when a print job ends, so a count of 1 shows that the
                ' preview run finished.
                AddHandler a.PrintDocument1.EndPrint, Sub() seiten += 1
                a.PrintDocument1.PrintController = New Drawing.Printing.PreviewPrintController()
                a.PrintDocument1.Print()
                Assert.Equal(1, seiten)
                Answers.Enqueue(MsgBoxResult.Yes)
                a.ButtonAlteZahlLoe.PerformClick()
                Assert.Contains("1 Zahlungen gelöscht!", Messages)
                ' Only the -119 booking is gone; the June booking of -80 stays.
                Assert.Equal({-80D}, Buchungen(1, "ZAL61"))
                Assert.Equal(0, a.ListViewAnzeige.Items.Count)
                SubObj6Open() : SubObj6GetH() : CloseFiles()       ' bank balance unchanged: the
                Assert.Equal(-119D, HObjBkAnf1)                    ' opening balance took the payment
            End Sub)
    End Sub

    <Fact>
    Public Sub AlteSollstellungenBisMonatWerdenGeloescht()
        Run(Sub()
                Dim a = Oeffnen()
                a.DTPAlteSoll.Value = CDate("31.03.2024")
                a.ButtonAlteSollAnzNeu.PerformClick()
                ' Showing the Soll list also switches the form's radio choice to it.
                Assert.True(a.RadioAlteSoll.Checked)
                Assert.Equal(1, a.ListViewAnzeige.Items.Count)
                Answers.Enqueue(MsgBoxResult.Yes)
                a.ButtonAlteSollLoe.PerformClick()
                Assert.Contains("1 Sollstellungen gelöscht!", Messages)
                Assert.Equal({-500D}, Buchungen(1, "ZAL63"))
            End Sub)
    End Sub

    <Fact>
    Public Sub LeereListeUndWohnungMitBuchungenWerdenNichtGeloescht()
        Run(Sub()
                Dim a = Oeffnen()
                ' The date 31.12.2023 lies before every booking, so the list stays empty and the
                ' delete click is refused.
                a.DTPAlteZahl.Value = CDate("31.12.2023")
                a.ButtonAlteZahlAnzNeu.PerformClick()
                a.ButtonAlteZahlLoe.PerformClick()
                Assert.Contains("Keine alten Daten zum Löschen angezeigt !", Messages)
                ' The first flat, which has bookings, is marked; checking the single-flat choice
                ' then tries to delete it.
                a.ListViewEhtNr.Items(0).Selected = True
                Answers.Enqueue(MsgBoxResult.Yes)
                a.RadioEineEhtLoe.Checked = True
                Assert.Contains(Messages, Function(m) m.StartsWith("keine Löschung der Wohnung möglich"))
                ' The refusal keeps both flats and the two ZAL61 bookings.
                Assert.Equal(2, a.ListViewEhtNr.Items.Count)
                Assert.Equal(2, Buchungen(1, "ZAL61").Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub OhneMarkiertesHausWirdKeinHausGeloescht()
        Run(Sub()
                Start()
                NeuesHaus(1, "Lindenstr. 1", "Meier")
                NeuesHaus(2, "Bahnhofstr. 7", "Krause")
                Dim s = Reopen()
                ' Every house in the start window is unmarked, so the form opens with no house
                ' chosen.
                For Each haus As ListViewItem In s.ListViewObjNr.Items
                    haus.Selected = False
                Next
                s.MnuBuchAltDatLoe.PerformClick()
                Application.DoEvents()
                Dim a = Global.HAUS6Test.My.MyProject.Forms.H5PAltDatLoe
                Assert.Equal(0, a.ListViewObjNr.SelectedItems.Count)
                ' Choosing single-house delete with nothing marked only warns; both houses and the
                ' checked file remain.
                a.RadioEinHausLoe.Checked = True
                Assert.Contains("Kein Haus markiert !", Messages)
                Assert.DoesNotContain(Messages, Function(m) m.EndsWith("ist gelöscht !"))
                Assert.Equal(2, a.ListViewObjNr.Items.Count)
                Assert.True(File.Exists(Haus6DatenLw & "H6D001.OBT"))
            End Sub)
    End Sub
End Class
