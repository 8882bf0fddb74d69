Option Strict Off
Option Explicit On

Partial Friend Class H5PAnzSt
	Inherits System.Windows.Forms.Form


	''' <summary>
	''' Runs whenever the form closes, including through MnuAnzStEnde_Click. It mirrors this form's
	''' ListViewObjNr back into Haus6Start.ListViewObjNr: the column captions, every row with all
	''' its subitems in the same order, and then the selection.
	''' </summary>
	Private Sub H5PAnzSt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Try
			' FileClose with no arguments closes every file opened with FileOpen, so no file
			' handle stays open after this form.
			FileClose()
200:		Haus6Start.ListViewObjNr.Items.Clear()
			' The sorter is removed before rows are added back. With a sorter attached, added rows
			' could be reordered, and the index-based selection copy further down would then
			' select the wrong rows.
			Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing
			' Captions are copied by index over this form's column count, so the main list needs
			' at least as many columns as this one.
			For Z1 = 0 To ListViewObjNr.Columns.Count - 1
				Haus6Start.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
			Next
222:		For Z1 = 0 To ListViewObjNr.Items.Count - 1
				' Each row is rebuilt from the text of subitem 0, which becomes the new item, and
				' then columns 1 onward are appended as subitems. A row with fewer subitems than
				' columns raises an exception and ends in the Catch.
				LVItemObjNr = ListViewObjNr.Items(Z1)
				HText1 = LVItemObjNr.SubItems(0).Text
224:			Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)
				For Z2 = 1 To ListViewObjNr.Columns.Count - 1
					LVItemObjNr = ListViewObjNr.Items(Z1)
226:				HText1 = LVItemObjNr.SubItems(Z2).Text
228:				Haus6Start.LVItemObjNr.SubItems.Add(HText1)
				Next
			Next
230:		For Each LVItemObjNr In ListViewObjNr.SelectedItems
				' Selection is mapped by Index: row n here is row n in the main list, because rows
				' were added in the same order and sorting is off.
				Haus6Start.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
			Next
		Catch ex As Exception
			' Err.Erl reports the last numeric line label passed (200, 222, 224, 226, 228 or 230
			' here), which locates the failure. After the message, all files are closed and End
			' terminates the whole program, not just this form.
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub

	''' <summary>
	''' Receives keys before the focused control because Load sets KeyPreview to True.
	''' </summary>
	Private Sub H5PAnzSt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
112:	Try
			'Escape-Taste
			Select Case Asc(eventArgs.KeyChar)
				Case 27
					' Escape only acts when the object list is at its full height (HH300 from
					' Load). It then shrinks the list to the small height, resets its color to the
					' leave color and scrolls the first selected row into view. At the small
					' height, Escape does nothing.
					If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
						ListViewObjNr.Height = CInt(HListViewObjNrHoeheKlein)
						ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
						If ListViewObjNr.SelectedItems.Count > 0 Then
310:						HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
							' SelectedIndices(0) is read only when something is selected, and the
							' negative check keeps EnsureVisible from receiving an invalid index.
							If Not HListViewObjNrIndex < 0 Then
