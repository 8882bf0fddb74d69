' Sets up the print margins and prints a dunning letter with an account statement taken from the
' form's list view. The page-setup handler loads the stored margins from Sys6.Dat, shows them in
' the dialog and writes confirmed values back. A print run calls BeginPrint once and then
' PrintPage repeatedly. These calls share the page counter SZ and the next-row index HDruZ2, which
' PrintPage keeps between pages so the row list can resume. Each page repeats the sender block,
' address, heading, column titles and the list's first row. The payment request, reminder text and
' greeting follow only after the last rows are printed and the footer still fits.
Partial Class H5PMahn
    Inherits System.Windows.Forms.Form

#Region "Seite einrichten"
    Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        ' Opens Sys6.Dat and reads its first record, which fills the HSysDruRand margin fields;
        ' the file stays open until the end of this handler, whether or not the dialog is
        ' confirmed.
        SubSys6Open()                           '.. H5PALLG2 - Sys6.Dat öffnen
        SubSys6GetH()                           '.. H5PALLG2 - Satz 1 aus Sys6.Dat einlesen
        PageSetupDialog1.Document = PrintDocument1
        PageSetupDialog1.AllowOrientation = False '..ob Optionen bei SeiteEinrichten aktiviert oder deaktiviert sind
        PageSetupDialog1.AllowMargins = True
        PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False
        PageSetupDialog1.EnableMetric = True
        ' The stored margins are millimetres, but Margins counts hundredths of an inch, so each is
        ' multiplied by 100 / 25.4; for example 20 mm gives 78.74, stored as 79 because Margins
        ' holds integers.
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748 '..zwischengespeicherte Randwerte übernehmen
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748
        ' The dialog returns hundredths of an inch; multiplying by 0.254 turns them back into
        ' millimetres (79 × 0.254 = 20.066, stored as 20) before each value is copied into its
        ' field and saved.
        If PageSetupDialog1.ShowDialog = DialogResult.OK Then       '..Randwerte in die Sys6.Dat ablegen
            PageSetupDialog1.PageSettings.Margins.Left = PageSetupDialog1.PageSettings.Margins.Left * 0.254
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left
            PageSetupDialog1.PageSettings.Margins.Right = PageSetupDialog1.PageSettings.Margins.Right * 0.254
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right
            PageSetupDialog1.PageSettings.Margins.Bottom = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom
            PageSetupDialog1.PageSettings.Margins.Top = PageSetupDialog1.PageSettings.Margins.Top * 0.254
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top
            ' Only a confirmed dialog writes the record back; on cancel the file is just closed
            ' below.
            SubSys6PutH()           'H5PALLG2 - Sys6.Dat schreiben
        End If
        FileClose(DNr6Sys)
    End Sub
#End Region

#Region "Druck - Steuerung "
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Resets the page number for a new run; PrintPage raises SZ at the start of every page and
        ' prints the salutation only while it is 1.
        SZ = 0
        ' The row loop starts at 1 because row 0 is printed under the column titles on every page
        ' instead of in the row list.
        HDruZ2 = 1
    End Sub
#End Region

#Region "Druck - PrintPage"
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim SchriftF1, SchriftF2 As Font
        Dim OneNoteHoehe As Single
        ' Thin pen for separator lines, thicker pen for the heading underline and closing line;
        ' both are released in Finally.
        Dim StiftD3 As New Pen(Color.Black, 0.3), StiftD4 As New Pen(Color.Black, 0.4)

        ' Five lines counted into the footer reserve for the greeting and the two signature lines.
        Const Zeile5Rand As Integer = 5                     'Anzahl der Folgezeilen unten bis Blattende

        Try
