' Prints the rows of ListViewAnzeige as a portrait report headed "Vorsteuer nach Buchungsdatum"
' and handles the menu switches to other forms, page setup, print preview, the printer font dialog
' and header-click sorting of ListViewObjNr. Drucken_Click and Druckvorschau_Click hand
' PrintDocument1 to a dialog. BeginPrint then resets the page counter and HDruZ2, and each
' PrintPage call draws the header block followed by rows from index HDruZ2 until the page is full.
' HDruZ2 carries the first unprinted row from one PrintPage call to the next and is set back to 0
' after the last row. Column widths are the ListView widths scaled to HDruBlattWeiteGes, and all
' drawing positions are in millimetres.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PVorSt
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Each menu switch first closes every file opened through the VB FileOpen runtime with
	''' FileClose(), then closes this form, and only then shows the target form.
	''' </summary>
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
	''' Runs once per print run, including the run behind the preview, so page numbering restarts at
	''' 1 and printing restarts at row 0.
	''' </summary>
	Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
		SZ = 0
		HDruZ2 = 0
	End Sub
	
	Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
10: 	On Error GoTo ErrorHandler
		
		' With no rows the message is shown and HasMorePages stays False, so the run ends after
		' this page.
		If ListViewAnzeige.Items.Count = 0 Then
			MsgBox("keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez)
			Exit Sub
		End If
		
		' Portrait is forced on every page, which matches SeiteEinrichten_Click hiding the
		' orientation choice.
		PrintDocument1.DefaultPageSettings.Landscape = False
		HDruckenLandscape = False
		SubDruVorbereitung()
		
		e.Graphics.PageUnit = Drawing.GraphicsUnit.Millimeter
		
		' The total includes column 0, but only columns from index 1 are printed, so the printed
		' columns fill less than HDruBlattWeiteGes by column 0's share.
		HDruLVWeite = 0f
		HDruFeldWeite = 0f
		For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
			HDruLVWeite = HDruLVWeite + ListViewAnzeige.Columns(Z1).Width
		Next 
		
		Dim OSKfontDR As System.Drawing.Font
		Dim OSKfont As System.Drawing.Font
		OSKfontDR = New System.Drawing.Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
		OSKfont = New System.Drawing.Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)
		Dim StiftD3 As New Pen(Color.Black, 0.3f), StiftD4 As New Pen(Color.Black, 0.4f), StiftD5 As New Pen(Color.Black, 0.5f)
		'OPos 1.01(Anwender)
		e.Graphics.DrawString(HAnwName1, OSKfont, Brushes.Black, XPos, YPos)
		e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, OSKfont, Brushes.Black, 110, YPos)
		YPos = YPos + HDruZeilenhoehe
		e.Graphics.DrawString(HAnwName2, OSKfont, Brushes.Black, XPos, YPos)
		e.Graphics.DrawString(HAnwStr, OSKfont, Brushes.Black, 110, YPos)
		YPos = YPos + HDruZeilenhoehe
		e.Graphics.DrawString(HAnwName3, OSKfont, Brushes.Black, XPos, YPos)
		e.Graphics.DrawString(HAnwTel, OSKfont, Brushes.Black, 110, YPos)
		YPos = YPos + HDruZeilenhoehe
		e.Graphics.DrawString(HAnwName4, OSKfont, Brushes.Black, XPos, YPos)
		e.Graphics.DrawString(HAnwEMail, OSKfont, Brushes.Black, 110, YPos)
		'Text Überschrift
		HTextUeb1 = "Vorsteuer nach Buchungsdatum vom " & VB.Left(CStr(DTPVorStDatumVon.Value), 10) & " bis " & VB.Left(CStr(DTPVorStDatumBis.Value), 10)
		YPos = YPos + HDruZeilenhoehe * 3
		' Centres the heading between the left margin and the date column. For example, with
		' XPosDatumSeite 170, left margin 20 and a heading width of 90, (190 - 90) \ 2 = 50.
		XPos = (XPosDatumSeite + HSysDruRandLinks - (e.Graphics.MeasureString(HTextUeb1, OSKfontDR, 0, StringFormat.GenericTypographic).Width)) \ 2
		XPos1 = XPos
		e.Graphics.DrawString(HTextUeb1, OSKfontDR, Brushes.Black, XPos, YPos)
		
		XPos = XPosDatumSeite
		e.Graphics.DrawString(HTagesDatumTTMMJJJJ, OSKfont, Brushes.Black, XPos, YPos)
		
		HDruStriWeite = (e.Graphics.MeasureString(HTextUeb1, OSKfontDR, 0, StringFormat.GenericTypographic).Width)
		YPos = YPos + HDruZeilenhoehe
		' The underline starts at the heading's X, saved in XPos1, and spans exactly the measured
		' heading width.
		e.Graphics.DrawLine(StiftD4, XPos1, YPos, XPos1 + HDruStriWeite, YPos)
		
		XPos = XPosDatumSeite
		' Incremented once per PrintPage call, so each continuation page shows the next number.
		SZ = SZ + 1
		e.Graphics.DrawString("Seite " & SZ, OSKfont, Brushes.Black, XPos, YPos)
		
		XPos = HSysDruRandLinks
		YPos = YPos + (HDruZeilenhoehe * 2)
		e.Graphics.DrawString("Haus Nr. " & H6ObjNr & Space(1) & HObjPLZ & Space(1) & Trim(HObjOrt) & Space(1) & Trim(HObjStr), OSKfont, Brushes.Black, XPos, YPos)
		
		XPos = HSysDruRandLinks
		YPos = YPos + HDruZeilenhoehe
		e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
		YPos = YPos + 1
		
		XPos = HSysDruRandLinks
		' Each column gets its share of the page width: width * 100 / total * (page / 100). For
		' example, widths 50, 100 and 150 (total 300) on a 180 mm page give column 1 60 mm and
		' column 2 90 mm.
		For Z1 = 1 To ListViewAnzeige.Columns.Count - 1
			HText1 = ListViewAnzeige.Columns(Z1).Text
			HDruFeldWeite = ((ListViewAnzeige.Columns(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)
			' With Far alignment the drawing point is the right edge, so right-aligned text ends
			' at XPos + HDruFeldWeite.
			If ListViewAnzeige.Columns(Z1).TextAlign = System.Windows.Forms.HorizontalAlignment.Right Then
				SF = New StringFormat()
				SF.Alignment = StringAlignment.Far
				XPos1 = XPos + HDruFeldWeite
				e.Graphics.DrawString(HText1, OSKfont, Brushes.Black, XPos1, YPos, SF)
			Else
				SF = New StringFormat()
				SF.Alignment = StringAlignment.Near
				e.Graphics.DrawString(HText1, OSKfont, Brushes.Black, XPos, YPos, SF)
			End If
			SF.Dispose()
			XPos = XPos + HDruFeldWeite
		Next 
		
30: 	XPos = HSysDruRandLinks
		YPos = YPos + HDruZeilenhoehe
		e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
		
		' Moves back one line height and then down 0.5 mm, because the row loop adds a line height
		' before each row. The first row therefore sits 0.5 mm below the header underline.
		YPos = YPos - HDruZeilenhoehe
		YPos = YPos + 0.5
		' Starts at HDruZ2, so a continuation page resumes at the row that did not fit on the
		' previous page.
		For HDruZ1 = HDruZ2 To ListViewAnzeige.Items.Count - 1
			YPos = YPos + HDruZeilenhoehe
			' When the row would pass HDruBlattHoeheGes + 8, its index is stored in HDruZ2 and
			' another page is requested. That next call redraws the full header and then prints
			' this row first.
			If YPos > HDruBlattHoeheGes + 8 Then
				e.HasMorePages = True
				HDruZ2 = HDruZ1
				OSKfontDR.Dispose() : OSKfont.Dispose() : StiftD3.Dispose() : StiftD4.Dispose() : StiftD5.Dispose()
				Exit Sub
			End If
120: 		XPos = HSysDruRandLinks
			LVItemAnzeige = ListViewAnzeige.Items(HDruZ1)
			' A WhiteSmoke row gets a thin separator line above it and is shifted down 0.5 mm.
			If LVItemAnzeige.BackColor = System.Drawing.Color.WhiteSmoke Then
				XPos = HSysDruRandLinks
				e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
				YPos = YPos + 0.5
			End If
130: 		For Z1 = 1 To ListViewAnzeige.Columns.Count - 1
				HText1 = LVItemAnzeige.SubItems(Z1).Text
				HDruFeldWeite = ((ListViewAnzeige.Columns(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)
				' Zero-width columns are skipped in the data rows, so they take no horizontal
				' space there.
				If HDruFeldWeite = 0 Then Continue For
				If ListViewAnzeige.Columns(Z1).TextAlign = System.Windows.Forms.HorizontalAlignment.Right Then
					SF = New StringFormat()
					SF.Alignment = StringAlignment.Far
					XPos1 = XPos + HDruFeldWeite
					e.Graphics.DrawString(HText1, OSKfont, Brushes.Black, XPos1, YPos, SF)
				Else
					SF = New StringFormat()
					SF.Alignment = StringAlignment.Near
					e.Graphics.DrawString(HText1, OSKfont, Brushes.Black, XPos, YPos, SF)
				End If
				SF.Dispose()
				XPos = XPos + HDruFeldWeite
			Next 
		Next 
		' A heavier 0.5 mm line closes the table one line below the last printed row.
		XPos = HSysDruRandLinks
		YPos = YPos + HDruZeilenhoehe
		e.Graphics.DrawLine(StiftD5, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
		
		' Reset after the final row, so the next print run starts at row 0.
		HDruZ2 = 0
		OSKfontDR.Dispose() : OSKfont.Dispose() : StiftD3.Dispose() : StiftD4.Dispose() : StiftD5.Dispose()
		Exit Sub
		
' Err.Erl reports the last numeric line label passed (10, 30, 120 or 130 in PrintPage). After the
' message, all files are closed and End stops the whole application.
ErrorHandler: 
		HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1.PrintPage !" & vbCrLf & "Fehlerzeile = " & Err.Erl
		SubFehlermeldung()
		FileClose()
		End
	End Sub
	
	Private Sub Drucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drucken.Click
112: 	On Error GoTo ErrorHandler
		
		PrintDialog1.Document = PrintDocument1
		PrintDialog1.AllowSelection = True
		PrintDialog1.AllowPrintToFile = True
		PrintDialog1.AllowSomePages = True
		If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
			' Reset here as well as in BeginPrint, so a run always starts at the first row.
			HDruZ2 = 0
			PrintDocument1.Print()
		End If
		Exit Sub
		
ErrorHandler: 
		HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken !" & vbCrLf & "Fehlerzeile = " & Err.Erl
		SubFehlermeldung()
		FileClose()
		End
	End Sub
	
	Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
		
		' The margins are read before the dialog opens. The file is closed at the end, and
		' SubSys6PutH runs only when the dialog is accepted.
		SubSys6Open()
		SubSys6GetH()
		
		PageSetupDialog1.Document = PrintDocument1
		PageSetupDialog1.AllowOrientation = False
		PageSetupDialog1.AllowMargins = True
		PageSetupDialog1.AllowPaper = True
		PageSetupDialog1.AllowPrinter = False
		PageSetupDialog1.EnableMetric = True
		' Margins are kept in millimetres but Margins expects hundredths of an inch, so each value
		' is multiplied by 100 / 25.4. For example, 20 mm gives 78.74, which is stored as 79
		' because Margins values are Integer.
		PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * (3.937007874015748#)
		PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * (3.937007874015748#)
		PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * (3.937007874015748#)
		PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * (3.937007874015748#)
		If PageSetupDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
			' Converts back with 0.254, again rounded to a whole number. For example, 79 gives
			' 20.066, which is stored as 20 mm.
			PageSetupDialog1.PageSettings.Margins.Left = (PageSetupDialog1.PageSettings.Margins.Left * (2.54 / 10))
			HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left
			PageSetupDialog1.PageSettings.Margins.Right = (PageSetupDialog1.PageSettings.Margins.Right * (2.54 / 10))
			HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right
			PageSetupDialog1.PageSettings.Margins.Bottom = (PageSetupDialog1.PageSettings.Margins.Bottom * (2.54 / 10))
			HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom
			PageSetupDialog1.PageSettings.Margins.Top = (PageSetupDialog1.PageSettings.Margins.Top * (2.54 / 10))
			HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top
			SubSys6PutH()
		End If
		
		' DNr6Sys is closed whether or not the dialog was accepted.
		FileClose(DNr6Sys)
	End Sub
	
	Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
		PrintPreviewDialog1.Document = PrintDocument1
		PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
		' If the preview returns OK, HDruZ2 is reset and the document is printed in a new run.
		If PrintPreviewDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
			HDruZ2 = 0
			PrintDocument1.Print()
		End If
	End Sub
	
	Private Sub Druckerschrift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
		HComDia1 = "DS"
		H5PComDia1.Show()
	End Sub
	
	Private Sub ButtonVorStAnzNeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVorStAnzNeu.Click
		SubListViewAnzeigeAufbau()
	End Sub
	
	Private Sub MnuBuchSollKaut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
		FileClose()
		Me.Close()
		H5PSollKaut.Show()
	End Sub
	
	
	''' <summary>
	''' A header click toggles an arrow at the end of the clicked column's title and sets
	''' HSortSpalte before assigning a new CompareByColumnA. Assigning ListViewItemSorter makes the
	''' ListView sort again at once.
	''' </summary>
	Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
		On Error GoTo ErrorHandler
		
		' Column 0 never sorts.
		If e.Column = 0 Then Exit Sub
		
		' Above HListViewObjNrMaxAnz items, the list is enlarged to its full height and brought in
		' front of overlapping controls.
		If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
			ListViewObjNr.Height = HListViewObjNrHoeheVoll
			ListViewObjNr.BringToFront()
		End If
		
