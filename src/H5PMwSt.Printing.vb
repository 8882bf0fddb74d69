' Provides this form's menu navigation and prints the list shown in ListViewAnzeige as a paged
' portrait report. Each navigation handler closes all open files and this form before showing the
' target form. Drucken_Click and Druckvorschau_Click reset the resume index HDruZ2 and start
' PrintDocument1. BeginPrint then sets the page counter SZ to zero, and PrintPage draws one page
' per call: the letterhead, a centred title, the column headers and then rows from HDruZ2 onward.
' When a page is full, PrintPage stores the next row in HDruZ2 and requests another page.
' SeiteEinrichten_Click converts the margins kept in the system record between millimetres and the
' dialog's hundredths of an inch.
Option Strict Off
Option Explicit On
Partial Friend Class H5PMwSt
    Inherits System.Windows.Forms.Form

    '*****************************************************************************************

    Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        ' FileClose with no arguments closes every file opened with FileOpen, so no file stays
        ' open once this form is gone.
        FileClose()
        Me.Close()
        H5PVorSt.Show()
    End Sub

    Public Sub MnuAusMwSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMwSt.Click
        ' The MwSt entry points at this form itself, so it only shows a message instead of
        ' reopening.
        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & HProgBez, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, HProgBez)
    End Sub

    Public Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
        FileClose()
        Me.Close()
        H5PKonto.Show()
    End Sub

    Public Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click
        FileClose()
        Me.Close()
        H5PSaldogO.Show()
    End Sub

    Public Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click
        FileClose()
        Me.Close()
        H5PSaldoaO.Show()
    End Sub

    Public Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
        FileClose()
        Me.Close()
        H5PMahn.Show()
    End Sub

    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Me.Close()
        H5PManA.Show()
    End Sub

    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        FileClose()
        Me.Close()
        H5PAbr1.Show()
    End Sub

    ''' <summary>
    ''' The parent menu entry only opens its submenu, so its own click does nothing.
    ''' </summary>
    Private Sub MnuSich_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSich.Click
        'nix
    End Sub

    Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        FileClose()
        Me.Close()
        H5PSich1.Show()
    End Sub

    Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Me.Close()
        H5PSich2.Show()
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Resetting here makes every print job start again at page 1 and at the first row,
        ' including each render by the preview dialog.
        SZ = 0
        HDruZ2 = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim DruFont, DruFontU As System.Drawing.Font

10:     On Error GoTo Fehler

        ' With no rows the page ends here without drawing anything, and HasMorePages stays False,
        ' so the job ends after this page.
        If ListViewAnzeige.Items.Count = 0 Then
            MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez)
            Exit Sub
        End If

        ' Portrait is forced on every page, which is also why the page setup dialog does not offer
        ' orientation.
        PrintDocument1.DefaultPageSettings.Landscape = False
        HDruckenLandscape = False '11.04.08
        SubDruVorbereitung()
        e.Graphics.PageUnit = GraphicsUnit.Millimeter 'Vorsicht Font steht auf Pixel !!!
        HDruLVWeite = 0
        HDruFeldWeite = 0

        'ListView-Gesamtweite berechnen:

        For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
            HDruLVWeite = HDruLVWeite + ListViewAnzeige.Columns(Z1).Width
        Next Z1

        ' The fonts are rebuilt from the labels on Haus6Start on each page, so a printer font
        ' chosen there takes effect on the next print.
        DruFontU = New Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
        DruFont = New Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)
        Dim StiftD3 As New Pen(Color.Black, 0.3), StiftD4 As New Pen(Color.Black, 0.4), StiftD5 As New Pen(Color.Black, 0.5)

        ' The letterhead has four lines: the name lines at XPos and the address and contact
        ' details in a second column at 110 mm.
        e.Graphics.DrawString(HAnwName1, DruFont, Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, DruFont, Brushes.Black, 110, YPos)

        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawString(HAnwName2, DruFont, Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HAnwStr, DruFont, Brushes.Black, 110, YPos)

        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawString(HAnwName3, DruFont, Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HAnwTel, DruFont, Brushes.Black, 110, YPos)

        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawString(HAnwName4, DruFont, Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HAnwEMail, DruFont, Brushes.Black, 110, YPos)


        ' Left(…, 10) keeps the first ten characters of the date's string form, which drops the
        ' time part.
        HTextUeb1 = "Mehrwertsteuer nach Buchungsdatum vom " & Microsoft.VisualBasic.Left(DTPMwStDatumVon.Value, 10) & " bis " & Microsoft.VisualBasic.Left(DTPMwStDatumBis.Value, 10)


        'Überschrift zentrieren:

        YPos = YPos + HDruZeilenhoehe * 3
        ' The title is centred between the left margin and the date position, and \ gives whole
        ' millimetres. Example: margin 20, date at 170 and title width 90 give (190 - 90) \ 2 =
        ' 50, so the title spans 50 to 140 around the midpoint 95.
        XPos = ((XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUeb1, DruFontU, 0, StringFormat.GenericTypographic).Width)) \ 2
        XPos1 = XPos

        e.Graphics.DrawString(HTextUeb1, DruFontU, Brushes.Black, XPos, YPos)

        XPos = XPosDatumSeite

        e.Graphics.DrawString(HTagesDatumTTMMJJJJ, DruFont, Brushes.Black, XPos, YPos)

        ' The width is measured again for the underline, which is drawn one line lower from the
        ' same start XPos1.
        HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, DruFontU, 0, StringFormat.GenericTypographic).Width ' Unterstreichung !!!
        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawLine(StiftD4, XPos1, YPos, XPos1 + HDruStriWeite, YPos)
        XPos = XPosDatumSeite

        ' SZ counts pages within a job and is reset only by BeginPrint.
        SZ = SZ + 1
        e.Graphics.DrawString("Seite " & SZ, DruFont, Brushes.Black, XPos, YPos)
        XPos = HSysDruRandLinks

        YPos = YPos + HDruZeilenhoehe * 2
        e.Graphics.DrawString("Haus Nr. " & H6ObjNr & Space(1) & HObjPLZ & Space(1) & Trim(HObjOrt) & Space(1) & Trim(HObjStr), DruFont, Brushes.Black, XPos, YPos)

        XPos = HSysDruRandLinks

        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
        YPos = YPos + 1

        XPos = HSysDruRandLinks

        For Z1 = 1 To ListViewAnzeige.Columns.Count - 1
            HText1 = ListViewAnzeige.Columns(Z1).Text
            ' A column's print width is its share of the ListView's total width applied to the
            ' sheet width. Example: 100 px out of 500 px gives 20 percent, so a 190 mm sheet gives
            ' 38 mm.
            HDruFeldWeite = ((ListViewAnzeige.Columns(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)
            ' For right-aligned columns the anchor is the field's right edge and the StringFormat
            ' is set to Far, so the text ends flush with the field.
            If ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                SF = New StringFormat
                SF.Alignment = StringAlignment.Far
                XPos1 = XPos + HDruFeldWeite
                e.Graphics.DrawString(HText1, DruFont, Brushes.Black, XPos1, YPos, SF)
            Else
                SF = New StringFormat
                SF.Alignment = StringAlignment.Near
                e.Graphics.DrawString(HText1, DruFont, Brushes.Black, XPos, YPos, SF)
            End If
            SF.Dispose()
            XPos = XPos + HDruFeldWeite
        Next Z1

30:     XPos = HSysDruRandLinks

        'Unterkante der Überschriften:

        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
        ' Stepping back one line lets the loop's first increment place the first row directly
        ' under the header rule, with 0.5 mm of clearance.
        YPos = YPos - HDruZeilenhoehe
        '21.02.12:
        YPos = YPos + 0.5

        ' Starting at HDruZ2 continues from the first row that did not fit on the previous page.
        For HDruZ1 = HDruZ2 To ListViewAnzeige.Items.Count - 1
            YPos = YPos + HDruZeilenhoehe
            ' The check comes after advancing and before drawing. A row that would pass the bottom
            ' limit is not drawn, and its index is saved so the next page begins with it.
            If YPos > HDruBlattHoeheGes + 8 Then ' War 5 nderung 21.02.12
                e.HasMorePages = True
                HDruZ2 = HDruZ1
                ' Exit Sub skips the disposal at the end of the method, so the fonts and pens are
                ' released here as well.
                DruFont.Dispose()
                DruFontU.Dispose()
                StiftD3.Dispose() : StiftD4.Dispose() : StiftD5.Dispose()
                Exit Sub
            End If

120:        XPos = HSysDruRandLinks
            LVItemAnzeige = ListViewAnzeige.Items(HDruZ1)

            ' WhiteSmoke rows get a separator line above them and an extra 0.5 mm of spacing.
            If LVItemAnzeige.BackColor = Color.WhiteSmoke Then
                XPos = HSysDruRandLinks
                e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                '31.10.10:
                YPos = YPos + 0.5 'Wieder eingesetzt 10.10.11 + 0.25 -> 0.5
                '   War 0.15 - Umgestellt wegen genauerer Linienführung !!! 11.04.08
            End If

130:        For Z1 = 1 To ListViewAnzeige.Columns.Count - 1
                HText1 = LVItemAnzeige.SubItems(Z1).Text
                'Berechnung der Feldweite in mm bezogen auf die Blattbreite (Hochformat): !!!
                HDruFeldWeite = ((ListViewAnzeige.Columns(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)
                ' Zero-width columns are skipped without advancing XPos, so hidden columns take no
                ' space.
                If HDruFeldWeite = 0 Then
                    Continue For 'Versteckte Spalten rausschmeissen
                Else
                    If ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                        SF = New StringFormat
                        SF.Alignment = StringAlignment.Far
                        XPos1 = XPos + HDruFeldWeite
                        e.Graphics.DrawString(HText1, DruFont, Brushes.Black, XPos1, YPos, SF)
                    Else
                        SF = New StringFormat
                        SF.Alignment = StringAlignment.Near
                        e.Graphics.DrawString(HText1, DruFont, Brushes.Black, XPos, YPos, SF)
                    End If
                    SF.Dispose()
                    XPos = XPos + HDruFeldWeite
                End If
            Next Z1
        Next HDruZ1

        XPos = HSysDruRandLinks
        YPos = YPos + HDruZeilenhoehe
        ' A thicker closing line marks the end of the list.
        e.Graphics.DrawLine(StiftD5, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
        ' Resetting the index makes a later print job start at the first row again.
        HDruZ2 = 0
        DruFont.Dispose()
        DruFontU.Dispose()
        StiftD3.Dispose() : StiftD4.Dispose() : StiftD5.Dispose()

        Exit Sub
Fehler:
        ' Err.Erl reports the last numeric line label reached (10, 30, 120 or 130), which shows
        ' the section that failed. The End that follows stops the whole application after the
        ' message.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1PrintPage !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    Private Sub Drucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drucken.Click
        Dim Antwort As Microsoft.VisualBasic.MsgBoxResult

112:    On Error GoTo Fehler

        With PrintDialog1
            .Document = PrintDocument1
            .AllowSelection = True
            .AllowPrintToFile = True
            .AllowSomePages = True

            If .ShowDialog() = DialogResult.OK Then

                ' The index is reset before printing so the job begins at the top of the list.
                HDruZ2 = 0
                PrintDocument1.Print()

            End If
        End With

        Exit Sub

Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click

        ' The system file is opened and record 1, which holds the stored margins in millimetres,
        ' is read.
        SubSys6Open()
        SubSys6GetH() ' Datensatz 1 holen

        '===Seitendefinition
        PageSetupDialog1.Document = PrintDocument1

        PageSetupDialog1.AllowOrientation = False
        PageSetupDialog1.AllowMargins = True
        PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False
        PageSetupDialog1.EnableMetric = True

        'factor in mm = (1/100) inch * (25.4 mm)/(1 inch)
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748

        If PageSetupDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Multiplying by 0.254 converts back to millimetres. Example: 79 gives 20.07, which is
            ' stored as 20, so the document's margins hold millimetre values afterwards.
            PageSetupDialog1.PageSettings.Margins.Left = PageSetupDialog1.PageSettings.Margins.Left * 0.254 'entspricht Umrechung exakter: Umrechnung von Zoll in cm, Faktor: 2.54 / 1000 aber mit dieser Teilung
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left
            PageSetupDialog1.PageSettings.Margins.Right = PageSetupDialog1.PageSettings.Margins.Right * 0.254
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right
            PageSetupDialog1.PageSettings.Margins.Bottom = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom
            PageSetupDialog1.PageSettings.Margins.Top = PageSetupDialog1.PageSettings.Margins.Top * 0.254
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top

            ' The record is written back only when the dialog is confirmed, but the file is closed
            ' in both cases.
            SubSys6PutH() ' Datensatz 1 zurückschr
        End If

        FileClose(DNr6Sys)
    End Sub


    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click


        PrintPreviewDialog1.Document = PrintDocument1
        ' The preview window is placed at 10,10 and sized from HW900 and HH540.
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
        If PrintPreviewDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The preview itself renders through BeginPrint and PrintPage. A confirmed dialog then
            ' prints to the printer starting from the first row.
            HDruZ2 = 0
            PrintDocument1.Print()
        End If

    End Sub

    Private Sub Druckerschrift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click

        ' HComDia1 is set before the dialog form is shown, so the "DS" value is already in place
        ' when H5PComDia1 appears.
        HComDia1 = "DS"
        H5PComDia1.Show()

    End Sub

    Private Sub ButtonMwStAnzNeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMwStAnzNeu.Click
        ' Rebuilding the list also changes what the next print or preview contains, because
        ' PrintPage reads ListViewAnzeige directly.
        SubListViewAnzeigeAufbau()

    End Sub

    Private Sub MnuBuchSollKaut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
        ' This follows the same close-files, close-form and show-target pattern as the other menu
        ' handlers.
        FileClose()
        Me.Close()
        H5PSollKaut.Show()
    End Sub
End Class