20:         If ListViewKontoauszug.Items.Count = 0 Then
                ' With no rows the page stays empty and HasMorePages stays False, so the run ends
                ' after this call.
                MsgBox("Keine Zeilen zum Druck vorhanden !" & vbCrLf & _
                        "Klicken Sie auf >Anzeige neu< !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information + _
                        MsgBoxStyle.ApplicationModal, HProgBez)
                ' Leaving inside Try still runs Finally; the fonts are not created yet, which is
                ' why Finally checks them for Nothing.
                Exit Sub
            End If
            PrintDocument1.DefaultPageSettings.Landscape = False            'Hochformat
            HDruckenLandscape = False
            ' Must run before the footer reserve is computed, because OneNoteHoehe is multiplied
            ' by HDruZeilenhoehe further down.
            SubDruVorbereitung()                'H5PALLG2 - unter anderem Bestimmung der Zeilenhöhe in HDruZeilenhoehe in Abhängigkeit von der gewählten Schriftart und -Grösse
            ' From here all coordinates, widths and line heights are millimetres; the fixed right
            ' column at x = 110 is 110 mm.
            e.Graphics.PageUnit = Drawing.GraphicsUnit.Millimeter
            HDruLVWeite = 0
            HDruFeldWeite = 0

            ' Sums the widths of columns 0 through Count − 5; the printed field widths are scaled
            ' against this sum.
            For Z1 = 0 To ListViewKontoauszug.Columns.Count - 5
                HDruLVWeite = HDruLVWeite + ListViewKontoauszug.Columns.Item(Z1).Width  'Gesamtbreite der Spalten ermitteln
            Next Z1
            ' OneNoteHoehe first counts footer lines and is then turned into millimetres. The base
            ' of 5 covers the steps through the account holder line. Example: all five text lines
            ' plus a fee gives 5 + 1 + 4 + 2 + 5 = 17 lines, which at a 4 mm line height is 68 mm.
            OneNoteHoehe = 5
            '-----------------------------------------------------------------------------------
            'Test, ob Mahntext über mehr als eine Zeile geht (Standard: eine Zeile zu 5mm)
            If Microsoft.VisualBasic.Left(TxtMahnZ1.Text, 7) <> "evtl. 5" Then OneNoteHoehe = OneNoteHoehe + 1
            ' Each further text line accepted by FunAlphaFeldPruefen adds one line, the same test
            ' that decides later whether the line is printed.
            HZwAlphaFeld = TxtMahnZ2.Text
            If FunAlphaFeldPruefen(HZwAlphaFeld) = True Then
                OneNoteHoehe = OneNoteHoehe + 1
            End If
            HZwAlphaFeld = TxtMahnZ3.Text
            If FunAlphaFeldPruefen(HZwAlphaFeld) = True Then
                OneNoteHoehe = OneNoteHoehe + 1
            End If
            HZwAlphaFeld = TxtMahnZ4.Text
            If FunAlphaFeldPruefen(HZwAlphaFeld) = True Then
                OneNoteHoehe = OneNoteHoehe + 1
            End If
            HZwAlphaFeld = TxtMahnZ5.Text
            If FunAlphaFeldPruefen(HZwAlphaFeld) = True Then
                OneNoteHoehe = OneNoteHoehe + 1
            End If

            ' A dunning fee adds two more lines to the reserve.
            If HEhtMahnGeb > 0 Then
                OneNoteHoehe = OneNoteHoehe + 2
            End If
            ' Restlichen, ohnehin freizuhaltende Fusszeilen aufsummieren
            '-----------------------------------------------------------------------------------
            OneNoteHoehe = OneNoteHoehe + Zeile5Rand
            '   Umwandlung in mm
            OneNoteHoehe = OneNoteHoehe * HDruZeilenhoehe

            ' ** Test auf das Überdrucken einer Kopfzeile **
            SchriftF1 = New Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
            ' Both fonts are copied from labels on Haus6Start: F1 bold for the heading, F2
            ' standard for all other text.
            SchriftF2 = New Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)
            ' The sender block uses the XPos and YPos values held when the page starts; this
            ' method first assigns them at the address block.
            e.Graphics.DrawString(HAnwName1, SchriftF2, Brushes.Black, XPos, YPos)
            ' Sender names go in the left column; place, street, phone and e-mail go in the right
            ' column at 110 mm.
            e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, SchriftF2, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName2, SchriftF2, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwStr, SchriftF2, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName3, SchriftF2, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwTel, SchriftF2, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName4, SchriftF2, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwEMail, SchriftF2, Brushes.Black, 110, YPos)
            ' The optional contact block leaves one blank line and then adds three lines in the
            ' right column.
            If HDruIhrAnsprechJN = True Then
                YPos = YPos + HDruZeilenhoehe * 2
                e.Graphics.DrawString("Ihr Ansprechpartner:", SchriftF2, Brushes.Black, 110, YPos)
                YPos = YPos + HDruZeilenhoehe
                e.Graphics.DrawString(HDruIhrAnsprechZ1, SchriftF2, Brushes.Black, 110, YPos)
                YPos = YPos + HDruZeilenhoehe
                e.Graphics.DrawString(HDruIhrAnsprechZ2, SchriftF2, Brushes.Black, 110, YPos)
                YPos = YPos + HDruZeilenhoehe
                e.Graphics.DrawString(HDruIhrAnsprechZ3, SchriftF2, Brushes.Black, 110, YPos)
            End If
            '-----------------------------------------------------------------------------------
            'Anschriftsfeld
            YPos = YPosAnschrift
            ' The address starts at the fixed YPosAnschrift, however far the sender block went
            ' down.
            XPos = HSysDruRandLinks
            e.Graphics.DrawString(HDruAnschriftLi1, SchriftF2, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HDruAnschriftObjNrRe1, SchriftF2, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HDruAnschriftLi2, SchriftF2, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HDruAnschriftObjStrRe2, SchriftF2, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HDruAnschriftLi3, SchriftF2, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HDruAnschriftObjPLZOrtRe3, SchriftF2, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HDruAnschriftLi4, SchriftF2, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HDruAnschriftEhtNr12LageRe4, SchriftF2, Brushes.Black, 110, YPos)
            '-----------------------------------------------------------------------------------
            'Überschrift
            HTextUeb1 = Trim(TxtMahnMahnUeb.Text)
            ' The heading sits two lines below the last address line, with the date at
            ' XPosDatumSeite on the same line.
            YPos = YPos + 2 * HDruZeilenhoehe
            XPos = HSysDruRandLinks
            e.Graphics.DrawString(HTextUeb1, SchriftF1, Brushes.Black, XPos, YPos)
            XPos = XPosDatumSeite
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, SchriftF2, Brushes.Black, XPos, YPos)
            ' Measured with GenericTypographic so the underline spans only the heading's glyphs,
            ' without the default padding.
            HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, SchriftF1, 0, System.Drawing.StringFormat.GenericTypographic).Width
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftD4, XPos, YPos, XPos + HDruStriWeite, YPos)
            XPos = XPosDatumSeite
            ' The page number is printed on the underline's line at the date position.
            SZ = SZ + 1                             'Seitenzähler erhöhen
            e.Graphics.DrawString("Seite " & SZ, SchriftF2, Brushes.Black, XPos, YPos)
            '-----------------------------------------------------------------------------------
            'Leerzeile  bzw. Anrede auf der ersten Seite schreiben
