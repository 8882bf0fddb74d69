' Auswertung > Auslagen (H5PAusl).
Public Class H5PAuslTests
    <Fact>
    Public Sub AuslagenAllerWohnungenMitTextzeileUndSumme()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusAusl.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PAusl
                Assert.Equal("Auslagen", f.LblAuslUeb1.Text)
                ' The list is as wide as the start window's menu strip.
                Assert.Equal(s.MenuStrip2.Width, f.ListViewAnzeige.Width)
                f.DTPAuslDatumVon.Value = #1/1/2024#
                f.DTPAuslDatumBis.Value = #12/31/2024#
                f.ButtonAuslDatumAnzNeu.PerformClick()
                ' Zeilen takes columns 1, 3, 5, 6 and the last column of each row, joined by "|".
                Dim texte = H5PJourTests.Zeilen(f.ListViewAnzeige, 1, 3, 5, 6, f.ListViewAnzeige.Columns.Count - 1)
                ' Two outlays of -20 and -40 sum to -60 in the closing row, and the text line
                ' Türschild sits under the first outlay.
                Assert.Equal({"1/ 0|15.01.2024|Auslagen1|-20,00|4", "||Türschild||", "2/ 0|15.02.2024|Auslagen2|-40,00|8", "||Summe EUR|-60,00|ZZZZZZZZZZZZZZZZZZZZ"}, texte)
                Assert.Equal(1, H5PJourTests.Seiten(f.PrintDocument1))
                ' the address block prints the third name line under the second
                HAnwName2 = "Zweite Zeile" : HAnwName3 = ""
                Dim ohne = Seitenbild(f.PrintDocument1)
                HAnwName3 = "Dritte Zeile"
                ' Two renderings that differ only in HAnwName3 must give different images.
                Assert.NotEqual(ohne, Seitenbild(f.PrintDocument1))
            End Sub)
    End Sub

    ' The first printed page as PNG text, drawn by the program's own print handler.
    Private Shared Function Seitenbild(doc As System.Drawing.Printing.PrintDocument) As String
        ' A preview controller keeps each rendered page as an image.
        Dim vorschau As New System.Drawing.Printing.PreviewPrintController
        doc.PrintController = vorschau
        doc.Print()
        Using bild As New IO.MemoryStream
            ' The first page is saved as PNG and returned as Base64, so that two renderings can be
            ' compared as strings.
            vorschau.GetPreviewPageInfo()(0).Image.Save(bild, Drawing.Imaging.ImageFormat.Png)
            Return Convert.ToBase64String(bild.ToArray())
        End Using
    End Function

    <Fact>
    Public Sub AufgeklappteListenOhneMarkierungKlappenZurueck()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusAusl.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PAusl
                Dim privat = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                ' hoehe reads one of the form's private Integer height fields by name.
                Dim hoehe = Function(name As String) CInt(GetType(H5PAusl).GetField(name, privat).GetValue(f))
                For Each liste In {"ObjNr", "EhtNr"}
                    Dim lv = H5PJourTests.Ctl(Of ListView)(f, "ListView" & liste)
                    lv.SelectedItems.Clear()
                    ' Each list is set to its full height with nothing selected and clicked
                    ' through the protected OnClick; it must then shrink to its small height.
                    lv.Height = hoehe("HListView" & liste & "HoeheVoll")
                    GetType(Control).GetMethod("OnClick", privat).Invoke(lv, {EventArgs.Empty})
                    Assert.Equal(hoehe("HListView" & liste & "HoeheKlein"), lv.Height)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub ZeitraumVonNachBisWirdAbgewiesen()
        Run(Sub()
                Dim s = H5PJourTests.StartMitHaus("M")
                s.MnuAusAusl.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PAusl
                f.DTPAuslDatumVon.Value = #12/31/2024#
                f.DTPAuslDatumBis.Value = #1/1/2024#
                ' A from-date after the until-date is refused with a message.
                f.ButtonAuslDatumAnzNeu.PerformClick()
                Assert.Contains("Buchungsdatum von-bis prüfen !", Messages)
            End Sub)
    End Sub
End Class
