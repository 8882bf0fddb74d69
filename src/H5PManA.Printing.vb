' Handles page setup, preview and printing of the manual expense split shown in ListViewEhtNr, and
' also the form's help popups, list refresh and account selection. Page margins are kept in
' millimetres in HSysDruRandLinks and the related fields. They are converted to hundredths of an
' inch for PageSetupDialog1 and converted back after confirmation. Preview and Print both drive
' PrintDocument1: BeginPrint resets the page counter SZ and the resume row HDruZ2, and each
' PrintPage call redraws the full header before printing rows from HDruZ2 until the page height is
' used up. Choosing an entry in ListViewVKtoNr sets HVKtoNr and its VAT rate before the row list
' is refilled.
Partial Class H5PManA
    Inherits System.Windows.Forms.Form

    'Manuelle Ausgabenaufteilung


    '*********************************************
    '*** Seite einrichten - Seitenansicht ********
    '*********************************************

    Private Sub SeiteEinrichten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click

        ' The system record is opened and read before the dialog so its stored margins can preset
        ' it; DNr6Sys is closed at the end whether or not the dialog is confirmed.
        SubSys6Open()
        SubSys6GetH()

        PageSetupDialog1.Document = PrintDocument1   'Referenz auf die PrintDocument1 Componente
        PageSetupDialog1.AllowOrientation = False           'Querformat = False
        PageSetupDialog1.AllowMargins = True         'Seitenränder im PageSetupDialog erlauben
        PageSetupDialog1.AllowPaper = True           'Papier wählen erlauben
        PageSetupDialog1.AllowPrinter = False
        PageSetupDialog1.EnableMetric = True                'enables use of Metric measurements.

        'Seitenränder einstellen, von mm auf hundertstel Zoll konvertieren !
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748

        If PageSetupDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' After OK the values are turned back into millimetres and rounded again by the
            ' Integer property: 79 * 0.254 = 20.066 becomes 20, so a round trip keeps whole
            ' millimetres. The converted value stays in the dialog's page settings and is copied
            ' into the stored margin.
            PageSetupDialog1.PageSettings.Margins.Left = PageSetupDialog1.PageSettings.Margins.Left * 0.254
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left
            PageSetupDialog1.PageSettings.Margins.Right = PageSetupDialog1.PageSettings.Margins.Right * 0.254
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right
            PageSetupDialog1.PageSettings.Margins.Bottom = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom
            PageSetupDialog1.PageSettings.Margins.Top = PageSetupDialog1.PageSettings.Margins.Top * 0.254
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top
            ' Only a confirmed dialog writes the new margins back through SubSys6PutH; Cancel
            ' leaves the stored record unchanged.
            SubSys6PutH()
        End If
        FileClose(DNr6Sys)

    End Sub


    '***************************************
    '*** Schriftart Drucker einrichten *****
    '****************************************

    Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click

        ' The marker is set before Show, and Show opens H5PComDia1 without waiting, so this
        ' handler returns at once.
        HComDia1 = "DS"
        H5PComDia1.Show()

    End Sub


    '*****************************************
    '*** Druck - Seitenansicht, Vorschau Drucken
    '*****************************************

    Private Sub Druckvorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click

        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)

        If PrintPreviewDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The resume row is cleared so the printed copy starts with the first row; BeginPrint
            ' clears it again for each job.
            HDruZ2 = 0
            PrintDocument1.Print()
        End If

    End Sub


    '**************************
    '*** Seitennummerierung ***
    '**************************

    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        ' BeginPrint fires once per print or preview job, so page numbering restarts at 1 and rows
        ' start from the first item each time.
        SZ = 0
        HDruZ2 = 0

    End Sub

    '**************************
    '*** Manuelle Aufteilung drucken
    '**************************

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
    Handles PrintDocument1.PrintPage

        ' Fonts start as Nothing so the Finally block can tell whether they were created. Pens are
        ' created at once and disposed in every case, including the early exit below.
        Dim HFontBold14 As System.Drawing.Font = Nothing
        Dim HFontStandard As System.Drawing.Font = Nothing
        Dim HPen03 As New System.Drawing.Pen(Color.Black, 0.3)
        Dim HPen04 As New System.Drawing.Pen(Color.Black, 0.4)

        Try

            '----------------------------------------------
