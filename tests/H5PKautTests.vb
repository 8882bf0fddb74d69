' Auswertung > Kautionen (H5PKaut).
Public Class H5PKautTests
    <Fact>
    Public Sub KautionenDesHausesUndEinerWohnungMitSaldo()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusKaut.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PKaut
                ' the sum row leaves the IBAN column empty (its sort keys stand in the hidden columns)
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 2, 3, 6, 7)
                ' Each flat's deposit (300 times the flat number) appears with the IBAN of the
                ' house record's bank; the sum row adds 300 + 600 = 900.
                Assert.Equal({"15.01.2024|1/ 0 Name1|Kaution1|300,00|DE02120300000000202051", "15.02.2024|2/ 0 Name2|Kaution2|600,00|DE02120300000000202051",
                              "||Summe Kautionen EUR|900,00|"}, texte)
                ' The house list fits on one printed page.
                Assert.Equal(1, H5PJourTests.Seiten(f.PrintDocument1))
                ' Marking flat 2 must switch the form to the single-flat view by itself, without a
                ' click on a radio button.
                f.ListViewEhtNr.Items(1).Selected = True
                Application.DoEvents()
                Assert.True(f.RadioKautEineEht.Checked)
                texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 3, 5, 6, 7)
                ' The flat's ledger: the target of 900 set as HEhtKautAkt for every flat, the
                ' payment of 600, and a running balance of 900 - 600 = 300.
                Assert.Equal({"Kaution Soll|900,00||900,00", "Kaution2||600,00|300,00", "Summe EUR|900,00|600,00|300,00"}, texte)
                ' The single-flat ledger prints through the second print document.
                Assert.Equal(1, H5PJourTests.Seiten(f.PrintDocument2))
                ' with no house marked in the start window the form opens with none marked
                f.Close()
                s.ListViewObjNr.SelectedItems.Clear()
                s.MnuAusKaut.PerformClick()
                Assert.Equal(0, Global.HAUS6Test.My.MyProject.Forms.H5PKaut.ListViewObjNr.SelectedItems.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub KautionLoeschenFragtUndEntferntDieZahlung()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusKaut.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PKaut
                ' With no row marked, deleting only shows a message.
                f.MnuKautLoe.PerformClick()
                Assert.Contains(Messages, Function(m) m.StartsWith("keine Buchung zum Löschen markiert !"))
                f.ListViewAnzeige.Items(0).Selected = True
                ' The Yes answer is queued before the click so that the confirmation question
                ' finds it.
                Answers.Enqueue(MsgBoxResult.Yes)
                f.MnuKautLoe.PerformClick()
                Assert.Contains(" 1 Buchungen löschen ?", Messages)
                ' Switching to one flat and back rebuilds the house list, which now holds only
                ' flat 2's deposit of 600.
                f.RadioKautEineEht.Checked = True
                f.RadioKautHaus.Checked = True
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 3, 6)
                Assert.Equal({"Kaution2|600,00", "Summe Kautionen EUR|600,00"}, texte)
                ' the sum row marked with the payment: only the payment goes, the list is rebuilt
                f.ListViewAnzeige.Items(0).Selected = True
                f.ListViewAnzeige.Items(1).Selected = True
                Answers.Enqueue(MsgBoxResult.Yes)
                f.MnuKautLoe.PerformClick()
                ' Marking the sum row together with the payment must not end in an internal error.
                Assert.DoesNotContain(Messages, Function(m) m.StartsWith("Interner Fehler"))
                texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 3, 6)
                Assert.Equal({"Summe Kautionen EUR|0,00"}, texte)
            End Sub)
    End Sub
    <Fact>
    Public Sub KautionsSollstellungStehtImSollDesMieters()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                ' A further deposit target of 200 for flat 2 is booked through the target-booking
                ' form, whose own menu then opens the deposit list.
                s.MnuBuchSollKaut.PerformClick()
                Dim k = Global.HAUS6Test.My.MyProject.Forms.H5PSollKaut
                k.ListViewEhtNr.Items(1).Selected = True
                Application.DoEvents()
                k.TxtSollKautBetr.Text = "200"
                k.TxtSollKautText1.Text = "Kaution Rest"
                k.ButtonSollKautSp.PerformClick()
                k.MnuAusKaut.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PKaut
                f.ListViewEhtNr.Items(1).Selected = True
                Application.DoEvents()
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 3, 5, 6, 7)
                ' The target rows add up to 900 + 200 = 1,100 against 600 paid; the running
                ' balance goes 900, 300, then 300 + 200 = 500.
                Assert.Equal({"Kaution Soll|900,00||900,00", "Kaution2||600,00|300,00", "Kaution Rest|200,00||500,00", "Summe EUR|1.100,00|600,00|500,00"}, texte)
            End Sub)
    End Sub
End Class
