' Kaution (Buchungen > H5PSollKaut): the tenant of the marked flat is charged the deposit.
Public Class H5PSollKautTests

    Private Shared Function Oeffne() As H5PSollKaut
        Start()
        H5PSollaTests.Haus(1, "M", 2)
        ' Account 1 is the house's deposit account (Verbuchung 33 = Kautionen).
        HVKtoSatzNr = 1
        H5PALLG2.SubVKto6Open() : H5PALLG2.SubVKto6GetH()
        HVKtoSKZ = "KTO61" : HVKtoKurz = "Kaution" : HVKtoVer = 33
        H5PALLG2.SubVKto6PutH() : CloseFiles()
        Dim s = H5PSollaTests.StartNeu()
        s.MnuBuchSollKaut.PerformClick()
        Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PSollKaut
        Application.DoEvents()
        f.ListViewEhtNr.Items(1).Selected = True
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub KautionWirdAlsSollGebucht()
        Run(Sub()
                Dim f = Oeffne()
                f.TxtSollKautBetr.Text = "1500"
                f.TxtSollKautText1.Text = "Kaution"
                f.ButtonSollKautSp.PerformClick()
                H6ObjNr = 1
                H5PSollaTests.LiesBuchung(1)
                Assert.Equal("ZAL64", HZalSKZ)
                Assert.Equal(1500D, HZalKaut)
                Assert.Equal(2S, HZalEhtNr1)
                Assert.Equal("Kaution", HZalText1.Trim())
            End Sub)
    End Sub

    <Fact>
    Public Sub BetragNichtNumerischWirdAbgewiesen()
        Run(Sub()
                Dim f = Oeffne()
                f.TxtSollKautBetr.Text = "abc"
                f.ButtonSollKautSp.PerformClick()
                Assert.Contains(f.LblSollKautBetr.Text & " fehlt !", Messages)
                Assert.False(IO.File.Exists(Haus6DatenLw & HDatei36 & "ZAL") AndAlso New IO.FileInfo(Haus6DatenLw & HDatei36 & "ZAL").Length > 0)
            End Sub)
    End Sub

    ' Laid out on the start window's size: menu bar with "Ende", lists of several rows, the
    ' text list visible, labels beside their fields and the overview inside the window.
    <Fact>
    Public Sub FensterIstAufStartfensterAufgebaut()
        Run(Sub()
                Dim f = Oeffne()
                Assert.True(f.MnuSollKautEnde.Bounds.Right <= f.MenuStrip2.Width)
                Assert.True(f.ListViewObjNr.Height >= 4 * f.ListViewObjNr.Font.Height)
                Assert.True(f.ListViewBuTexte.Height > 0)
                Assert.True(f.TxtSollKautBetr.Left >= f.LblSollKautBetr.Left + f.LblSollKautBetr.Width)
                Assert.True(f.ListViewAnzeige.Top + f.ListViewAnzeige.Height <= f.ClientSize.Height)
            End Sub)
    End Sub
End Class