90:         If ListViewEhtNr.Items.Count = 0 Then
                ' An empty list stops on the first page with a message. Exit Sub still passes
                ' through Finally, and HasMorePages stays False, so the job ends there.
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            'Drucken im Hochformat
            PrintDocument1.DefaultPageSettings.Landscape = False    'Hochformat
            HDruckenLandscape = False
            SubDruVorbereitung()

            ' From here every coordinate, width and line height is in millimetres, matching the
            ' stored margins.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter             'Masseinheit auf Millimeter setzen

            'Bestimmung der ausgegebenen Gesamtweiten
            HDruLVWeite = 0
            HDruFeldWeite = 0

            ' HDruLVWeite sums all ListView column widths in pixels, including column 0, and
            ' becomes the base for each printed column's share; column 0 itself is not printed.
            For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                HDruLVWeite = HDruLVWeite + ListViewEhtNr.Columns(Z1).Width
            Next

            'Schriftart und Grösse definieren    
            HFontBold14 = New System.Drawing.Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
            HFontStandard = New System.Drawing.Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)

            'Anwender-3er-Block drucken 
            e.Graphics.DrawString(HAnwName1, HFontStandard, Brushes.Black, XPos, YPos)
            ' The address block prints in two columns, one line height apart: names at XPos, and
            ' place, street, phone and mail at the fixed 110 mm mark. XPos and YPos start from the
            ' values they hold when drawing begins.
            e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, HFontStandard, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName2, HFontStandard, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwStr, HFontStandard, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName3, HFontStandard, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwTel, HFontStandard, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName4, HFontStandard, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwEMail, HFontStandard, Brushes.Black, 110, YPos)

            'Überschrift drucken
            HTextUeb1 = "Manuelle Aufteilung, Abrechnungsmonate " & Mid(DTPManAVon.Value, 4, 7) & " bis " & Mid(DTPManABis.Value, 4, 7)
            ' The heading just built takes seven characters from position 4 of each date's string
            ' form, which in a day.month.year rendering is month and year.
            YPos = YPos + HDruZeilenhoehe * 3
            ' Centres the title between the left margin and the date column: start =
            ' (XPosDatumSeite + left margin - title width) \ 2, e.g. (170 + 20 - 90) \ 2 = 50 mm.
            ' The \ operator yields whole millimetres.
            XPos = ((XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUeb1, HFontBold14, 0, System.Drawing.StringFormat.GenericTypographic).Width)) \ 2
            ' XPos1 keeps the title start so the underline below lines up with it.
            XPos1 = XPos
            e.Graphics.DrawString(HTextUeb1, HFontBold14, Brushes.Black, XPos, YPos)

            'Datum am rechten Rand drucken
            XPos = XPosDatumSeite
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, HFontStandard, Brushes.Black, XPos, YPos)

            'Strich unter Überschrift der Weite der Überschrift drucken
            HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, HFontBold14, 0, System.Drawing.StringFormat.GenericTypographic).Width
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(HPen04, XPos1, YPos, XPos1 + HDruStriWeite, YPos)

            'Seitennummer-Zähler
            XPos = XPosDatumSeite
            ' SZ counts pages within the current job; each PrintPage call is one page.
            SZ = SZ + 1
            e.Graphics.DrawString("Seite " & SZ, HFontStandard, Brushes.Black, XPos, YPos)
            ' The extra 0.4 mm clears the underline drawn on this line.
            YPos = YPos + 0.4    'Zwischenraum zum Strich

            'Haus-Nr., PLZ, Ort, Straße