50:         If SZ = 1 Then
                ' Only the first page gets the salutation, an optional second salutation line and
                ' the intro sentence; each of these steps adds 1 mm extra spacing.
                XPos = HSysDruRandLinks
                YPos = YPos + HDruZeilenhoehe + 1
                e.Graphics.DrawString(HEhtAnrede1, SchriftF2, Brushes.Black, XPos, YPos)
                HZwAlphaFeld = HEhtAnrede2
                If FunAlphaFeldPruefen(HZwAlphaFeld) = True Then
                    XPos = HSysDruRandLinks
                    YPos = YPos + HDruZeilenhoehe + 1
                    e.Graphics.DrawString(HEhtAnrede2, SchriftF2, Brushes.Black, XPos, YPos)
                End If
                XPos = HSysDruRandLinks
                YPos = YPos + HDruZeilenhoehe * 1.5
                e.Graphics.DrawString("Ihr Konto zeigt folgenden Stand:", SchriftF2, Brushes.Black, XPos, YPos)
                YPos = YPos + 1
            Else
                ' Later pages replace that block with two blank lines.
                YPos = YPos + HDruZeilenhoehe * 2
            End If

            '-----------------------------------------------------------------------------------
            'ListView-Titelzeilen-Beschriftung der Felder
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            ' A rule across the full print width HDruBlattWeiteGes above the titles.
            e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos + 1
            ' Columns 1 to 10 are printed, so the list needs at least eleven columns. Each field
            ' width is the column's share of HDruLVWeite applied to HDruBlattWeiteGes: a 120 px
            ' column of an 800 px total on 180 mm gives 27 mm.
            XPos = HSysDruRandLinks
            '.. Spalten-BEZEICHNUNG drucken
