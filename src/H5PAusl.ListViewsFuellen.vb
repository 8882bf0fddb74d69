' Fills the two selection lists of this form and hands the house list back to the main form when
' it closes. The unit list is built record by record from the EHT data file. The house list is
' copied text-for-text from Haus6Start.ListViewObjNr, and on closing its rows, header texts and
' selection are copied back the other way. The routines pass data through shared module fields
' (HEht…, HFunAnz…, HSortAlphaFeldAb…, Z1, LVItem…). Any exception shows a message, closes all
' open files and ends the whole program.
Option Strict Off
Option Explicit On

Partial Friend Class H5PAusl
	Inherits System.Windows.Forms.Form

#Region "Windows Form-Designer generierter Code "
#End Region 

#Region "Deklarationen"
#End Region

#Region "Sonstige Unterprogramme"
	''' <summary>
	''' Gives every label, list, group box, radio button and date picker the font of
	''' Haus6Start.LblBsFontFelder, so all fields follow the user's font setting.
	''' </summary>
	Private Sub SubBsFelderAkt()
		' ** aktuelle Schriftart der Steurelemente laut Benutzereinstellung festlegen
		Const ThisProcName As String = "SubBsFelderAkt"
		
55:		Try
			LblAuslUeb1.Font = Haus6Start.LblBsFontFelder.Font
			ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
			ListViewEhtNr.Font = Haus6Start.LblBsFontFelder.Font
			GroupAuslAlleEine.Font = Haus6Start.LblBsFontFelder.Font
			RadioAuslAlleHaus.Font = Haus6Start.LblBsFontFelder.Font
			RadioAuslEineEht.Font = Haus6Start.LblBsFontFelder.Font
			GroupAuslDatumAbMo.Font = Haus6Start.LblBsFontFelder.Font
			RadioAuslDatum.Font = Haus6Start.LblBsFontFelder.Font
			DTPAuslDatumVon.Font = Haus6Start.LblBsFontFelder.Font
			LblAuslDatumBis.Font = Haus6Start.LblBsFontFelder.Font
			DTPAuslDatumBis.Font = Haus6Start.LblBsFontFelder.Font
			RadioAuslAbMo.Font = Haus6Start.LblBsFontFelder.Font
			DTPAuslAbMoVon.Font = Haus6Start.LblBsFontFelder.Font
			LblAuslAbMoBis.Font = Haus6Start.LblBsFontFelder.Font
			DTPAuslAbMoBis.Font = Haus6Start.LblBsFontFelder.Font
			ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font
			
		Catch ex As Exception
			' Err.Erl reports the last numeric label passed before the error, so the message
			' points to the failing step.
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & ThisProcName & "() !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
	
	''' <summary>
	''' Builds twelve columns: an unnamed narrow column 0, four visible data columns, and seven
	''' zero-width columns that hold sort keys and raw numbers.
	''' </summary>
	Private Sub SubListViewEhtNrFuellen()
		' ** Hauptmaskenliste EhtNr in die Auswahlliste EhtNr einlesen
		
		Const ThisProcName As String = "SubListViewEhtNrFuellen"
		
		Try
78:			ListViewEhtNr.Columns.Clear()
			' Item text stays empty, so the visible data starts at subitem 1.
			ListViewEhtNr.Columns.Add(CStr(Nothing), HW18)
			ListViewEhtNr.Columns.Add("Woh.", HW75 - HW9, System.Windows.Forms.HorizontalAlignment.Right)
			ListViewEhtNr.Columns.Add("Alpha-Code", HW111, System.Windows.Forms.HorizontalAlignment.Left)
			ListViewEhtNr.Columns.Add("Name", HW300 + HW6, System.Windows.Forms.HorizontalAlignment.Left)
			ListViewEhtNr.Columns.Add("Lage", HW111 + HW9, System.Windows.Forms.HorizontalAlignment.Left)
			' Hidden columns 5 to 11 hold, in order: the reversed number key, the sort forms of
			' alpha code, name and location, then EhtNr1, EhtNr2 and the record number.
			ListViewEhtNr.Columns.Add(CStr(Nothing), 0)
			ListViewEhtNr.Columns.Add(CStr(Nothing), 0)
			ListViewEhtNr.Columns.Add(CStr(Nothing), 0)
			ListViewEhtNr.Columns.Add(CStr(Nothing), 0)
			ListViewEhtNr.Columns.Add(CStr(Nothing), 0)
			ListViewEhtNr.Columns.Add(CStr(Nothing), 0)
			ListViewEhtNr.Columns.Add(CStr(Nothing), 0)
			
			ListViewEhtNr.Items.Clear()
			' The sorter is removed so that the rows are not re-sorted while they are added; it is
			' attached once at the end.
			ListViewEhtNr.ListViewItemSorter = Nothing
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			
			' Int truncates a partial trailing record: a file length of 1000 with HEht6SatzLen 300
			' gives 3 records, and the 100 leftover bytes are ignored.
			SubEht6Open()
			' ** Satzanzahl ermitteln
			HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)
			
			FileClose(DNr6Eht)
			
			' If the file is empty, the headers remain, and the cursor is reset before leaving so
			' it does not stay as a wait cursor.
			If HEhtSatzAnz = 0 Then
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			
			For IndEhtAnf = 1 To HEhtSatzAnz 
				' HEhtSatzNr is set first, so that it is in place when SubEht6GetH reads right
				' after opening; the file is closed again after each record.
				HEhtSatzNr = IndEhtAnf