122:        XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe * 2
            ' CInt prints the house number as a whole number, and Trim removes padding from place
            ' and street.
            e.Graphics.DrawString("Haus Nr. " & CInt(H6ObjNr) & Space(1) & HObjPLZ & Space(1) & Trim(HObjOrt) & Space(1) & Trim(HObjStr), HFontStandard, Brushes.Black, XPos, YPos)

            'Strich unter Kopfzeile bis gesamte Blattbreite
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            ' Separators run from the left margin across HDruBlattWeiteGes millimetres.
            e.Graphics.DrawLine(HPen03, XPos, YPos, _
            XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos + 1

            'Anzeige-Überschrift aus Buchungen-Überschriften
            HText1 = Nothing
            ' The heading lists subitems 1 to 4 of every selected account row, each followed by a
            ' space. HText1 starts as Nothing, so the first concatenation acts on an empty string;
            ' with no selection only "% MwSt." remains.
            For Each LVItemVKtoNr In ListViewVKtoNr.SelectedItems
                For Z1 = 1 To 4
                    HText1 = HText1 & LVItemVKtoNr.SubItems(Z1).Text & Space(1)
                Next
            Next
            HText1 = HText1 & "% MwSt."
            e.Graphics.DrawString(HText1, HFontStandard, Brushes.Black, XPos, YPos)

            'Strich unter Überschrift bis gesamte feld-Breite
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(HPen03, XPos, YPos, _
            XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos + 1

            'Anzeigespalte Su, Bereits, Rest drucken
            HText1 = LblManASu.Text & Space(4) & LblManABereits.Text & Space(4) & LblManARest.Text
            e.Graphics.DrawString(HText1, HFontStandard, Brushes.Black, XPos, YPos)

            'Strich unter Überschrift bis gesamte feld-Breite
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(HPen03, XPos, YPos, _
            XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos + 1


            '---------------------------
            'Zeilen drucken
            '----------------------
150:        XPos = HSysDruRandLinks

            ' Column headers repeat on every page, and column 0 is left out to match the rows.
            For Z1 = 1 To ListViewEhtNr.Columns.Count - 1

                HText1 = ListViewEhtNr.Columns(Z1).Text     'Spaltenüberschrift aus Listview lesen, da hier die Änderungen Luft vorhanden

                'Spaltenweite berechnen; Luft-Faktoren: 0.9, 0.8, 0.7 !
                HDruFeldWeite = ListViewEhtNr.Columns(Z1).Width * 100 / HDruLVWeite * (HDruBlattWeiteGes / 100)
                HDruFeldWeite = HDruFeldWeite * 0.7

                ' Right-aligned columns draw with Far alignment at the field's right edge, so the
                ' text ends there instead of starting there.
                If ListViewEhtNr.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                    SF = New System.Drawing.StringFormat()
                    SF.Alignment = StringAlignment.Far   'um einen rechts ausgerichteten Sring auszugeben
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, HFontStandard, Brushes.Black, XPos1, YPos, SF)
                Else
                    SF = New System.Drawing.StringFormat()
                    SF.Alignment = StringAlignment.Near   'um einen links ausgerichteten Sring auszugeben
                    e.Graphics.DrawString(HText1, HFontStandard, Brushes.Black, XPos, YPos, SF)
                End If

                XPos = XPos + HDruFeldWeite      'Neue X-Position für nächste Spalte

            Next

            'Strich unter Überschrift bis gesamte feld-Breite
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(HPen03, XPos, YPos, _
            XPos + HDruBlattWeiteGes, YPos)

            ' The row loop adds one line height before each row, so stepping back one line here
            ' puts the first row 0.5 mm below the header line.
            YPos = YPos - HDruZeilenhoehe      'eine ZeilenHoehe runter und 0.5 weiter oben
            YPos = YPos + 0.5


            ' --- Buchungen drucken --------------------------------------------------
160:        For HDruZ1 = HDruZ2 To ListViewEhtNr.Items.Count - 1

                YPos = YPos + HDruZeilenhoehe
                ' When the next row would fall below HDruBlattHoeheGes, the page ends before
                ' drawing it and HDruZ2 keeps its index. The next PrintPage call redraws the
                ' header and resumes with that row.
                If YPos > HDruBlattHoeheGes Then
                    e.HasMorePages = True
                    HDruZ2 = HDruZ1
                    Exit Sub
                End If

220:            XPos = HSysDruRandLinks
                LVItemEhtNr = ListViewEhtNr.Items(HDruZ1)

                ' Rows coloured Gainsboro in the ListView get a separator line above them on paper
                ' and are moved down 0.5 mm.
                If LVItemEhtNr.BackColor = Color.Gainsboro Then

                    XPos = HSysDruRandLinks
                    e.Graphics.DrawLine(HPen03, XPos, YPos, _
                    XPos + HDruBlattWeiteGes, YPos)
                    YPos = YPos + 0.5

                End If

230:            For Z1 = 1 To ListViewEhtNr.Columns.Count - 1

                    ' Row text is read by the same column index as the header, so each item needs
                    ' a subitem for every column.
                    HText1 = LVItemEhtNr.SubItems(Z1).Text

                    'Spaltenweite berechnen; Luft-Faktoren: 0.9, 0.8, 0.7 !
                    HDruFeldWeite = ListViewEhtNr.Columns(Z1).Width * 100 / HDruLVWeite * (HDruBlattWeiteGes / 100)
                    HDruFeldWeite = HDruFeldWeite * 0.7

240:                If HDruFeldWeite = 0 Then
                        ' Columns with zero width are skipped without moving XPos, so they print
                        ' nothing in the rows.
                        Continue For
                    End If

250:                If ListViewEhtNr.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                        SF = New System.Drawing.StringFormat()
                        SF.Alignment = StringAlignment.Far       'um einen rechts ausgerichteten Sring auszugeben
                        XPos1 = XPos + HDruFeldWeite
                        e.Graphics.DrawString(HText1, HFontStandard, Brushes.Black, XPos1, YPos, SF)
252:
                    Else
                        SF = New System.Drawing.StringFormat()
                        SF.Alignment = StringAlignment.Near      'um einen links ausgerichteten Sring auszugeben
                        e.Graphics.DrawString(HText1, HFontStandard, Brushes.Black, XPos, YPos, SF)
                    End If

255:                XPos = XPos + HDruFeldWeite     'Neue X-Position für nächste Spalte
257:
                Next
258:
            Next

            'Strich unter letzter Zeile bis gesamte feld-Breite
260:        XPos = HSysDruRandLinks
            ' The closing line sits one line below the last row and uses the thicker pen.
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(HPen04, XPos, YPos, _
            XPos + HDruBlattWeiteGes, YPos)

            ' Reaching this point means all remaining rows fit on the page, so HDruZ2 is reset for
            ' the next job and HasMorePages stays False.
            HDruZ2 = 0

        Catch ex As Exception
            ' Err.Erl reports the last numeric label passed in this procedure, which points the
            ' message to the failing section. Afterwards all files are closed and End stops the
            ' whole application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1.PrintPage !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        Finally
            ' This block runs on the normal end, on the page-break exit and on the empty-list exit
            ' alike.
            If HFontBold14 IsNot Nothing Then HFontBold14.Dispose()
            If HFontStandard IsNot Nothing Then HFontStandard.Dispose()
            HPen03.Dispose()
            HPen04.Dispose()
        End Try

    End Sub


    '***************************************************
    '*** Drucken; Objektdruck / Einzeldruck / Alle ****
    '***************************************************

    Private Sub Drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drucken.Click

        PrintDialog1.AllowSelection = True          'nur markierte Seiten drucken
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSomePages = True

        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The printer name is read from the dialog's own settings before PrintDialog1 is
            ' linked to PrintDocument1. It is then copied into PrintDocument1 so the job goes to
            ' that printer.
            HDruckerName = PrintDialog1.PrinterSettings.PrinterName
            PrintDialog1.Document = PrintDocument1
            PrintDocument1.PrinterSettings.PrinterName = HDruckerName
            PrintDocument1.DefaultPageSettings.Landscape = False    'Hochformat
            PrintDocument1.Print()
        End If

    End Sub


    '******************************************
    '*** Tooltipp-Hilfetexte für Buttons, Labels
    '******************************************

    Private Sub LblManABisHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblManABisHilfe.Click
        ' Each help handler builds Hilfe line by line with vbNewLine and shows it with
        ' Help.ShowPopup at an offset from the related control's screen position, so the popup
        ' appears next to that control.
        Hilfe = "Der bis-Abrechnungsmonat kann von Ihnen verändert werden."
        Hilfe = Hilfe & vbNewLine & "Sie können jeden beliebigen Zeitraum in Monaten abrechnen."
        Hilfe = Hilfe & vbNewLine & "Zum Start noch 'Anzeige neu' anklicken."
        Help.ShowPopup(Me, Hilfe, DTPManABis.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblManASuHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblManASuHilfe.Click
        Hilfe = "Das sind die Ausgaben für das gewählte Haus6-Konto im Abrechnungszeitraum."
        Hilfe = Hilfe & vbNewLine & "Den Einzelnachweis finden Sie im Programm 'Auswertung der Buchungen / Ausgaben für das Haus'."
        Hilfe = Hilfe & vbNewLine & "Ist der Ausgaben-Summe = 0, können Sie eine manuelle Aufteilung vornehmen und die Ausgaben noch nachbuchen."
        Help.ShowPopup(Me, Hilfe, LblManASu.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblManABereitsHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblManABereitsHilfe.Click
        Hilfe = "Dieser Betrag wurde bereits manuell aufgeteilt."
        Hilfe = Hilfe & vbNewLine & "Der Restbetrag sollte am Ende der manuellen Aufteilung auf Null stehen."
        Help.ShowPopup(Me, Hilfe, LblManABereits.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblManASpHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblManASpHilfe.Click
        Hilfe = "Der gespeicherte Betrag erscheint in der Abrechnung."
        Hilfe = Hilfe & vbNewLine & "Für alte Mieter/Eigentümer wird der Betrag auf Null gesetzt."
        ' This popup is anchored below the save button rather than beside the label.
        Help.ShowPopup(Me, Hilfe, ButtonManASp.PointToScreen(New System.Drawing.Point(1, 40)))
    End Sub


    '*********************
    '*** Anzeige neu   ***
    '*********************

    Private Sub ButtonManAAnzNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonManAAnzNeu.Click

        ' Rebuilds ListViewEhtNr, for example after the date range has changed, with the same
        ' routine that the account selection calls.
        SubListViewEhtNrFuellen()

    End Sub


    '************************************************************
    '*** Menü Soll/Kaution -> Dateien schließen, Formular wechseln
    '************************************************************

    Private Sub MnuBuchSollKaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click

        'Alle Dateien schließen
        FileClose()
        ' All files are closed before this form closes, and only then is H5PSollKaut shown.
        Close()
        H5PSollKaut.Show()

    End Sub


    '************************************************
    '*** Listview VKtoNr -> Aktivitäten -> Anzeigen
    '************************************************

    Private Sub ListViewVKtoNr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewVKtoNr.SelectedIndexChanged

        Try

20:         If ListViewVKtoNr.Items.Count = 0 Then Exit Sub
            ' A SelectedIndexChanged event with nothing selected returns here and leaves the
            ' previous marker in place.
            If ListViewVKtoNr.SelectedItems.Count = 0 Then Exit Sub

            ' The marker column, subitem 0, shows ► for selected rows and is cleared for all
            ' others.
            For Each LVItemVKtoNr In ListViewVKtoNr.Items
                If LVItemVKtoNr.Selected = False Then
                    LVItemVKtoNr.SubItems(0).Text = Nothing
                Else
                    LVItemVKtoNr.SubItems(0).Text = "►"
                End If
            Next

            For Each LVItemVKtoNr In ListViewVKtoNr.SelectedItems

                ' With several rows selected, each one is checked in turn, and the last one's
                ' number and VAT rate remain.
                HVKtoNr = LVItemVKtoNr.SubItems(1).Text

                ' The range check runs before TVKtoMwStProz is indexed. An out-of-range number
                ' shows a message and returns without refilling the list.
                If HVKtoNr < 1 Or HVKtoNr > 99 Then
                    MsgBox("HAUS6-Konto-Nr. von 1 - 99 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                HTVKtoMwStProz = TVKtoMwStProz(HVKtoNr)

            Next

160:        SubListViewEhtNrFuellen()
            ' The cursor is reset after the refill, which happens only for a valid account.
            Cursor = Cursors.Default

        Catch ex As Exception
            ' This follows the same error path as PrintPage: Err.Erl names the last label reached,
            ' then all files are closed and the program ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewVKtoNr.Selected " & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


End Class
