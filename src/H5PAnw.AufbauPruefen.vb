' A data-entry form for one numbered record with four name lines, address, phone, e-mail and a
' Betriebs/Neben choice. SubAnwAufbau fills the controls from shared H-variables, and
' SubAnwPruefen validates the input and writes it back into them. The save button then writes the
' record to file and updates or adds its row in ListViewAnwNr. HAnwErfAend ("E" to add, "A" to
' change) steers validation and the list update, and ZKeyPress counts unsaved keystrokes. On
' closing, the list is mirrored into Haus6Start's list view.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PAnw
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Gives every label, text box, group, radio button and button on the form the font of
	''' Haus6Start.LblBsFontFelder.
	''' </summary>
	Private Sub SubBsFelderAkt()
		
66:		On Error GoTo SubBsFelderAktErr
		
		LblAnwUeb1.Font = Haus6Start.LblBsFontFelder.Font
		ListViewAnwNr.Font = Haus6Start.LblBsFontFelder.Font
		LblAnwNr.Font = Haus6Start.LblBsFontFelder.Font
		TxtAnwNr.Font = Haus6Start.LblBsFontFelder.Font
		LblAnwName1.Font = Haus6Start.LblBsFontFelder.Font
		TxtAnwName1.Font = Haus6Start.LblBsFontFelder.Font
		LblAnwName2.Font = Haus6Start.LblBsFontFelder.Font
		TxtAnwName2.Font = Haus6Start.LblBsFontFelder.Font
		LblAnwName3.Font = Haus6Start.LblBsFontFelder.Font
		TxtAnwName3.Font = Haus6Start.LblBsFontFelder.Font
		LblAnwName4.Font = Haus6Start.LblBsFontFelder.Font
		TxtAnwName4.Font = Haus6Start.LblBsFontFelder.Font
		LblAnwStr.Font = Haus6Start.LblBsFontFelder.Font
		TxtAnwStr.Font = Haus6Start.LblBsFontFelder.Font
		LblAnwPLZOrt.Font = Haus6Start.LblBsFontFelder.Font
		TxtAnwPLZ.Font = Haus6Start.LblBsFontFelder.Font
		TxtAnwOrt.Font = Haus6Start.LblBsFontFelder.Font
		LblAnwTel.Font = Haus6Start.LblBsFontFelder.Font
		TxtAnwTel.Font = Haus6Start.LblBsFontFelder.Font
		LblAnwEMail.Font = Haus6Start.LblBsFontFelder.Font
		TxtAnwEMail.Font = Haus6Start.LblBsFontFelder.Font
		LblAnwUeb2.Font = Haus6Start.LblBsFontFelder.Font
		GroupAnwBkNk.Font = Haus6Start.LblBsFontFelder.Font
		RadioAnwBk.Font = Haus6Start.LblBsFontFelder.Font
		RadioAnwNk.Font = Haus6Start.LblBsFontFelder.Font
		ButtonAnwAbbruch.Font = Haus6Start.LblBsFontFelder.Font
		ButtonAnwSp.Font = Haus6Start.LblBsFontFelder.Font
		LblAnwSpEnde.Font = Haus6Start.LblBsFontFelder.Font
		
		Exit Sub