6: 		HColTextGes = ListViewObjNr.Columns(e.Column).Text
		
7: 		HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
		
8: 		HColZeichenRechts = VB.Right(HColTextGes, 1)

10: 	Select Case e.Column
			' An ascending arrow switches to descending. A descending arrow, or no arrow at all,
			' switches to ascending, and with no arrow the whole title is kept before the arrow is
			' appended.
			Case 1 'Datum
				Select Case HColZeichenRechts
					Case HPfeilSortAuf
						
						' Descending passes a different index to the comparer than ascending: 6
						' here against 1. The same pattern holds below: 11/19, 14/3 and 16/10.
						HSortSpalte = 6
						ListViewObjNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
						
					Case HPfeilSortAb
						
						HSortSpalte = 1
						ListViewObjNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
						
					Case Else
						
						HSortSpalte = 1
						ListViewObjNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextGes & HPfeilSortAuf
						
				End Select
12: 
			Case 2 'Buchungsnummer
				Select Case HColZeichenRechts
					Case HPfeilSortAuf
						
						HSortSpalte = 11
						ListViewObjNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
						
					Case HPfeilSortAb
						
						HSortSpalte = 19
						ListViewObjNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
						
					Case Else
						
						HSortSpalte = 19
						ListViewObjNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextGes & HPfeilSortAuf
						
				End Select
			Case 3 'Buchungstext
				Select Case HColZeichenRechts
					Case HPfeilSortAuf
						
						HSortSpalte = 14
						ListViewObjNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
						
					Case HPfeilSortAb
						
						HSortSpalte = 3
						ListViewObjNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
						
					Case Else
						
						HSortSpalte = 3
						ListViewObjNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextGes & HPfeilSortAuf
						
				End Select
			Case 5 'Soll / Haben
				Select Case HColZeichenRechts
					Case HPfeilSortAuf
						
						HSortSpalte = 16
						ListViewObjNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
						
					Case HPfeilSortAb
						
						HSortSpalte = 10
						ListViewObjNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
						
					Case Else
						
						HSortSpalte = 10
						ListViewObjNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextGes & HPfeilSortAuf
						
				End Select
			' Column 4 and all columns above 5 leave the order and the titles unchanged.
			Case Else
				Exit Sub
		End Select
		
		'Spaltenüberschrift bis auf die aktuelle Spalte zurücksetzen
20: 	For Z1 = 0 To ListViewObjNr.Columns.Count - 1
			' Arrows are stripped from every title, including the clicked one, before the new text
			' is set. The new arrow is therefore the only one shown and is not removed by this
			' loop.
			HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
			'Feld rechts- (bzw. linksbündig)
			HSortSpalte2 = VB.Right(HSortSpalte1, 1)
			If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
				HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
				ListViewObjNr.Columns(Z1).Text = HSortSpalte1
			End If
		Next 
		
		'akt. Spaltenüberschrift mit DowArrow ergänzen
110: 	ListViewObjNr.Columns(e.Column).Text = HColTextGes
		Exit Sub
		
ErrorHandler: 
		HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" & vbCrLf & "Fehlerzeile = " & Err.Erl
		SubFehlermeldung()
		FileClose()
		End
	End Sub
	
End Class
