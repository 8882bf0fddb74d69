' Menu handlers and the protocol printout for the form that runs the automatic debit postings.
' Most menu items close every file opened through the VB file functions, close this form and show
' another program form, which switches between program parts. Several items first check whether
' Haus6Start's object list has any entry and stop with a warning if it is empty. The PrintPage
' handler prints the rows of ListViewAnzeigeEhtNr page by page and keeps its position in shared
' fields (SZ, HDruZ2, XPos, YPos), which BeginPrint resets at the start of each print job. Errors
' in handlers that use On Error are shown by SubFehlermeldung, and then the whole application
' ends.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.FileIO

Imports System.Math
Imports System.IO.Path
Imports System.Drawing.Printing
Partial Friend Class H5PSollO
    Inherits System.Windows.Forms.Form

#Region "Vom Designer generierter Code"
#End Region

    ''' <summary>
    ''' Parent menu click: it does no work of its own and only warns when no house is stored in
    ''' Haus6Start's list; the sub-items below do the switching.
    ''' </summary>
    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click
111:    On Error GoTo Fehler
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        Exit Sub
Fehler:
        ' Err.Erl returns the most recent numbered label passed before the error, which here can
        ' only be 111. End stops the whole application, not just this form, so FileClose runs
        ' first to release any open file numbers.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuBuch !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' FileClose comes before Close so that no file handle stays open when the next form opens the
    ''' same files; then the target form is shown.
    ''' </summary>
    Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click
        FileClose()
        Close()
        H5PSolla.Show()
    End Sub

    ''' <summary>
    ''' Choosing the current program again only shows a note and keeps the form open.
    ''' </summary>
    Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click
        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub

    Public Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
        FileClose()
        Close()
        H5PSollm.Show()

    End Sub

    Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Close()
        H5PZahl.Show()

    End Sub

    Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Close()
        H5PBuLoe.Show()
    End Sub

    ''' <summary>
    ''' Same guard as MnuBuch, for the evaluations menu; it has no switching of its own.
    ''' </summary>
    Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
