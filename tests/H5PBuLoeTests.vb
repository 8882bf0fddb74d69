''' <summary>
''' Exercises the booking deletion form on one house with a ZAL61 payment of -119, a ZAL62 payment
''' of 500 and a ZAL63 Soll of -500, opened from the start window's menu on the reopened data. The
''' form starts in the all-banks view. Checking another view's radio button fills the list anew from
''' the files, so bookings written after the form opened still appear. Deletes act on marked rows
''' after a confirmation, which is answered by the value queued in Answers, and the tests check the
''' messages, the bookings left in the file and the list's rows.
''' </summary>
Public Class H5PBuLoeTests
    Private Function Oeffnen() As H5PBuLoe
        Start()
        NeuesHaus(1, "Lindenstr. 1", "Meier", "Schulz")
        NeueBuchung(1, "ZAL61", "10.01.2024", -119D, "Wasser")
        NeueBuchung(1, "ZAL62", "12.01.2024", 500D, "Miete Jan")
        NeueBuchung(1, "ZAL63", "01.01.2024", -500D, "Soll Jan")
        NeuesHaus(2, "Bahnhofstr. 7", "Krause")
        Dim s = Reopen()
        s.MnuBuchBuLoe.PerformClick()
        Application.DoEvents()
        Return Global.HAUS6Test.My.MyProject.Forms.H5PBuLoe
    End Function

    ' A booking of flat 9, which the flat list does not hold (e.g. one deleted since).
    Private Sub BuchungFremdeWohnung(skz As String, text As String)
        NeueBuchung(1, skz, "20.01.2024", -50D, text)
        ' The new booking is the file's last record, so its number is the file length divided by
        ' the record length; a file of 4 records, for example, gives 4.
        HZalSatzNr = CInt(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen)
        ' Reads that record back, sets its flat number to 9 and writes it over itself.
        SubZal6Open() : SubZal6GetH() : HZalEhtNr1 = 9 : SubZal6PutH() : CloseFiles()
    End Sub

    <Fact>
    Public Sub MarkierteZahlungAllerBankenWirdGeloeschtUndListeGedruckt()
        Run(Sub()
                Dim b = Oeffnen()
                Assert.True(b.RadioAlleBanken.Checked)
                ' The all-banks view lists the two payments but not the Soll.
                Assert.Equal(2, b.ListViewAnzeige.Items.Count)
                Dim wasser = b.ListViewAnzeige.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(8).Text.StartsWith("Wasser"))
                wasser.Selected = True
                Answers.Enqueue(MsgBoxResult.Yes)
                b.ButtonAlleBankenLoe.PerformClick()
                Assert.Contains("1 Zahlungen gelöscht!", Messages)
                ' Only the marked -119 booking is deleted; the 500 booking and one row remain.
                Assert.Empty(Buchungen(1, "ZAL61"))
                Assert.Equal({500D}, Buchungen(1, "ZAL62"))
                Assert.Equal(1, b.ListViewAnzeige.Items.Count)
                Dim seiten = 0
                ' EndPrint is raised once per finished print job.
                AddHandler b.PrintDocument1.EndPrint, Sub() seiten += 1
                b.PrintDocument1.PrintController = New Drawing.Printing.PreviewPrintController()
                b.PrintDocument1.Print()
                Assert.Equal(1, seiten)
            End Sub)
    End Sub

    <Fact>
    Public Sub EineBankZeigtNurDieZahlungenDerMarkiertenBank()
        Run(Sub()
                Dim b = Oeffnen()
                ' This booking is written after the form opened; choosing one bank with bank entry
                ' 1 marked reads it in as the only row.
                NeueBuchung(1, "ZAL62", "20.01.2024", 80D, "Miete Postbank", 2)
                b.ListViewBanken.Items(1).Selected = True
                b.RadioEineBank.Checked = True
                Assert.Equal(1, b.ListViewAnzeige.Items.Count)
                Assert.StartsWith("Miete Postbank", b.ListViewAnzeige.Items(0).SubItems(8).Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SollstellungenWerdenGetrenntGezeigtUndNurMarkierteGeloescht()
        Run(Sub()
                Dim b = Oeffnen()
                b.DTPAlleSollVon.Value = CDate("01.01.2024")
                b.DTPAlleSollBis.Value = CDate("31.12.2024")
                b.RadioAlleSoll.Checked = True
                ' The Soll view over 2024 lists the one -500 Soll.
                Assert.Equal(1, b.ListViewAnzeige.Items.Count)
                b.ButtonAlleSollLoe.PerformClick()
                ' Without a marked row, the delete only warns.
                Assert.Contains(Messages, Function(m) m.StartsWith("keine Sollstellungen zum Löschen markiert !"))
                b.ListViewAnzeige.Items(0).Selected = True
                ' Answering No keeps the marked Soll.
                Answers.Enqueue(MsgBoxResult.No)
                b.ButtonAlleSollLoe.PerformClick()
                Assert.Equal({-500D}, Buchungen(1, "ZAL63"))
            End Sub)
    End Sub

    <Fact>
    Public Sub BuchungEinerFremdenWohnungZeigtKeinenAlphaCode()
        Run(Sub()
                Dim b = Oeffnen()
                BuchungFremdeWohnung("ZAL62", "Miete Fremd")
                BuchungFremdeWohnung("ZAL63", "Soll Fremd")
                ' alpha returns column 20 of the first row whose column 8 starts with the given
                ' text.
                Dim alpha = Function(text As String) b.ListViewAnzeige.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(8).Text.StartsWith(text)).SubItems(20).Text
                b.DTPAlleSollVon.Value = CDate("01.01.2024")
                b.DTPAlleSollBis.Value = CDate("31.12.2024")
                b.RadioAlleSoll.Checked = True
                Assert.Equal("MEIER", alpha("Soll Jan"))
                ' The known flat shows MEIER, while flat 9's bookings show an empty code in the
                ' Soll, all-banks and one-bank views.
                Assert.Equal("", alpha("Soll Fremd"))
                b.RadioAlleBanken.Checked = True
                Assert.Equal("", alpha("Miete Fremd"))
                b.ListViewBanken.Items(0).Selected = True
                b.RadioEineBank.Checked = True
                Assert.Equal("", alpha("Miete Fremd"))
            End Sub)
    End Sub

    <Fact>
    Public Sub OhneMarkiertesHausUndOhneMarkierteWohnungBleibtDieMaskeOffen()
        Run(Sub()
                Start()
                NeuesHaus(1, "Lindenstr. 1", "Meier", "Schulz")
                Dim s = Reopen()
                ' The start window's house selection is cleared before the form opens.
                s.ListViewObjNr.SelectedItems.Clear()
                s.MnuBuchBuLoe.PerformClick()
                Application.DoEvents()
                Dim b = Global.HAUS6Test.My.MyProject.Forms.H5PBuLoe
                Assert.Equal(0, b.ListViewObjNr.SelectedItems.Count)
                Dim privat = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                Dim hoehe = Function(name As String) CInt(GetType(H5PBuLoe).GetField(name, privat).GetValue(b))
                ' The flat list is set to full height and clicked with nothing selected; it must
                ' shrink to its small height while the form stays open.
                b.ListViewEhtNr.Height = hoehe("HListViewEhtNrHoeheVoll")
                GetType(Control).GetMethod("OnClick", privat).Invoke(b.ListViewEhtNr, {EventArgs.Empty})
                Assert.Equal(hoehe("HListViewEhtNrHoeheKlein"), b.ListViewEhtNr.Height)
            End Sub)
    End Sub
End Class
