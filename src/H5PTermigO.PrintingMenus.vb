' Handles page setup, printing of the list view and menu navigation for this form, keeping its
' shared print state in fields of H5PKonst. Page setup reads the stored print margins through
' H5PALLG2 before showing the dialog and writes them back only when the dialog is confirmed.
' BeginPrint resets the page number and the row pointer. PrintPage then draws one page per call:
' the sender block, the title, the column captions and then rows starting at HDruZ2 until the page
' is full, saving where the next page must resume. Menu handlers close all open files, close this
' form and show the chosen form, and several of them first refuse to go on while
' Haus6Start.ListViewObjNr has no entries.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing

Partial Friend Class H5PTermigO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The margins are kept in sub system file 6, so the file is opened and read first. After that,
    ''' HSysDruRandLinks and the other margin fields hold the stored millimetre values before the
    ''' dialog is filled.
    ''' </summary>
    Private Sub SeiteEinrichten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        H5PALLG2.SubSys6Open()                                                                    'Sub System Datei Nr. 6 öffnen
        H5PALLG2.SubSys6GetH()                                                                    'Records aus Sub System Datei Nr. 6 holen
        '*** Ab hier Seite einrichten, da Randeinstellungen mit in der Datei Sub System Nr. 6 gespeichert werden
        PageSetupDialog1.Document = PrintDocument1                            'Seite einrichten öffnen
        PageSetupDialog1.AllowOrientation = False                             'Kein Papierausrichtung (Hoch/Quer) anzeigen
        PageSetupDialog1.AllowMargins = True                                  'Einstellung Papierränder ermöglichen
        PageSetupDialog1.AllowPaper = True                                    'Größeneinstellung anzeigen
        PageSetupDialog1.AllowPrinter = False                                 'Drucker auswählen nicht einblenden
        PageSetupDialog1.EnableMetric = True                                  'Metric einstellbar
        ' The stored margins are in millimetres, but PageSettings margins are in hundredths of an
        ' inch, and 3.937007874015748 is 100 / 25.4. Example: a 20 mm margin gives 20 * 3.937 =
        ' 78.74, which CInt rounds to 79.
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = CInt(H5PKonst.HSysDruRandLinks * 3.937007874015748)    'Margins bei mm Angabe in Inch umrechnen (1 Inch = 25,4 mm)
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = CInt(H5PKonst.HSysDruRandRechts * 3.937007874015748)  'Margins bei mm Angabe in Inch umrechnen (1 Inch = 25,4 mm)
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = CInt(H5PKonst.HSysDruRandUnten * 3.937007874015748)  'Margins bei mm Angabe in Inch umrechnen (1 Inch = 25,4 mm)
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = CInt(H5PKonst.HSysDruRandOben * 3.937007874015748)  'Margins bei mm Angabe in Inch umrechnen (1 Inch = 25,4 mm)
        ' Only a confirmed dialog converts and saves the margins. On Cancel the file keeps its old
        ' values.
        If PageSetupDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Multiplying by 0.254 reverses the factor, so 79 * 0.254 = 20.066, which CInt rounds
            ' back to 20 mm. The millimetre value is written into the margin first and then copied
            ' into the H5PKonst field.
            PageSetupDialog1.PageSettings.Margins.Left = CInt(PageSetupDialog1.PageSettings.Margins.Left * 0.254)          'Margins wieder umrechnen Inch in mm speichern
            H5PKonst.HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left
            PageSetupDialog1.PageSettings.Margins.Right = CInt(PageSetupDialog1.PageSettings.Margins.Right * 0.254)        'Margins wieder umrechnen Inch in mm speichern
            H5PKonst.HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right
            PageSetupDialog1.PageSettings.Margins.Bottom = CInt(PageSetupDialog1.PageSettings.Margins.Bottom * 0.254)      'Margins wieder umrechnen Inch in mm speichern
            H5PKonst.HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom
            PageSetupDialog1.PageSettings.Margins.Top = CInt(PageSetupDialog1.PageSettings.Margins.Top * 0.254)      'Margins wieder umrechnen Inch in mm speichern
            H5PKonst.HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top
            ' The converted millimetre margins are written back to sub system file 6, so the next
            ' page setup and the next print start from them.
            H5PALLG2.SubSys6PutH()                                                                'Records in der Sub System Datei schreiben
        End If
        ' Runs whether or not the dialog was confirmed, closing file number DNr6Sys after the read
        ' at the top of the method.
        FileClose(H5PKonst.DNr6Sys)
    End Sub

    ''' <summary>
    ''' Runs once per print job before the first PrintPage. Resetting SZ starts the page count at 1,
    ''' and resetting HDruZ2 makes row printing start again at row 0 instead of where an earlier job
    ''' stopped.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        H5PKonst.SZ = 0                                                 'Seitennummer auf null setzen
        H5PKonst.HDruZ2 = 0                                             'Programübergreifenden Zeiger auf Null setzen
    End Sub

    ''' <summary>
    ''' Called again for each page for as long as HasMorePages is set. Every call redraws the sender
    ''' block, title, date, page number and column captions, and then continues the rows from
    ''' HDruZ2.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
500:
            '*** Wenn im Liste der angezeigten Obiekte keine Records vorhanden sind
            If ListViewAnzeige.Items.Count = 0 Then
                ' With no rows the method returns without drawing and without setting
                ' HasMorePages, so no further pages are requested.
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                Exit Sub
            End If
            If RadioTermigO.Checked = True Then                                                        'Nur Mieter anzeigen, bei denen Mietende größer ist als aEnde Datum
                ' The title is the selected radio button's caption followed by the first 10
                ' characters of the matching date picker's value, converted to text under Option
                ' Strict Off.
                H5PKonst.HTextUeb1 = RadioTermigO.Text & Microsoft.VisualBasic.Left(DTPTermigOBis.Value, 10)
            Else
                H5PKonst.HTextUeb1 = RadioTermiaO.Text & Microsoft.VisualBasic.Left(DTPTermiaOBis.Value, 10)
            End If
            ' Portrait is forced on every page, and HDruckenLandscape is cleared so the shared
            ' flag agrees with it.
            PrintDocument1.DefaultPageSettings.Landscape = False                                       'Auf Hochformat umschalten
            H5PKonst.HDruckenLandscape = False                                                         'Falls H5PFeJournal schon einmal aufgerufen wurde = Landscape=True dann auf Hochformat umschalten
            H5PALLG2.SubDruVorbereitung()                                                              'Sub für Vorbereitung auf den Druck aufrufen
            ' From here on, every coordinate is in millimetres: margins, line height, the fixed
            ' 110 column and the pen widths.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter                                              '*** Notwendig, da sonst die Darstellung der Breite verschwommen sein kann. 
            '*** 1. Vorbereitung der Ausgabe aller Felder die ein Header sind.
            H5PKonst.HDruLVWeite = 0                                                                   'Gesamtbreite aller Felder + Bindestriche im ListViewAnzeige
            H5PKonst.HDruFeldWeite = 0                                                                 'Breite eines Feldes +  1 für leerzeichen
            Dim H5Liegtbold As System.Drawing.Font                                                     'Schrift fett
            Dim H5LiegtStandard As System.Drawing.Font                                                 'Schrift Standard
            ' Adds up the pixel widths of all list view columns, including column 0, which is
            ' never printed. The total is the denominator for the proportional print widths below.
            For H5PKonst.Z1 = 0 To ListViewAnzeige.Columns.Count - 1 Step 1
                H5PKonst.HDruLVWeite = H5PKonst.HDruLVWeite + ListViewAnzeige.Columns.Item(H5PKonst.Z1).Width
            Next
            ' The print fonts are copied from labels on Haus6Start, so the printed look follows
            ' those labels. Both fonts and both pens are disposed on either exit path, the page
            ' break or the normal end.
            H5Liegtbold = New System.Drawing.Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
            H5LiegtStandard = New System.Drawing.Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)
            Dim StiftD3 As New Pen(Color.Black, 0.3), StiftD4 As New Pen(Color.Black, 0.4)
            ' The sender block has two columns: name lines at XPos and address, phone and email at
            ' a fixed 110 mm. Each pair advances YPos by one line height.
            e.Graphics.DrawString(H5PKonst.HAnwName1, H5LiegtStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)   'Schreiben H_AnwName
            e.Graphics.DrawString(H5PKonst.HAnwPLZ & " " & H5PKonst.HAnwOrt, H5LiegtStandard, Brushes.Black, 110, H5PKonst.YPos)   'Schreiben H_AnwName
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwName2, H5LiegtStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)   'Schreiben H_AnwName
            e.Graphics.DrawString(H5PKonst.HAnwStr, H5LiegtStandard, Brushes.Black, 110, H5PKonst.YPos)   'Schreiben H_AnwName
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwName3, H5LiegtStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)   'Schreiben H_AnwName
            e.Graphics.DrawString(H5PKonst.HAnwTel, H5LiegtStandard, Brushes.Black, 110, H5PKonst.YPos)   'Schreiben H_AnwName
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwName4, H5LiegtStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)   'Schreiben H_AnwName
            e.Graphics.DrawString(H5PKonst.HAnwEMail, H5LiegtStandard, Brushes.Black, 110, H5PKonst.YPos)   'Schreiben H_AnwName
            ' After the four sender lines, three line heights are added, leaving blank space
            ' before the title.
            H5PKonst.YPos = H5PKonst.YPos + (H5PKonst.HDruZeilenhoehe * 3)   'Eine Leerzeile nähcste Druckposition
            '*** a) Schreiben Überschrift
            H5PKonst.XPos = CLng(H5PKonst.XPosDatumSeite + H5PKonst.HSysDruRandLinks - e.Graphics.MeasureString(H5PKonst.HTextUeb1, H5Liegtbold, 0, StringFormat.GenericTypographic).Width) \ 2   'Zentrieren der Überschrift.
            ' XPos1 keeps the title's start so the underline at the next line break begins under
            ' the title.
            H5PKonst.XPos1 = H5PKonst.XPos
            e.Graphics.DrawString(H5PKonst.HTextUeb1, H5Liegtbold, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.XPosDatumSeite
            e.Graphics.DrawString(H5PKonst.HTagesDatumTTMMJJJJ, H5LiegtStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            ' The width is measured again with the same font and GenericTypographic format as for
            ' centring, so the underline is exactly as long as the title.
            H5PKonst.HDruStriWeite = e.Graphics.MeasureString(H5PKonst.HTextUeb1, H5Liegtbold, 0, StringFormat.GenericTypographic).Width    'Breite der Überschrift
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawLine(StiftD4, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.XPos1 + H5PKonst.HDruStriWeite, H5PKonst.YPos)  'Untere Linie zur Kasten schließen.
            H5PKonst.XPos = H5PKonst.XPosDatumSeite                                               'Seitenzahl ganz rechts drucken
            ' SZ goes up once per PrintPage call. It is only reset in BeginPrint, so pages are
            ' numbered across the whole job.
            H5PKonst.SZ = H5PKonst.SZ + 1
            e.Graphics.DrawString("Seite " & H5PKonst.SZ, H5LiegtStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.XPos = H5PKonst.HSysDruRandLinks                                             'Startpunkte zum Kasten zeichnen setzen
            H5PKonst.YPos = H5PKonst.YPos + (H5PKonst.HDruZeilenhoehe * 2)
            ' A rule across the full printable width HDruBlattWeiteGes, starting at the left
            ' margin, opens the caption box.
            e.Graphics.DrawLine(StiftD3, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)    'Untere Linie zu Textbox schließen.
            H5PKonst.YPos = H5PKonst.YPos + 0.5                                                   'Texthöhe 0,5 mm dazu zählen, dann so wie in der Textbox
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks                                             'Startpunkte zum Kasten zeichnen setzen
            'Beschriftung drucken
            For H5PKonst.Z1 = 1 To 5             'Beschriftung aller Felder im Listview drucken    
                H5PKonst.HText1 = ListViewAnzeige.Columns(H5PKonst.Z1).Text
                ' Gives each column its share of the printable width: pixel width / total pixel
                ' width * HDruBlattWeiteGes. Example: a 100 px column out of 550 px with 180 mm
                ' printable width gives 10000 / 550 * 1.8 = 32.7 mm.
                H5PKonst.HDruFeldWeite = CInt(ListViewAnzeige.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)    'Prozentanzeil ausrechnen wieweit Feld vom Gesamthtml entfernt liegt
                'Abfragen ob der Text des Feldes rechts oder links ausgerichtet ist
                If ListViewAnzeige.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                    'Wenn Text rechts drucken soll
                    H5PKonst.SF = New StringFormat() With {.Alignment = StringAlignment.Far}
                    ' Right-aligned columns are drawn with Far alignment at the field's right
                    ' edge, so the text ends there rather than starting there.
                    H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                    e.Graphics.DrawString(H5PKonst.HText1, H5LiegtStandard, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                Else
                    H5PKonst.SF = New StringFormat() With {.Alignment = StringAlignment.Near}
                    e.Graphics.DrawString(H5PKonst.HText1, H5LiegtStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                End If
                ' A new StringFormat is created for each column and disposed straight after its
                ' single DrawString.
                H5PKonst.SF.Dispose()
                H5PKonst.XPos = H5PKonst.XPos + H5PKonst.HDruFeldWeite             'Aktuallisieren aktuelle Zeile
                ' A 1 mm gap is added after every column on top of its proportional width.
                H5PKonst.XPos = H5PKonst.XPos + 1                                  'Abstand zwischen Spalten einhalten
            Next
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks                                             'Startpunkte zum Kasten zeichnen setzen
            H5PKonst.YPos = H5PKonst.YPos + (H5PKonst.HDruZeilenhoehe)
            ' This rule closes the caption box one line height below the captions.
            e.Graphics.DrawLine(StiftD3, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)    'Untere Linie zu Textbox schließen.
            'Hier Wert abziehen, damit vernünftiges Cursorergebnis erzielt wird.
            H5PKonst.YPos = H5PKonst.YPos - (H5PKonst.HDruZeilenhoehe)
            H5PKonst.YPos = H5PKonst.YPos + 0.5                                                   'Texthöhe 0,5 mm dazu zählen, dann so wie in der Textbox
            '*** 3. Verarbeiten der im Listview angezeigten Records und Zeile für Zeile des Listview drucken

510:
            ' HDruZ2 is 0 on the first page and the first unprinted row on later pages. HDruZ1 and
            ' HDruZ2 live on H5PKonst, so they persist between PrintPage calls.
            For H5PKonst.HDruZ1 = H5PKonst.HDruZ2 To ListViewAnzeige.Items.Count - 1   'Zeilenweise drucken
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe                          'Zeilendurchschuss
                ' If this row would pass the printable height less one line, the page is ended
                ' before drawing it. That row index is stored in HDruZ2 so the next page starts
                ' with it.
                If H5PKonst.YPos > (H5PKonst.HDruBlattHoeheGes - H5PKonst.HDruZeilenhoehe) Then    'Seitenumbruch
                    ' Setting HasMorePages makes the printing system call PrintPage again for
                    ' another page.
                    e.HasMorePages = True
                    H5PKonst.HDruZ2 = H5PKonst.HDruZ1
                    ' This exit skips the disposal at the end of the Try block, so the fonts and
                    ' pens are released here as well.
                    H5Liegtbold.Dispose() : H5LiegtStandard.Dispose() : StiftD3.Dispose() : StiftD4.Dispose()
                    Return
                End If
                LVItemAnzeige = ListViewAnzeige.Items.Item(H5PKonst.HDruZ1)                    'Jede untergeordnete Zeilenobjekt halten
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks                                         'Startpunkt Links setzen
530:
                For H5PKonst.Z1 = 1 To 5
                    H5PKonst.HText1 = LVItemAnzeige.SubItems(H5PKonst.Z1).Text
                    ' Column 2 is cut to 20 characters so long text stays inside its printed
                    ' field.
                    If H5PKonst.Z1 = 2 And Len(H5PKonst.HText1) > 20 Then
                        H5PKonst.HText1 = Microsoft.VisualBasic.Left(H5PKonst.HText1, 20)
                    End If
                    ' Uses the same width formula as the captions, so each row's values line up
                    ' under their captions.
                    H5PKonst.HDruFeldWeite = CInt(ListViewAnzeige.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)    'Prozentanzeil ausrechnen wieweit Feld vom Gesamthtml entfernt liegt
                    'Abfragen ob der Text des Feldes rechts oder links ausgerichtet ist

                    If ListViewAnzeige.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                        'Wenn Text rechts drucken soll
                        H5PKonst.SF = New StringFormat() With {.Alignment = StringAlignment.Far}
                        H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                        e.Graphics.DrawString(H5PKonst.HText1, H5LiegtStandard, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                    Else
                        H5PKonst.SF = New StringFormat() With {.Alignment = StringAlignment.Near}
                        e.Graphics.DrawString(H5PKonst.HText1, H5LiegtStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                    End If
                    H5PKonst.SF.Dispose()
                    H5PKonst.XPos = H5PKonst.XPos + H5PKonst.HDruFeldWeite             'Aktuallisieren aktuelle Zeile
                    H5PKonst.XPos = H5PKonst.XPos + 1                                  'Abstand zwischen Spalten einhalten
                Next
            Next
            ' Reached only after the last row is drawn. HasMorePages stays false, which ends the
            ' job, and HDruZ2 is left as it is until the next BeginPrint.
            H5Liegtbold.Dispose() : H5LiegtStandard.Dispose() : StiftD3.Dispose() : StiftD4.Dispose()

        Catch exc As Exception
            ' Err.Erl gives the last numbered label passed (500, 510 or 530), which shows roughly
            ' where the error happened. After the message, all files are closed and End stops the
            ' whole application.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1PrintPage!" & vbCrLf & _
                   "Fehlerzeile = " & Err.Erl
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    '****************************** Menu Stammdaten *********************************************
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        ' Every navigation entry follows this order: close all open files, close this form, then
        ' show the target form.
        FileClose()
        Me.Close()
        H5PObj1.Show()
    End Sub

    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        FileClose()
        Me.Close()
        H5PVKto1.Show()
    End Sub

    Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click
        ' Opening the flat-unit master data needs at least one entry in Haus6Start.ListViewObjNr.
        ' Otherwise the message points the user to entering a house first, and this form stays
        ' open.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PEht1.Show()
    End Sub

    Private Sub MnuStAnw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        H5PAnw.Show()
    End Sub

    ''' <summary>
    ''' Guarded the same way as the flat-unit entry before closing and switching forms.
    ''' </summary>
    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PAnzSt.Show()
    End Sub

    Public Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
        ' This is the entry for the form already open, so it only shows a message and leaves files
        ' and forms alone.
        MsgBox("Sie befinden sich bereits im Programm :" & vbCrLf & H5PKonst.HProgBez, MsgBoxStyle.Information, H5PKonst.HProgBez)
    End Sub

    ''' <summary>
    ''' Guarded the same way: with no entry in Haus6Start.ListViewObjNr the form stays open.
    ''' </summary>
    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PWordgO.Show()
    End Sub

    '*****************************************  Menu Buchungen *************************************************
    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click
111:
        ' The top-level bookings menu only runs the house check. A failure here shows the error
        ' message, closes all files and ends the application.
        Try
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                Exit Sub
            End If

        Catch exc As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuBuch !" & vbCrLf & _
                   "Fehlerzeile = " & Err.Erl
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' The booking sub-entries switch forms without checking Haus6Start.ListViewObjNr.
    ''' </summary>
    Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click
        FileClose()
        Me.Close()
        H5PSolla.Show()
    End Sub

    Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click
        FileClose()
        Me.Close()
        H5PSollO.Show()
    End Sub
    ''' <summary>
    ''' Follows the same close-files, close-form, show-form order as the other booking entries.
    ''' </summary>
    Public Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
        FileClose()
        Me.Close()
        H5PSollm.Show()
    End Sub
    Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Me.Close()
        H5PZahl.Show()
    End Sub
    ''' <summary>
    ''' Same switch order. It leads to the booking deletion form.
    ''' </summary>
    Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Me.Close()
        H5PBuLoe.Show()
    End Sub

    '*****************************************  Menu Auswertungen *************************************************
    Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
