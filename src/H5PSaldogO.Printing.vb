' This form is a balance-list screen. Its menu handlers close all files opened with FileOpen,
' close this form and show another form. Its print handlers pass PrintDocument1 to a preview or
' print dialog, and PrintPage renders the rows of ListViewAnzeige page by page. PrintPage draws a
' sender block, a title built from the checked radio buttons, column headings scaled to the page
' width, and then rows until YPos passes HDruBlattHoeheGes. Two values carry over between
' PrintPage calls: HDruZ2, the next row to print, and SZ, the page counter. BeginPrint resets both
' at the start of each job.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.FileIO.FileSystem
Partial Friend Class H5PSaldogO
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These radio buttons pick the period part of the printed title in PrintPage. When none of
    ''' them is checked, the title carries no period text.
    ''' </summary>
    Public WithEvents RadioSaldogONurMonat As RadioButton
	Public WithEvents RadioSaldogONurVortraegeVon As RadioButton
	Public WithEvents RadioSaldogOAlleVon As RadioButton
	
	''' <summary>
	''' Every navigation handler follows the same order: FileClose() with no arguments closes every
	''' file opened with FileOpen, then this form closes, then the target form is shown.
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
	
	Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click 
		FileClose()
        Me.Close()
		
		H5PBuLoe.Show()
		
	End Sub
	

	''' <summary>
	''' Only the empty house list is handled here. When ListViewObjNr has items, the handler returns
	''' without doing anything. The numeric label 112 is what Err.Erl reports if the guard fails.
	''' </summary>
	Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click 
		
112:
		On Error GoTo FehlerBehandlung
		
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
		
		Exit Sub
		
FehlerBehandlung: 
        ' Err.Erl returns the last numeric line label passed before the error. Here that can only
        ' be 112.
        HSubFehlerText1 = "Fehler in H5PSaldogO.MnuAus" & vbNewLine & "Fehlerzeile = " & Err.Erl
		SubFehlermeldung()
		FileClose() 
		End
		
	End Sub
	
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
	
	Public Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click 
		FileClose()
        Me.Close()
		
		H5PKonto.Show()

	End Sub
	
    ''' <summary>
    ''' This handler neither closes files nor closes the form, because the target program is this
    ''' form itself.
    ''' </summary>
    Public Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click 
        MsgBox("Sie befinden sich bereits im Programm:" & vbNewLine & HProgBez, MsgBoxStyle.Information, HProgBez)
        Me.Cursor = System.Windows.Forms.Cursors.Default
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

	''' <summary>
	''' This handler only performs the empty-house guard. The empty Else branch means nothing
	''' happens when houses exist.
	''' </summary>
	Private Sub MnuAbr_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click
		If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.Critical, HProgBez)
			Exit Sub
		Else 
		
		End If 
		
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


    ''' <summary>
    ''' HComDia1 must be set before H5PComDia1 is shown so that the dialog form can read which mode
    ''' it was opened for.
    ''' </summary>
    Private Sub Druckerschrift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click

        HComDia1 = "DS"

        H5PComDia1.Show()

    End Sub

    ''' <summary>
    ''' The preview renders the document through BeginPrint and PrintPage. If the dialog returns OK,
    ''' the same document is printed again from its first row.
    ''' </summary>
    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Druckvorschau.Click

22:
        On Error GoTo FehlerBehandlung

        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)


        If PrintPreviewDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The row index is reset before Print. BeginPrint resets it as well.
            HDruZ2 = 0
            PrintDocument1.Print()
        End If

        Exit Sub

FehlerBehandlung:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Druckvorschau !" & vbNewLine & "Fehlerzeile = " & Err.Erl

        SubFehlermeldung()
        FileClose() : End

    End Sub

    ''' <summary>
    ''' The dialog offers selection, page-range and print-to-file options. PrintPage itself reads no
    ''' page range and walks the list from HDruZ2 onward.
    ''' </summary>
    Private Sub Drucken_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Drucken.Click

112:
        On Error GoTo FehlerBehandlung

        PrintDialog1.Document = PrintDocument1
        PrintDialog1.AllowSelection = True
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSomePages = True

        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            HDruZ2 = 0
            PrintDocument1.Print()
        End If

        Exit Sub

FehlerBehandlung:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken !" & vbNewLine & "Fehlerzeile = " & Err.Erl

        SubFehlermeldung()
        FileClose() : End

    End Sub

    ''' <summary>
    ''' This runs once per print job, including each preview rendering. Page numbers therefore
    ''' restart at 1 and printing restarts at row 0.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        SZ = 0
        HDruZ2 = 0

    End Sub

    ''' <summary>
    ''' Each call draws one page. The header is repeated on every page, and the rows continue from
    ''' HDruZ2 until either the page is full or the list ends.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
		
        Dim FontBold11 As System.Drawing.Font
        Dim Font10 As System.Drawing.Font
        Dim Stift03, Stift04 As System.Drawing.Pen

		On Error GoTo FehlerBehandlung
		
100:
		
        ' When the list is empty, nothing is drawn and HasMorePages stays False, so the job ends
        ' after this page.
        If ListViewAnzeige.Items.Count = 0 Then
            MsgBox("Keine Zeilen zum Druck vorhanden !" & vbNewLine & "Klicken Sie auf >Anzeige neu< !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, HProgBez)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' Portrait orientation and HDruckenLandscape are set before SubDruVorbereitung runs, so
        ' that call sees portrait.
        PrintDocument1.DefaultPageSettings.Landscape = False
		HDruckenLandscape = False
		
		SubDruVorbereitung()

        ' From here on, every coordinate, the pen widths 0.3 and 0.4, and HDruZeilenhoehe are in
        ' millimetres.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
		HDruLVWeite = 0
		HDruFeldWeite = 0

        ' HDruLVWeite sums the pixel widths of all columns, including column 0, which is never
        ' printed. It is the denominator for each printed column's share of the page width.
        For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
            HDruLVWeite = HDruLVWeite + ListViewAnzeige.Columns(Z1).Width
        Next Z1

        'Schrift-Deklaration 
        FontBold11 = New System.Drawing.Font(HAUS6Test.Haus6Start.LblDruSchriftFontBold.Font.Name, HAUS6Test.Haus6Start.LblDruSchriftFontBold.Font.Size, HAUS6Test.Haus6Start.LblDruSchriftFontBold.Font.Style)
        'Fett
        Font10 = New System.Drawing.Font(HAUS6Test.Haus6Start.LblDruSchriftFontStandard.Font.Name, HAUS6Test.Haus6Start.LblDruSchriftFontStandard.Font.Size, HAUS6Test.Haus6Start.LblDruSchriftFontStandard.Font.Style)
        'Nicht fett
        Stift03 = New System.Drawing.Pen(Color.Black, 0.3)
        Stift04 = New System.Drawing.Pen(Color.Black, 0.4)

        ' The first lines are drawn at whatever XPos and YPos hold after SubDruVorbereitung,
        ' because this method sets neither before this point. The right column always starts at x
        ' = 110 mm.
        e.Graphics.DrawString(H5PKonst.HAnwName1, Font10, System.Drawing.Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(H5PKonst.HAnwPLZ + " " + H5PKonst.HAnwOrt, Font10, System.Drawing.Brushes.Black, 110, YPos)
        YPos = YPos + HDruZeilenhoehe

        e.Graphics.DrawString(H5PKonst.HAnwName2, Font10, System.Drawing.Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(H5PKonst.HAnwStr, Font10, System.Drawing.Brushes.Black, 110, YPos)
        YPos = YPos + HDruZeilenhoehe

        e.Graphics.DrawString(H5PKonst.HAnwName3, Font10, System.Drawing.Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(H5PKonst.HAnwTel, Font10, System.Drawing.Brushes.Black, 110, YPos)
        YPos = YPos + HDruZeilenhoehe

        e.Graphics.DrawString(H5PKonst.HAnwName4, Font10, System.Drawing.Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(H5PKonst.HAnwEMail, Font10, System.Drawing.Brushes.Black, 110, YPos)

120:

		' The title is assembled in order: base text, then the owner or tenant wording (only if
		' RadioSaldogOAlleEht is checked and HObjEM is "E" or "M"), then the minus-only wording,
		' then the period.
		HTextUeb1 = "Saldenliste, "
		If RadioSaldogOAlleEht.Checked = True Then
            If HObjEM = "E" Then
                HTextUeb1 = HTextUeb1 & "alle Woh.-Eigentümer, "
            End If
            If HObjEM = "M" Then
                HTextUeb1 = HTextUeb1 & "alle Mieter, "
            End If
        End If
		If RadioSaldogONurMinEht.Checked = True Then
			HTextUeb1 = HTextUeb1 & "nur Minus-Salden, "
		End If
        If RadioSaldogOAlleVon.Checked = True Then
            ' Mid(date, 4, 7) takes characters 4 to 10 of the date's string form. With a day-first
            ' format such as "dd.MM.yyyy", that is the month, a dot and the four-digit year.
            HTextUeb1 = HTextUeb1 & "alle Buchungen, " & Mid(DTPSaldogOAlleVon.Value, 4, 7) & " bis " & Mid(DTPSaldogOAlleBis.Value, 4, 7)
        End If
        If RadioSaldogONurVortraegeVon.Checked = True Then
            HTextUeb1 = HTextUeb1 & "nur Vorträge, " & Mid(DTPSaldogONurVortraegeVon.Value, 4, 7) & " bis " & Mid(DTPSaldogONurVortraegeBis.Value, 4, 7)
        End If
        If RadioSaldogONurMonat.Checked = True Then
            HTextUeb1 = HTextUeb1 & "nur Monat " & Mid(DTPSaldogONurMonat.Value, 4, 7)
		End If
		
		YPos = YPos + (HDruZeilenhoehe * 3)
        ' This centres the title between the left margin and the date column. For example, with
        ' XPosDatumSeite 170, margin 20 and title width 60, the result is (170 + 20 − 60) \ 2 =
        ' 65, so the title spans 65 to 125 with its centre at 95. The \ operator yields a whole
        ' number.
        XPos = (XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUeb1, FontBold11, 0, System.Drawing.StringFormat.GenericTypographic).Width) \ 2
        XPos1 = XPos
        e.Graphics.DrawString(HTextUeb1, FontBold11, System.Drawing.Brushes.Black, XPos, YPos)
        XPos = XPosDatumSeite
        e.Graphics.DrawString(HTagesDatumTTMMJJJJ, Font10, System.Drawing.Brushes.Black, XPos, YPos)
        ' The title width is measured again so that the underline below it matches the title's
        ' length exactly.
        HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, FontBold11, 0, System.Drawing.StringFormat.GenericTypographic).Width
        YPos = YPos + HDruZeilenhoehe

        e.Graphics.DrawLine(Stift04, XPos1, YPos, XPos1 + HDruStriWeite, YPos)

        XPos = XPosDatumSeite
		' SZ grows by one on every page and is reset to 0 only in BeginPrint.
		SZ = SZ + 1
        e.Graphics.DrawString("Seite " & SZ, Font10, System.Drawing.Brushes.Black, XPos, YPos)
		XPos = HSysDruRandLinks
        YPos = YPos + (HDruZeilenhoehe * 2)

        e.Graphics.DrawString("Haus Nr. " & CStr(H6ObjNr) & Space(1) & HObjPLZ & Space(1) & Trim(HObjOrt) & Space(1) & Trim(HObjStr), Font10, System.Drawing.Brushes.Black, XPos, YPos)
        XPos = HSysDruRandLinks
        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawLine(Stift03, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
        YPos = YPos + 1

150:
        XPos = HSysDruRandLinks

		' Only columns 1 to 7 are printed, so ListViewAnzeige needs at least eight columns.
		' Otherwise the index raises an error that reaches FehlerBehandlung and ends the program.
		For Z1 = 1 To 7
			HText1 = ListViewAnzeige.Columns(Z1).Text 
            ' A column gets its pixel share of the page width, scaled by 0.8. For example, 100 px
            ' out of 800 px on a 180 mm page gives 12.5% × 180 = 22.5 mm, then × 0.8 = 18 mm.
            HDruFeldWeite = (ListViewAnzeige.Columns(Z1).Width * 100 / HDruLVWeite) * (HDruBlattWeiteGes / 100)
            HDruFeldWeite = HDruFeldWeite * 0.8

			' With StringAlignment.Far, the text ends at the given x. Drawing at the field's right
			' edge therefore right-aligns the text inside the field.
			If ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right Then 
				SF = New StringFormat With {.Alignment = StringAlignment.Far}
                XPos1 = XPos + HDruFeldWeite
                e.Graphics.DrawString(HText1, Font10, System.Drawing.Brushes.Black, XPos1, YPos, SF)
			Else
				SF = New StringFormat With {.Alignment = StringAlignment.Near}
                e.Graphics.DrawString(HText1, Font10, System.Drawing.Brushes.Black, XPos, YPos, SF)
			End If
            SF.Dispose()
            XPos = XPos + HDruFeldWeite
        Next Z1

        ' The rule is drawn one line below the headings. YPos then steps back, because the row
        ' loop adds a line height before drawing each row, which puts the first row on the ruled
        ' line plus 0.5 mm.
        XPos = HSysDruRandLinks
        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawLine(Stift03, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
        YPos = YPos - HDruZeilenhoehe
        YPos = YPos + 0.5
		
160:
		
        ' YPos advances before each row is drawn. When the new position passes HDruBlattHoeheGes,
        ' the current row has not been drawn yet, so HDruZ2 stores it and the next page starts
        ' with that row.
        For HDruZ1 = HDruZ2 To ListViewAnzeige.Items.Count - 1
            YPos = YPos + HDruZeilenhoehe
            If YPos > HDruBlattHoeheGes Then
                e.HasMorePages = True
                HDruZ2 = HDruZ1
                FontBold11.Dispose()
                Font10.Dispose()
                Stift03.Dispose()
                Stift04.Dispose()
                Exit Sub
            End If

220:
            XPos = HSysDruRandLinks
            LVItemAnzeige = ListViewAnzeige.Items.Item(HDruZ1)

            ' Rows coloured WhiteSmoke get a separator line above their text, and the rest of the
            ' page shifts down by 0.5 mm.
            If LVItemAnzeige.BackColor = System.Drawing.Color.WhiteSmoke Then
                XPos = HSysDruRandLinks
                e.Graphics.DrawLine(Stift03, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                YPos = YPos + 0.5
            End If

230:
			
			For Z1 = 1 To 7
                HText1 = LVItemAnzeige.SubItems(Z1).Text
                HDruFeldWeite = (ListViewAnzeige.Columns(Z1).Width * 100 / HDruLVWeite) * (HDruBlattWeiteGes / 100)

                ' A zero-width column is skipped before XPos advances, so hidden columns take no
                ' space in the printed row.
                If HDruFeldWeite = 0 Then
                    Continue For
                End If
                'Alle Spalten ebenso umrechnen:
                HDruFeldWeite = HDruFeldWeite * 0.8

250:
				
                If ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right Then 
					SF = New StringFormat With {.Alignment = StringAlignment.Far}
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, Font10, System.Drawing.Brushes.Black, XPos1, YPos, SF)
252:
				Else
					SF = New StringFormat With {.Alignment = StringAlignment.Near}
                    e.Graphics.DrawString(HText1, Font10, System.Drawing.Brushes.Black, XPos, YPos, SF)
				End If 
                SF.Dispose()

255:
                XPos = XPos + HDruFeldWeite
257:
            Next Z1

258:

        Next HDruZ1

260:
        ' The closing rule is drawn one line below the last row, and only on the final page.
        XPos = HSysDruRandLinks
        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawLine(Stift04, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)

        ' HDruZ2 is reset to 0 so that the next job starts at the first row, even without
        ' BeginPrint.
        HDruZ2 = 0

        FontBold11.Dispose()
        Font10.Dispose()
        Stift03.Dispose()
        Stift04.Dispose()
        Exit Sub

' Err.Erl reports the last numeric label passed before the failure. For example, 230 points into
' the column loop of a row. After the message, FileClose closes open files and End terminates the
' whole application.
FehlerBehandlung:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1.PrintPage, Fehlerzeile = " & Err.Erl

        SubFehlermeldung()
        FileClose() : End

    End Sub
End Class