' Shared error pattern: the message names the routine and Err.Erl, the last numeric line label
' passed. After SubFehlermeldung, all open files are closed and End stops the whole program rather
' than returning.
SubBsFelderAktErr: 
		HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
		SubFehlermeldung()
		FileClose()
		End
		
	End Sub
	
	''' <summary>
	''' Does the reverse of the copy-back in SubAnwPruefen, moving the shared variables into the
	''' controls.
	''' </summary>
	Private Sub SubAnwAufbau()
		
		' A number of zero or below shows an empty box. Str() gives positive numbers a leading
		' space, e.g. 7 becomes " 7", which IsNumeric still accepts later.
		If H6AnwNr > 0 Then
			TxtAnwNr.Text = Str(H6AnwNr)
		Else
			TxtAnwNr.Text = vbNullString
		End If
		
		TxtAnwName1.Text = HAnwName1
		TxtAnwName2.Text = HAnwName2
        TxtAnwName3.Text = HAnwName3
        TxtAnwName4.Text = HAnwName4
		TxtAnwStr.Text = HAnwStr
		TxtAnwPLZ.Text = HAnwPLZ
		TxtAnwOrt.Text = HAnwOrt
		TxtAnwTel.Text = HAnwTel
        TxtAnwEMail.Text = HAnwEMail

		' Only the exact text "Betriebs" selects RadioAnwBk; any other value, including "Neben   "
		' or empty, selects RadioAnwNk.
		If HAnwBkNk = "Betriebs" Then
			RadioAnwBk.Checked = True
		Else
			RadioAnwNk.Checked = True
		End If
		
	End Sub
	
	''' <summary>
	''' Sets HFehlKz True, then False at the first failed check, so every caller must test HFehlKz
	''' afterwards. The shared variables are overwritten only once all checks pass.
	''' </summary>
	Private Sub SubAnwPruefen()
		
10:		On Error GoTo SubAnwPruefenErr
		
		HFehlKz = True
		If Not IsNumeric(TxtAnwNr.Text) Then
			MsgBox(LblAnwNr.Text & "  ist falsch !",MsgBoxStyle.Critical,HProgBez)
			HFehlKz = False
			Exit Sub
		End If
		' CShort rounds decimals, e.g. "3.6" becomes 4. A value beyond the Short range, e.g.
		' 40000, raises an error that goes to the handler instead of the range message below.
		H6AnwNr = CShort(TxtAnwNr.Text)
		If H6AnwNr < 1 Or H6AnwNr > 99 Then
			MsgBox("Hausverwaltung-Nr. nur von 1 bis 9 !",MsgBoxStyle.Critical,HProgBez)
			HFehlKz = False
			Exit Sub
		End If
		' Only in mode "E" is the number compared with column 1 of every list row.
		If HAnwErfAend = "E" Then
			For Z4 = 0 To ListViewAnwNr.Items.Count - 1
				LVItemAnwNr = ListViewAnwNr.Items.Item(Z4)
				If CDbl(LVItemAnwNr.SubItems(1).Text) = H6AnwNr Then
					MsgBox("keine Erfassung möglich !" & vbNewLine & "Hausverwaltung-Nr. " & H6AnwNr & " bereits vorhanden !",MsgBoxStyle.Critical,HProgBez)
					HFehlKz = False
					Exit For
				End If
			Next Z4
			If HFehlKz = False Then
				Exit Sub
			End If
		End If

		HAnwName1 = TxtAnwName1.Text
        HAnwName2 = TxtAnwName2.Text
        HAnwName3 = TxtAnwName3.Text
        HAnwName4 = TxtAnwName4.Text
        HAnwPLZ = TxtAnwPLZ.Text
        HAnwOrt = TxtAnwOrt.Text
        HAnwStr = TxtAnwStr.Text
        HAnwTel = TxtAnwTel.Text
        HAnwEMail = TxtAnwEMail.Text
		' "Neben   " is padded to eight characters, the same length as "Betriebs".
		If RadioAnwNk.Checked = True Then
			HAnwBkNk = "Neben   "
		Else
			HAnwBkNk = "Betriebs"
		End If
		
		Exit Sub
SubAnwPruefenErr: 
		HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAnwPruefen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
		SubFehlermeldung()
		FileClose()
		End
		
	End Sub
	
	''' <summary>
	''' Order matters: validate, write the file, update the list, re-sort it, then reselect the
	''' saved row.
	''' </summary>
	Private Sub ButtonAnwSp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonAnwSp.Click
		
