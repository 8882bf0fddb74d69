' Auswertung > Kontoauszüge (H5PKonto): the statement of the marked tenant.
Public Class H5PKontoTests
    ' House 1 of H5PJourTests.StartMitHaus with a charge of 700 for flat 1 in February, the
    ' statement form opened from the start window's menu (flat 1 marked) for the month 01.2024.
    Friend Shared Function KontoMitSoll() As H5PKonto
        Dim s = H5PJourTests.StartMitHaus("M")
        NeueBuchung(1, "ZAL63", "01.02.2024", 700D, "Soll Feb")
        s.MnuAusKonto.PerformClick()
        Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PKonto
        f.DTPKontoAlleVon.Value = #1/1/2024#
        f.DTPKontoAlleBis.Value = #1/31/2024#
        Return f
    End Function

    ' All bookings of flat 1 in January: rent paid (credit), the outlay with its second text line
    ' (debit of running costs), the deposit left out; then February alone: the charge (debit).
    <Fact>
    Public Sub KontoauszugAllerBuchungenUndEinesMonats()
        Run(Sub()
                Dim f = KontoMitSoll()
                Assert.True(f.ListViewEhtNr.Items(0).Selected)
                f.ButtonKontoAlleAnzNeu.PerformClick()
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 2, 3, 5, 6, 8, 9)
                Assert.Equal({"|||Belastung|Gutschrift|Belastung|Gutschrift", "15.01.2024|01.2024|Miete1||500,00||", "15.01.2024|01.2024|Auslagen1|||20,00|",
                              "||Türschild||||", "||Summe EUR|0,00|500,00|20,00|0,00", "||Einzelsalden EUR||500,00|20,00|",
                              "|Saldo zu|Ihren Gunsten EUR|480,00|||"}, texte)
                f.DTPKontoNurMonat.Value = #2/1/2024#
                f.RadioKontoNurMonat.Checked = True
                texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 3, 5, 6)
                Assert.Equal({"|Belastung|Gutschrift", "Soll Feb|700,00|", "Summe EUR|700,00|0,00", "Einzelsalden EUR|700,00|", "Ihren Lasten EUR|700,00|"}, texte)
            End Sub)
    End Sub

    ' Without a marked tenant, or with the months from after to, nothing is listed and the
    ' program says why.
    <Fact>
    Public Sub OhneMarkierungOderVonNachBisKeinAuszug()
        Run(Sub()
                Dim f = KontoMitSoll()
                f.ListViewEhtNr.SelectedItems.Clear()
                f.ButtonKontoAlleAnzNeu.PerformClick()
                Assert.Contains("Hier fehlt die Markierung für einen Mieter !" & vbCrLf & "Nach der Markierung noch >Anzeige neu< anklicken !", Messages)
                f.DTPKontoAlleBis.Value = #12/31/2023#
                f.ListViewEhtNr.Items(0).Selected = True
                Assert.Contains("Abrechnungsmonate von-bis prüfen !", Messages)
                Assert.Equal(1, f.ListViewAnzeige.Items.Count)
                ' with no house marked in the start window the form opens with none marked
                f.Close()
                Dim s = Global.HAUS6Test.My.MyProject.Forms.Haus6Start
                s.ListViewObjNr.SelectedItems.Clear()
                s.MnuAusKonto.PerformClick()
                Assert.Equal(0, Global.HAUS6Test.My.MyProject.Forms.H5PKonto.ListViewObjNr.SelectedItems.Count)
            End Sub)
    End Sub
End Class