300:        For Z1 = 1 To 10

                'Es werden die Bezeichnungen aus der 1.Zeile des ListViews übernommen
                HText1 = ListViewKontoauszug.Columns.Item(Z1).Text  '.. Spaltentext auf die richtige Feldlänge verkürzen
                ' Berechnung der jeweiligen Spaltenbreite auf Grund der anzuzeigenden Breite der Listview-Spalte (HDruLVWeite)
                ' und der realen Breite des Druckbereiches (HDruBlattWeiteGes)
                HDruFeldWeite = ((ListViewKontoauszug.Columns.Item(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)
                ' .. Textausrichtung :
                If ListViewKontoauszug.Columns.Item(Z1).TextAlign = HorizontalAlignment.Right Then
                    ' Right-aligned columns are drawn with Far alignment at the field's right edge
                    ' XPos1, so their text ends there; the others start at XPos.
                    SF = New StringFormat With {.Alignment = StringAlignment.Far}
                    'Berechnung der neuen XPosition (Ende des Feldes):
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos1, YPos, SF)        'Druck des Feldinhaltes
                Else
                    SF = New StringFormat With {.Alignment = StringAlignment.Near}
                    e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos, YPos, SF)        'Druck des Feldinhaltes
                End If
                ' XPos advances by the scaled width whatever the text length; DrawString at a
                ' point does not clip text to its field.
                XPos = XPos + HDruFeldWeite
            Next
            YPos = YPos + HDruZeilenhoehe
            ' Row 0 of the list is printed under the titles on every page, with the same column
            ' scaling and alignment.
            XPos = HSysDruRandLinks
            '-----------------------------------------------------------------------------------
            'ListView-Feldbezeichnung" "Druck der Feldinhalte
            LVItemKontoauszug = ListViewKontoauszug.Items.Item(0)
130:        For Z1 = 1 To 10
                'Es werden die Bezeichnungen aus der 1.Zeile des ListViews übernommen
133:            HText1 = LVItemKontoauszug.SubItems.Item(Z1).Text
                ' Berechnung der .. Spaltenbreite auf Grund der anzuzeigenden Breite der
                ' Listview-Spalte (HDruLVWeite) zur realen Breite des Druckbereiches (HDruBlattWeiteGes)
135:            HDruFeldWeite = ((ListViewKontoauszug.Columns.Item(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)
                ' .. Textausrichtung :
                If ListViewKontoauszug.Columns.Item(Z1).TextAlign = HorizontalAlignment.Right Then
                    SF = New StringFormat With {.Alignment = StringAlignment.Far}
                    'Berechnung der neuen XPosition (Ende des Feldes):
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos1, YPos, SF)        'Druck des Feldinhaltes
                Else
                    SF = New StringFormat With {.Alignment = StringAlignment.Near}
                    e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos, YPos, SF)        'Druck des Feldinhaltes
                End If
                XPos = XPos + HDruFeldWeite
            Next
            '-----------------------------------------------------------------------------------
            'Endlinie
140:        XPos = HSysDruRandLinks
            ' The rule is drawn one line below row 0, and YPos then returns to row 0 plus 0.5 mm.
            ' The first loop step therefore puts the next row just under the rule.
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos - HDruZeilenhoehe
            YPos = YPos + 0.5
            '-----------------------------------------------------------------------------------
            'Zeilenschleife