50:		On Error GoTo ButtonAnwSpErr
		
		Call SubAnwPruefen()
		If HFehlKz = False Then
			Exit Sub
		End If
		
		' SubAnw6Open is called before SubAnw6PutH. FileClose closes every file opened through the
		' VB file functions.
		Call SubAnw6Open()
		Call SubAnw6PutH()
		FileClose()

		' Resetting the counter keeps FormClosing from asking to save again. The confirmation
		' label stays visible until the next keypress hides it.
		ZKeyPress = 0
		LblAnwSpEnde.Visible = True
		LblAnwSpEnde.Text = "Hausverwaltung gespeichert !"
		
100:	If HAnwErfAend = "A" Then
			' In mode "A", each selected row gets the four trimmed names joined by two spaces in
			' column 2. Column 4 gets the output of SubSortAlphaFeldAb for that same text.
			For Each LVItemAnwNr In ListViewAnwNr.SelectedItems
				LVItemAnwNr.SubItems(2).Text = Trim(HAnwName1) & Space(2) & Trim(HAnwName2) & Space(2) & Trim(HAnwName3) & Space(2) & Trim(HAnwName4)
				HSortAlphaFeldAbVorgabe = Trim(HAnwName1) & Space(2) & Trim(HAnwName2) & Space(2) & Trim(HAnwName3) & Space(2) & Trim(HAnwName4)
				SubSortAlphaFeldAb()
				LVItemAnwNr.SubItems(4).Text = HSortAlphaFeldAbAusgabe
			Next LVItemAnwNr
		End If
		ListViewAnwNr.ListViewItemSorter = Nothing
		
222:	If HAnwErfAend = "E" Then
225:		LVItemAnwNr = ListViewAnwNr.Items.Add(vbNullString)
			' New row layout: column 0 empty, column 1 the number, column 2 the names, column 3
			' 100 minus the number, column 4 the sort key. For example, number 7 stores 93 in
			' column 3, so an ascending sort on that column lists high numbers first.
			HFunAnz1 = H6AnwNr
228:		LVItemAnwNr.SubItems.Add(FunAnz3N(HFunAnz1))
230:		LVItemAnwNr.SubItems.Add(Trim(HAnwName1) & Space(2) & Trim(HAnwName2) & Space(2) & Trim(HAnwName3) & Space(2) & Trim(HAnwName4))
270:		HFunAnz1 = 100 - H6AnwNr
			LVItemAnwNr.SubItems.Add(FunAnz3N(HFunAnz1))
			HSortAlphaFeldAbVorgabe = Trim(HAnwName1) & Space(2) & Trim(HAnwName2) & Space(2) & Trim(HAnwName3) & Space(2) & Trim(HAnwName4)
			SubSortAlphaFeldAb()
			LVItemAnwNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
		End If
		
280:	For Z1 = 0 To ListViewAnwNr.Columns.Count - 1
			' Strips a trailing sort-arrow character from every header, so no column shows an old
			' sort direction after the re-sort.
			HSortSpalte1 = ListViewAnwNr.Columns(Z1).Text
			HSortSpalte2 = VB.Right(HSortSpalte1, 1)
			If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
				HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
				ListViewAnwNr.Columns(Z1).Text = HSortSpalte1
			End If
		Next Z1
		
300:	HMarkierteSpalte = 1
		' Re-sorts by column 1, the column just set in HMarkierteSpalte.
		Call SubListViewAnwNrSort()
		
450:	For Z1 = 0 To ListViewAnwNr.Items.Count - 1
452:		LVItemAnwNr = ListViewAnwNr.Items.Item(Z1)
455:		HText1 = LVItemAnwNr.SubItems(1).Text
456:		If CShort(HText1) = H6AnwNr Then
458:			ListViewAnwNr.Items.Item(Z1).Selected = True
				Exit For
			End If
		Next Z1
		' After the sort, the row matching the saved number was selected by the loop above; it is
		' scrolled into view.
		If ListViewAnwNr.SelectedItems.Count > 0 Then
510:		HListViewAnwNrIndex = ListViewAnwNr.SelectedIndices(0)
			If Not HListViewAnwNrIndex < 0 Then
512:			ListViewAnwNr.Items.Item(HListViewAnwNrIndex).EnsureVisible()
			End If
		End If
		
		Exit Sub