111:
        ' The top-level evaluations menu only runs the house check. Its error text names MnuAus
        ' rather than the form.
        Try
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                Exit Sub
            End If

        Catch exc As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in MnuAus" & vbCrLf & _
                   "Fehlerzeile = " & Err.Erl
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The evaluation sub-entries switch forms without the house check done by the top-level menu.
    ''' </summary>
    Public Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
        FileClose()
        Me.Close()
        H5PJour.Show()
    End Sub

    Public Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click
        FileClose()
        Me.Close()
        H5PEinzM.Show()
    End Sub

    Public Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click
        FileClose()
        Me.Close()
        H5PAusl.Show()
    End Sub

    Public Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click
        FileClose()
        Me.Close()
        H5PKaut.Show()
    End Sub

    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Me.Close()
        H5PObjAu.Show()
    End Sub

    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Me.Close()
        H5PEinUeb.Show()
    End Sub

    Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Me.Close()
        H5PVorSt.Show()
    End Sub

    Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click
        FileClose()
        Me.Close()
        H5PMwSt.Show()
    End Sub

    ''' <summary>
    ''' Same close-files, close-form, show-form order as the other evaluation entries.
    ''' </summary>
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

    ''' <summary>
    ''' Follows the same switch pattern for the last evaluation entry.
    ''' </summary>
    Public Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
        FileClose()
        Me.Close()
        H5PMahn.Show()
    End Sub

    ''' <summary>
    ''' The top-level settlements menu only runs the house check, here without a Try block.
    ''' </summary>
    Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Switches to the settlement form with the same order and no house check of its own.
    ''' </summary>
    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Me.Close()
        H5PManA.Show()
    End Sub

End Class