312:							ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
							End If
						End If
						Exit Sub
					End If
				Case 13
					' Enter is swallowed (the character is cleared and Handled is set) and
					' replaced by a Tab keystroke. Enter therefore moves focus to the next control
					' in tab order instead of reaching the focused control.
					eventArgs.KeyChar = Chr(0)
					eventArgs.Handled = True
					SendKeys.Send("{TAB}")
			End Select
		Catch ex As Exception
			' Same handling as in FormClosing; the labels Err.Erl can report here are 112, 310 or
			' 312.
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub

	''' <summary>
	''' Builds the whole layout at runtime from the main form Haus6Start. Colors, size, menu
	''' captions and menu bars are taken from there, and the controls are stacked top to bottom,
	''' each placed relative to the one above with gaps of HH6 or HW6. Finally the object list is
	''' filled unless the main form has no houses.
	''' </summary>
	Private Sub H5PAnzSt_Load(ByVal eventSender As System.Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
300:	Try
			'Übernahme aller Controls aus Maskenvorlage
			With Me
				.ForeColor = Haus6Start.ForeColor
				.BackColor = Haus6Start.BackColor
				.Width = Haus6Start.Width
				.Height = Haus6Start.Height
				' SetBounds places the form at the top left corner with the main form's size,
				' repeating the Width and Height just assigned.
				.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
			End With
			KeyPreview = True

			Call SubBsFelderAkt()

			' Menu captions are copied item by item so both forms show the same wording;
			' MnuBuchLoe takes its caption from MnuBuchBuLoe.
			MnuSt.Text = Haus6Start.MnuSt.Text
			MnuStObj.Text = Haus6Start.MnuStObj.Text
			MnuStVKto.Text = Haus6Start.MnuStVKto.Text
			MnuStEht.Text = Haus6Start.MnuStEht.Text
			MnuStAnw.Text = Haus6Start.MnuStAnw.Text
			MnuStAnz.Text = Haus6Start.MnuStAnz.Text
			MnuStWordgO.Text = Haus6Start.MnuStWordgO.Text
			MnuStTermigO.Text = Haus6Start.MnuStTermigO.Text
			MnuBuch.Text = Haus6Start.MnuBuch.Text
			MnuBuchSolla.Text = Haus6Start.MnuBuchSolla.Text
			MnuBuchSollO.Text = Haus6Start.MnuBuchSollO.Text
			MnuBuchSollm.Text = Haus6Start.MnuBuchSollm.Text
			MnuBuchSollKaut.Text = Haus6Start.MnuBuchSollKaut.Text
			MnuBuchZahl.Text = Haus6Start.MnuBuchZahl.Text
			MnuBuchLoe.Text = Haus6Start.MnuBuchBuLoe.Text
			MnuBuchAltDatLoe.Text = Haus6Start.MnuBuchAltDatLoe.Text
			MnuAus.Text = Haus6Start.MnuAus.Text
			MnuAusJour.Text = Haus6Start.MnuAusJour.Text
			MnuAusEinzM.Text = Haus6Start.MnuAusEinzM.Text
			MnuAusEinzE.Text = Haus6Start.MnuAusEinzE.Text
			MnuAusAusl.Text = Haus6Start.MnuAusAusl.Text
			MnuAusKaut.Text = Haus6Start.MnuAusKaut.Text
			MnuAusObjAu.Text = Haus6Start.MnuAusObjAu.Text
			MnuAusEinUeb.Text = Haus6Start.MnuAusEinUeb.Text
			MnuAusVorSt.Text = Haus6Start.MnuAusVorSt.Text
			MnuAusMwSt.Text = Haus6Start.MnuAusMwSt.Text
			MnuAusKonto.Text = Haus6Start.MnuAusKonto.Text
			MnuAusSaldogO.Text = Haus6Start.MnuAusSaldogO.Text
			MnuAusSaldoaO.Text = Haus6Start.MnuAusSaldoaO.Text
			MnuAusMahn.Text = Haus6Start.MnuAusMahn.Text
			MnuAusVermo.Text = Haus6Start.MnuAusVermo.Text
			MnuAbr.Text = Haus6Start.MnuAbr.Text
			MnuAbrManA.Text = Haus6Start.MnuAbrManA.Text
			MnuAbrAbr.Text = Haus6Start.MnuAbrAbr.Text
			MnuAbrWPla.Text = Haus6Start.MnuAbrWPla.Text
			MnuSich.Text = Haus6Start.MnuSich.Text
			MnuSichSich1.Text = Haus6Start.MnuSichSich1.Text
			MnuSichSich2.Text = Haus6Start.MnuSichSich2.Text

			MenuStrip1.Left = Haus6Start.MenuStrip1.Left
			MenuStrip1.Top = Haus6Start.MenuStrip1.Top
			MenuStrip1.Height = Haus6Start.MenuStrip1.Height
			MenuStrip1.Width = Haus6Start.MenuStrip1.Width
			MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
			MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
			MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font ' Schriftart für Menüleiste
			MenuStrip1.ShowItemToolTips = True

			MenuStrip2.Left = Haus6Start.MenuStrip2.Left
			MenuStrip2.Top = Haus6Start.MenuStrip2.Top
			MenuStrip2.Height = Haus6Start.MenuStrip2.Height
			MenuStrip2.Width = Haus6Start.MenuStrip2.Width
			MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
			MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor
			MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font ' Schriftart für Menüleiste
			MenuStrip2.ShowItemToolTips = True

			' HProgBez also serves as the title of the message box at the end of Load. The caption
			' is read from HMeTextProgBezAnw after SubMeTextProgBezAnw runs, so the call must come
			' first.
			HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuStAnz.Text
			SubMeTextProgBezAnw()
			Text = HMeTextProgBezAnw
			Icon = Haus6Start.Icon

			' Only MnuSt gets the yellow logo color, which sets it apart from the other top menus
			' that keep the menu bar color.
			MnuSt.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
			MnuBuch.BackColor = Haus6Start.MenuStrip1.BackColor
			MnuAus.BackColor = Haus6Start.MenuStrip1.BackColor
			MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
			MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
			MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor

			'Label für Überschrift
			With LblAnzStUeb1
				.Left = 0
				.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
				.Height = HH24
				.Width = MenuStrip2.Width
				.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
				.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
				.Text = "Hier können Sie verschiedene Auswertungen aus den Stammdaten abrufen."
			End With

410:		With ListViewObjNr
				' These two heights are the states KeyPress toggles between. The list starts at
				' the small height (HH150), and Escape shrinks it only when its height equals
				' HH300.
				HListViewObjNrHoeheVoll = HH300
				HListViewObjNrHoeheKlein = HH150
				HListViewObjNrMaxAnz = 5
				.Left = 0
				.Top = LblAnzStUeb1.Top + LblAnzStUeb1.Height + HH6
				.Height = HListViewObjNrHoeheKlein
				.Width = HW415 + HW6
			End With

			With GroupBox1
				' GroupBox1 fills the row to the right of the list. Its width is the heading width
				' minus the list width minus the gap, so its right edge lines up with
				' LblAnzStUeb1.
				.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW6
				.Top = ListViewObjNr.Top
				.Height = ListViewObjNr.Height
				.Width = LblAnzStUeb1.Width - ListViewObjNr.Width - HW6
				.BackColor = Color.White
			End With

			With RadioAnzStAlleObj
				.Left = HW6
				.Top = HH24
				.Height = HH24
				.Width = HW250
				.BackColor = Color.WhiteSmoke
			End With

			With RadioAnzStBankkonten
				.Left = RadioAnzStAlleObj.Left
				.Top = RadioAnzStAlleObj.Top + RadioAnzStAlleObj.Height + HH6
				.Height = RadioAnzStAlleObj.Height
				.Width = RadioAnzStAlleObj.Width
				.BackColor = Color.WhiteSmoke
			End With

			With RadioAnzStLeerstand
				.Left = RadioAnzStAlleObj.Left
				.Top = RadioAnzStBankkonten.Top + RadioAnzStBankkonten.Height + HH6
				.Height = RadioAnzStAlleObj.Height
				.Width = RadioAnzStAlleObj.Width
				.BackColor = Color.WhiteSmoke
			End With

			With RadioAnzStMieterBetr
				' The second column starts one HW6 gap right of the first and is HW18 narrower.
				' Buttons below are chained by adding the previous button's Top and Height plus
				' HH6.
				.Left = RadioAnzStAlleObj.Left + RadioAnzStAlleObj.Width + HW6
				.Top = RadioAnzStAlleObj.Top
				.Height = RadioAnzStAlleObj.Height
				.Width = RadioAnzStAlleObj.Width - HW18
				.BackColor = Color.WhiteSmoke
			End With

			With RadioAnzStMieterStaMieten
				.Left = RadioAnzStMieterBetr.Left
				.Top = RadioAnzStMieterBetr.Top + RadioAnzStMieterBetr.Height + HH6
				.Height = RadioAnzStMieterBetr.Height
				.Width = RadioAnzStMieterBetr.Width
				.BackColor = Color.WhiteSmoke
			End With

			With RadioAnzStMieterAkt
				.Left = RadioAnzStMieterBetr.Left
				.Top = RadioAnzStMieterStaMieten.Top + RadioAnzStMieterStaMieten.Height + HH6
				.Height = RadioAnzStMieterBetr.Height
				.Width = RadioAnzStMieterBetr.Width
				.BackColor = Color.WhiteSmoke
			End With

			With RadioAnzStMieterAlle
				.Left = RadioAnzStMieterBetr.Left
				.Top = RadioAnzStMieterAkt.Top + RadioAnzStMieterAkt.Height + HH6
				.Height = RadioAnzStMieterBetr.Height
				.Width = RadioAnzStMieterBetr.Width
				.BackColor = Color.WhiteSmoke
			End With

			With RadioAnzStAnwesenheitKurz
				.Left = RadioAnzStAlleObj.Left + RadioAnzStAlleObj.Width + HW9
				.Top = RadioAnzStAlleObj.Top
				.Height = RadioAnzStAlleObj.Height
				.Width = RadioAnzStMieterBetr.Width + HW45
				.BackColor = Color.WhiteSmoke
			End With

			With RadioAnzStAnwesenheitLang
				.Left = RadioAnzStAnwesenheitKurz.Left
				.Top = RadioAnzStAnwesenheitKurz.Top + RadioAnzStAnwesenheitKurz.Height + HH6
				.Height = RadioAnzStMieterBetr.Height
				.Width = RadioAnzStAnwesenheitKurz.Width
				.BackColor = Color.WhiteSmoke
			End With

			With RadioAnzStEigentuemerKurz
				.Left = RadioAnzStAnwesenheitKurz.Left
				.Top = RadioAnzStAnwesenheitLang.Top + RadioAnzStAnwesenheitLang.Height + HH6
				.Height = RadioAnzStMieterBetr.Height
				.Width = RadioAnzStAnwesenheitKurz.Width
				.BackColor = Color.WhiteSmoke
			End With

			With RadioAnzStEigentuemerLang
				.Left = RadioAnzStAnwesenheitKurz.Left
				.Top = RadioAnzStEigentuemerKurz.Top + RadioAnzStEigentuemerKurz.Height + HH6
				.Height = RadioAnzStMieterBetr.Height
				.Width = RadioAnzStAnwesenheitKurz.Width
				.BackColor = Color.WhiteSmoke
			End With

			With LblAnzStAnwesenheitOrtDatum
				.Left = ListViewObjNr.Left
				.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
				.Height = HH30
				.Width = ListViewObjNr.Width
				.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
				' The place/date label and text box, the GA group and the "Anzeige neu" button all
				' start hidden; nothing in Load makes them visible.
				.Visible = False
			End With

			With TxtAnzStAnwesenheitOrtDatum
				.Left = GroupBox1.Left
				.Top = LblAnzStAnwesenheitOrtDatum.Top
				.Height = LblAnzStAnwesenheitOrtDatum.Height
				.Width = GroupBox1.Width
				.Visible = False
			End With

			With GroupBoxEigentuemerGA15
				.Left = LblAnzStAnwesenheitOrtDatum.Left
				.Top = TxtAnzStAnwesenheitOrtDatum.Top + TxtAnzStAnwesenheitOrtDatum.Height + HH3
				.Height = HH60
				.Width = LblAnzStAnwesenheitOrtDatum.Width
				.Visible = False
			End With

			With RadioAnzStEigentuemerGA1
				.Left = HW3
				.Top = HH24
				.Height = HH24
				' Five buttons share the group width: each is a fifth of it minus HW3 and starts
				' HW3 after the previous one ends. For a group 400 wide, button k starts at HW3
				' plus (k-1) times 80, so the fifth ends exactly at 400. With Option Strict Off,
				' the Double produced by / is rounded to Integer on assignment.
				.Width = GroupBoxEigentuemerGA15.Width / 5 - HW3
			End With

			With RadioAnzStEigentuemerGA2
				.Left = RadioAnzStEigentuemerGA1.Left + RadioAnzStEigentuemerGA1.Width + HW3
				.Top = RadioAnzStEigentuemerGA1.Top
				.Height = HH24
				.Width = RadioAnzStEigentuemerGA1.Width
			End With

			With RadioAnzStEigentuemerGA3
				.Left = RadioAnzStEigentuemerGA2.Left + RadioAnzStEigentuemerGA2.Width + HW3
				.Top = RadioAnzStEigentuemerGA1.Top
				.Height = HH24
				.Width = RadioAnzStEigentuemerGA1.Width
			End With

			With RadioAnzStEigentuemerGA4
				.Left = RadioAnzStEigentuemerGA3.Left + RadioAnzStEigentuemerGA3.Width + HW3
				.Top = RadioAnzStEigentuemerGA1.Top
				.Height = HH24
				.Width = RadioAnzStEigentuemerGA1.Width
			End With

			With RadioAnzStEigentuemerGA5
				.Left = RadioAnzStEigentuemerGA4.Left + RadioAnzStEigentuemerGA4.Width + HW3
				.Top = RadioAnzStEigentuemerGA1.Top
				.Height = HH24
				.Width = RadioAnzStEigentuemerGA1.Width
			End With

			With ButtonAnzStEigentuemerAnzNeu
				.Left = GroupBoxEigentuemerGA15.Left + GroupBoxEigentuemerGA15.Width + HW6
				.Top = GroupBoxEigentuemerGA15.Top
				.Height = GroupBoxEigentuemerGA15.Height
				.Width = HW126
				.Text = "Anzeige neu"
				.BackColor = Haus6Start.LblColorLeave.BackColor
				.Visible = False
			End With

			With LblAnzStUeb2
				.Left = 0
				.Top = GroupBoxEigentuemerGA15.Top + GroupBoxEigentuemerGA15.Height + HH6
				.Height = HH24
				.Width = LblAnzStUeb1.Width
				.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
			End With

			With ListViewAnzeige
				.Left = 0
				' ListViewAnzeige sits directly below LblAnzStUeb2 with no gap and matches the
				' heading width.
				.Top = LblAnzStUeb2.Top + LblAnzStUeb2.Height
				.Height = HH300
				.Width = LblAnzStUeb1.Width
			End With

			' With no house in the main list, the message names the menu path that creates one.
			' Load then returns before SubListViewObjNrFuellen, leaving the object list empty
			' while the form stays open.
			If Haus6Start.ListViewObjNr.Items.Count = 0 Then
				MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.Critical, HProgBez)
				Exit Sub
			End If

			' Reached only after every control is placed and the main list is known to hold at
			' least one item.
			SubListViewObjNrFuellen()
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub

	''' <summary>
	''' Closing all files and then calling Close raises FormClosing, which copies the list back to
	''' Haus6Start and calls FileClose a second time.
	''' </summary>
	Public Sub MnuAnzStEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAnzStEnde.Click
		FileClose()
		Me.Close()
	End Sub

End Class