150:        For HDruZ1 = HDruZ2 To ListViewKontoauszug.Items.Count - 1
                ' YPos advances before the page check, so a row that would start below
                ' HDruBlattHoeheGes is not drawn on this page.
                YPos = YPos + HDruZeilenhoehe                               'Y-Position in Z-hoehe um eine Zeile anheben
                'Zeilenende erreicht ?
                If YPos > HDruBlattHoeheGes Then        'Ist die Zeilenhöhe grösser als die Höhe der Druckseite ?
                    ' The row that did not fit is kept in HDruZ2 and becomes the first row of the
                    ' next page; leaving here skips the footer for now.
                    e.HasMorePages = True
                    HDruZ2 = HDruZ1
                    Exit Sub
                End If
220:            XPos = HSysDruRandLinks
                LVItemKontoauszug = ListViewKontoauszug.Items.Item(HDruZ1)  'Nächste Aktive Zeile feststellen
                ' Rows coloured WhiteSmoke get a separator rule at their top and move down 0.5 mm;
                ' these shifts add up over the page.
                If LVItemKontoauszug.BackColor = Color.WhiteSmoke Then      'Wenn die Zeile weiss ist, eine Linie von oben
                    XPos = HSysDruRandLinks
                    e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                    YPos = YPos + 0.5
                End If
                '-----------------------------------------------------------------------------------
                'Feldinhalte
