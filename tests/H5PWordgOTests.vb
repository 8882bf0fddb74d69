Imports System.Linq

Public Class H5PWordgOTests
    ' Answers the save dialog the way a user does: the file name is set beforehand, a timer
    ' presses the dialog's default button once it is open.
    Private Shared Sub SpeichernUnter(f As H5PWordgO, datei As String)
        ' The file name is set before the dialog opens, so the dialog starts with it already
        ' filled in.
        f.SaveFileDialog1.FileName = datei
        ' The Windows Forms timer ticks on the UI thread while the save dialog runs its modal
        ' loop, so it can reach the open dialog.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each d As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   ' Skips hidden forms, forms without an accept button, the
                                   ' program's own forms, and message boxes, which Program's watch
                                   ' answers. The timer stops before the click, so the dialog is
                                   ' confirmed only once.
                                   If d.Visible AndAlso d.AcceptButton IsNot Nothing AndAlso d.GetType().Assembly IsNot GetType(H5PWordgO).Assembly AndAlso d.GetType().Name <> "MessageBoxForm" Then
                                       t.Stop()
                                       d.AcceptButton.PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    <Fact>
    Public Sub FlatsOfHouseAreWrittenAsWordDataSource()
        Run(Sub()
                Dim s = StartMitHaeusern()
                s.MnuStWordgO.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PWordgO
                ' The list first shows the two flats of the selected house; choosing all houses
                ' brings it to three.
                Assert.Equal(2, f.ListViewAnzeige.Items.Count)
                f.RadioWordgOAlle.Checked = True
                Assert.Equal(3, f.ListViewAnzeige.Items.Count)
                Assert.Equal("3 Wohnungen", f.LblWordgOAnzahl.Text)
                ' TrimEnd removes the folder's trailing backslash before the file name is joined.
                Dim datei = Path.Combine(Haus6DatenLw.TrimEnd("\"c), "serien.doc")
                SpeichernUnter(f, datei)
                f.ButtonUebergabeAlleEht.PerformClick()
                Dim zeilen = File.ReadAllLines(datei)
                ' The file holds one header line plus one line per flat: 1 + 3 = 4.
                Assert.Equal(4, zeilen.Length)
                Assert.StartsWith("HausNr;HausStr;HausPLZ;HausOrt;WohNr;Name1;", zeilen(0))
                ' A data line splits into as many fields as the header, so the columns line up.
                Assert.Equal(zeilen(0).Split(";"c).Length, zeilen(1).Split(";"c).Length)
                Assert.Contains("Anna Alt", zeilen(1))
                ' The house number is written right-aligned in three characters, as "  1".
                Assert.StartsWith("  1;Gartenweg 1;12345;Musterstadt;", zeilen(1))
                Assert.Contains(Messages, Function(m) m.StartsWith("3 Anschriften an die Datei"))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub TransferNeedsMarkedFlats()
        Run(Sub()
                Dim s = StartMitHaeusern()
                s.MnuStWordgO.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PWordgO
                ' With nothing marked, only the message appears, and no dialog or file follows.
                f.ButtonUebergabeMarkierteEht.PerformClick()
                Assert.Contains("keine Wohnungen zur Übergabe markiert !", Messages)
                ' With one flat (2, Bernd Berg) marked, only that flat is written.
                f.ListViewAnzeige.Items(1).Selected = True
                Dim datei = Path.Combine(Haus6DatenLw.TrimEnd("\"c), "markiert.doc")
                SpeichernUnter(f, datei)
                f.ButtonUebergabeMarkierteEht.PerformClick()
                Dim zeilen = File.ReadAllLines(datei)
                ' Only the header and the marked flat are written: 1 + 1 = 2 lines.
                Assert.Equal(2, zeilen.Length)
                Assert.Contains("Bernd Berg", zeilen(1))
                f.Close()
            End Sub)
    End Sub
End Class
