' Prints the income-surplus statement shown in the form's lists, and fills the house-number list
' from the start form. Printing uses the standard PrintDocument events: the print and preview
' buttons hand PrintDocument1 to a dialog, and the framework then calls the page handler once per
' page for as long as it sets HasMorePages. Between calls the page handler keeps its position in
' shared fields, mainly the resume row HDruZ2 and the page counter SZ. Pages must therefore be
' rendered in order, and HDruZ2 must be back at zero before a new job starts. Paper column widths
' come from the on-screen ListView widths, and every rule is drawn through the shared line helper.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic

Partial Friend Class H5PEinUeb
    Inherits System.Windows.Forms.Form
    '
    '
    '
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++++++++ EinnahmenÜberschussrechnung
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, _
                                         ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
                              Handles PrintDocument1.PrintPage
        '
        Dim SchriftFontGross As Font
        Dim SchriftFontKlein As Font
5:
        ' Runs once per printed or previewed page. It draws the letterhead and title, then the
        ' column headers, then main-list rows from HDruZ2 on until the page is full, and finally
        ' the tax list. A numeric label such as 100: is what Err.Erl reports in the Catch block.
        Try
            '
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++ Feststellen, ob auch Zeilen im ListView vorhanden sind
            If ListViewAnzeige.Items.Count = 0 Then
                ' The handler exits without setting HasMorePages, so the job ends after this one
                ' page.
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
10:
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++ Überschriften
            HTextUeb1 = "Einnahmenüberschussrechnung, Buchungsdatum "
            ' With Option Strict Off the Date values become strings, and Left keeps their first
            ' ten characters, which is the date part of the usual short form.
            HTextUeb1 = HTextUeb1 & Microsoft.VisualBasic.Left(DTPDatumVon.Value, 10) & " bis " & Microsoft.VisualBasic.Left(DTPDatumBis.Value, 10)
            '
            PrintDocument1.DefaultPageSettings.Landscape = False
            ' This is set for every page, so a follow-up page uses the same orientation and
            ' preparation as the first one.
            HDruckenLandscape = False
            '
            SubDruVorbereitung()
            '
            e.Graphics.PageUnit = GraphicsUnit.Millimeter
            '
            HDruLVWeite = 0
            ' HDruLVWeite is the total on-screen width of the main list in pixels, and it is the
            ' denominator for every paper column width below.
            HDruFeldWeite = 0
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                HDruLVWeite = HDruLVWeite + ListViewAnzeige.Columns.Item(Z1).Width
            Next Z1
            '
            SchriftFontGross = New Font(Haus6Start.LblDruSchriftFontBold.Font.Name, _
                                        Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
            ' The small font takes the standard label's name and style but the bold label's size,
            ' so both fonts have the same height.
            SchriftFontKlein = New Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, _
                                        Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)
            '
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++ Anwender und Anschrift i. S. Kopfdaten für WinWordBriefDaten und Hauseigentümer-Anschrift
            e.Graphics.DrawString(HAnwName1, SchriftFontKlein, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, SchriftFontKlein, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName2, SchriftFontKlein, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwStr, SchriftFontKlein, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName3, SchriftFontKlein, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwTel, SchriftFontKlein, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName4, SchriftFontKlein, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwEMail, SchriftFontKlein, Brushes.Black, 110, YPos)
            ' The owner-address block always starts at 58 mm from the top, whatever height the
            ' sender lines used.
            YPos = 58
            e.Graphics.DrawString(HDruAnschriftLi1, SchriftFontKlein, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HDruAnschriftObjNrRe1, SchriftFontKlein, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HDruAnschriftLi2, SchriftFontKlein, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HDruAnschriftObjStrRe2, SchriftFontKlein, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HDruAnschriftLi3, SchriftFontKlein, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HDruAnschriftObjPLZOrtRe3, SchriftFontKlein, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HDruAnschriftLi4, SchriftFontKlein, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HDruAnschriftEhtNr12LageRe4, SchriftFontKlein, Brushes.Black, 110, YPos)
            '
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++ Überschrift
            YPos = YPos + HDruZeilenhoehe * 8
            ' The title is centred between the left margin and the date column. Example: margin
            ' 20, XPosDatumSeite 170 and title width 100 give (190 - 100) \ 2 = 45 mm. The \
            ' operator rounds the operands to integers first.
            XPos = (XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUeb1, SchriftFontGross, 0, StringFormat.GenericTypographic).Width) \ 2
            ' The title's start is kept in XPos1 so the underline below can start at the same
            ' point.
            XPos1 = XPos
            e.Graphics.DrawString(HTextUeb1, SchriftFontGross, Brushes.Black, XPos, YPos)
            '
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++ Tagesdatum und Seitenzahl rechts bündig
            XPos = XPosDatumSeite
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, SchriftFontKlein, Brushes.Black, XPos, YPos)
            '
            HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, SchriftFontGross, 0, StringFormat.GenericTypographic).Width
            '
            YPos = YPos + HDruZeilenhoehe
            ' The 0.4 mm underline is as long as the measured title text.
            SubDruLinie(e.Graphics, 0.4, XPos1, YPos, XPos1 + HDruStriWeite, YPos)
            '
            XPos = XPosDatumSeite
            ' SZ is a shared counter that goes up once per rendered page, so a preview followed by
            ' printing keeps counting unless it is reset elsewhere.
            SZ = SZ + 1
            e.Graphics.DrawString("Seite " & SZ, SchriftFontKlein, Brushes.Black, XPos, YPos)
            '
            XPos = HSysDruRandLinks
            ' The 0.3 mm rule covers the full printable width HDruBlattWeiteGes from the left
            ' margin.
            YPos = YPos + HDruZeilenhoehe
            SubDruLinie(e.Graphics, 0.3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos + 1
            '
15:
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++ Ueberschrift LvWerte
            YPos = YPos + 0.5
            XPos = HSysDruRandLinks
            ' HText1 ends up holding the third column of the last selected bank. If no bank is
            ' selected, it keeps whatever text it held before.
            For Each LVItemBanken In ListViewBanken.SelectedItems
                HText1 = LVItemBanken.SubItems(2).Text
            Next
            e.Graphics.DrawString(HText1, SchriftFontKlein, Brushes.Black, XPos, YPos)
            YPos = YPos + HDruZeilenhoehe
            SubDruLinie(e.Graphics, 0.3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos + 0.5
            '
20:
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '+++++++++++++++++++++++++++++++++ Überschrift eines jeden Druckblatts
            XPos = HSysDruRandLinks
            ' The column headers are repeated on every page, using the same proportional widths as
            ' the data rows.
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                HText1 = ListViewAnzeige.Columns.Item(Z1).Text
                ' Example: on-screen widths 100, 200 and 100 give HDruLVWeite 400. With a 180 mm
                ' page width, the 200 column gets (200*100/400)*(180/100) = 90 mm.
                HDruFeldWeite = ((ListViewAnzeige.Columns.Item(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)
                If ListViewAnzeige.Columns.Item(Z1).TextAlign = HorizontalAlignment.Right Then
                    SF = New StringFormat
                    SF.Alignment = StringAlignment.Far
                    ' For right-aligned columns, StringAlignment.Far with the x set to the field's
                    ' right edge makes the text end there.
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, SchriftFontKlein, Brushes.Black, XPos1, YPos, SF)
                Else
                    SF = New StringFormat
                    SF.Alignment = StringAlignment.Near
                    e.Graphics.DrawString(HText1, SchriftFontKlein, Brushes.Black, XPos, YPos, SF)
                End If
                XPos = XPos + HDruFeldWeite
            Next Z1
            '
30:
            '
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '+++++++++++++++++++++++++++++++++ nun Zeilen der LVAnzeige als Kopfzeilen ausdrucken
            XPos = HSysDruRandLinks
            ' The rule is drawn one row below the headers and YPos is then moved back, so the
            ' first data row's own step down lands just under the rule.
            YPos = YPos + HDruZeilenhoehe
            SubDruLinie(e.Graphics, 0.3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos - HDruZeilenhoehe
            YPos = YPos + 0.5
            '
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++++ LVAnzeige ausdrucken
100:
            ' HDruZ2 is the first row not yet printed. It is zero on the first page and set by the
            ' overflow check on later pages.
            For HDruZ1 = HDruZ2 To ListViewAnzeige.Items.Count - 1
                ' YPos is advanced before the fit test, so the row that would cross
                ' HDruBlattHoeheGes is the one moved to the next page.
                YPos = YPos + HDruZeilenhoehe
                '
                '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                '+++++++++++++++++++++++++++++++++ Feststellen, ob Blatthöhe zu groß bei noch darzustellender Informationszeile
                If YPos > HDruBlattHoeheGes Then
                    ' The current row is not drawn. Saving its index in HDruZ2 makes the next page
                    ' start with it.
                    e.HasMorePages = True
                    HDruZ2 = HDruZ1
                    Exit Sub 'folgeblatt
                End If
                '
                LVItemAnzeige = ListViewAnzeige.Items(HDruZ1)
                XPos = HSysDruRandLinks
                ' Rows with a WhiteSmoke background get a rule above them and push the row down
                ' 0.5 mm, which visually separates row groups.
                If LVItemAnzeige.BackColor = System.Drawing.Color.WhiteSmoke Then
                    XPos = HSysDruRandLinks
                    SubDruLinie(e.Graphics, 0.3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                    YPos = YPos + 0.5
                End If
                '
                '####################### Zelle füllen 
130:
                For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
135:
                    HText1 = LVItemAnzeige.SubItems(Z1).Text
142:
                    HDruFeldWeite = ((ListViewAnzeige.Columns.Item(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)
                    ' Columns with zero on-screen width are hidden and are not printed. XPos would
                    ' not move for them anyway.
                    If HDruFeldWeite = 0 Then Continue For
                    '
152:
                    If ListViewAnzeige.Columns.Item(Z1).TextAlign = HorizontalAlignment.Right Then
                        SF = New StringFormat
                        SF.Alignment = StringAlignment.Far
                        XPos1 = XPos + HDruFeldWeite
                        e.Graphics.DrawString(HText1, SchriftFontKlein, Brushes.Black, XPos1, YPos, SF)
160:
                    Else
                        SF = New StringFormat
                        SF.Alignment = StringAlignment.Near
                        e.Graphics.DrawString(HText1, SchriftFontKlein, Brushes.Black, XPos, YPos, SF)
                    End If
                    XPos = XPos + HDruFeldWeite
                    '
                Next Z1
            Next HDruZ1
            '
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++++ Ende LVAnzeige
            XPos = HSysDruRandLinks
            ' The 0.5 mm closing rule ends the main table. It is also drawn when a page only
            ' carries the tax list, because the row loop is then skipped.
            YPos = YPos + HDruZeilenhoehe
            SubDruLinie(e.Graphics, 0.5, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            '
            YPos = YPos + 1
200:
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++++ Listview ListViewUSt ausdrucken
            HDruZ2 = &H5F5E0FF
            ' HDruZ2 gets a large positive constant before the tax section's fit test. If that
            ' test starts a new page, the main row loop on the next page starts past the last item
            ' and prints no rows again.
            XPos = HSysDruRandLinks
            ' The fit test reserves room for every tax row plus two lines for header and rule.
            ' Five items need seven row heights below YPos.
            YPos = YPos + 2 * HDruZeilenhoehe
            '
            If YPos > HDruBlattHoeheGes - (ListViewUSt.Items.Count + 2) * HDruZeilenhoehe Then
                ' On the new page, the header, title and an empty main table are drawn again, and
                ' then the tax list.
                e.HasMorePages = True
                Exit Sub 'neue Seite hier berücksichtigen
            End If
            '
            For Z1 = 0 To ListViewUSt.Columns.Count - 1
                HText1 = ListViewUSt.Columns.Item(Z1).Text
                ' The tax columns are scaled against the main list's total width HDruLVWeite, not
                ' against their own sum, so they line up with the main list's proportions.
                HDruFeldWeite = ((ListViewUSt.Columns.Item(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)
                If ListViewUSt.Columns.Item(Z1).TextAlign = HorizontalAlignment.Right Then
                    SF = New StringFormat
                    SF.Alignment = StringAlignment.Far
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, SchriftFontKlein, Brushes.Black, XPos1, YPos, SF)
                Else
                    SF = New StringFormat
                    SF.Alignment = StringAlignment.Near
                    e.Graphics.DrawString(HText1, SchriftFontKlein, Brushes.Black, XPos, YPos, SF)
                End If
                XPos = XPos + HDruFeldWeite
            Next Z1
            '
            XPos = HSysDruRandLinks
            ' As for the main list, the header rule sits one row lower and YPos steps back, so the
            ' first tax row lands under it.
            YPos = YPos + HDruZeilenhoehe
            SubDruLinie(e.Graphics, 0.4, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos - HDruZeilenhoehe
            YPos = YPos + 0.5
            '
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '+++++++++++++++++++++++++++++++++ Datenliste ausdrucken
            For HDruZ1 = 0 To ListViewUSt.Items.Count - 1
                XPos = HSysDruRandLinks
                ' The tax list has no overflow check. Its fit was already tested as a whole before
                ' the header was drawn.
                YPos = YPos + HDruZeilenhoehe
                LVItemAnzeige = ListViewUSt.Items(HDruZ1)
                If LVItemAnzeige.BackColor = System.Drawing.Color.WhiteSmoke Then
                    XPos = HSysDruRandLinks
                    SubDruLinie(e.Graphics, 0.3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                    YPos = YPos + 0.5
                End If
                '
                '####################### Zelle füllen 
                For Z1 = 0 To ListViewUSt.Columns.Count - 1
                    HText1 = LVItemAnzeige.SubItems(Z1).Text
                    HDruFeldWeite = ((ListViewUSt.Columns.Item(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)
                    If ListViewUSt.Columns.Item(Z1).TextAlign = HorizontalAlignment.Right Then
                        SF = New StringFormat
                        SF.Alignment = StringAlignment.Far
                        XPos1 = XPos + HDruFeldWeite
                        e.Graphics.DrawString(HText1, SchriftFontKlein, Brushes.Black, XPos1, YPos, SF)
                    Else
                        SF = New StringFormat
                        SF.Alignment = StringAlignment.Near
                        e.Graphics.DrawString(HText1, SchriftFontKlein, Brushes.Black, XPos, YPos, SF)
                    End If
                    XPos = XPos + HDruFeldWeite
                Next Z1
            Next HDruZ1
            '
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++++ Ende Listview ListViewUSt
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            ' Resetting HDruZ2 to zero lets the next preview or print job start again at the first
            ' main-list row.
            SubDruLinie(e.Graphics, 0.4, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            '
            HDruZ2 = 0
            '
        Catch ex As Exception
            ' Err.Erl gives the last numeric label reached, which narrows down where the exception
            ' was thrown.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1PrintPage !" & vbNewLine & _
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose closes all files opened through the Visual Basic file functions, and End
            ' then terminates the whole application.
            FileClose()
            End
        Finally
            ' The checks cover an exception or early exit that happens before both fonts were
            ' created.
            If SchriftFontGross IsNot Nothing Then SchriftFontGross.Dispose()
            If SchriftFontKlein IsNot Nothing Then SchriftFontKlein.Dispose()
        End Try
    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++++++++ Drucken
    Private Sub DruckenHauseigentuemer_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                        Handles DruckenHauseigentuemer.Click
        '
22:
        ' The owner address is prepared first, so whatever that call sets up is ready before any
        ' page event runs.
        Try
            '
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '+++++++++++++++++++++++++++++++++ Anschrift des (der) Objektbesitzer(s) holen
            SubAnschriftHauseigentuemer()
            '
            PrintDialog1.Document = PrintDocument1
            PrintDialog1.AllowSelection = True
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = True
            If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' Print raises PrintPage repeatedly until the handler stops setting HasMorePages.
                PrintDocument1.Print()
            End If
            '
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".DruckenHauseigentuemer_Click !" & vbNewLine & _
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub DruckvorschauHauseigentuemer_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                               Handles DruckvorschauHauseigentuemer.Click
        '
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '++++++++++++++++++++++++++++++++ Vorschau
        '
33:
        ' The preview dialog renders the pages by running the same PrintPage handler, so HDruZ2
        ' and SZ move just as they do during printing.
        Try
            '
            SubAnschriftHauseigentuemer()
            '
            PrintPreviewDialog1.Document = PrintDocument1
            ' The dialog is placed at screen position 10,10 with the shared HW900 by HH540 size.
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
            If PrintPreviewDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                PrintDocument1.Print()
            End If
            '
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".DruckvorschauHausEigentümer !" & vbNewLine & _
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    '
    Private Sub SubDruLinie(ByVal g As Graphics, ByVal Breite As Single, ByVal X1 As Single, ByVal Y1 As Single, _
                            ByVal X2 As Single, ByVal Y2 As Single)
        ' The pen width is in the Graphics page unit, which the page handler sets to millimetres,
        ' and Using disposes the pen after each line.
        Using P As New Pen(Color.Black, Breite)
            g.DrawLine(P, X1, Y1, X2, Y2)
        End Using
    End Sub
    '
    Private Sub LblDatumBisHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                        Handles LblDatumBisHilfe.Click
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '++++++++++++++++++++++++++++++++ Hilfe
        '
        Hilfe = "Die Voreinstellungen für den von-bis-Zeitraum können Sie ändern."
        ' The popup appears 100,20 pixels into the label, converted to screen coordinates.
        Help.ShowPopup(Me, Hilfe, LblDatumBisHilfe.PointToScreen(New Point(100, 20)))
        '
    End Sub
    '
    Private Sub MnuBuchSollKaut_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                                 Handles MnuBuchSollKaut.Click
        '
        FileClose()
        ' Open files are closed and this form is closed before the target form is shown, and the
        ' same order is used in each menu handler below.
        Me.Close()
        H5PSollKaut.Show()
        '
    End Sub
    '
    Private Sub MnuAusEinzE_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                                Handles MnuAusEinzE.Click
        '
        FileClose()
        Me.Close()
        H5PEinzE.Show()
        '
    End Sub
    '
    Private Sub MnuStTermigO_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                                Handles MnuStTermigO.Click
        '
        FileClose()
        Me.Close()
        H5PTermigO.Show()
        '
    End Sub
    '
    Private Sub SubListViewObjNrFuellen()
        '
100:
        ' Rebuilds the house list as a copy of the start form's house list, with the same columns,
        ' rows and first selection.
        Try
            '
            ListViewObjNr.Columns.Clear()
            ' The list is emptied first so that repeated calls do not append duplicate columns or
            ' rows.
            ListViewObjNr.Items.Clear()
            '
            ListViewObjNr.ListViewItemSorter = Nothing
            '
115:
            ' Clearing the sorter keeps rows in source order, so index Z1 refers to the same house
            ' in both lists when the selection is mirrored below.
            For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Add _
                            (Haus6Start.ListViewObjNr.Columns.Item(Z1).Text, _
                            Haus6Start.ListViewObjNr.Columns.Item(Z1).Width, _
                            Haus6Start.ListViewObjNr.Columns.Item(Z1).TextAlign)
            Next
            ' Indexing column 2 requires at least three source columns, otherwise the Catch block
            ' handles the exception.
            ListViewObjNr.Columns(2).Width = HW200 - HW6 'noch die Breite für die Anzeige einer Kontonummer 10stellig
            ' Columns from index 4 on are hidden by setting their width to zero.
            For Z1 = 4 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns(Z1).Width = 0
            Next
            '
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                ' With no saved houses, the columns are already built but the list stays empty and
                ' no index is set.
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine & _
                           "Nur Aufruf" & vbNewLine & _
                           ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & _
                           ">Häuser bearbeiten<" & vbNewLine & _
                           ">Haus erfassen< " & vbNewLine & _
                           "möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            '
180:
            For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' The start form's own LVItemObjNr field is used as the loop variable for the
                ' source row.
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items(Z1)
                HText1 = Haus6Start.LVItemObjNr.SubItems(0).Text
                LVItemObjNr = ListViewObjNr.Items.Add(HText1)
                ' Each row copies as many subitems as the source has columns, so every source row
                ' must have that many subitems.
                For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                    HText1 = Haus6Start.LVItemObjNr.SubItems(Z2).Text
                    LVItemObjNr.SubItems.Add(HText1)
                Next
            Next
            '
190:
            ' Only the first selected row of the start list is mirrored. If no row there is
            ' selected, the index is set to -1.
            For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                If Haus6Start.ListViewObjNr.Items(Z1).Selected = True Then
                    ListViewObjNr.Items(Z1).Selected = True
                    Exit For
                End If
            Next
            '
            If ListViewObjNr.SelectedIndices.Count > 0 Then
                ' HListViewObjNrIndex holds the mirrored row's index, for other code that reads
                ' the current house.
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
            Else
                HListViewObjNrIndex = -1
            End If
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++ ListViewOberBestandstiefe schubsen 
            If Not HListViewObjNrIndex < 0 Then
                ' EnsureVisible scrolls the list so the selected house is in view.
                ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
            End If
            '
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbNewLine & _
                               "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' Any failure here also closes open files and ends the application, the same as in the
            ' print handlers.
            FileClose()
            End
        End Try
        '
    End Sub
    '
End Class
