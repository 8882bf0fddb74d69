''' <summary>
''' Starting on an empty data folder must create the 4096-byte system file H6DSYS and a file whose
''' name begins with H6DStat. It must also report that no house is saved yet and list exactly one
''' entry whose third column contains "Hausverwaltung".
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartOnFreshFolderMakesSystemFileTrialAndManager()
        Run(Sub()
                Dim s = Start()
                Dim data = New DirectoryInfo(Haus6DatenLw)
                Assert.Equal(4096L, New FileInfo(Haus6DatenLw & "H6DSYS").Length)
                Assert.Contains(data.GetFiles(), Function(f) f.Name.StartsWith("H6DStat"))
                Assert.Contains(Messages, Function(m) m.StartsWith("Noch kein Haus gespeichert"))
                Assert.Equal(1, s.ListViewAnwNr.Items.Count)
                Assert.Contains("Hausverwaltung", s.ListViewAnwNr.Items(0).SubItems(2).Text)
            End Sub)
    End Sub
End Class
