' Fills ListViewAnzeige with tenants of the selected rental houses. Depending on the radio
' buttons, it shows only tenants without an end date or all tenants with a start date. For each
' selected object, the object record is read to check that it is a rental house, the 18-column
' grid is rebuilt, and then every unit record of the unit file is read in order. Each accepted
' unit yields several rows: a main row, optional extra-name, street, phone, mobile and e-mail
' rows, a postcode/town row, and a blank separator. All values pass between the helper routines
' and this code through H5PKonst fields, so the order of open, read, close and call steps matters.
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PAnzSt
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Event-free worker that lists active or all tenants for the selected objects. It leaves
	''' early, without a message, when nothing is listed or selected, and it shows a message and
	''' stops on a bad house number or a non-rental object.
	''' </summary>
	Private Sub SubAnzStMieterAktAlle()
		'----------------------------------------------------------
		'Multiple-Object-Einheiten-Liste Anzeige aktive/alle Mieter
		'----------------------------------------------------------
		
		Dim HStaEhtAlpha As Short
		' Holds the formatted unit number returned by FunAnzEhtNr12, first in ascending form and
		' then in complemented descending form, before it is copied into H5PKonst.
		Dim HZwStaEhtNr12 As String
		
		' Any exception jumps to the Catch block, which reports the last numeric label reached,
		' closes all open files and ends the whole program rather than returning.
		Try
			'wenn keine Objekt-Nummer vorhanden, dann Routine verlassen
20:			If ListViewObjNr.Items.Count = 0 Then
				' With an empty object list, the routine returns before clearing ListViewAnzeige
				' or changing any colours, so the previous display stays visible.
				Exit Sub
			End If
			'----------------------------------
			'noch keine Objekt-Nummer selektiert
			'-----------------------------------
			If ListViewObjNr.SelectedItems.Count = 0 Then
				' Items exist but none is selected: the routine returns in the same way, leaving
				' the grid untouched.
				Exit Sub
			End If
			
			If RadioAnzStMieterAkt.Checked Then
				' Highlights whichever option is checked with the entry colour taken from the
				' start form's label. Only the checked button is recoloured here.
				RadioAnzStMieterAkt.BackColor = My.Forms.Haus6Start.LblColorEnter.BackColor
			End If
			If RadioAnzStMieterAlle.Checked Then
				RadioAnzStMieterAlle.BackColor = My.Forms.Haus6Start.LblColorEnter.BackColor
			End If
			' Cleared once before the object loop. It is cleared again for each object after the
			' columns are rebuilt.
			ListViewAnzeige.Items.Clear()
			
			' Each selected item is handled in turn, and every pass re-creates the columns and
			' list contents.
			For Each LVItemObjNr In ListViewObjNr.SelectedItems
				' The house number is read from the first subitem's text. Text that CShort cannot
				' convert raises an exception and leads to the Catch block.
				H5PKonst.H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
40:				If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
					' House numbers outside 1 to 999 stop the routine with a critical message. The
					' wait cursor has not been set yet at this point.
					MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
					Exit Sub
				End If
				
50:				SubObj6Open()
				' The object file is opened, its header is read and it is closed again before
				' HObjEM is tested below, so that test sees the values of this object.
				SubObj6GetH()
				FileClose(H5PKonst.DNr6Obj)
55:				If RadioAnzStMieterAkt.Checked = True Then
					' HText1 takes the caption of the checked option. It serves both as the
					' message wording below and as the list heading.
					H5PKonst.HText1 = RadioAnzStMieterAkt.Text
				End If
56:				If RadioAnzStMieterAlle.Checked = True Then
					H5PKonst.HText1 = RadioAnzStMieterAlle.Text
				End If
				'----------------------------
				'nur bei Mieteinheit aufrufbar
				'----------------------------
				If H5PKonst.HObjEM <> "M" Then
					' Only objects whose HObjEM is "M" are listed. Any other value aborts the
					' whole routine, including the remaining selected objects.
					MsgBox("Der Aufruf " & H5PKonst.HText1 & " gilt nur für Mietshäuser!", MsgBoxStyle.Critical, H5PKonst.HProgBez)
					Exit Sub
				End If
				
				H5PKonst.HTextUeb1 = H5PKonst.HText1
				' The heading label is reset to the option caption for every object; the unit
				' count is appended to it after the unit loop.
				LblAnzStUeb2.Text = H5PKonst.HTextUeb1
				
				' Flag set to True before the rows are built; this routine never reads it.
				H5PKonst.HDruBlattAnfObj = True
				ListViewAnzeige.Columns.Clear()
				' Column 0 has zero width and receives the item text, the ascending unit key. The
				' visible columns are 1 to 5 and 15, and columns 6 to 14, 16 and 17 are zero-width
				' carriers. Exactly 18 columns are added, matching the one item text plus 17
				' subitems written for every row below.
				ListViewAnzeige.Columns.Add(Nothing, 0)
				ListViewAnzeige.Columns.Add("Woh. ", H5PKonst.HW75, HorizontalAlignment.Right)
				ListViewAnzeige.Columns.Add("Alpha-Code ", H5PKonst.HW111, HorizontalAlignment.Left)
				ListViewAnzeige.Columns.Add("Name ", H5PKonst.HW300, HorizontalAlignment.Left)
				ListViewAnzeige.Columns.Add("Lage ", H5PKonst.HW126, HorizontalAlignment.Left)
				ListViewAnzeige.Columns.Add("Mieter ab ", H5PKonst.HW126, HorizontalAlignment.Left)
				ListViewAnzeige.Columns.Add(Nothing, 0)
				ListViewAnzeige.Columns.Add(Nothing, 0)
				ListViewAnzeige.Columns.Add(Nothing, 0)
				ListViewAnzeige.Columns.Add(Nothing, 0)
				ListViewAnzeige.Columns.Add(Nothing, 0)
				ListViewAnzeige.Columns.Add(Nothing, 0)
				ListViewAnzeige.Columns.Add(Nothing, 0)
				ListViewAnzeige.Columns.Add(Nothing, 0)
				ListViewAnzeige.Columns.Add(Nothing, 0)
				ListViewAnzeige.Columns.Add("Mieter bis ", H5PKonst.HW126, HorizontalAlignment.Left)
				ListViewAnzeige.Columns.Add(Nothing, 0)
				ListViewAnzeige.Columns.Add(Nothing, 0)
				
				ListViewAnzeige.Items.Clear()
				' No sorter is attached while the rows are inserted. The rows therefore keep file
				' order until the sorter is assigned after the loop.
				ListViewAnzeige.ListViewItemSorter = Nothing
				
100:			SubEht6Open()
				' The record count is the file length divided by the record length, truncated by
				' Int. For example, 25,700 bytes with 256-byte records gives 100.39, which becomes
				' 100, so a partial trailing record is never read.
				H5PKonst.HEhtSatzAnz = VB.Int(FileLen(H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & "EHT") / H5PKonst.HEht6SatzLen)
				FileClose(H5PKonst.DNr6Eht)
				' The wait cursor is shown only from here on, so the early exits above leave the
				' cursor unchanged.
				Cursor = Cursors.WaitCursor
				' Counts the units listed for the current object. It is reset for every selected
				' object.
				HStaEhtAlpha = 0
				
				' Record numbers are 1-based. HEhtSatzNr must be set before each open and read,
				' and the file is opened and closed around every single record.
				For H5PKonst.IndEhtAnf = 1 To H5PKonst.HEhtSatzAnz
					H5PKonst.HEhtSatzNr = H5PKonst.IndEhtAnf
130:				SubEht6Open()
					SubEht6GetH()
					FileClose(H5PKonst.DNr6Eht)
					' Only records whose type code is exactly "EHT61" are listed; all others jump
					' to the loop end.
					If H5PKonst.HEhtSKZ <> "EHT61" Then
						GoTo NextIndEhtAnf6
					End If
					' A unit without a parseable start date is skipped in both modes, so "all"
					' still means only units with a start date.
					If IsDate(H5PKonst.HEhtVBeg) = False Then
						GoTo NextIndEhtAnf6
					End If
					' In active mode, any parseable end date excludes the unit. Active units
					' therefore never carry an end date in the rows below.
					If RadioAnzStMieterAkt.Checked Then
						If IsDate(H5PKonst.HEhtVEnd) Then
							GoTo NextIndEhtAnf6
						End If
					End If
					
					
					' HFunAnz1 and HFunAnz2 are the shared inputs of FunAnzEhtNr12. The ascending
					' unit key is built from the raw unit numbers.
					H5PKonst.HFunAnz1 = H5PKonst.HEhtNr1
					H5PKonst.HFunAnz2 = H5PKonst.HEhtNr2
					
					HZwStaEhtNr12 = FunAnzEhtNr12(H5PKonst.HFunAnz1, H5PKonst.HFunAnz2)
					
					H5PKonst.HZwStaEhtNr12SortAuf = HZwStaEhtNr12
					
					' The numbers are complemented to build the descending key. For example, unit
					' 3/7 becomes 997/93 and unit 4/2 becomes 996/98, so a higher first number
					' gives a smaller key. With equal-width formatting, an ascending text
					' comparison then yields descending unit order.
					H5PKonst.HFunAnz1 = 1000 - H5PKonst.HEhtNr1
					H5PKonst.HFunAnz2 = 100 - H5PKonst.HEhtNr2
					HZwStaEhtNr12 = FunAnzEhtNr12(H5PKonst.HFunAnz1, H5PKonst.HFunAnz2)
					
					H5PKonst.HZwStaEhtNr12SortAb = HZwStaEhtNr12
					
					
					' Days from HDate1900 to the start date give the ascending date key. The days
					' from the start date to HDate2100 give the descending one. A start date 10
					' days later raises the first count by 10 and lowers the second by 10.
					H5PKonst.HNumI = VB.DateDiff(Microsoft.VisualBasic.DateInterval.Day, H5PKonst.HDate1900, CDate(H5PKonst.HEhtVBeg))
					HZwEhtVBegSortAuf = FunNumDru60(H5PKonst.HNumI)
					H5PKonst.HNumI = VB.DateDiff(Microsoft.VisualBasic.DateInterval.Day, CDate(H5PKonst.HEhtVBeg), H5PKonst.HDate2100)
					HZwEhtVBegSortAb = FunNumDru60(H5PKonst.HNumI)
					
					' When there is no end date, both end-date keys take HZwSortEndeString instead
					' of a formatted day count.
					If IsDate(H5PKonst.HEhtVEnd) Then
						H5PKonst.HNumI = VB.DateDiff(Microsoft.VisualBasic.DateInterval.Day, H5PKonst.HDate1900, CDate(H5PKonst.HEhtVEnd))
						HZwEhtVEndSortAuf = FunNumDru60(H5PKonst.HNumI)
						H5PKonst.HNumI = VB.DateDiff(Microsoft.VisualBasic.DateInterval.Day, CDate(H5PKonst.HEhtVEnd), H5PKonst.HDate2100)
						HZwEhtVEndSortAb = FunNumDru60(H5PKonst.HNumI)
					Else
						HZwEhtVEndSortAuf = H5PKonst.HZwSortEndeString
						HZwEhtVEndSortAb = H5PKonst.HZwSortEndeString
					End If
					
					' SubSortAlphaFeldAb works only through shared fields: set the input, call,
					' then read the output at once. Each call overwrites HSortAlphaFeldAbAusgabe,
					' so these three set-call-read groups must not be interleaved.
					H5PKonst.HSortAlphaFeldAbVorgabe = VB.Trim(H5PKonst.HEhtAlphaCode)
					SubSortAlphaFeldAb()
					HZwEhtAlphaCodeSortAb = H5PKonst.HSortAlphaFeldAbAusgabe
					
					H5PKonst.HSortAlphaFeldAbVorgabe = VB.Trim(H5PKonst.HEhtName1)
					SubSortAlphaFeldAb()
					HZwEhtName1SortAb = H5PKonst.HSortAlphaFeldAbAusgabe
					
					H5PKonst.HSortAlphaFeldAbVorgabe = VB.Trim(H5PKonst.HEhtLage)
					SubSortAlphaFeldAb()
					HZwEhtLageSortAb = H5PKonst.HSortAlphaFeldAbAusgabe
					
170:				LVItemAnzeige = ListViewAnzeige.Items.Add(H5PKonst.HZwStaEhtNr12SortAuf)
					' Main row of the unit. The item text and the visible unit column both hold
					' the ascending unit key, followed by code, first name, location and start
					' date as stored. The remaining subitems fill the zero-width columns.
					LVItemAnzeige.SubItems.Add(H5PKonst.HZwStaEhtNr12SortAuf)
					LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtAlphaCode))
					LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtName1))
					LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtLage))
					LVItemAnzeige.SubItems.Add(H5PKonst.HEhtVBeg)
					LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtAlphaCode))
					LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtLage))
					LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)
					LVItemAnzeige.SubItems.Add(H5PKonst.HZwStaEhtNr12SortAb)
					LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)
					LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)
					LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)
					LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)
					LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtName1))
					' The visible end-date column shows HEhtVEnd only in "all" mode and only if it
					' is a date. Otherwise it stays empty.
					If RadioAnzStMieterAlle.Checked Then
						If IsDate(H5PKonst.HEhtVEnd) = False Then
							LVItemAnzeige.SubItems.Add(vbNullString)
						Else
							LVItemAnzeige.SubItems.Add(H5PKonst.HEhtVEnd)
						End If
					Else
						LVItemAnzeige.SubItems.Add(vbNullString)
					End If
					' The two end-date key columns get the formatted keys only in "all" mode with
					' a real end date. In every other case they hold HZwSortEndeString.
					If RadioAnzStMieterAlle.Checked Then
						If IsDate(H5PKonst.HEhtVEnd) = False Then
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						Else
							LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)
						End If
					Else
						LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
					End If
					If RadioAnzStMieterAlle.Checked Then
						If IsDate(H5PKonst.HEhtVEnd) = False Then
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						Else
							LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)
						End If
					Else
						LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
					End If
					
174:				H5PKonst.HZwAlphaFeld = VB.Trim(H5PKonst.HEhtName2)
					'Selektion auf leerer Feld
					If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) Then
						' Second-name row, added only when FunAlphaFeldPruefen accepts the trimmed
						' value. Like every continuation row, its visible unit, code, location and
						' date cells are empty, while the item text and zero-width columns repeat
						' the unit's values so they match the main row's.
						LVItemAnzeige = ListViewAnzeige.Items.Add(H5PKonst.HZwStaEhtNr12SortAuf)
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtName2))
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtAlphaCode))
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtLage))
						LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)
						LVItemAnzeige.SubItems.Add(H5PKonst.HZwStaEhtNr12SortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtName1))
						' Continuation rows always leave the visible end-date column empty, even
						' in "all" mode with a real end date. Only the end-date key columns carry
						' that date.
						LVItemAnzeige.SubItems.Add(vbNullString)
						If RadioAnzStMieterAlle.Checked Then
							If IsDate(H5PKonst.HEhtVEnd) = False Then
								LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
							Else
								LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)
							End If
						Else
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						End If
						If RadioAnzStMieterAlle.Checked Then
							If IsDate(H5PKonst.HEhtVEnd) = False Then
								LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
							Else
								LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)
							End If
						Else
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						End If
					End If
					
					
176:				LVItemAnzeige = ListViewAnzeige.Items.Add(H5PKonst.HZwStaEhtNr12SortAuf)
					' The postcode/town row is added without any emptiness check. If both fields
					' are blank, it shows a single space.
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtPLZ) & Space(1) & VB.Trim(H5PKonst.HEhtOrt))
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtAlphaCode))
					LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtLage))
					LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)
					LVItemAnzeige.SubItems.Add(H5PKonst.HZwStaEhtNr12SortAb)
					LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)
					LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)
					LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)
					LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)
					LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtName1))
					LVItemAnzeige.SubItems.Add(vbNullString)
					
					If RadioAnzStMieterAlle.Checked Then
						If IsDate(H5PKonst.HEhtVEnd) = False Then
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						Else
							LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)
						End If
					Else
						LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
					End If
					If RadioAnzStMieterAlle.Checked Then
						If IsDate(H5PKonst.HEhtVEnd) = False Then
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						Else
							LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)
						End If
					Else
						LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
					End If
					
					
180:				H5PKonst.HZwAlphaFeld = VB.Trim(H5PKonst.HEhtStr)
					'Selektion auf leerer Feld
					If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) Then
						' The street row is added only when FunAlphaFeldPruefen accepts the
						' trimmed street.
						LVItemAnzeige = ListViewAnzeige.Items.Add(H5PKonst.HZwStaEhtNr12SortAuf)
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtStr))
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtAlphaCode))
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtLage))
						LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)
						LVItemAnzeige.SubItems.Add(H5PKonst.HZwStaEhtNr12SortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtName1))
						LVItemAnzeige.SubItems.Add(vbNullString)
						If RadioAnzStMieterAlle.Checked Then
							If IsDate(H5PKonst.HEhtVEnd) = False Then
								LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
							Else
								LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)
							End If
						Else
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						End If
						If RadioAnzStMieterAlle.Checked Then
							If IsDate(H5PKonst.HEhtVEnd) = False Then
								LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
							Else
								LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)
							End If
						Else
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						End If
					End If
					
190:				ZTele = 0
					
					H5PKonst.HZwAlphaFeld = VB.Trim(H5PKonst.HEhtTele1)
					If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) Then
						' ZTele counts the accepted phone fields; a single phone row is added when
						' the count is at least one.
						ZTele = ZTele + 1
					End If
					
					H5PKonst.HZwAlphaFeld = VB.Trim(H5PKonst.HEhtTele2)
					If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) Then
						ZTele = ZTele + 1
					End If
					
					If ZTele > 0 Then
						LVItemAnzeige = ListViewAnzeige.Items.Add(H5PKonst.HZwStaEhtNr12SortAuf)
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(vbNullString)
						' Both numbers share one cell, separated by two spaces. If only the second
						' number is filled, the cell starts with those two spaces.
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtTele1) & Space(2) & VB.Trim(H5PKonst.HEhtTele2))
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtAlphaCode))
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtLage))
						LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)
						LVItemAnzeige.SubItems.Add(H5PKonst.HZwStaEhtNr12SortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtName1))
						LVItemAnzeige.SubItems.Add(vbNullString)
						If RadioAnzStMieterAlle.Checked Then
							If IsDate(H5PKonst.HEhtVEnd) = False Then
								LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
							Else
								LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)
							End If
						Else
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						End If
						If RadioAnzStMieterAlle.Checked Then
							If IsDate(H5PKonst.HEhtVEnd) = False Then
								LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
							Else
								LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)
							End If
						Else
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						End If
					End If
					
210:				ZHandy = 0
					
					H5PKonst.HZwAlphaFeld = VB.Trim(H5PKonst.HEhtHandy1)
					If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) Then
						' Same pattern for the two mobile fields, counted in ZHandy and joined
						' into one cell.
						ZHandy = ZHandy + 1
					End If
					
					H5PKonst.HZwAlphaFeld = VB.Trim(H5PKonst.HEhtHandy2)
					If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) Then
						ZHandy = ZHandy + 1
					End If
					
					If ZHandy > 0 Then
						LVItemAnzeige = ListViewAnzeige.Items.Add(H5PKonst.HZwStaEhtNr12SortAuf)
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtHandy1) & Space(2) & VB.Trim(H5PKonst.HEhtHandy2))
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtAlphaCode))
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtLage))
						LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)
						LVItemAnzeige.SubItems.Add(H5PKonst.HZwStaEhtNr12SortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtName1))
						LVItemAnzeige.SubItems.Add(vbNullString)
						If RadioAnzStMieterAlle.Checked Then
							If IsDate(H5PKonst.HEhtVEnd) = False Then
								LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
							Else
								LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)
							End If
						Else
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						End If
						If RadioAnzStMieterAlle.Checked Then
							If IsDate(H5PKonst.HEhtVEnd) = False Then
								LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
							Else
								LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)
							End If
						Else
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						End If
					End If
					
220:				H5PKonst.HZwAlphaFeld = H5PKonst.HEhtEMail1
					'Selektion auf leerer Feld
					If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) Then
						' First e-mail row. It is tested untrimmed and displayed trimmed.
						LVItemAnzeige = ListViewAnzeige.Items.Add(H5PKonst.HZwStaEhtNr12SortAuf)
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtEMail1))
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtAlphaCode))
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtLage))
						LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)
						LVItemAnzeige.SubItems.Add(H5PKonst.HZwStaEhtNr12SortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtName1))
						LVItemAnzeige.SubItems.Add(vbNullString)
						If RadioAnzStMieterAlle.Checked Then
							If IsDate(H5PKonst.HEhtVEnd) = False Then
								LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
							Else
								LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)
							End If
						Else
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						End If
						If RadioAnzStMieterAlle.Checked Then
							If IsDate(H5PKonst.HEhtVEnd) = False Then
								LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
							Else
								LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)
							End If
						Else
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						End If
					End If
					
225:				H5PKonst.HZwAlphaFeld = H5PKonst.HEhtEMail2
					'Selektion auf leerer Feld
					If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) Then
						' Second e-mail row, built exactly like the first.
						LVItemAnzeige = ListViewAnzeige.Items.Add(H5PKonst.HZwStaEhtNr12SortAuf)
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtEMail2))
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(vbNullString)
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtAlphaCode))
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtLage))
						LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)
						LVItemAnzeige.SubItems.Add(H5PKonst.HZwStaEhtNr12SortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)
						LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)
						LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtName1))
						LVItemAnzeige.SubItems.Add(vbNullString)
						If RadioAnzStMieterAlle.Checked Then
							If IsDate(H5PKonst.HEhtVEnd) = False Then
								LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
							Else
								LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)
							End If
						Else
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						End If
						If RadioAnzStMieterAlle.Checked Then
							If IsDate(H5PKonst.HEhtVEnd) = False Then
								LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
							Else
								LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)
							End If
						Else
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						End If
					End If
					
					' Incremented once per accepted unit, not per row, so the appended count
					' equals the number of listed units. Being a Short, it would overflow above
					' 32767 units and raise an exception.
					HStaEhtAlpha = HStaEhtAlpha + 1
					
230:				LVItemAnzeige = ListViewAnzeige.Items.Add(H5PKonst.HZwStaEhtNr12SortAuf)
					' Blank separator row. All visible cells are empty, while the item text and
					' zero-width columns still carry the unit's values.
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtAlphaCode))
					LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtLage))
					LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)
					LVItemAnzeige.SubItems.Add(H5PKonst.HZwStaEhtNr12SortAb)
					LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)
					LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)
					LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)
					LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)
					LVItemAnzeige.SubItems.Add(VB.Trim(H5PKonst.HEhtName1))
					LVItemAnzeige.SubItems.Add(vbNullString)
					If RadioAnzStMieterAlle.Checked Then
						If IsDate(H5PKonst.HEhtVEnd) = False Then
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						Else
							LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)
						End If
					Else
						LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
					End If
					If RadioAnzStMieterAlle.Checked Then
						If IsDate(H5PKonst.HEhtVEnd) = False Then
							LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
						Else
							LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)
						End If
					Else
						LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
					End If
' Target of the GoTo jumps for filtered records; control continues with the next record number.
NextIndEhtAnf6:
				Next H5PKonst.IndEhtAnf
				
				' For 12 listed units, the heading reads the option caption followed by ",  Anzahl
				' = 12".
				LblAnzStUeb2.Text = LblAnzStUeb2.Text & ",  Anzahl = " & CStr(HStaEhtAlpha)
			Next
			
240:		H5PKonst.HSortSpalte = 0
			' HSortSpalte is set to 0 before CompareByColumnA is assigned, and assigning the
			' sorter happens only after all objects are filled.
			ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
			' HPfeilSortAuf is appended to the unit column header. This column holds the same
			' ascending key as column 0.
			ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text & H5PKonst.HPfeilSortAuf
260:		Cursor = Cursors.Default
			
		Catch ex As Exception
			' Err.Erl gives the last numeric label passed. For example, a failure while reading a
			' unit record reports 130, and a failure before label 20 reports 0.
			H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAnzStMieterAktAlle !" & vbCrLf & "FehlerZeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			' FileClose without arguments closes every file opened through FileOpen, and End then
			' terminates the application immediately.
			FileClose()
			End
		End Try
	End Sub
End Class