ButtonAnwSpErr: 
		HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonAnwSp !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
		SubFehlermeldung()
		FileClose()
		End
		
	End Sub
	
	Private Sub H5PAnw_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		On Error GoTo H5PAnwCloseErr
		
188:	FileClose()
		' The Yes answer cancels the close and saves, leaving the form open. No lets it close.
		' Cancel keeps it open without saving.
		If ZKeyPress > 0 Then
			result = MsgBox("Soll der Bildschirm noch gespeichert werden ?", MsgBoxStyle.YesNoCancel, HProgBez)
			If result = MsgBoxResult.Yes Then
				e.Cancel = True
                ButtonAnwSp_Click(Nothing, Nothing)
			End If
			If result = MsgBoxResult.No Then
				e.Cancel = False
			End If
			If result = MsgBoxResult.Cancel Then
				e.Cancel = True
			End If
		End If
		
200:	Haus6Start.ListViewAnwNr.Items.Clear()
		Haus6Start.ListViewAnwNr.ListViewItemSorter = Nothing
		' The copy into Haus6Start runs even when the close was cancelled. Headers are copied
		' first, including any sort arrow, and then each row's subitems. The column count comes
		' from this form's list, so Haus6Start's list needs at least as many columns.
		For Z1 = 0 To (ListViewAnwNr.Columns.Count) - 1
			Haus6Start.ListViewAnwNr.Columns(Z1).Text = ListViewAnwNr.Columns(Z1).Text
		Next Z1
222:	For Z1 = 0 To (ListViewAnwNr.Items.Count) - 1
			LVItemAnwNr = ListViewAnwNr.Items.Item(Z1)
			HText1 = LVItemAnwNr.SubItems(0).Text
224:		Haus6Start.LVItemAnwNr = Haus6Start.ListViewAnwNr.Items.Add(HText1)
			For Z2 = 1 To (ListViewAnwNr.Columns.Count) - 1
				LVItemAnwNr = ListViewAnwNr.Items.Item(Z1)
226:			HText1 = LVItemAnwNr.SubItems(Z2).Text
228:			Haus6Start.LVItemAnwNr.SubItems.Add(HText1)
			Next Z2
		Next Z1
		' alle markierten Zeilen ebenfalls markieren
230:	For Each LVItemAnwNr In ListViewAnwNr.SelectedItems
			' The same index is valid in both lists because rows were added in the same order.
			Haus6Start.ListViewAnwNr.Items.Item(LVItemAnwNr.Index).Selected = True
		Next LVItemAnwNr
		
		Exit Sub
H5PAnwCloseErr: 
		HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
		SubFehlermeldung()
		FileClose()
		End
		
	End Sub
	
	''' <summary>
	''' Any keypress hides the "gespeichert" label and may count as an edit in ZKeyPress.
	''' </summary>
	Private Sub H5PAnw_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
111:	On Error GoTo H5PAnwKeyPressErr
		
		LblAnwSpEnde.Visible = False
		
		' Only characters from space upward count as changes; backspace is counted separately
		' below.
		If eventArgs.KeyChar >= " " Then
			ZKeyPress = ZKeyPress + 1
		End If
		Select Case Asc(eventArgs.KeyChar)
			' Backspace's character code 8 is below space, so it is counted here instead of by the
			' check above.
			Case System.Windows.Forms.Keys.Back ' Löschen / BackSpace
				ZKeyPress = ZKeyPress + 1
			Case System.Windows.Forms.Keys.Escape ' Escape-Taste
			' Escape does nothing here. Enter has its character suppressed and is replaced by a
			' Tab keystroke, which moves focus to the next control.
			Case System.Windows.Forms.Keys.Enter ' Return-Taste
				eventArgs.KeyChar = Chr(0)
				eventArgs.Handled = True
				System.Windows.Forms.SendKeys.Send("{TAB}")
		End Select
		
		Exit Sub
H5PAnwKeyPressErr: 
		HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
		SubFehlermeldung()
		FileClose()
		End
		
	End Sub
End Class
