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
End Class
