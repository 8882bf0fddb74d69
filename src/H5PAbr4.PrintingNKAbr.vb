' Prints a letter in millimetre units whose pages carry a sender and recipient address block, a
' centred heading with date and page number, and then one table copied row by row from a ListView
' on this form, with column widths in proportion to the ListView's. PrintDocumentNKAbr_PrintPage
' is called once per page and keeps its place between calls in shared fields: a Boolean flag per
' table, a saved row index per table, the page counter H5PKonst.SZ and the drawing cursor
' H5PKonst.XPos/YPos. The tables are checked in a fixed order: Hausgeld, NKAbr, Rueck1 to Rueck4,
' IhreEinz, LohnAnt. Each call prints at most one of them, clears that table's flag once its last
' row is out, and lets SubAbr4DruWeiter decide through HDruWeiter whether another page follows.
' DruNeuesSF hands out a fresh StringFormat for every cell and releases the previous one.
Imports System.Math
Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one page per call. When a table runs past HDruBlattHoeheGes it stops at the first
    ''' row that no longer fits, stores that row index in the table's HDruZZ field and returns
    ''' HasMorePages True. The next call then reprints the page head and the table's own heading and
    ''' column titles, and carries on from that row. When a table is finished, HasMorePages comes
    ''' from HDruWeiter, so the next table starts on a new page. Pens and fonts are local and are
    ''' disposed in Finally, including after the early Exit Sub returns.
    ''' </summary>
    Private Sub PrintDocumentNKAbr_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentNKAbr.PrintPage
10:
        ' Pen widths are measured in page units, so once PageUnit is Millimeter these pens draw
        ' 0.3, 0.4 and 0.5 mm lines. The 0.3 pen draws rules under headings and above shaded rows,
        ' the 0.5 pen draws rules below shaded rows, and the 0.4 pen underlines the page title and
        ' the IhreEinz and LohnAnt column headings.
        Dim DruStift03 As New Pen(Color.Black, 0.3F)
        Dim DruStift04 As New Pen(Color.Black, 0.4F)
        Dim DruStift05 As New Pen(Color.Black, 0.5F)
        ' Both fonts start as Nothing so the Finally block can tell whether they were created
        ' before a failure, and disposes them only when they exist.
        Dim DruBriefFontBold As Font = Nothing
        Dim DruBriefFontStandard As Font = Nothing
        Try
            ' AnzElemente1 only decides whether anything is printed at all. For "E" all eight
            ' table flags count, for "M" only NKAbr, IhreEinz and LohnAnt count, and any other
            ' HObjEM value leaves it at 0. The table sections further down test their own flags
            ' without looking at HObjEM.
            Dim AnzElemente1 As Short = 0
            If H5PKonst.HObjEM = "E" Then
                If HDruHausgeldJN Then AnzElemente1 += 1
                If HDruNKAbrJN Then AnzElemente1 += 1
                If HDruRueck1 Then AnzElemente1 += 1
                If HDruRueck2 Then AnzElemente1 += 1
                If HDruRueck3 Then AnzElemente1 += 1
                If HDruRueck4 Then AnzElemente1 += 1
                If HDruIhreEinzJN Then AnzElemente1 += 1
                If HDruLohnAnt Then AnzElemente1 += 1
            End If
            If H5PKonst.HObjEM = "M" Then
                If HDruNKAbrJN Then AnzElemente1 += 1
                If HDruIhreEinzJN Then AnzElemente1 += 1
                If HDruLohnAnt Then AnzElemente1 += 1
            End If

            ' With no counted flag set, the handler returns before drawing anything and reports
            ' that no further page follows.
            If AnzElemente1 = 0 Then
                e.HasMorePages = False
                Exit Sub
            End If

            ' HUebMonateVonBis joins the two period strings held in H5PKonst into " der Monate
            ' <from> bis <to>". The NKAbr heading puts the label text in front of it and the
            ' Hausgeld heading the fixed word. Both headings are rebuilt on every page, so the
            ' current label text and period strings are used each time.
            HUebMonateVonBis = " der Monate " + H5PKonst.HAbrVonAbMoString + " bis " + H5PKonst.HAbrBisAbMoString
            HTextUebNKAbrVonBis = LblListViewNKAbr.Text + HUebMonateVonBis
            HTextUebHausgeldAbrVonBis = "Hausgeldabrechnung" + HUebMonateVonBis

