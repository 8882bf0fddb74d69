' Handles the account statement form's menu navigation, its print, preview and page setup
' commands, and the help popups for its three statement ranges. Navigation handlers close open
' files and this form before showing the target form. Printing runs through PrintDocument1.
' BeginPrint resets the page counter SZ and the resume row HDruZ2. PrintPage then lays out one
' page from ListViewAnzeige; when it sets HasMorePages, HDruZ2 points at the first unprinted row,
' so the next call continues there. Margins are kept in millimetres in the HSysDruRand fields and
' are converted to hundredths of an inch only for the page setup dialog.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PKonto
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form Designer generierter Code "
#End Region

    Public Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
        ' Only informs the user; this form stays open because it is already the one requested.
        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub

    Public Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click
        ' Open files are closed before this form closes and the next form is shown; the navigation
        ' items below use the same three-step order.
        FileClose()
        Close()
        H5PSaldogO.Show()
    End Sub

    Public Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click
        FileClose()
        Close()
        H5PSaldoaO.Show()
    End Sub

    Public Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
        FileClose()
        Close()
        H5PMahn.Show()
    End Sub

    Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click
        ' Only the guard runs here: with no saved house a warning is shown, otherwise the click
        ' does nothing more in this handler.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If

    End Sub

    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Close()
        H5PManA.Show()
    End Sub

    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        ' Same guard as MnuAbr; H5PAbr1 is shown only when the start form's house list has at
        ' least one entry.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            FileClose()
            Close()
            H5PAbr1.Show()
        End If
    End Sub

    Private Sub MnuSich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSich.Click
    End Sub

    Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        FileClose()
        Close()
        H5PSich1.Show()
    End Sub

    Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Close()
        H5PSich2.Show()
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Runs once per print job, including a preview render, so page numbering restarts at 1 and
        ' data rows resume at index 1, since item 0 is printed as a second heading row on each
        ' page.
        SZ = 0
        HDruZ2 = 1
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Any error jumps to the handler at the end; the numeric labels inside this method feed
        ' Err.Erl there, so the message names the last label passed before the failure.
        On Error GoTo PrintDocument1_PrintPage_Err
        Dim fo As System.Drawing.Font
        Dim fog As System.Drawing.Font