111:    On Error GoTo Fehler
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        Exit Sub
Fehler:
        ' Err.Erl reports 111, the only numbered label in this handler.
        HSubFehlerText1 = "Fehler in H5PSolla.MnuAus" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    Public Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
        FileClose()
        Close()
        H5PJour.Show()
    End Sub

    Public Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click
        FileClose()
        Close()
        H5PEinzM.Show()
    End Sub

    Public Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click
        FileClose()
        Close()
        H5PAusl.Show()
    End Sub
    Public Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click
        FileClose()
        Close()
        H5PKaut.Show()
    End Sub

    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Close()
        H5PObjAu.Show()
    End Sub
    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Close()
        H5PEinUeb.Show()
    End Sub


    Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Close()
        H5PVorSt.Show()
    End Sub

    Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click
        FileClose()
        Close()
        H5PMwSt.Show()
    End Sub

    Public Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
        FileClose()
        Close()
        H5PKonto.Show()
    End Sub


    Public Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click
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

    ''' <summary>
    ''' Guard for the settlement menu, with no error handler; when houses exist, the empty Else
    ''' branch does nothing.
    ''' </summary>
    Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
        End If
    End Sub

    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Close()
        H5PManA.Show()
    End Sub

    ''' <summary>
    ''' Unlike the neighbouring items, this one switches to H5PAbr1 only when at least one house is
    ''' stored.
    ''' </summary>
    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            FileClose()
            Close()
            H5PAbr1.Show()
        End If
    End Sub

    Public Sub MnuAbrWPla_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrWPla.Click
        FileClose()
        Close()
        H5PWPla1.Show()
    End Sub

    ''' <summary>
    ''' The first backup item is guarded by the house list; the second one below is not.
    ''' </summary>
    Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            FileClose()
            Close()
            H5PSich1.Show()
        End If
    End Sub

    Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Close()
        H5PSich2.Show()
    End Sub

    ''' <summary>
    ''' PrintPage runs once per page and resumes from shared fields, so both the page counter and
    ''' the start row must go back to zero here. Without this, a preview followed by a print would
    ''' continue numbering and start mid-list.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        SZ = 0
        HDruZ2 = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        On Error GoTo Fehler
        Dim HDruFontBold, HDruFont As Drawing.Font
        Dim HDruStift As Pen

        ' Nothing is drawn and HasMorePages stays False, so the job ends after this single empty
        ' page.
        If ListViewAnzeigeEhtNr.Items.Count = 0 Then
            MsgBox("Keine Zeilen zum Druck vorhanden !" & vbCrLf & "Starten Sie zuerst die Sollstellungen!", MsgBoxStyle.Information, HProgBez)
            Exit Sub
        End If

        PrintDocument1.DefaultPageSettings.Landscape = False
        HDruckenLandscape = False

        ' XPos and YPos are read below without being set in this handler, so they must be ready
        ' when this call returns.
        SubDruVorbereitung()

        ' With millimetre units, every position, pen width and fixed offset below is in mm; the
        ' right-hand address column starts at 110 mm.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter

        ' The total is built from every column, including the first and last, which are never
        ' printed. Their widths therefore reduce the share the printed columns get of
        ' HDruBlattWeiteGes.
        HDruLVWeite = 0
        HDruFeldWeite = 0

        ' Breite der Listview berechnen
        For Z1 = 0 To ListViewAnzeigeEhtNr.Columns.Count - 1
            HDruLVWeite = HDruLVWeite + ListViewAnzeigeEhtNr.Columns.Item(Z1).Width
        Next

        ' Copies of the user's print fonts, taken from labels on Haus6Start; each regular return
        ' below disposes them.
        HDruFontBold = New Drawing.Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
        HDruFont = New Drawing.Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)

        ' The date value is turned into text implicitly. In the TT.MM.JJJJ form, seven characters
        ' from position 4 give the MM.JJJJ part for the title.
        HTextUeb1 = "Protokoll der automatischen Sollstellung für Monat " & Mid(DTPSollOAbMo.Value, 4, 7)

        ' Letterhead: four name lines on the left and address and contact data at 110 mm, then two
        ' blank lines before the title.
        e.Graphics.DrawString(HAnwName1, HDruFont, System.Drawing.Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, HDruFont, System.Drawing.Brushes.Black, 110, YPos)
        YPos = YPos + HDruZeilenhoehe

        e.Graphics.DrawString(HAnwName2, HDruFont, System.Drawing.Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HAnwStr, HDruFont, System.Drawing.Brushes.Black, 110, YPos)
        YPos = YPos + HDruZeilenhoehe

        e.Graphics.DrawString(HAnwName3, HDruFont, System.Drawing.Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HAnwTel, HDruFont, System.Drawing.Brushes.Black, 110, YPos)
        YPos = YPos + HDruZeilenhoehe

        e.Graphics.DrawString(HAnwName4, HDruFont, System.Drawing.Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HAnwEMail, HDruFont, System.Drawing.Brushes.Black, 110, YPos)
        YPos = YPos + 3 * HDruZeilenhoehe

        ' Integer division centres the title between the left margin and the date column. Example:
        ' margin 20, XPosDatumSeite 170 and title width 90 give (170 + 20 − 90) \ 2 = 50, so the
        ' title spans 50 to 140 with its centre at 95, midway between 20 and 170.
        XPos = (XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUeb1, HDruFontBold, 0, StringFormat.GenericTypographic).Width) \ 2
        XPos1 = XPos
        e.Graphics.DrawString(HTextUeb1, HDruFontBold, System.Drawing.Brushes.Black, XPos, YPos)

        XPos = XPosDatumSeite
        e.Graphics.DrawString(HTagesDatumTTMMJJJJ, HDruFont, System.Drawing.Brushes.Black, XPos, YPos)

        ' The same width sets the underline length; XPos1 still holds the title's left edge.
        HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, HDruFontBold, 0, StringFormat.GenericTypographic).Width

        YPos = YPos + HDruZeilenhoehe

        HDruStift = New Pen(Color.Black, 0.4)
        e.Graphics.DrawLine(HDruStift, CSng(XPos1), CSng(YPos), CSng(XPos1 + HDruStriWeite), CSng(YPos))
        HDruStift.Dispose()

        XPos = XPosDatumSeite
        ' SZ counts pages across the PrintPage calls of one job, starting from the 0 set in
        ' BeginPrint.
        SZ = SZ + 1
        e.Graphics.DrawString("Seite " & SZ, HDruFont, System.Drawing.Brushes.Black, XPos, YPos)

        XPos = HSysDruRandLinks
        YPos = YPos + 2 * HDruZeilenhoehe
        HDruStift = New Pen(Color.Black, 0.3)
        e.Graphics.DrawLine(HDruStift, CSng(XPos), CSng(YPos), CSng(XPos + HDruBlattWeiteGes), CSng(YPos))
        HDruStift.Dispose()
        YPos = YPos + 1
        XPos = HSysDruRandLinks
        ' Only columns 1 to Count−2 are printed, and hidden columns of width 0 are skipped. Each
        ' printed width is scaled to the sheet: widths 100 and 300 out of a total of 400, on a 180
        ' mm sheet, give 100*100/400*(180/100) = 45 mm and 135 mm.
        For Z1 = 1 To ListViewAnzeigeEhtNr.Columns.Count - 2
            If ListViewAnzeigeEhtNr.Columns(Z1).Width > 0 Then
                HText1 = ListViewAnzeigeEhtNr.Columns.Item(Z1).Text
                HDruFeldWeite = ListViewAnzeigeEhtNr.Columns(Z1).Width * 100 / HDruLVWeite * (HDruBlattWeiteGes / 100)
                If ListViewAnzeigeEhtNr.Columns.Item(Z1).TextAlign = HorizontalAlignment.Right Then
                    ' Far alignment anchored at the field's right edge (XPos + field width) makes
                    ' right-aligned values end at the column boundary.
                    SF = New StringFormat With {
.Alignment = StringAlignment.Far
                    }
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, HDruFont, System.Drawing.Brushes.Black, XPos1, YPos, SF)
                Else
                    SF = New StringFormat With {
.Alignment = StringAlignment.Near
                    }
                    e.Graphics.DrawString(HText1, HDruFont, System.Drawing.Brushes.Black, XPos, YPos, SF)
                End If
                SF.Dispose()
                XPos = XPos + HDruFeldWeite
            End If
        Next
        XPos = HSysDruRandLinks
        YPos = YPos + HDruZeilenhoehe
        HDruStift = New Pen(Color.Black, 0.3)
        e.Graphics.DrawLine(HDruStift, CSng(XPos), CSng(YPos), CSng(XPos + HDruBlattWeiteGes), CSng(YPos))
        HDruStift.Dispose()
        ' Moving back one line height offsets the increment at the top of the row loop, so the
        ' first row sits 0.5 mm below the header rule.
        YPos = YPos - HDruZeilenhoehe
        YPos = YPos + 0.5
        ' The loop starts at HDruZ2, which is 0 on the first page and otherwise the row saved when
        ' the previous page ended.
        For HDruZ1 = HDruZ2 To ListViewAnzeigeEhtNr.Items.Count - 1
            YPos = YPos + HDruZeilenhoehe
            ' The check runs before drawing. A row that would pass HDruBlattHoeheGes is not
            ' printed but saved in HDruZ2. HasMorePages makes the framework call this handler
            ' again, and that call repeats the letterhead and header before continuing with the
            ' saved row.
            If YPos > HDruBlattHoeheGes Then
                ' Neue Seite drucken
                e.HasMorePages = True
                HDruZ2 = HDruZ1
                HDruFontBold.Dispose()
                HDruFont.Dispose()
                Exit Sub
            End If
120:        XPos = HSysDruRandLinks
            LVItemAnzeigeEhtNr = ListViewAnzeigeEhtNr.Items.Item(HDruZ1)
            ' Trennezeile einfügen
            If LVItemAnzeigeEhtNr.BackColor = Color.LightGray Then
                XPos = HSysDruRandLinks
                HDruStift = New Pen(Color.Black, 0.3)
                e.Graphics.DrawLine(HDruStift, CSng(XPos), CSng(YPos), CSng(XPos + HDruBlattWeiteGes), CSng(YPos))
                HDruStift.Dispose()
                YPos = YPos + 0.5
            End If
130:        For Z1 = 1 To ListViewAnzeigeEhtNr.Columns.Count - 2
                If ListViewAnzeigeEhtNr.Columns(Z1).Width = 0 Then Continue For
140:            HText1 = LVItemAnzeigeEhtNr.SubItems(Z1).Text
                HDruFeldWeite = ListViewAnzeigeEhtNr.Columns(Z1).Width * 100 / HDruLVWeite * (HDruBlattWeiteGes / 100)
                ' Wenn keine Buchung in der Zeile, dann Trennlinie eintragen und neue Seite beginnen
                If Z1 = 2 Then
                    If Len(HText1) > 20 Then HText1 = Strings.Left(HText1, 20)
                    If HText1 = vbNullString Then
                        XPos = HSysDruRandLinks
                        HDruStift = New Pen(Color.Black, 0.5)
                        e.Graphics.DrawLine(HDruStift, CSng(XPos), CSng(YPos), CSng(XPos + HDruBlattWeiteGes), CSng(YPos))
                        HDruStift.Dispose()
                        If HDruZ1 < ListViewAnzeigeEhtNr.Items.Count - 1 Then
                            e.HasMorePages = True
                            HDruZ2 = HDruZ1 + 1
                            HDruFontBold.Dispose()
                            HDruFont.Dispose()
                            Exit Sub
                        Else
                            e.HasMorePages = False
                            HDruFontBold.Dispose()
                            HDruFont.Dispose()
                            Exit Sub
                        End If
                    End If
                End If
                ' Same alignment rule as the header: right-aligned columns are anchored at the
                ' field's right edge.
                If ListViewAnzeigeEhtNr.Columns.Item(Z1).TextAlign = HorizontalAlignment.Right Then
                    SF = New StringFormat With {
.Alignment = StringAlignment.Far
                    }
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, HDruFont, System.Drawing.Brushes.Black, XPos1, YPos, SF)
                Else
                    SF = New StringFormat With {
.Alignment = StringAlignment.Near
                    }
                    e.Graphics.DrawString(HText1, HDruFont, System.Drawing.Brushes.Black, XPos, YPos, SF)
                End If
                SF.Dispose()
                XPos = XPos + HDruFeldWeite
            Next
        Next
        ' Reached only when every remaining row fit on this page: a closing rule is drawn and the
        ' start row goes back to 0. HasMorePages stays False, so the job ends.
        XPos = HSysDruRandLinks
        YPos = YPos + HDruZeilenhoehe
        HDruStift = New Pen(Color.Black, 0.4)
        e.Graphics.DrawLine(HDruStift, CSng(XPos), CSng(YPos), CSng(XPos + HDruBlattWeiteGes), CSng(YPos))
        HDruStift.Dispose()
        HDruZ2 = 0
        HDruFontBold.Dispose()
        HDruFont.Dispose()
        Exit Sub
Fehler:
        ' Err.Erl gives the last label passed: 120, 130 or 140 inside the row loop, or 0 if no
        ' label was passed yet. The application then ends.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1PrintPage !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' The popup text is built line by line and shown 100 by 20 pixels from the help label's
    ''' top-left corner on screen.
    ''' </summary>
    Private Sub LblSollODatumHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSollODatumHilfe.Click
        Hilfe = "Über diese Eingabe wird entschieden, welche Wohnungen belastet werden."
        Hilfe = Hilfe & vbCrLf & "Der Vergleich erfolgt über die Felder 'Einzug am' oder 'Eigentümer ab' und 'Auszug am' oder 'Eigentümer bis' in den Wohnungs-Stammdaten."
        Hilfe = Hilfe & vbCrLf & "Sie können das Datum über die Tastatur oder über den Terminkalender erfassen, Format TT.MM.JJJJ"
        Help.ShowPopup(Me,
                      Hilfe,
                      LblSollODatumHilfe.PointToScreen(New Point(100, 20)))
    End Sub

    ''' <summary>
    ''' Explains the posting-month field read by the print title; the popup is placed the same way
    ''' as the date help.
    ''' </summary>
    Private Sub LblSollOAbMoHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSollOAbMoHilfe.Click
        Hilfe = "Über diese Eingabe wird die Einbeziehung der Sollstellung in die Mahnung, in den Kontoauszug und in die Saldenliste gesteuert."
        Hilfe = Hilfe & vbCrLf & "Sie können den Monat über die Tastatur oder den Terminkalender erfassen, Format MM.JJJJ"
        Help.ShowPopup(Me,
                      Hilfe,
                      LblSollOAbMoHilfe.PointToScreen(New Point(100, 20)))
    End Sub

    ''' <summary>
    ''' Same form switch as the other items: close the files, close this form, show the deposit
    ''' form.
    ''' </summary>
    Private Sub MnuBuchSollKaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
        FileClose()
        Close()
        H5PSollKaut.Show()
    End Sub

    Private Sub MnuAusEinzE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusEinzE.Click
        FileClose()
        Close()
        H5PEinzE.Show()
    End Sub

    ''' <summary>
    ''' Same switching pattern, here with no house check.
    ''' </summary>
    Private Sub MnuStTermigO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStTermigO.Click
        FileClose()
        Close()
        H5PTermigO.Show()
    End Sub
End Class
