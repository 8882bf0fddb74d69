' Manuelle Sollstellung (Buchungen > H5PSollm): a single charge for the marked flat.
Public Class H5PSollmTests

    Private Shared Function Oeffne() As H5PSollm
        Dim s = H5PSollaTests.StartMitMietshaus()
        s.MnuBuchSollm.PerformClick()
        Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PSollm
        Application.DoEvents()
        f.ListViewEhtNr.Items(1).Selected = True
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub EinzelneSollstellungWirdGebuchtUndAngezeigt()
        Run(Sub()
                Dim f = Oeffne()
                f.TxtSollmText1.Text = "Erhoehung"
                f.TxtSollmMKMiete.Text = "50"
                f.TxtSollmMNK.Text = "20"
                f.ButtonSollmSp.PerformClick()
                Assert.Equal("Sollstellung gespeichert !", f.LblSollmSpEnde.Text)
                Assert.Equal("70,00", f.ListViewAnzeige.Items(0).SubItems(8).Text.Trim())
                H6ObjNr = 1
                H5PSollaTests.LiesBuchung(1)
                Assert.Equal("ZAL63", HZalSKZ)
                Assert.Equal(2S, HZalEhtNr1)
                Assert.Equal("Erhoehung", HZalText1.Trim())
                Assert.Equal(50D, HZalMKMiete)
                Assert.Equal(20D, HZalMNK)
                Assert.Equal(Format(f.DTPSollmAbMo.Value, "MM.yyyy"), HZalAbMo)
            End Sub)
    End Sub

    ' A settled month and an amount that is not a number are refused, and nothing is posted.
    <Fact>
    Public Sub AbgerechneterMonatUndFalscherBetragWerdenAbgewiesen()
        Run(Sub()
                Dim f = Oeffne()
                f.TxtSollmMKMiete.Text = "abc"
                f.ButtonSollmSp.PerformClick()
                Assert.Contains(f.LblSollmMKMiete.Text & " fehlt !", Messages)
                f.TxtSollmMKMiete.Text = "50"
                f.DTPSollmAbMo.Value = New Date(2020, 12, 1)
                f.ButtonSollmSp.PerformClick()
                Assert.Contains(Messages, Function(m) m.Contains("bereits abgerechnet zum 31.12.2020"))
                Assert.False(IO.File.Exists(Haus6DatenLw & HDatei36 & "ZAL") AndAlso New IO.FileInfo(Haus6DatenLw & HDatei36 & "ZAL").Length > 0)
            End Sub)
    End Sub

    ' The house list is a copy of the start window's and is copied back on closing (here on the
    ' way to H5PSollKaut): every house stays listed.
    <Fact>
    Public Sub AlleHaeuserBleibenGelistet()
        Run(Sub()
                Start()
                H5PSollaTests.Haus(1, "M", 2)
                H5PSollaTests.Haus(2, "E", 1)
                H5PSollaTests.StartNeu().MnuBuchSollm.PerformClick()
                Application.DoEvents()
                Global.HAUS6Test.My.MyProject.Forms.H5PSollm.MnuBuchSollKaut.PerformClick()
                Application.DoEvents()
                Assert.Equal(2, Global.HAUS6Test.My.MyProject.Forms.H5PSollKaut.ListViewObjNr.Items.Count)
                Assert.Equal(2, Global.HAUS6Test.My.MyProject.Forms.Haus6Start.ListViewObjNr.Items.Count)
            End Sub)
    End Sub

    ' The window is laid out on the start window's size: the whole menu bar with "Ende", lists
    ' that show several rows, labels beside their fields and the overview inside the window.
    <Fact>
    Public Sub FensterIstAufStartfensterAufgebaut()
        Run(Sub()
                Dim f = Oeffne()
                Assert.Equal(Global.HAUS6Test.My.MyProject.Forms.Haus6Start.MenuStrip2.Width, f.MenuStrip2.Width)
                Assert.True(f.MnuSollmEnde.Bounds.Right <= f.MenuStrip2.Width)
                Assert.True(f.ListViewEhtNr.Height >= 4 * f.ListViewEhtNr.Font.Height)
                Assert.True(f.LblSollmDatum.Top >= f.ListViewObjNr.Top + f.ListViewObjNr.Height)
                Assert.True(f.TxtSollmMKMiete.Left >= f.LblSollmMKMiete.Left + f.LblSollmMKMiete.Width)
                Assert.True(f.ListViewAnzeige.Top + f.ListViewAnzeige.Height <= f.ClientSize.Height)
            End Sub)
    End Sub
End Class