130:				SubEht6Open()
				SubEht6GetH()
				FileClose(DNr6Eht)
				
				' Only records with the key EHT61 are listed; all others are skipped.
				If HEhtSKZ <> "EHT61" Then
					' Hauptdatensatz prüfen
					Continue For
				End If
				
				' zur Auswahlliste einlesen
170:				LVItemEhtNr = ListViewEhtNr.Items.Add(CStr(Nothing))
				HFunAnz1 = HEhtNr1
				HFunAnz2 = HEhtNr2
				' FunAnzEhtNr12 takes its input through HFunAnz1 and HFunAnz2, so both must be set
				' before each call.
				LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
				LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
				LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
				LVItemEhtNr.SubItems.Add(Trim(HEhtLage))
				' Reversed key: for unit 5/2 it gives 995/98, so ascending order on this column
				' lists the units in descending order.
				HFunAnz1 = 1000 - HEhtNr1
				HFunAnz2 = 100 - HEhtNr2
				LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
				
				' SubSortAlphaFeldAb reads HSortAlphaFeldAbVorgabe and writes
				' HSortAlphaFeldAbAusgabe; each call overwrites the output, so it is stored at
				' once.
				HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
				SubSortAlphaFeldAb()
				LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
				
				HSortAlphaFeldAbVorgabe = Trim(HEhtName1) & Space(1) & Trim(HEhtName2)
				SubSortAlphaFeldAb()
				LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
				
				HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
				SubSortAlphaFeldAb()
				LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
				
				LVItemEhtNr.SubItems.Add(HEhtNr1.ToString)
				LVItemEhtNr.SubItems.Add(HEhtNr2.ToString)
				' Keeps the record's position in the EHT file alongside its row.
				LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString)
			Next IndEhtAnf
			
			' aufsteigende Sortierung nach Spaltennummer 1
			HSortSpalte = 1
			' HSortSpalte is set before the comparer is attached, so the single sort runs on
			' column 1; the arrow appended to that header marks the sorted column.
			ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
			ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & HPfeilSortAuf
			
			Cursor = System.Windows.Forms.Cursors.Default
			
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & ThisProcName & " !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
	
	''' <summary>
	''' Mirrors the main form's house list: it copies the columns with their widths and alignment,
	''' widens column 2, hides every column from index 4, copies the rows as text and restores the
	''' selection.
	''' </summary>
	Private Sub SubListViewObjNrFuellen()
		' ** Hauptmaskenliste ObjNr in die Auswahlliste ObjNr einlesen
		
		Const ThisProcName As String = "SubListViewObjNrFuellen"
		
56:		Try
			ListViewObjNr.Columns.Clear()
			ListViewObjNr.Items.Clear()
			ListViewObjNr.ListViewItemSorter = Nothing
			
			' ** Copy ListViewObjNr aus hauptMaske
115:			For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
				ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns.Item(Z1).Text, Haus6Start.ListViewObjNr.Columns.Item(Z1).Width, Haus6Start.ListViewObjNr.Columns.Item(Z1).TextAlign)
			Next Z1
			ListViewObjNr.Columns(2).Width = HW210 + HW9
			For Z1 = 4 To Haus6Start.ListViewObjNr.Columns.Count - 1
				ListViewObjNr.Columns(Z1).Width = 0
			Next Z1
			
			' Without any house the columns stay empty of rows, and the user is told which menu
			' path creates one.
			If Haus6Start.ListViewObjNr.Items.Count = 0 Then
				MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ChrW(62) & "Stammdaten Häuser/Konten/Wohnungen" & ChrW(60) & vbNewLine & ChrW(62) & "Häuser bearbeiten" & ChrW(60) & vbNewLine & ChrW(62) & "Haus erfassen" & ChrW(60) & " " & vbNewLine & "möglich !", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, HProgBez)
				Exit Sub
			End If
			
180:			For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
				' Each main row is copied as its item text plus one subitem per remaining column,
				' so each row needs a subitem for every column.
				Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Item(Z1)
				HText1 = Haus6Start.LVItemObjNr.SubItems.Item(0).Text
				
				LVItemObjNr = ListViewObjNr.Items.Add(HText1)
				For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
					HText1 = Haus6Start.LVItemObjNr.SubItems.Item(Z2).Text
					LVItemObjNr.SubItems.Add(HText1)
				Next Z2
			Next Z1
			
			' ** vorher selektierten Haus-Satz wieder anzeigen
190:			For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
				' Only the first selected main row is reselected; the index is the same because
				' the rows were copied in the same order.
				If Haus6Start.ListViewObjNr.Items.Item(Z1).Selected = True Then
					ListViewObjNr.Items.Item(Z1).Selected = True
					Exit For
				End If
			Next Z1
			If ListViewObjNr.SelectedIndices.Count > 0 Then
				HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
				If HListViewObjNrIndex >= 0 Then
					ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
				End If
			End If
			
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & ThisProcName & " !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
#End Region

#Region "Form.Events"
	''' <summary>
	''' Closes all files, then rebuilds the main form's house rows from this list. The main list
	''' thus takes over the order and header texts, including any sort arrow set here.
	''' </summary>
	Private Sub H5PAusl_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Try
			' ** offene Dateien schließen
			FileClose()
			
			' ** Copy Haupt-Listview
200:			Haus6Start.ListViewObjNr.Items.Clear()
			' The sorter is cleared so that the main list keeps the copied order instead of
			' re-sorting.
			Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing
			For Z1 = 0 To Me.ListViewObjNr.Columns.Count - 1
				' Only header texts are copied; the column count is taken from this list and so
				' must not exceed the main list's.
				Haus6Start.ListViewObjNr.Columns.Item(Z1).Text = Me.ListViewObjNr.Columns.Item(Z1).Text
			Next Z1
222:			For Z1 = 0 To Me.ListViewObjNr.Items.Count - 1
				LVItemObjNr = Me.ListViewObjNr.Items.Item(Z1)
				HText1 = LVItemObjNr.SubItems.Item(0).Text
224:				Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)
				For Z2 = 1 To Me.ListViewObjNr.Columns.Count - 1
					LVItemObjNr = Me.ListViewObjNr.Items.Item(Z1)
226:					HText1 = LVItemObjNr.SubItems.Item(Z2).Text
228:					Haus6Start.LVItemObjNr.SubItems.Add(HText1)
				Next Z2
			Next Z1
			
			' ** Selektierte Häuser uebernehmen
230:			For Each LVItemObjNr In ListViewObjNr.SelectedItems
				' Selection is copied by index, which matches because the rows were added in the
				' same order.
				Haus6Start.ListViewObjNr.Items.Item(LVItemObjNr.Index).Selected = True
			Next LVItemObjNr
			
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub

	Private Sub H5PAusl_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		' ** Esc / Enter
		
		Const ThisProcName As String = "Form.KeyPress"
		
112:		Try
			' Keys.Escape and Keys.Enter have the values 27 and 13, the character codes of Esc and
			' Enter, so Asc of the key character can be compared with them.
			Select Case Asc(eventArgs.KeyChar)
				Case System.Windows.Forms.Keys.Escape
					' One Esc press collapses only one expanded list, the house list first, and
					' keeps its selected row in view.
					If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
						ListViewObjNr.Height = HListViewObjNrHoeheKlein
						ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
						If ListViewObjNr.SelectedItems.Count > 0 Then
310:							HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
							If HListViewObjNrIndex >= 0 Then
312:								ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
							End If
						End If
					ElseIf ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then 
						ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
						ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
						If ListViewEhtNr.SelectedItems.Count > 0 Then
410:							HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
							If HListViewEhtNrIndex >= 0 Then
412:								ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
							End If
						End If
					End If
				Case System.Windows.Forms.Keys.Enter
					' Clearing the character and setting Handled stops the control from receiving
					' Enter; the sent Tab moves focus to the next control instead.
					eventArgs.KeyChar = ChrW(0)
					eventArgs.Handled = True
					
					SendKeys.Send("{TAB}")
			End Select
			
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & ThisProcName & " !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
#End Region 
End Class
