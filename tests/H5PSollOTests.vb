' Automatische Sollstellung für alle Häuser (Buchungen > H5PSollO) from the start window.
Public Class H5PSollOTests

    <Fact>
    Public Sub SollstellungAllerHaeuserBuchtJedeWohnung()
        Run(Sub()
                ' Two houses are written after Start, so StartNeu reopens the start window to list
                ' them and select the first.
                Start()
                H5PSollaTests.Haus(1, "M", 2)
                H5PSollaTests.Haus(2, "E", 1)
                Dim s = H5PSollaTests.StartNeu()
                s.MnuBuchSollO.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PSollO
                Application.DoEvents()
                f.TxtSollOTextM.Text = "Miete"
                f.TxtSollOTextE.Text = "Hausgeld"
                ' Charges every house at once. House 1 has two let flats and house 2 one owned
                ' flat, hence 3 charges.
                f.ButtonSollOStart.PerformClick()
                Assert.Equal("3 Sollstellungen für alle Häuser gebucht ! ", f.LblSollOFertig.Text)
                H6ObjNr = 1
                H5PSollaTests.LiesBuchung(2)
                Assert.Equal("Miete", HZalText1.Trim())
                ' Record 2 of house 1 is flat 2's charge, a rent of 400 + 100 × 2 = 600 as Haus
                ' writes it.
                Assert.Equal(600D, HZalMKMiete)
                H6ObjNr = 2
                H5PSollaTests.LiesBuchung(1)
                Assert.Equal("Hausgeld", HZalText1.Trim())
                ' House 2's only flat is an owner's: service charges 120 and a reserve of 40 + 10
                ' × 1 = 50.
                Assert.Equal(120D, HZalENK)
                Assert.Equal(50D, HZalERueck1)
            End Sub)
    End Sub

    ' Only flats let on the posting date are charged: before the move-in nothing is posted.
    <Fact>
    Public Sub VorEinzugWirdNichtsGebucht()
        Run(Sub()
                Dim s = H5PSollaTests.StartMitMietshaus()
                s.MnuBuchSollO.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PSollO
                Application.DoEvents()
                ' 15.12.2020 lies before the flats' start on 01.01.2021, so no flat is charged.
                f.DTPSollODatum.Value = New Date(2020, 12, 15)
                f.ButtonSollOAnzNeuEhtNr.PerformClick()
                f.ButtonSollOStart.PerformClick()
                Assert.Equal("0 Sollstellungen für alle Häuser gebucht ! ", f.LblSollOFertig.Text)
                ' The overview still lists its rows; only the posting is skipped.
                Assert.Equal(3, f.ListViewAnzeigeEhtNr.Items.Count)
                H6ObjNr = 1
                ' Passes whether the charge file is missing or empty, so the test does not depend
                ' on the file being created.
                Assert.False(IO.File.Exists(Haus6DatenLw & HDatei36 & "ZAL") AndAlso New IO.FileInfo(Haus6DatenLw & HDatei36 & "ZAL").Length > 0)
            End Sub)
    End Sub
End Class