23:     If ListViewAnzeige.Items.Count = 0 Then
            ' Nothing is drawn and HasMorePages stays false, so the job ends after this page.
            MsgBox("Keine Zeilen zum Druck vorhanden !" & vbCrLf & "Klicken Sie auf >Anzeige neu< !", MsgBoxStyle.Information, HProgBez)
            Exit Sub
        End If

        ' Mid takes seven characters from the fourth, so a date string in dd.MM.yyyy form yields
        ' MM.yyyy. If no radio button is checked, HTextUeb1 keeps whatever value it already had.
        If RadioKontoAlleVon.Checked Then HTextUeb1 = "Kontoauszug (alle Buchungen) Abr.-Monate " & Mid(DTPKontoAlleVon.Value, 4, 7) & " bis " & Mid(DTPKontoAlleBis.Value, 4, 7)
        If RadioKontoNurVortraegeVon.Checked Then HTextUeb1 = "Kontoauszug (nur Vorträge) Abr.-Monate " & Mid(DTPKontoNurVortraegeVon.Value, 4, 7) & " bis " & Mid(DTPKontoNurVortraegeBis.Value, 4, 7)
        If RadioKontoNurMonat.Checked Then HTextUeb1 = "Kontoauszug (ohne Vorträge) Abrechnungsmonat " & Mid(DTPKontoNurMonat.Value, 4, 7)

        ' Portrait is forced on every page, which matches the page setup dialog not letting the
        ' user change orientation.
        PrintDocument1.DefaultPageSettings.Landscape = False
        HDruckenLandscape = False
        ' HDruckenLandscape is set before SubDruVorbereitung runs, so that routine sees portrait.
        SubDruVorbereitung()

        ' From here on, all coordinates, widths and pen sizes are in millimetres.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter

        ' HDruLVWeite sums the widths of columns 0 through 10, eleven columns, and is the
        ' denominator for every proportional field width; the list needs at least eleven columns,
        ' or the indexing fails into the error handler.
        HDruLVWeite = 0
        HDruFeldWeite = 0
        Z1 = 0
        Do
            HDruLVWeite = HDruLVWeite + ListViewAnzeige.Columns(Z1).Width
            Z1 = Z1 + 1
        Loop Until Z1 > 10

        ' The fonts are copied from labels on Haus6Start. fo is bold and used for the title; fog
        ' is the standard font for everything else.
        fo = New System.Drawing.Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)

        fog = New System.Drawing.Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)
        ' Pen widths are 0.3 and 0.4 mm because the page unit is millimetres; the thicker pen
        ' draws the title underline and the closing rule.
        Dim StiftD3 As New System.Drawing.Pen(System.Drawing.Color.Black, 0.3), StiftD4 As New System.Drawing.Pen(System.Drawing.Color.Black, 0.4)

        ' Anwender -Anschrift

        e.Graphics.DrawString(HAnwName1, fog, Brushes.Black, XPos, YPos)
        ' The right-hand column starts at a fixed 110 mm, independent of the margins.
        e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, fog, Brushes.Black, 110, YPos)
        YPos = YPos + HDruZeilenhoehe

        e.Graphics.DrawString(HAnwName2, fog, Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HAnwStr, fog, Brushes.Black, 110, YPos)
        YPos = YPos + HDruZeilenhoehe

        e.Graphics.DrawString(HAnwName3, fog, Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HAnwTel, fog, Brushes.Black, 110, YPos)
        YPos = YPos + HDruZeilenhoehe

        e.Graphics.DrawString(HAnwName4, fog, Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HAnwEMail, fog, Brushes.Black, 110, YPos)
        ' YPos returns to YPosAnschrift, the vertical start for the object address block that
        ' follows.
        YPos = YPosAnschrift

        ' Objekt -Anschrift

        e.Graphics.DrawString(HDruAnschriftLi1, fog, Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HDruAnschriftObjNrRe1, fog, Brushes.Black, 110, YPos)
        YPos = YPos + HDruZeilenhoehe

        e.Graphics.DrawString(HDruAnschriftLi2, fog, Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HDruAnschriftObjStrRe2, fog, Brushes.Black, 110, YPos)
        YPos = YPos + HDruZeilenhoehe

        e.Graphics.DrawString(HDruAnschriftLi3, fog, Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HDruAnschriftObjPLZOrtRe3, fog, Brushes.Black, 110, YPos)
        YPos = YPos + HDruZeilenhoehe

        e.Graphics.DrawString(HDruAnschriftLi4, fog, Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HDruAnschriftEhtNr12LageRe4, fog, Brushes.Black, 110, YPos)
        ' Two line heights leave a blank line before the title.
        YPos = YPos + 2 * HDruZeilenhoehe

        ' Centres the title between the left margin and the date column. For example, margin 20,
        ' XPosDatumSeite 170 and title width 60 give (190 - 60) \ 2 = 65 mm; \ is integer
        ' division, so the position is whole millimetres.
        XPos = (XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUeb1, fo, 0, System.Drawing.StringFormat.GenericTypographic).Width) \ 2
        XPos1 = XPos
        e.Graphics.DrawString(HTextUeb1, fo, Brushes.Black, XPos, YPos)

        ' Datum rechtsbündig

        XPos = XPosDatumSeite
        e.Graphics.DrawString(HTagesDatumTTMMJJJJ, fog, Brushes.Black, XPos, YPos)
        ' The title is measured again so that its underline, one line lower, starts at the title's
        ' x saved in XPos1 and matches its width.
        HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, fo, 0, System.Drawing.StringFormat.GenericTypographic).Width
        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawLine(StiftD4, XPos1, YPos, XPos1 + HDruStriWeite, YPos)

        ' Seiten-Ziffer rechtsbündig

        XPos = XPosDatumSeite
        ' SZ is reset only in BeginPrint, so it counts pages across the whole job.
        SZ = SZ + 1
        e.Graphics.DrawString("Seite " & SZ, fog, Brushes.Black, XPos, YPos)
        XPos = HSysDruRandLinks
        YPos = YPos + 2 * HDruZeilenhoehe

        ' Full-width rule from the left margin across HDruBlattWeiteGes.
        e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
        YPos = YPos + 1
        XPos = HSysDruRandLinks

        ' Ueberschriftenzeile(n) drucken

