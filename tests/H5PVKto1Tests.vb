Imports System.Drawing.Printing

Public Class H5PVKto1Tests
    ''' <summary>
    ''' Builds the accounts window the way a user reaches it. It starts the program, enters a house
    ''' through H5PObj1Tests.NeuesHaus, closes that house form, and opens the accounts window from
    ''' the start menu. The DoEvents after each click lets the close and the open finish before the
    ''' default form instance is returned.
    ''' </summary>
    Private Shared Function KontenBildschirm() As H5PVKto1
        Dim s = Start()
        H5PObj1Tests.NeuesHaus(s, "Hauptstraße 1").MnuObj1Ende.PerformClick()
        Application.DoEvents()
        s.MnuStVKto.PerformClick()
        Application.DoEvents()
        Return Global.HAUS6Test.My.MyProject.Forms.H5PVKto1
    End Function

    ' Record n of the house's account file, read as text (the program's own file numbers belong to its assembly).
    Private Shared Function Satz(n As Integer) As String
        ' Reads the whole KTO file of house 1 on every call, so it sees what the form has just
        ' written. Record n starts at byte (n - 1) * HVKto6SatzLen; record 50, for example, starts
        ' at 49 * HVKto6SatzLen.
        Dim b = File.ReadAllBytes(Haus6DatenLw & FunDatei6Name(1S) & "KTO")
        ' Removes the characters 0, 5 and 15 so that StartsWith compares only the readable text of
        ' the record.
        Return Text.Encoding.Default.GetString(b, (n - 1) * HVKto6SatzLen, HVKto6SatzLen).Replace(ChrW(0), "").Replace(ChrW(5), "").Replace(ChrW(15), "")
    End Function

    <Fact>
    Public Sub SampleChartThenEnterAndDeleteAnAccount()
        Run(Sub()
                Dim f = KontenBildschirm()
                ' With no accounts stored, the no-account box is shown, and its sample button
                ' fills the list with 15 accounts.
                Assert.True(f.GroupBoxKeinKonto.Visible)
                f.ButtonKeinKontoMuster.PerformClick()
                Assert.Equal(15, f.ListViewVKtoNr.Items.Count)
                f.MnuVKto1Erf.PerformClick()
                f.TxtVKto1Nr.Text = "50"
                f.TxtVKto1Kurz.Text = "Aufzug"
                f.CboVKto1Ver.SelectedIndex = 2
                f.TxtVKto1MwStProz.Text = "19"
                f.ButtonVKto1Sp.PerformClick()
                Assert.Equal(16, f.ListViewVKtoNr.Items.Count)
                ' The saved account occupies record 50, its own number. After the delete, that
                ' record still exists with the marker KTO60, so a delete changes the marker and
                ' leaves the slot in place.
                Assert.StartsWith("KTO61Aufzug ", Satz(50))
                Dim z = f.ListViewVKtoNr.SelectedItems(0)
                Assert.Equal({"50", "Aufzug", "Aufteilung nach QM-Fläche", "19,00"}, {z.SubItems(1).Text, Trim(z.SubItems(2).Text), Trim(z.SubItems(3).Text), Trim(z.SubItems(4).Text)})
                ' The Yes is taken from the queue by Program's watch timer and answers the delete
                ' confirmation.
                Answers.Enqueue(MsgBoxResult.Yes)
                f.MnuVKto1Loe.PerformClick()
                Assert.Equal(15, f.ListViewVKtoNr.Items.Count)
                Assert.StartsWith("KTO60", Satz(50))
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveRejectsBadNumberMissingTypeAndTakenNumber()
        Run(Sub()
                Dim f = KontenBildschirm()
                f.MnuVKto1Erf.PerformClick()
                f.TxtVKto1Nr.Text = "abc"
                f.ButtonVKto1Sp.PerformClick()
                ' The checks come one after another: a non-numeric number, then a number outside 1
                ' to 99, then a missing processing type. Each refused save leaves its message in
                ' Messages.
                Assert.Contains("falsche HAUS6-KontoNr. ", Messages)
                f.TxtVKto1Nr.Text = "100"
                f.ButtonVKto1Sp.PerformClick()
                Assert.Contains("HAUS6-Konto-Nr. von 1 - 99 !", Messages)
                f.TxtVKto1Nr.Text = "5"
                f.TxtVKto1Kurz.Text = "Strom"
                f.ButtonVKto1Sp.PerformClick()
                Assert.Contains("Bitte die Verarbeitungsart auswählen !", Messages)
                f.CboVKto1Ver.SelectedIndex = 0
                f.ButtonVKto1Sp.PerformClick()
                ' No sample chart was loaded, so the list holds only this one saved account.
                Assert.Equal(1, f.ListViewVKtoNr.Items.Count)
                f.MnuVKto1Erf.PerformClick()
                f.TxtVKto1Nr.Text = "5"
                f.TxtVKto1Kurz.Text = "Gas"
                f.CboVKto1Ver.SelectedIndex = 0
                f.ButtonVKto1Sp.PerformClick()
                ' A second save under an existing number is refused, even with a different short
                ' name.
                Assert.Contains("HAUS6-Konto-Nr. 5 ist bereits gespeichert !", Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub PreviewPrintsTheAccountList()
        Run(Sub()
                Dim f = KontenBildschirm()
                f.ButtonKeinKontoMuster.PerformClick()
                ' The preview controller draws the pages into images in memory, so no printer is
                ' needed.
                Dim vorschau As New PreviewPrintController()
                f.PrintDocument1.PrintController = vorschau
                f.PrintDocument1.Print()
                Dim seiten = vorschau.GetPreviewPageInfo()
                Assert.Equal(1, seiten.Length)
                Assert.Equal(1, SZ)
                Assert.Equal(0, HDruZ2)
                ' The check below samples a grid of pixels. For i up to W*H/9, x is 3i mod W and y
                ' is (3i \ W) * 3, so y reaches the bottom of the page. A pixel counts as ink if
                ' its red channel is below 128 and it is opaque.
                Dim bild = CType(seiten(0).Image, Bitmap)
                ' the page carries ink: the list was drawn, not an empty sheet
                Assert.Contains(Enumerable.Range(0, bild.Width * bild.Height \ 9), Function(i) bild.GetPixel(i * 3 Mod bild.Width, i * 3 \ bild.Width * 3).R < 128 AndAlso bild.GetPixel(i * 3 Mod bild.Width, i * 3 \ bild.Width * 3).A > 128)
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintWithoutAccountsSaysSo()
        Run(Sub()
                Dim f = KontenBildschirm()
                ' Prints with no accounts stored; instead of a page, the program shows a message.
                f.PrintDocument1.PrintController = New PreviewPrintController()
                f.PrintDocument1.Print()
                Assert.Contains("kein Konto zum Druck vorhanden !", Messages)
            End Sub)
    End Sub
End Class
