Public Class H5PManATests
    ' Abrechnung > manuelle Aufteilungen from the start window's menu: the form takes over the start
    ' window's houses and loads the marked one; with no account split by hand it says so.
    <Fact>
    Public Sub ManuelleAufteilungUebernimmtHaeuserDesStartfensters()
        Run(Sub()
                Dim s = Start()
                H5PObj1Tests.NeuesHaus(s, "Hauptstraße 1")
                H5PObj1Tests.NeuesHaus(s, "Nebenweg 7")
                Global.HAUS6Test.My.MyProject.Forms.H5PObj1.MnuObj1Ende.PerformClick()
                Application.DoEvents()
                s.ListViewObjNr.Items(1).Selected = True
                s.MnuAbrManA.PerformClick()
                Application.DoEvents()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PManA
                Assert.Equal(2, f.ListViewObjNr.Items.Count)
                Assert.Equal("Nebenweg 7", f.ListViewObjNr.Items(1).SubItems(2).Text)
                Assert.Equal("►", f.ListViewObjNr.Items(1).SubItems(0).Text)
                Assert.Equal(2S, H6ObjNr)
                Assert.Contains(Messages, Function(m) m.StartsWith("kein Konto für") AndAlso m.EndsWith("mit manueller Aufteilung vorhanden !"))
                Assert.Equal(0, f.ListViewVKtoNr.Items.Count)
                f.MnuManAEnde.PerformClick()
                Application.DoEvents()
                Assert.True(s.ListViewObjNr.Items(1).Selected)
            End Sub)
    End Sub

    ' With no house saved the form opens empty and says how to enter one.
    <Fact>
    Public Sub OhneHausMeldungNochKeinHaus()
        Run(Sub()
                Dim s = Start()
                s.MnuAbrManA.PerformClick()
                Application.DoEvents()
                Assert.Contains(Messages, Function(m) m.StartsWith("Noch kein Haus gespeichert !"))
                Assert.Equal(0, Global.HAUS6Test.My.MyProject.Forms.H5PManA.ListViewObjNr.Items.Count)
            End Sub)
    End Sub
End Class