50:
            ' The landscape flag is cleared on every page before SubDruVorbereitung is called.
            H5PKonst.HDruckenLandscape = False

            H5PALLG2.SubDruVorbereitung()

            ' From here on all positions, column widths, line lengths and pen widths are
            ' millimetres. Font sizes stay in points, because the fonts created below carry their
            ' own unit.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter

            ' HDruFeldWeite is recomputed for each column later on, so this reset only gives it a
            ' defined value before any table is drawn.
            H5PKonst.HDruFeldWeite = 0

            ' The fonts are new objects built from the name, size and style of two labels on
            ' Haus6Start. The Finally block can therefore dispose them without touching the fonts
            ' those labels still use.
            DruBriefFontBold = New Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size,
                               Haus6Start.LblDruSchriftFontBold.Font.Style)
            DruBriefFontStandard = New Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size,
                                            Haus6Start.LblDruSchriftFontStandard.Font.Style)
            ' The sender block appears only while HDruBlattkopf is set, and the flag is cleared a
            ' few lines below, so the following pages of the job skip it. The left column is drawn
            ' at H5PKonst.XPos and the right column at a fixed 110 mm, one line height per row.
            ' XPos and YPos are used as H5PKonst holds them at this point.
            If HDruBlattkopf Then
                'Anschrift aus dem anwenderdaten.txt
                ' Namensdaten
                e.Graphics.DrawString(H5PKonst.HAnwName1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                e.Graphics.DrawString(H5PKonst.HAnwPLZ + " " + H5PKonst.HAnwOrt, DruBriefFontStandard, Brushes.Black, 110, H5PKonst.YPos)
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawString(H5PKonst.HAnwName2, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                e.Graphics.DrawString(H5PKonst.HAnwStr, DruBriefFontStandard, Brushes.Black, 110, H5PKonst.YPos)
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawString(H5PKonst.HAnwName3, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                e.Graphics.DrawString(H5PKonst.HAnwTel, DruBriefFontStandard, Brushes.Black, 110, H5PKonst.YPos)
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawString(H5PKonst.HAnwName4, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                e.Graphics.DrawString(H5PKonst.HAnwEMail, DruBriefFontStandard, Brushes.Black, 110, H5PKonst.YPos)
                ' jetzt den evtl. von einem Mitarbeiterkarte geänderten Ansprechspartner
                If RadioAbr4IhrAnsprechDruJ.Checked Then
                    H5PKonst.YPos += 2 * H5PKonst.HDruZeilenhoehe
                    e.Graphics.DrawString("Ihr Ansprechpartner:", DruBriefFontStandard, Brushes.Black, 110, H5PKonst.YPos)
                    H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                    e.Graphics.DrawString(TxtAbr4IhrAnsprechZ1.Text, DruBriefFontStandard, Brushes.Black, 110, H5PKonst.YPos)
                    H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                    e.Graphics.DrawString(TxtAbr4IhrAnsprechZ2.Text, DruBriefFontStandard, Brushes.Black, 110, H5PKonst.YPos)
                    H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                    e.Graphics.DrawString(TxtAbr4IhrAnsprechZ3.Text, DruBriefFontStandard, Brushes.Black, 110, H5PKonst.YPos)
                End If
            End If
            ' After the sender block, YPos jumps to the fixed YPosAnschrift instead of following
            ' on, so the recipient block lands at the same height however many lines the sender
            ' block used. Pages without the sender block start the recipient block 10 mm from the
            ' top.
            If HDruBlattkopf Then
                H5PKonst.YPos = H5PKonst.YPosAnschrift
                HDruBlattkopf = False
            Else
                H5PKonst.YPos = 10
            End If
            ' The recipient block and everything below it are measured from the left print margin
            ' HSysDruRandLinks.
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            'Anschrift aus den Bestandsdaten
            'ObjektNr / Wohnung / Verwalter
            e.Graphics.DrawString(H5PKonst.HDruAnschriftLi1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            e.Graphics.DrawString(H5PKonst.HDruAnschriftObjNrRe1, DruBriefFontStandard, Brushes.Black, 110, H5PKonst.YPos)
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HDruAnschriftLi2, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            e.Graphics.DrawString(H5PKonst.HDruAnschriftObjStrRe2, DruBriefFontStandard, Brushes.Black, 110, H5PKonst.YPos)
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HDruAnschriftLi3, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            e.Graphics.DrawString(H5PKonst.HDruAnschriftObjPLZOrtRe3, DruBriefFontStandard, Brushes.Black, 110, H5PKonst.YPos)
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HDruAnschriftLi4, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            e.Graphics.DrawString(H5PKonst.HDruAnschriftEhtNr12LageRe4, DruBriefFontStandard, Brushes.Black, 110, H5PKonst.YPos)
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HDruAnschriftGesTageRe5, DruBriefFontStandard, Brushes.Black, 110, H5PKonst.YPos)
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HDruAnschriftIhrZeitrRe6, DruBriefFontStandard, Brushes.Black, 110, H5PKonst.YPos)
            ' The invoice number adds one line only when its radio button is checked, which pushes
            ' the title and the table below it one line height further down.
            If RadioAbr4RechNrJ.Checked Then
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawString("Rechnungs-Nr. " + CStr(HRechNr), DruBriefFontStandard, Brushes.Black, 110, H5PKonst.YPos)
            End If

            ' Two line heights of space separate the address block from the page title.
            H5PKonst.YPos += 2 * H5PKonst.HDruZeilenhoehe
            ' Centres the title between HSysDruRandLinks and XPosDatumSeite. The \ operator first
            ' rounds the floating operand to Long and then divides as integers, so x is whole
            ' millimetres. Example: XPosDatumSeite 150, HSysDruRandLinks 20, title 61.4 mm wide:
            ' 170 - 61.4 = 108.6, rounded to 109, and 109 \ 2 = 54.
            ' "E" prints the Hausgeld heading; every other value prints the heading built from
            ' LblListViewNKAbr.
            If H5PKonst.HObjEM = "E" Then
                H5PKonst.HText1 = Trim(HTextUebHausgeldAbrVonBis)
            Else
                H5PKonst.HText1 = Trim(HTextUebNKAbrVonBis)
            End If
            H5PKonst.XPos = (H5PKonst.XPosDatumSeite + H5PKonst.HSysDruRandLinks - e.Graphics.MeasureString(H5PKonst.HText1, DruBriefFontBold, 0, StringFormat.GenericTypographic).Width) \ 2
            ' XPos1 keeps the left edge of the title for the underline drawn below, because XPos
            ' is reused for the date next.
            H5PKonst.XPos1 = H5PKonst.XPos
            e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontBold, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            ' The date sits on the same row as the title, at the right-hand position
            ' XPosDatumSeite.
            H5PKonst.XPos = H5PKonst.XPosDatumSeite
            e.Graphics.DrawString(H5PKonst.HTagesDatumTTMMJJJJ, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            ' The title is measured again with the same font and GenericTypographic format used
            ' for centring, so the underline starting at XPos1 matches the title width. The
            ' underline lies one line height below the title row.
            H5PKonst.HDruStriWeite = e.Graphics.MeasureString(H5PKonst.HText1, DruBriefFontBold, 0, StringFormat.GenericTypographic).Width
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawLine(DruStift04,
                                H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.XPos1 + H5PKonst.HDruStriWeite, H5PKonst.YPos)

            H5PKonst.XPos = H5PKonst.XPosDatumSeite
            ' SZ is increased by one on each printed page before "Seite" is drawn, so the number
            ' shown is one more than the value SZ held when this page began.
            H5PKonst.SZ += 1
            e.Graphics.DrawString("Seite " + CStr(H5PKonst.SZ), DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            ' 2 mm plus one line height plus 0.4 mm below the page-number row, a full-width rule
            ' closes the page head. HDruBlattWeiteGes is both the length of this rule and the
            ' width that table columns are spread over.
            H5PKonst.YPos += 2
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            H5PKonst.YPos += 0.4 'damit die Linie 0,3 unter dem Text steht
            e.Graphics.DrawLine(DruStift03,
                                    H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
            ' A 1 mm gap keeps the table heading clear of the rule.
            H5PKonst.YPos += 1
100:
            ' Each section ends with Exit Sub, so a call prints only the first table whose flag is
            ' still set, in the order Hausgeld, NKAbr, Rueck1 to Rueck4, IhreEinz, LohnAnt. A
            ' table that needs several pages keeps its flag set until its last row has been
            ' printed.
            If HDruHausgeldJN Then
                'ListViewHausgeld
                H5PKonst.HDruLVWeite = 0
                ' The total is taken in ListView width units over every column, column 0 included.
                ' Each column's share of this total is later turned into a share of
                ' HDruBlattWeiteGes.
                For H5PKonst.Z1 = 0 To ListViewHausgeld.Columns.Count - 1
                    H5PKonst.HDruLVWeite += ListViewHausgeld.Columns(H5PKonst.Z1).Width
                Next H5PKonst.Z1
                H5PKonst.HText1 = Trim(LblListViewHausgeld.Text)
                ' The table heading is centred between the left margin and XPosDatumSeite in the
                ' same way as the page title, using the label shown above the ListView.
                H5PKonst.XPos = (H5PKonst.XPosDatumSeite + H5PKonst.HSysDruRandLinks - e.Graphics.MeasureString(H5PKonst.HText1, DruBriefFontBold, 0, StringFormat.GenericTypographic).Width) \ 2
                e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontBold, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                ' A thin full-width rule separates the table heading from the column titles, which
                ' follow 1 mm lower.
                e.Graphics.DrawLine(DruStift03,
                                        H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                H5PKonst.YPos += 1
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                For H5PKonst.Z1 = 0 To ListViewHausgeld.Columns.Count - 1
                    H5PKonst.HText1 = ListViewHausgeld.Columns(H5PKonst.Z1).Text
                    ' Worked example: columns 100, 200 and 100 give HDruLVWeite 400. With
                    ' HDruBlattWeiteGes 180, the first column gets 100 * 100 / 400 * 1.8 = 45 mm,
                    ' and the 0.6 factor below cuts that to 27 mm. Only this Hausgeld table
                    ' applies the factor, so its columns together span 60 percent of the page
                    ' width.
                    H5PKonst.HDruFeldWeite = (ListViewHausgeld.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
                    'Feld ist bereits um knapp 10% zu gross, da 10% für die Spaltentrennlinien enthalten sind
                    'beim Druck erfolgt dies später automatisch, wenn die Strichstärke angegeben wird
                    H5PKonst.HDruFeldWeite = H5PKonst.HDruFeldWeite * 0.6
                    ' A right-aligned column is anchored at the right edge of its field, and Far
                    ' alignment makes the text end there. For example, XPos 20 and a field of 27
                    ' mm give an anchor at 47 mm. Only this table draws its column titles in the
                    ' bold font.
                    If ListViewHausgeld.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                        H5PKonst.SF = DruNeuesSF()
                        H5PKonst.SF.Alignment = StringAlignment.Far
                        H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                        e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontBold, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                    Else
                        H5PKonst.SF = DruNeuesSF()
                        H5PKonst.SF.Alignment = StringAlignment.Near
                        e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontBold, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                    End If
                    ' XPos advances by the field width whatever the alignment, so each column
                    ' starts exactly where the previous field ends.
                    H5PKonst.XPos += H5PKonst.HDruFeldWeite
                Next H5PKonst.Z1
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                ' This rule sits one line height below the column titles and marks the top of the
                ' data rows.
                e.Graphics.DrawLine(DruStift03,
                                    H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                'ListView Druck füllen
                H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe
                ' Together with the line before it, this sets YPos back to the column-title row
                ' plus 0.5 mm. Each row adds one line height before drawing, so the first row
                ' lands 0.5 mm below the rule. Example: titles at 80 mm with 5 mm lines put the
                ' rule at 85, YPos at 80.5 and the first row at 85.5.
                H5PKonst.YPos += 0.5
                ' The loop starts at the row saved by this table's last page break,
                ' HDruZZHausgeld, so a continued table resumes where the previous page stopped.
                For H5PKonst.HDruZ1 = HDruZZHausgeld To ListViewHausgeld.Items.Count - 1
                    H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                    If H5PKonst.YPos > H5PKonst.HDruBlattHoeheGes Then
                        e.HasMorePages = True
                        HDruZZHausgeld = H5PKonst.HDruZ1
                        Exit Sub
                    End If
120:
                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    ' LVItemHausgeld is a form field, so after the loop it still holds the last
                    ' row visited.
                    LVItemHausgeld = ListViewHausgeld.Items(H5PKonst.HDruZ1)
                    ' WhiteSmoke rows get a thin rule along their top edge. The 0.5 mm step that
                    ' follows keeps the text off the rule, and it adds up for every WhiteSmoke row
                    ' on the page.
                    If LVItemHausgeld.BackColor = Color.WhiteSmoke Then
                        H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                        e.Graphics.DrawLine(DruStift03,
                                            H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                        H5PKonst.YPos += 0.5
                    End If
130:
                    For H5PKonst.Z1 = 0 To ListViewHausgeld.Columns.Count - 1
                        H5PKonst.HText1 = LVItemHausgeld.SubItems(H5PKonst.Z1).Text
                        H5PKonst.HDruFeldWeite = (ListViewHausgeld.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
                        'Feld ist bereits um knapp 10% zu gross, da 10% für die Spaltentrennlinien enthalten sind
                        'beim Druck erfolgt dies später automatisch, wenn die Strichstärke angegeben wird
                        H5PKonst.HDruFeldWeite = H5PKonst.HDruFeldWeite * 0.6
142:
                        ' Only column 0 is checked. When the meter radio button is checked, a row
                        ' whose first cell starts with "Zählerbez" is drawn one line height lower,
                        ' leaving an empty line above it. The shift carries over to all later rows
                        ' on the page.
                        If H5PKonst.Z1 = 0 Then
                            H5PKonst.HText2 = Microsoft.VisualBasic.Left(H5PKonst.HText1, 9)
                            If H5PKonst.HText2 = "Zählerbez" And RadioAbr4ZaehlerDruJ.Checked Then
                                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                            End If
                        End If
                        ' Data cells use the standard font and the same alignment anchors as the
                        ' column titles.
                        If ListViewHausgeld.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                            H5PKonst.SF = DruNeuesSF()
                            H5PKonst.SF.Alignment = StringAlignment.Far
                            H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                            e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
152:
                        Else
                            H5PKonst.SF = DruNeuesSF()
                            H5PKonst.SF.Alignment = StringAlignment.Near
                            e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                        End If
155:
                        H5PKonst.XPos += H5PKonst.HDruFeldWeite
157:
                    Next H5PKonst.Z1
                    'jeden zweiten Eintrag schattieren
                    If LVItemHausgeld.BackColor = Color.WhiteSmoke Then
                        ' The thicker rule goes one line height below the WhiteSmoke row's top,
                        ' and YPos is then moved back so the next row's own step lands directly
                        ' below. Together with the top rule, each WhiteSmoke row is framed above
                        ' and below.
                        H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                        H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                        e.Graphics.DrawLine(DruStift05,
                                            H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                        H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe
                    End If
158:
                Next H5PKonst.HDruZ1
                ' The four free-text lines follow this table only when the first box does not
                ' begin with "evtl. 4 Zeilen". Text shorter than 14 characters never matches and
                ' is printed. Four lines that do not fit below the rows go to a page of their own.
                If Microsoft.VisualBasic.Left(TxtAbr4Z1.Text, 14) <> "evtl. 4 Zeilen" Then
                    If H5PKonst.YPos + 4 * H5PKonst.HDruZeilenhoehe > H5PKonst.HDruBlattHoeheGes Then
                        e.HasMorePages = True
                        ' Setting the saved index to Items.Count makes the next page's row loop
                        ' run zero times, from Count to Count - 1. That page then shows the table
                        ' heading and column titles, followed straight away by the four text
                        ' lines.
                        HDruZZHausgeld = ListViewHausgeld.Items.Count
                        Exit Sub
                    End If
                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    ' The four text lines start one line height below the last row, at the left
                    ' margin, and all four are drawn even when a box is empty.
                    H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                    e.Graphics.DrawString(TxtAbr4Z1.Text, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                    H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                    e.Graphics.DrawString(TxtAbr4Z2.Text, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                    H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                    e.Graphics.DrawString(TxtAbr4Z3.Text, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                    H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                    e.Graphics.DrawString(TxtAbr4Z4.Text, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                End If

                ' The flag is cleared before SubAbr4DruWeiter runs, so the next call skips this
                ' table and moves on to the next flag that is set. HasMorePages then takes
                ' whatever HDruWeiter holds after that call.
                HDruHausgeldJN = False

                SubAbr4DruWeiter()
                e.HasMorePages = HDruWeiter
                Exit Sub
            End If

200:
            ' The NKAbr table follows the Hausgeld layout but without the 0.6 factor, so its
            ' columns, column 0 included, fill the whole HDruBlattWeiteGes.
            If HDruNKAbrJN Then
                'ListViewNKAbr
                H5PKonst.HDruLVWeite = 0
                For H5PKonst.Z1 = 0 To ListViewNKAbr.Columns.Count - 1
                    H5PKonst.HDruLVWeite += ListViewNKAbr.Columns(H5PKonst.Z1).Width
                Next H5PKonst.Z1
                H5PKonst.HText1 = Trim(LblListViewNKAbr.Text)
                H5PKonst.XPos = (H5PKonst.XPosDatumSeite + H5PKonst.HSysDruRandLinks - e.Graphics.MeasureString(H5PKonst.HText1, DruBriefFontBold, 0, StringFormat.GenericTypographic).Width) \ 2
                e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontBold, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawLine(DruStift03,
                                        H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)

                H5PKonst.YPos += 1
250:
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                For H5PKonst.Z1 = 0 To ListViewNKAbr.Columns.Count - 1
                    H5PKonst.HText1 = ListViewNKAbr.Columns(H5PKonst.Z1).Text
                    ' Example: widths 100, 200 and 100 on a 180 mm sheet width give 45, 90 and 45
                    ' mm, which add up to exactly 180 mm.
                    H5PKonst.HDruFeldWeite = (ListViewNKAbr.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
                    ' Unlike the Hausgeld table, the column titles here use the standard font.
                    If ListViewNKAbr.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                        H5PKonst.SF = DruNeuesSF()
                        H5PKonst.SF.Alignment = StringAlignment.Far
                        H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                        e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                    Else
                        H5PKonst.SF = DruNeuesSF()
                        H5PKonst.SF.Alignment = StringAlignment.Near
                        e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                    End If
                    H5PKonst.XPos += H5PKonst.HDruFeldWeite
                Next H5PKonst.Z1
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawLine(DruStift03,
                                    H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)

                'ListView Druck füllen
                H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe
                ' As in the Hausgeld table, this places the first row 0.5 mm below the rule under
                ' the column titles.
                H5PKonst.YPos += 0.5
                ' The loop resumes at HDruZZNKAbr, the row saved by this table's last page break.
                For H5PKonst.HDruZ1 = HDruZZNKAbr To ListViewNKAbr.Items.Count - 1
                    H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                    If H5PKonst.YPos > H5PKonst.HDruBlattHoeheGes Then
                        e.HasMorePages = True
                        HDruZZNKAbr = H5PKonst.HDruZ1
                        Exit Sub
                    End If
                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    LVItemNKAbr = ListViewNKAbr.Items(H5PKonst.HDruZ1)
                    ' The rule above a row is drawn for WhiteSmoke or Gainsboro rows, and the rule
                    ' below for LightGray or Gainsboro rows. Gainsboro rows are therefore framed
                    ' on both sides, WhiteSmoke rows only above and LightGray rows only below.
                    ' Each rule adds 0.5 mm to the row spacing.
                    If LVItemNKAbr.BackColor = Color.WhiteSmoke Or LVItemNKAbr.BackColor = Color.Gainsboro Then
                        H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                        e.Graphics.DrawLine(DruStift03,
                                            H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                        H5PKonst.YPos += 0.5
                    End If
230:
                    For H5PKonst.Z1 = 0 To ListViewNKAbr.Columns.Count - 1
                        H5PKonst.HText1 = LVItemNKAbr.SubItems(H5PKonst.Z1).Text
                        H5PKonst.HDruFeldWeite = (ListViewNKAbr.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
                        ' A zero-width column gives a field width of 0. Continue For skips its
                        ' cell text, so text from hidden columns does not overprint the next
                        ' column. XPos is unchanged either way.
                        If H5PKonst.HDruFeldWeite = 0 Then
                            Continue For
                        End If
                        If ListViewNKAbr.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                            H5PKonst.SF = DruNeuesSF()
                            H5PKonst.SF.Alignment = StringAlignment.Far
                            H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                            e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
252:
                        Else
                            H5PKonst.SF = DruNeuesSF()
                            H5PKonst.SF.Alignment = StringAlignment.Near
                            e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                        End If
255:
                        ' XPos moves on by the field width, so the next visible column starts at
                        ' the right edge of this one.
                        H5PKonst.XPos += H5PKonst.HDruFeldWeite
257:
                    Next H5PKonst.Z1
                    'jeden zweiten Eintrag schattieren
                    If LVItemNKAbr.BackColor = Color.LightGray Or LVItemNKAbr.BackColor = Color.Gainsboro Then
                        ' The bottom rule is drawn one line height below the row. YPos is then
                        ' moved back and raised 0.5 mm, so the next row clears the thicker line.
                        H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                        H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                        e.Graphics.DrawLine(DruStift05,
                                            H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                        H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe
                        H5PKonst.YPos += 0.5
                    End If
258:
                Next H5PKonst.HDruZ1

                ' Below this table, the free-text lines print only for "M". The Hausgeld table
                ' adds them for whichever HObjEM value it is printed under.
                If H5PKonst.HObjEM = "M" Then
                    If Microsoft.VisualBasic.Left(TxtAbr4Z1.Text, 14) <> "evtl. 4 Zeilen" Then
                        ' The block needs five line heights: a two-line gap and then the four
                        ' lines at +2, +3, +4 and +5. Example: YPos 250 mm, 5 mm lines and limit
                        ' 270 give 275, so the text moves to a new page.
                        If H5PKonst.YPos + 5 * H5PKonst.HDruZeilenhoehe > H5PKonst.HDruBlattHoeheGes Then
                            e.HasMorePages = True
                            ' As in the Hausgeld table, Items.Count leaves nothing for the next
                            ' page's row loop, so that page carries only the headings and the four
                            ' text lines.
                            HDruZZNKAbr = ListViewNKAbr.Items.Count
                            Exit Sub
                        End If
                        H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                        H5PKonst.YPos += 2 * H5PKonst.HDruZeilenhoehe

                        e.Graphics.DrawString(TxtAbr4Z1.Text, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                        H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                        e.Graphics.DrawString(TxtAbr4Z2.Text, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                        H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                        e.Graphics.DrawString(TxtAbr4Z3.Text, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                        H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                        e.Graphics.DrawString(TxtAbr4Z4.Text, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                    End If
                End If

                ' Clearing the flag before SubAbr4DruWeiter ensures the next call starts with
                ' Rueck1 or a later table instead of reprinting NKAbr.
                HDruNKAbrJN = False

                SubAbr4DruWeiter()
                e.HasMorePages = HDruWeiter
                Exit Sub

            End If

300:
            ' The Rueck tables leave out column 0 both when summing widths and when printing, so
            ' the remaining columns share the full page width.
            If HDruRueck1 Then
                'ListViewRueck1
                H5PKonst.HDruLVWeite = 0
                ' Example: widths 60, 100, 200 and 100 sum to 400 here, because the 60 of column 0
                ' is ignored. Column 1 then gets 45 mm of a 180 mm width.
                For H5PKonst.Z1 = 1 To ListViewRueck1.Columns.Count - 1
                    H5PKonst.HDruLVWeite += ListViewRueck1.Columns(H5PKonst.Z1).Width
                Next H5PKonst.Z1
340:
                H5PKonst.HText1 = Trim(LblListViewRueck1.Text)
                H5PKonst.XPos = (H5PKonst.XPosDatumSeite + H5PKonst.HSysDruRandLinks - e.Graphics.MeasureString(H5PKonst.HText1, DruBriefFontBold, 0, StringFormat.GenericTypographic).Width) \ 2
                e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontBold, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawLine(DruStift03,
                                        H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                H5PKonst.YPos += 1
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
345:
                ' Column titles also start at index 1, so column 0's title is never printed.
                For H5PKonst.Z1 = 1 To ListViewRueck1.Columns.Count - 1
                    H5PKonst.HText1 = ListViewRueck1.Columns(H5PKonst.Z1).Text
                    H5PKonst.HDruFeldWeite = (ListViewRueck1.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
355:
                    If ListViewRueck1.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                        H5PKonst.SF = DruNeuesSF()
                        H5PKonst.SF.Alignment = StringAlignment.Far
                        H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                        e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                    Else
                        H5PKonst.SF = DruNeuesSF()
                        H5PKonst.SF.Alignment = StringAlignment.Near
                        e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                    End If
                    H5PKonst.XPos += H5PKonst.HDruFeldWeite
                Next H5PKonst.Z1
360:
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawLine(DruStift03,
                                    H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe
                H5PKonst.YPos += 0.5
370:
                ' The loop resumes at HDruZZRueck1 and uses the same page-end test as the tables
                ' above.
                For H5PKonst.HDruZ1 = HDruZZRueck1 To ListViewRueck1.Items.Count - 1
                    H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                    If H5PKonst.YPos > H5PKonst.HDruBlattHoeheGes Then
                        e.HasMorePages = True
                        HDruZZRueck1 = H5PKonst.HDruZ1
                        Exit Sub
                    End If
                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    LVItemRueck1 = ListViewRueck1.Items(H5PKonst.HDruZ1)
                    ' The same colour rules as in the NKAbr table apply: WhiteSmoke or Gainsboro
                    ' gets a top rule, and LightGray or Gainsboro gets a bottom rule.
                    If LVItemRueck1.BackColor = Color.WhiteSmoke Or LVItemRueck1.BackColor = Color.Gainsboro Then
                        H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                        e.Graphics.DrawLine(DruStift03,
                                            H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                        H5PKonst.YPos += 0.5
                    End If
375:
                    For H5PKonst.Z1 = 1 To ListViewRueck1.Columns.Count - 1
376:
                        ' Cells are read through SubItems from index 1 up, in step with the column
                        ' loop, so column 0's cell text is skipped.
                        H5PKonst.HText1 = LVItemRueck1.SubItems(H5PKonst.Z1).Text
                        H5PKonst.HDruFeldWeite = (ListViewRueck1.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
377:
                        If ListViewRueck1.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                            H5PKonst.SF = DruNeuesSF()
                            H5PKonst.SF.Alignment = StringAlignment.Far
                            H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                            e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
378:
                        Else
                            H5PKonst.SF = DruNeuesSF()
                            H5PKonst.SF.Alignment = StringAlignment.Near
                            e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                        End If
                        H5PKonst.XPos += H5PKonst.HDruFeldWeite
                    Next H5PKonst.Z1
379:
                    'jeden zweiten Eintrag schattieren
                    If LVItemRueck1.BackColor = Color.LightGray Or LVItemRueck1.BackColor = Color.Gainsboro Then
                        H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                        H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                        e.Graphics.DrawLine(DruStift05,
                                            H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                        H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe
                        H5PKonst.YPos += 0.5
                    End If
                Next H5PKonst.HDruZ1

                ' Clearing the flag before SubAbr4DruWeiter ensures the next call skips Rueck1 and
                ' moves on to the next flag that is set.
                HDruRueck1 = False

                SubAbr4DruWeiter()
                e.HasMorePages = HDruWeiter
                Exit Sub
            End If

400:
            ' The Rueck2 table repeats the Rueck1 layout: columns from index 1, full page width,
            ' framing rules by row colour.
            If HDruRueck2 Then
                If HDruRueck2 Then
                    'ListViewRueck2
                    H5PKonst.HDruLVWeite = 0
                    For H5PKonst.Z1 = 1 To ListViewRueck2.Columns.Count - 1
                        H5PKonst.HDruLVWeite += ListViewRueck2.Columns(H5PKonst.Z1).Width
                    Next H5PKonst.Z1
                    H5PKonst.HText1 = Trim(LblListViewRueck2.Text)
                    H5PKonst.XPos = (H5PKonst.XPosDatumSeite + H5PKonst.HSysDruRandLinks - e.Graphics.MeasureString(H5PKonst.HText1, DruBriefFontBold, 0, StringFormat.GenericTypographic).Width) \ 2
                    e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontBold, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                    e.Graphics.DrawLine(DruStift03,
                                            H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                    H5PKonst.YPos += 1
                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    For H5PKonst.Z1 = 1 To ListViewRueck2.Columns.Count - 1
                        H5PKonst.HText1 = ListViewRueck2.Columns(H5PKonst.Z1).Text
                        H5PKonst.HDruFeldWeite = (ListViewRueck2.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
                        If ListViewRueck2.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                            H5PKonst.SF = DruNeuesSF()
                            H5PKonst.SF.Alignment = StringAlignment.Far
                            H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                            e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                        Else
                            H5PKonst.SF = DruNeuesSF()
                            H5PKonst.SF.Alignment = StringAlignment.Near
                            e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                        End If
                        H5PKonst.XPos += H5PKonst.HDruFeldWeite
                    Next H5PKonst.Z1
                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                    e.Graphics.DrawLine(DruStift03,
                                        H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                    H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe
                    H5PKonst.YPos += 0.5
                    ' The loop resumes at HDruZZRueck2, the row saved by this table's last page
                    ' break.
                    For H5PKonst.HDruZ1 = HDruZZRueck2 To ListViewRueck2.Items.Count - 1
                        H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                        If H5PKonst.YPos > H5PKonst.HDruBlattHoeheGes Then
                            e.HasMorePages = True
                            HDruZZRueck2 = H5PKonst.HDruZ1
                            Exit Sub
                        End If
                        H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                        LVItemRueck2 = ListViewRueck2.Items(H5PKonst.HDruZ1)
                        ' The top rule plus 0.5 mm is drawn for WhiteSmoke or Gainsboro rows.
                        If LVItemRueck2.BackColor = Color.WhiteSmoke Or LVItemRueck2.BackColor = Color.Gainsboro Then
                            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                            e.Graphics.DrawLine(DruStift03,
                                                H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                            H5PKonst.YPos += 0.5
                        End If
                        For H5PKonst.Z1 = 1 To ListViewRueck2.Columns.Count - 1
                            H5PKonst.HText1 = LVItemRueck2.SubItems(H5PKonst.Z1).Text
                            H5PKonst.HDruFeldWeite = (ListViewRueck2.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
                            If ListViewRueck2.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                                H5PKonst.SF = DruNeuesSF()
                                H5PKonst.SF.Alignment = StringAlignment.Far
                                H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                                e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                            Else
                                H5PKonst.SF = DruNeuesSF()
                                H5PKonst.SF.Alignment = StringAlignment.Near
                                e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                            End If
                            H5PKonst.XPos += H5PKonst.HDruFeldWeite
                        Next H5PKonst.Z1
                        'jeden zweiten Eintrag schattieren
                        If LVItemRueck2.BackColor = Color.LightGray Or LVItemRueck2.BackColor = Color.Gainsboro Then
                            ' The bottom rule for LightGray or Gainsboro rows is drawn one line
                            ' height down. YPos then steps back and adds 0.5 mm.
                            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                            e.Graphics.DrawLine(DruStift05,
                                                H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                            H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe
                            H5PKonst.YPos += 0.5
                        End If
                    Next H5PKonst.HDruZ1

                    ' Rueck2 is finished here, so its flag is cleared before SubAbr4DruWeiter
                    ' decides about the next page.
                    HDruRueck2 = False

                    SubAbr4DruWeiter()
                    e.HasMorePages = HDruWeiter
                    Exit Sub
                End If
            End If

500:
            ' The Rueck3 table uses the Rueck1 layout: column 0 left out, remaining columns spread
            ' over HDruBlattWeiteGes.
            If HDruRueck3 Then
                'ListViewRueck3
                H5PKonst.HDruLVWeite = 0
                For H5PKonst.Z1 = 1 To ListViewRueck3.Columns.Count - 1
                    H5PKonst.HDruLVWeite += ListViewRueck3.Columns(H5PKonst.Z1).Width
                Next H5PKonst.Z1
                H5PKonst.HText1 = Trim(LblListViewRueck3.Text)
                H5PKonst.XPos = (H5PKonst.XPosDatumSeite + H5PKonst.HSysDruRandLinks - e.Graphics.MeasureString(H5PKonst.HText1, DruBriefFontBold, 0, StringFormat.GenericTypographic).Width) \ 2
                e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontBold, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawLine(DruStift03,
                                        H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                H5PKonst.YPos += 1
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                For H5PKonst.Z1 = 1 To ListViewRueck3.Columns.Count - 1
                    H5PKonst.HText1 = ListViewRueck3.Columns(H5PKonst.Z1).Text
                    H5PKonst.HDruFeldWeite = (ListViewRueck3.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
                    If ListViewRueck3.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                        H5PKonst.SF = DruNeuesSF()
                        H5PKonst.SF.Alignment = StringAlignment.Far
                        H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                        e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                    Else
                        H5PKonst.SF = DruNeuesSF()
                        H5PKonst.SF.Alignment = StringAlignment.Near
                        e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                    End If
                    H5PKonst.XPos += H5PKonst.HDruFeldWeite
                Next H5PKonst.Z1
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawLine(DruStift03,
                                    H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe
                H5PKonst.YPos += 0.5
                ' The loop resumes at HDruZZRueck3, and a row that would pass HDruBlattHoeheGes is
                ' saved there for the next page.
                For H5PKonst.HDruZ1 = HDruZZRueck3 To ListViewRueck3.Items.Count - 1
                    H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                    If H5PKonst.YPos > H5PKonst.HDruBlattHoeheGes Then
                        e.HasMorePages = True
                        HDruZZRueck3 = H5PKonst.HDruZ1
                        Exit Sub
                    End If
                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    LVItemRueck3 = ListViewRueck3.Items(H5PKonst.HDruZ1)
                    ' Rows drawn with a WhiteSmoke or Gainsboro background get a top rule and a
                    ' 0.5 mm offset.
                    If LVItemRueck3.BackColor = Color.WhiteSmoke Or LVItemRueck3.BackColor = Color.Gainsboro Then
                        H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                        e.Graphics.DrawLine(DruStift03,
                                            H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                        H5PKonst.YPos += 0.5
                    End If
                    For H5PKonst.Z1 = 1 To ListViewRueck3.Columns.Count - 1
                        H5PKonst.HText1 = LVItemRueck3.SubItems(H5PKonst.Z1).Text
                        H5PKonst.HDruFeldWeite = (ListViewRueck3.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
                        If ListViewRueck3.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                            H5PKonst.SF = DruNeuesSF()
                            H5PKonst.SF.Alignment = StringAlignment.Far
                            H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                            e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                        Else
                            H5PKonst.SF = DruNeuesSF()
                            H5PKonst.SF.Alignment = StringAlignment.Near
                            e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                        End If
                        H5PKonst.XPos += H5PKonst.HDruFeldWeite
                    Next H5PKonst.Z1
                    'jeden zweiten Eintrag schattieren
                    If LVItemRueck3.BackColor = Color.LightGray Or LVItemRueck3.BackColor = Color.Gainsboro Then
                        ' LightGray or Gainsboro rows get the thicker bottom rule, followed by the
                        ' 0.5 mm offset.
                        H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                        H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                        e.Graphics.DrawLine(DruStift05,
                                            H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                        H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe
                        H5PKonst.YPos += 0.5
                    End If
                Next H5PKonst.HDruZ1

                ' Rueck3 is done, so its flag is cleared before SubAbr4DruWeiter decides about the
                ' next page.
                HDruRueck3 = False

                SubAbr4DruWeiter()
                e.HasMorePages = HDruWeiter
                Exit Sub
            End If

450:
            ' The Rueck4 table uses the same layout as the other Rueck tables, with column 0 left
            ' out.
            If HDruRueck4 Then
                'ListViewRueck4
                H5PKonst.HDruLVWeite = 0
                For H5PKonst.Z1 = 1 To ListViewRueck4.Columns.Count - 1
                    H5PKonst.HDruLVWeite += ListViewRueck4.Columns(H5PKonst.Z1).Width
                Next H5PKonst.Z1
                H5PKonst.HText1 = Trim(LblListViewRueck4.Text)
                H5PKonst.XPos = (H5PKonst.XPosDatumSeite + H5PKonst.HSysDruRandLinks - e.Graphics.MeasureString(H5PKonst.HText1, DruBriefFontBold, 0, StringFormat.GenericTypographic).Width) \ 2
                e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontBold, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawLine(DruStift03,
                                        H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                H5PKonst.YPos += 1
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                For H5PKonst.Z1 = 1 To ListViewRueck4.Columns.Count - 1
                    H5PKonst.HText1 = ListViewRueck4.Columns(H5PKonst.Z1).Text
                    H5PKonst.HDruFeldWeite = (ListViewRueck4.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
                    If ListViewRueck4.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                        H5PKonst.SF = DruNeuesSF()
                        H5PKonst.SF.Alignment = StringAlignment.Far
                        H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                        e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                    Else
                        H5PKonst.SF = DruNeuesSF()
                        H5PKonst.SF.Alignment = StringAlignment.Near
                        e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                    End If
                    H5PKonst.XPos += H5PKonst.HDruFeldWeite
                Next H5PKonst.Z1
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawLine(DruStift03,
                                    H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe
                H5PKonst.YPos += 0.5
                ' The loop resumes at HDruZZRueck4 and breaks the page on the same YPos test as
                ' the other tables.
                For H5PKonst.HDruZ1 = HDruZZRueck4 To ListViewRueck4.Items.Count - 1
                    H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                    If H5PKonst.YPos > H5PKonst.HDruBlattHoeheGes Then
                        e.HasMorePages = True
                        HDruZZRueck4 = H5PKonst.HDruZ1
                        Exit Sub
                    End If
                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    LVItemRueck4 = ListViewRueck4.Items(H5PKonst.HDruZ1)
                    ' WhiteSmoke or Gainsboro rows get the thin top rule and the 0.5 mm offset.
                    If LVItemRueck4.BackColor = Color.WhiteSmoke Or LVItemRueck4.BackColor = Color.Gainsboro Then
                        H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                        e.Graphics.DrawLine(DruStift03,
                                            H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                        H5PKonst.YPos += 0.5
                    End If
                    For H5PKonst.Z1 = 1 To ListViewRueck4.Columns.Count - 1
                        H5PKonst.HText1 = LVItemRueck4.SubItems(H5PKonst.Z1).Text
                        H5PKonst.HDruFeldWeite = (ListViewRueck4.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
                        If ListViewRueck4.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                            H5PKonst.SF = DruNeuesSF()
                            H5PKonst.SF.Alignment = StringAlignment.Far
                            H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                            e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                        Else
                            H5PKonst.SF = DruNeuesSF()
                            H5PKonst.SF.Alignment = StringAlignment.Near
                            e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                        End If
                        H5PKonst.XPos += H5PKonst.HDruFeldWeite
                    Next H5PKonst.Z1
                    'jeden zweiten Eintrag schattieren
                    If LVItemRueck4.BackColor = Color.LightGray Or LVItemRueck4.BackColor = Color.Gainsboro Then
                        ' LightGray or Gainsboro rows get the thicker rule one line height down,
                        ' then YPos steps back and adds 0.5 mm.
                        H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                        H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                        e.Graphics.DrawLine(DruStift05,
                                            H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                        H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe
                        H5PKonst.YPos += 0.5
                    End If
                Next H5PKonst.HDruZ1

                ' Rueck4 is done, so its flag is cleared before SubAbr4DruWeiter decides about the
                ' next page.
                HDruRueck4 = False

                SubAbr4DruWeiter()
                e.HasMorePages = HDruWeiter
                Exit Sub
            End If

800:
            ' The IhreEinz table skips column 0 like the Rueck tables, but rules its column titles
            ' with the 0.4 mm pen.
            If HDruIhreEinzJN Then
                'ListViewIhreEinzEM
                H5PKonst.HDruLVWeite = 0
                For H5PKonst.Z1 = 1 To ListViewIhreEinzEM.Columns.Count - 1
                    H5PKonst.HDruLVWeite += ListViewIhreEinzEM.Columns(H5PKonst.Z1).Width
                Next H5PKonst.Z1
                H5PKonst.HText1 = Trim(LblListViewIhreEinzEM.Text)
                H5PKonst.XPos = (H5PKonst.XPosDatumSeite + H5PKonst.HSysDruRandLinks - e.Graphics.MeasureString(H5PKonst.HText1, DruBriefFontBold, 0, StringFormat.GenericTypographic).Width) \ 2
                e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontBold, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                ' The heading rule uses the 0.4 mm pen, while the rule under the column titles
                ' stays at 0.3 mm.
                e.Graphics.DrawLine(DruStift04,
                                        H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                H5PKonst.YPos += 1
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                For H5PKonst.Z1 = 1 To ListViewIhreEinzEM.Columns.Count - 1
                    H5PKonst.HText1 = ListViewIhreEinzEM.Columns(H5PKonst.Z1).Text
                    H5PKonst.HDruFeldWeite = (ListViewIhreEinzEM.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
                    If ListViewIhreEinzEM.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                        H5PKonst.SF = DruNeuesSF()
                        H5PKonst.SF.Alignment = StringAlignment.Far
                        H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                        e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                    Else
                        H5PKonst.SF = DruNeuesSF()
                        H5PKonst.SF.Alignment = StringAlignment.Near
                        e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                    End If
                    H5PKonst.XPos += H5PKonst.HDruFeldWeite
                Next H5PKonst.Z1
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawLine(DruStift03,
                                    H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe
                H5PKonst.YPos += 0.5
                For H5PKonst.HDruZ1 = HDruZZIhreEinz To ListViewIhreEinzEM.Items.Count - 1
                    H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                    If H5PKonst.YPos > H5PKonst.HDruBlattHoeheGes Then
                        e.HasMorePages = True
                        HDruZZIhreEinz = H5PKonst.HDruZ1
                        Exit Sub
                    End If
                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    LVItemIhreEinzEM = ListViewIhreEinzEM.Items(H5PKonst.HDruZ1)
                    ' Only WhiteSmoke rows get framing rules here; Gainsboro and LightGray rows
                    ' print without them.
                    If LVItemIhreEinzEM.BackColor = Color.WhiteSmoke Then
                        H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                        e.Graphics.DrawLine(DruStift03,
                                            H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                        H5PKonst.YPos += 0.5
                    End If
                    For H5PKonst.Z1 = 1 To ListViewIhreEinzEM.Columns.Count - 1
                        H5PKonst.HText1 = LVItemIhreEinzEM.SubItems(H5PKonst.Z1).Text
                        H5PKonst.HDruFeldWeite = (ListViewIhreEinzEM.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
                        If ListViewIhreEinzEM.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                            H5PKonst.SF = DruNeuesSF()
                            H5PKonst.SF.Alignment = StringAlignment.Far
                            H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                            e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                        Else
                            H5PKonst.SF = DruNeuesSF()
                            H5PKonst.SF.Alignment = StringAlignment.Near
                            e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                        End If
                        H5PKonst.XPos += H5PKonst.HDruFeldWeite
                    Next H5PKonst.Z1
                    'jeden zweiten Eintrag schattieren
                    If LVItemIhreEinzEM.BackColor = Color.WhiteSmoke Then
                        ' Unlike the other tables, YPos is not moved back after the bottom rule,
                        ' so the row after a WhiteSmoke row starts two line heights lower, leaving
                        ' an empty line. Example: a row at 100 mm with 5 mm lines puts the rule at
                        ' 105 and the next row at 110.
                        H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                        H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                        e.Graphics.DrawLine(DruStift05,
                                            H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                    End If
                Next H5PKonst.HDruZ1

                ' IhreEinz is done, so its flag is cleared before SubAbr4DruWeiter decides about
                ' the next page.
                HDruIhreEinzJN = False

                SubAbr4DruWeiter()
                e.HasMorePages = HDruWeiter
                Exit Sub
            End If

900:
            ' The LohnAnt table skips column 0 and uses the 0.4 mm pen under its heading, like the
            ' IhreEinz table.
            If HDruLohnAnt Then
                'ListViewLohnAnt
                H5PKonst.HDruLVWeite = 0
                For H5PKonst.Z1 = 1 To ListViewLohnAnt.Columns.Count - 1
                    H5PKonst.HDruLVWeite += ListViewLohnAnt.Columns(H5PKonst.Z1).Width
                Next H5PKonst.Z1
                H5PKonst.HText1 = Trim(LblListViewLohnAnt.Text)
                H5PKonst.XPos = (H5PKonst.XPosDatumSeite + H5PKonst.HSysDruRandLinks - e.Graphics.MeasureString(H5PKonst.HText1, DruBriefFontBold, 0, StringFormat.GenericTypographic).Width) \ 2
                e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontBold, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawLine(DruStift04,
                                        H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                H5PKonst.YPos += 1
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                For H5PKonst.Z1 = 1 To ListViewLohnAnt.Columns.Count - 1
                    H5PKonst.HText1 = ListViewLohnAnt.Columns(H5PKonst.Z1).Text
                    H5PKonst.HDruFeldWeite = (ListViewLohnAnt.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
                    If ListViewLohnAnt.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                        H5PKonst.SF = DruNeuesSF()
                        H5PKonst.SF.Alignment = StringAlignment.Far
                        H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                        e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                    Else
                        H5PKonst.SF = DruNeuesSF()
                        H5PKonst.SF.Alignment = StringAlignment.Near
                        e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                    End If
                    H5PKonst.XPos += H5PKonst.HDruFeldWeite
                Next H5PKonst.Z1
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawLine(DruStift03,
                                    H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe
                ' Here the first row starts 3 mm below the rule instead of 0.5 mm. Example: titles
                ' at 80 mm with 5 mm lines put the rule at 85 and the first row at 88.
                H5PKonst.YPos += 3
                For H5PKonst.HDruZ1 = HDruZZLohnAnt To ListViewLohnAnt.Items.Count - 1
                    H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                    If H5PKonst.YPos > H5PKonst.HDruBlattHoeheGes Then
                        e.HasMorePages = True
                        HDruZZLohnAnt = H5PKonst.HDruZ1
                        Exit Sub
                    End If
                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    LVItemLohnAnt = ListViewLohnAnt.Items(H5PKonst.HDruZ1)
                    ' The top rule is drawn at the row's own height without moving YPos, so
                    ' LohnAnt rows keep an even line-height spacing.
                    If LVItemLohnAnt.BackColor = Color.WhiteSmoke Or LVItemLohnAnt.BackColor = Color.Gainsboro Then
                        e.Graphics.DrawLine(DruStift03,
                                            H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)              'GrenzLinie oben
                    End If
                    For H5PKonst.Z1 = 1 To ListViewLohnAnt.Columns.Count - 1
                        H5PKonst.HText1 = LVItemLohnAnt.SubItems(H5PKonst.Z1).Text
                        H5PKonst.HDruFeldWeite = (ListViewLohnAnt.Columns(H5PKonst.Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
                        If ListViewLohnAnt.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                            H5PKonst.SF = DruNeuesSF()
                            H5PKonst.SF.Alignment = StringAlignment.Far
                            H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                            e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                        Else
                            H5PKonst.SF = DruNeuesSF()
                            H5PKonst.SF.Alignment = StringAlignment.Near
                            e.Graphics.DrawString(H5PKonst.HText1, DruBriefFontStandard, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                        End If
                        H5PKonst.XPos += H5PKonst.HDruFeldWeite
                    Next H5PKonst.Z1
                    ' The bottom rule for Gainsboro or LightGray rows is drawn one line height
                    ' down. YPos is restored with no extra offset, which keeps every row on the
                    ' same grid.
                    If LVItemLohnAnt.BackColor = Color.Gainsboro Or LVItemLohnAnt.BackColor = Color.LightGray Then  'Schattierung
                        H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                        H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                        e.Graphics.DrawLine(DruStift05,
                                            H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                        H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe
                    End If
                Next H5PKonst.HDruZ1

                '*****Einträge****
                HDruLohnAnt = False

                ' LohnAnt is the last table in the order. After its flag is cleared, HDruWeiter as
                ' set by SubAbr4DruWeiter decides whether another page follows.
                SubAbr4DruWeiter()
                e.HasMorePages = HDruWeiter
                Exit Sub

            End If

        Catch ex As Exception
            ' Err.Erl returns the most recent numeric line label passed before the failure (10,
            ' 50, 100 and so on up to 900), which narrows the error to a block. For example, a
            ' failure while summing the NKAbr column widths reports 200.
            H5PKonst.HSubFehlerText1 = "Fehler In der Routine " + Me.Name + ".PrintDocumentNKAbrPrintPage !" + vbNewLine +
                                       "Fehlerzeile = " + CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            ' FileClose with no arguments closes every file opened through the Visual Basic
            ' FileOpen functions. End then stops the application at once.
            FileClose()
            End
        Finally
            ' The pens are created before the Try, so they always exist here. The fonts are
            ' checked first because a failure can happen before they are created.
            DruStift03.Dispose()
            DruStift04.Dispose()
            DruStift05.Dispose()
            If DruBriefFontBold IsNot Nothing Then DruBriefFontBold.Dispose()
            If DruBriefFontStandard IsNot Nothing Then DruBriefFontStandard.Dispose()
        End Try
    End Sub

    ' Gibt das bisherige StringFormat frei und liefert ein neues.
    Private Function DruNeuesSF() As Drawing.StringFormat
        ' Each caller stores the result straight into H5PKonst.SF, so disposing the old object
        ' here keeps only one StringFormat alive. The one from the last cell drawn stays in
        ' H5PKonst.SF until the next call.
        If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
        Return New Drawing.StringFormat
    End Function

End Class