30:     On Error GoTo PrintDocument1_PrintPage_Err

        ' Printing starts at column 1. Column 0's width still counts in HDruLVWeite, so its share
        ' of the page width stays empty at the right.
        Z1 = 1
        Do
            HText1 = ListViewAnzeige.Columns(Z1).Text

            ' Each field gets its column's share of the printable width. For example, an 80-pixel
            ' column of an 800-pixel total on a 180 mm page gives (80*100/800)*(180/100) = 18 mm.
            HDruFeldWeite = (ListViewAnzeige.Columns(Z1).Width * 100 / HDruLVWeite) * (HDruBlattWeiteGes / 100)

            ' Right-aligned columns use Far alignment anchored at the field's right edge, so
            ' numbers end flush; other columns start at the field's left edge.
            If ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                SF = New System.Drawing.StringFormat()
                SF.Alignment = StringAlignment.Far
                XPos1 = XPos + HDruFeldWeite
                e.Graphics.DrawString(HText1, fog, Brushes.Black, XPos1, YPos, SF)
            Else
                SF = New System.Drawing.StringFormat()
                SF.Alignment = StringAlignment.Near
                e.Graphics.DrawString(HText1, fog, Brushes.Black, XPos, YPos, SF)
            End If

            XPos = XPos + HDruFeldWeite
            Z1 = Z1 + 1
        Loop Until Z1 > 10

        YPos = YPos + HDruZeilenhoehe
        XPos = HSysDruRandLinks

        ' Zeilen des ListViews 'ListViewAnzeige' drucken

        On Error GoTo PrintDocument1_PrintPage_Err
        ' Item 0 is printed right after the column headings on every page, as a second heading
        ' row, which is why data rows start at HDruZ2 = 1 rather than 0.
        LVItemAnzeige = ListViewAnzeige.Items.Item(0)


130:    On Error GoTo PrintDocument1_PrintPage_Err

        Z1 = 1
        Do
133:        On Error GoTo PrintDocument1_PrintPage_Err
            HText1 = LVItemAnzeige.SubItems(Z1).Text
135:        On Error GoTo PrintDocument1_PrintPage_Err
            HDruFeldWeite = (ListViewAnzeige.Columns(Z1).Width * 100 / HDruLVWeite) * (HDruBlattWeiteGes / 100)

            If ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                SF = New System.Drawing.StringFormat()
                SF.Alignment = StringAlignment.Far
                XPos1 = XPos + HDruFeldWeite
                e.Graphics.DrawString(HText1, fog, Brushes.Black, XPos1, YPos, SF)
            Else
                SF = New System.Drawing.StringFormat()
                SF.Alignment = StringAlignment.Near
                e.Graphics.DrawString(HText1, fog, Brushes.Black, XPos, YPos, SF)
            End If
            XPos = XPos + HDruFeldWeite
            Z1 = Z1 + 1
        Loop Until Z1 > 10

140:    On Error GoTo PrintDocument1_PrintPage_Err

        ' A thin rule is drawn one line below the heading rows, then YPos steps back. Together
        ' with the 0.5 added below and the row loop's first increment, this puts the first data
        ' row half a millimetre under that rule.
        XPos = HSysDruRandLinks
        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
        YPos = YPos - HDruZeilenhoehe

        YPos += 0.5


150:    On Error GoTo PrintDocument1_PrintPage_Err
        ' HDruZ2 is the first row not yet printed; on the first page it is 1.
        For HDruZ1 = HDruZ2 To ListViewAnzeige.Items.Count - 1
            YPos = YPos + HDruZeilenhoehe
            ' The row would pass the bottom limit, so another page is requested and this row index
            ' is stored for the next PrintPage call. For example, if rows 1 to 40 fit, row 41 sets
            ' HDruZ2 = 41 and opens page 2. Fonts and pens are disposed here because Exit Sub
            ' skips the cleanup at the end.
            If YPos > HDruBlattHoeheGes Then
                e.HasMorePages = True
                HDruZ2 = HDruZ1
                fo.Dispose()
                fog.Dispose()
                StiftD3.Dispose()
                StiftD4.Dispose()
                Exit Sub
            End If