230:            For Z1 = 1 To 10
                    ' Uses the same columns 1 to 10 and the same scaling as the titles, so each
                    ' row needs at least eleven subitems.
                    HText1 = LVItemKontoauszug.SubItems.Item(Z1).Text
                    HDruFeldWeite = ((ListViewKontoauszug.Columns.Item(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)
                    If ListViewKontoauszug.Columns.Item(Z1).TextAlign = HorizontalAlignment.Right Then
                        SF = New StringFormat With {.Alignment = StringAlignment.Far}           'Berechnung der neuen XPosition (Ende des Feldes):
                        XPos1 = XPos + HDruFeldWeite
                        e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos1, YPos, SF)        'Druck des Feldinhaltes
                    Else
                        SF = New StringFormat With {.Alignment = StringAlignment.Near}
                        e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos, YPos, SF)        'Druck des Feldinhaltes
                    End If
                    XPos = XPos + HDruFeldWeite
                Next Z1
            Next HDruZ1

            '-----------------------------------------------------------------------------------
            'Endlinie
            XPos = HSysDruRandLinks
            ' A thick closing rule one line below the last printed row.
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftD4, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos + 1
            '-----------------------------------------------------------------------------------
            'Pos: Zahlung auf das Konto

            HBK = CboMahnBanken.SelectedIndex + 1
            ' HBK is set to the selected bank combo index plus one before SubBkAkt16Teil4 runs;
            ' the HGewBk fields it fills are printed below.
            SubBkAkt16Teil4()               'H5PALLG2 - Standardbank-Felder übernehmen
            ' The footer is printed only if the OneNoteHoehe reserve still fits below YPos;
            ' otherwise the next page carries it after its header part.
            If YPos + OneNoteHoehe < HDruBlattHoeheGes Then
                HNumD = HGesSaldo
                XPos = HSysDruRandLinks
                YPos = YPos + HDruZeilenhoehe
                ' The amount is HGesSaldo formatted by FunNumDru72. The due date is the first ten
                ' characters of the picker value's string form, which is the date part when the
                ' date is written as two-digit day, two-digit month and four-digit year.
                HText1 = "Überweisen Sie bitte den Betrag von EUR  " & _
                          FunNumDru72(HNumD) & "bis zum " & Microsoft.VisualBasic.Left(CStr(DTPMahnZahlDat.Value), 10) & " auf das Konto:"
                e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos, YPos)
                HText1 = Trim(HGewBkBez)
                YPos = YPos + HDruZeilenhoehe
                e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos, YPos)
                HText1 = "IBAN " & Trim(HGewBkIBAN) & "     " & "BIC " & HGewBkBIC
                YPos = YPos + HDruZeilenhoehe
                e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos, YPos)
                YPos = YPos + HDruZeilenhoehe
                HText1 = "Kontoinhaber: " & HGewBkKtoInh
                e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos, YPos)
                YPos = YPos + HDruZeilenhoehe

                ' **Mahntextzeilen**

                If Microsoft.VisualBasic.Left(TxtMahnZ1.Text, 7) <> "evtl. 5" Then
                    ' These conditions match the ones used for the reserve count, so the printed
                    ' text lines stay within the reserved space.
                    YPos = YPos + HDruZeilenhoehe
                    HText1 = TxtMahnZ1.Text
                    e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos, YPos)
                End If
                HZwAlphaFeld = TxtMahnZ2.Text
                If FunAlphaFeldPruefen(HZwAlphaFeld) = True Then
                    YPos = YPos + HDruZeilenhoehe
                    HText1 = TxtMahnZ2.Text
                    e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos, YPos)
                End If
                HZwAlphaFeld = TxtMahnZ3.Text
                If FunAlphaFeldPruefen(HZwAlphaFeld) = True Then
                    YPos = YPos + HDruZeilenhoehe
                    HText1 = TxtMahnZ3.Text
                    e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos, YPos)
                End If
                HZwAlphaFeld = TxtMahnZ4.Text
                If FunAlphaFeldPruefen(HZwAlphaFeld) = True Then
                    YPos = YPos + HDruZeilenhoehe
                    HText1 = TxtMahnZ4.Text
                    e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos, YPos)
                End If
                HZwAlphaFeld = TxtMahnZ5.Text
                If FunAlphaFeldPruefen(HZwAlphaFeld) = True Then
                    YPos = YPos + HDruZeilenhoehe
                    HText1 = TxtMahnZ5.Text
                    e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos, YPos)
                End If
                'Gruß-Text
                YPos = YPos + HDruZeilenhoehe * 2
                ' The greeting comes two lines down, followed by the sender names as the
                ' signature.
                HText1 = "Mit freundlichen Grüßen"
                e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos, YPos)
                YPos = YPos + HDruZeilenhoehe * 2
                HText1 = HAnwName1
                e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos, YPos)
                YPos = YPos + HDruZeilenhoehe
                HText1 = HAnwName2
                e.Graphics.DrawString(HText1, SchriftF2, Brushes.Black, XPos, YPos)

                '-----------------------------------------------------------------------------------
                'DruZeile-2-Reset
                HDruZ2 = 0
            Else
                ' A completed row loop leaves HDruZ1 at the row count; for 30 rows it is 30. The
                ' next page's loop from 30 to 29 then prints no rows and goes straight to the
                ' footer. On the printed branch HDruZ2 was reset and HasMorePages stays False,
                ' which ends the run.
                e.HasMorePages = True                   'wenn gesamte Belegung nicht auf ein Blatt passt
                HDruZ2 = HDruZ1                         'Übernahme der HDruZ1-Nummer i.d. Z2-Variante
            End If
        Catch ex As Exception
            ' Err.Erl gives the most recent numeric line label passed (20, 50, 300, 130 and so
            ' on), which narrows down where in the method the error came from.
            HSubFehlerText1 = "Fehler in der Routine " & Name & _
                  ".PrintDocument1.PrintPage !" & vbCrLf & _
                  "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()                          'H5PALLG - FehlermeldungText aufsetzen + Fehlermeldung anzeigen
            ' Closes every file opened with FileOpen, then End terminates the application.
            FileClose()
            End
        Finally
            ' The fonts can still be Nothing if the method left before creating them.
            If SchriftF1 IsNot Nothing Then SchriftF1.Dispose()
            If SchriftF2 IsNot Nothing Then SchriftF2.Dispose()
            StiftD3.Dispose()
            StiftD4.Dispose()
        End Try
    End Sub
#End Region

End Class