220:        On Error GoTo PrintDocument1_PrintPage_Err
            XPos = HSysDruRandLinks
            LVItemAnzeige = ListViewAnzeige.Items(HDruZ1)

            ' Rows shaded WhiteSmoke in the list get a thin rule above them and move down half a
            ' millimetre, which separates groups in the printout.
            If LVItemAnzeige.BackColor = System.Drawing.Color.WhiteSmoke Then
                XPos = HSysDruRandLinks
                e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                YPos += 0.5
            End If

230:        On Error GoTo PrintDocument1_PrintPage_Err
            Z1 = 1
            Do
                HText1 = LVItemAnzeige.SubItems(Z1).Text

                HDruFeldWeite = (ListViewAnzeige.Columns(Z1).Width * 100 / HDruLVWeite) * (HDruBlattWeiteGes / 100)

                If ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                    SF = New System.Drawing.StringFormat()
                    SF.Alignment = StringAlignment.Far
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, fog, Brushes.Black, XPos1, YPos, SF)
                Else
                    SF = New System.Drawing.StringFormat()
                    SF.Alignment = StringAlignment.Near
                    e.Graphics.DrawString(HText1, fog, Brushes.Black, XPos, YPos, SF)
                End If

                XPos = XPos + HDruFeldWeite
                Z1 = Z1 + 1
            Loop Until Z1 > 10

        Next HDruZ1

        XPos = HSysDruRandLinks
        YPos = YPos + HDruZeilenhoehe
        ' Thicker closing rule one line below the last row, reached only on the page that finishes
        ' the list.
        e.Graphics.DrawLine(StiftD4, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)

        YPos += 1

        fo.Dispose()
        fog.Dispose()
        StiftD3.Dispose()
        StiftD4.Dispose()
        Exit Sub
PrintDocument1_PrintPage_Err:
        On Error GoTo 0
        ' Err.Erl gives the last numeric label reached in this method, which locates the failing
        ' section.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1PrintPage, Fehlerzeile =  " & Err.Erl
        SubFehlermeldung()
        ' All files are closed, then End terminates the whole application, not just this print
        ' job.
        FileClose()
        End
        Exit Sub
    End Sub

    Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click

        ' HComDia1 is assigned before H5PComDia1 is shown, so the value is in place when that form
        ' runs.
        HComDia1 = "DS"
        H5PComDia1.Show()

    End Sub

    Private Sub SeiteEinrichten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click

        ' SubSys6Open and SubSys6GetH run before the HSysDruRand fields are read; file DNr6Sys is
        ' closed at the end whether or not the dialog was confirmed.
        SubSys6Open()
        SubSys6GetH()

        PageSetupDialog1.Document = PrintDocument1
        ' Orientation is locked because PrintPage always forces portrait.
        PageSetupDialog1.AllowOrientation = False
        PageSetupDialog1.AllowMargins = True
        PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False
        PageSetupDialog1.EnableMetric = True

        ' Documentwerte umrechnen in 1/100 Zoll (für MessageDialog), für Anzeige

        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = CInt(HSysDruRandLinks * 3.937007874015748)
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = CInt(HSysDruRandRechts * 3.937007874015748)
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = CInt(HSysDruRandUnten * 3.937007874015748)
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = CInt(HSysDruRandOben * 3.937007874015748)

        If PageSetupDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Converting back by 0.254 turns 79 into CInt(20.066) = 20, so a value round-trips to
            ' whole millimetres. The rounded millimetre value is stored in the margin and copied
            ' to the HSysDruRand field.
            PageSetupDialog1.PageSettings.Margins.Left = CInt(PageSetupDialog1.PageSettings.Margins.Left * 0.254)
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left

            PageSetupDialog1.PageSettings.Margins.Right = CInt(PageSetupDialog1.PageSettings.Margins.Right * 0.254)
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right

            PageSetupDialog1.PageSettings.Margins.Bottom = CInt(PageSetupDialog1.PageSettings.Margins.Bottom * 0.254)
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom

            PageSetupDialog1.PageSettings.Margins.Top = CInt(PageSetupDialog1.PageSettings.Margins.Top * 0.254)
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top

            ' SubSys6PutH runs only after OK; on Cancel the HSysDruRand fields keep their loaded
            ' values.
            SubSys6PutH()
        End If

        FileClose(DNr6Sys)
    End Sub


    Private Sub Drucken1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drucken1.Click

        PrintDialog1.Document = PrintDocument1
        PrintDialog1.AllowSelection = True
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSomePages = True
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Reset before Print as well; BeginPrint sets the same value again when the job
            ' starts.
            HDruZ2 = 1
            PrintDocument1.Print()
        End If

    End Sub

    Private Sub DruckenA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenA.Click

        ' Without entries in ListViewEhtNr there is nothing to loop over, so the print dialog is
        ' not shown.
        If ListViewEhtNr.Items.Count = 0 Then
            MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Information, HProgBez)
            Exit Sub
        End If

        PrintDialog1.Document = PrintDocument1
        PrintDialog1.AllowSelection = True
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSomePages = True
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' One separate print job per entry: each entry is selected,
            ' SubListViewAnzeigeAufbauStart runs, and then Print starts, so each job gets its own
            ' page numbering from BeginPrint.
            For ZEht1 = 0 To ListViewEhtNr.Items.Count - 1
                ListViewEhtNr.Items(ZEht1).Selected = True
                SubListViewAnzeigeAufbauStart()
                HDruZ2 = 1
                PrintDocument1.Print()
            Next ZEht1
        End If

    End Sub

    Private Sub Druckvorschau1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckvorschau1.Click
22:     On Error GoTo Druckvorschau1_Click_Err

        ' Showing the preview renders the document through BeginPrint and PrintPage; the Print
        ' call after an OK result is a second, complete job.
        PrintPreviewDialog1.Document = PrintDocument1

        'Abstand obere linke Ecke: Bildschirm

        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)

        If PrintPreviewDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            HDruZ2 = 1
            PrintDocument1.Print()
        End If

        Exit Sub
' Same pattern as the print handler: message with Err.Erl, close all files, then terminate the
' application.
Druckvorschau1_Click_Err:
        On Error GoTo 0
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Druckvorschau1 !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
        Exit Sub
    End Sub

    Private Sub LblKontoAlleAnzNeuHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblKontoAlleAnzNeuHilfe.Click
        Hilfe = "Der von-Abrechnungsmonat wird fest vorgegeben und errechnet sich aus dem Feld >letzte Abrechnung< in den Haus-Stammdaten, Register Allgemein."
        Hilfe = Hilfe & vbCrLf & "Der von-Abrechnungsmonat ist hier nicht änderbar."
        Hilfe = Hilfe & vbCrLf & "Der bis-Abrechnungsmonat kann von Ihnen verändert werden, wenn diese Zeile markiert ist."
        ' The popup is placed 100 by 20 pixels inside the from-date picker, converted to screen
        ' coordinates so that it appears next to the control it explains.
        Help.ShowPopup(Me, Hilfe, DTPKontoAlleVon.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblKontoNurVortraegeAnzNeuHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblKontoNurVortraegeAnzNeuHilfe.Click
        Hilfe = "Der Kontoauszug umfasst nur den Vortrag der letzten Abrechnung und die Zahlungen gegen den Vortrag."
        Hilfe = Hilfe & vbCrLf & "Der von-Abrechnungsmonat wird fest vorgegeben und errechnet sich aus dem Feld >letzte Abrechnung< in den Haus-Stammdaten, Register Allgemein."
        Hilfe = Hilfe & vbCrLf & "Der bis-Abrechnungsmonat ist hier änderbar, wenn diese Zeile markiert ist."
        ' Same placement rule, relative to the from-date picker of the carry-forward range.
        Help.ShowPopup(Me, Hilfe, DTPKontoNurVortraegeVon.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblKontoNurMonatAnzNeuHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblKontoNurMonatAnzNeuHilfe.Click
        Hilfe = "Der Kontoauszug gilt nur für einen einzigen Monat."
        Hilfe = Hilfe & vbCrLf & "Der Abrechnungsmonat ist hier änderbar, wenn diese Zeile markiert ist."
        ' Same placement rule, relative to the single-month picker.
        Help.ShowPopup(Me, Hilfe, DTPKontoNurMonat.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub MnuBuchSollKaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
        ' Same close-files, close-form, show-next order as the other navigation items.
        FileClose()
        Me.Close()
        H5PSollKaut.Show()
    End Sub
End Class
