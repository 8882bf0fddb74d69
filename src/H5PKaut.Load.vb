' Sets up the window that shows deposit payments for the chosen house, and returns its house list
' to the main form when it closes. Load copies colours, size, fonts and menu captions from
' Haus6Start, stacks the controls from top to bottom, fills the house list and then checks the
' whole-house option. SubListViewAufbauStart uses that option to choose whether the whole house or
' one unit is shown. The list heights set in Load are what KeyPress compares against to collapse
' an expanded list on Esc. On any error, each handler reports it, closes open files and ends the
' whole application.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PKaut
	Inherits System.Windows.Forms.Form

	Public WithEvents RadioKautEineEht As System.Windows.Forms.RadioButton
	Public WithEvents GroupAlleEinMieter As System.Windows.Forms.GroupBox
	Public WithEvents LblKautUeb1 As System.Windows.Forms.Label
	Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip


	''' <summary>
	''' Menu strips get the menu font and all other visible controls get the field font, both taken
	''' from labels on Haus6Start; Load calls this before it does the layout.
	''' </summary>
	Private Sub SubBsFelderAkt()
		'----------------------------------------------------
		'Schriftart und Schriftgrad der Bildschirmelemente an momentan eingestellten Grad anpassen
		'----------------------------------------------------
55:
		Try
			MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
			MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
			LblKautUeb1.Font = Haus6Start.LblBsFontFelder.Font
			ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
			ListViewEhtNr.Font = Haus6Start.LblBsFontFelder.Font
			GroupAlleEinMieter.Font = Haus6Start.LblBsFontFelder.Font
			RadioKautHaus.Font = Haus6Start.LblBsFontFelder.Font
			RadioKautEineEht.Font = Haus6Start.LblBsFontFelder.Font
			ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font
		Catch ex As Exception
			' Err.Erl is the number of the last labelled line reached; the text goes to
			' SubFehlermeldung through HSubFehlerText1, FileClose closes every file opened with
			' the VB file functions, and End then stops the program.
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			'UPGRADE_ISSUE: End-Anweisung wurde nicht aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="ECE74053-8F4D-4755-AC3D-FD37E1169CAA"'
			End
		End Try
	End Sub

	''' <summary>
	''' Returns without doing anything while there is no house, no selected house or no checked
	''' option, so it is safe to call at any time.
	''' </summary>
	Private Sub SubListViewAufbauStart()
		'----------------------------------------------------
		'H5PKaut.Menü >Abrechnung> für alle Wohnungen eines Hauses Kautions
		'H5PKaut.Menü >Abrechnung> für eine Wohnung eines Hauses Kautions
		'In der Listview Anzeige werden die Kautions
		'Anzeigen
		'----------------------------------------------------
		Try
			If ListViewObjNr.Items.Count = 0 Then Exit Sub

5:
			If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
			If RadioKautHaus.Checked = False And RadioKautEineEht.Checked = False Then Exit Sub

			' The Enter colour marks the active option and the Leave colour the other one, and
			' then the matching build routine runs.
			If RadioKautHaus.Checked = True Then
				RadioKautHaus.BackColor = Haus6Start.LblColorEnter.BackColor
				RadioKautEineEht.BackColor = Haus6Start.LblColorLeave.BackColor
				SubListViewAufbauHausStart()
			End If
			If RadioKautEineEht.Checked = True Then
				RadioKautHaus.BackColor = Haus6Start.LblColorLeave.BackColor
				RadioKautEineEht.BackColor = Haus6Start.LblColorEnter.BackColor
				SubListViewAufbauMieterStart()
			End If
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAufbauStart!" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			'UPGRADE_ISSUE: End-Anweisung wurde nicht aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="ECE74053-8F4D-4755-AC3D-FD37E1169CAA"'
			End
		End Try
	End Sub

	''' <summary>
	''' Rebuilds Haus6Start.ListViewObjNr as a copy of this form's house list, including headers and
	''' selection. Haus6Start's list must already have at least as many columns as this list, or
	''' Columns(Z1) throws and the program ends.
	''' </summary>
	Private Sub H5PKaut_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		'----------------------------------------------------
		'Daher muß die ListViewObjNr Listview neu aufbereitet werden
		'----------------------------------------------------
		Try
			FileClose()

200:
			' Clearing first keeps the copied rows from being appended to the old ones.
			Haus6Start.ListViewObjNr.Items.Clear()
			'SetienenIndex entfernen, sonst erscheint in der Haus6Start.ListViewObjNr Listview keine Sortierpfeil
			Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing


			For Z1 = 0 To ListViewObjNr.Columns.Count - 1
				Haus6Start.ListViewObjNr.Columns(Z1).Text = Me.ListViewObjNr.Columns(Z1).Text
			Next Z1

222:
			' Each row's first cell becomes the new item and the remaining cells are added as
			' subitems; a row "7", "A", "B" gives an item "7" with subitems "A" and "B".
			For Z1 = 0 To ListViewObjNr.Items.Count - 1
				LVItemObjNr = ListViewObjNr.Items(Z1)
				HText1 = LVItemObjNr.SubItems(0).Text

224:
				Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)
				' Z2 starts at 1 because SubItems(0) is the item text itself; every row needs one
				' subitem per column.
				For Z2 = 1 To ListViewObjNr.Columns.Count - 1
					LVItemObjNr = ListViewObjNr.Items(Z1)
226:
					HText1 = LVItemObjNr.SubItems(Z2).Text
228:
					Haus6Start.LVItemObjNr.SubItems.Add(HText1)
				Next Z2
			Next Z1

			'ListView SelectedItem auslesen
230:
			' Rows were added in the same order, so index i here is the same house as index i in
			' Haus6Start, and the selection can be copied by index.
			For Each LVItemObjNr In ListViewObjNr.SelectedItems
				Haus6Start.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
			Next LVItemObjNr
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			'UPGRADE_ISSUE: End-Anweisung wurde nicht aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="ECE74053-8F4D-4755-AC3D-FD37E1169CAA"'
			End
		End Try
	End Sub

	''' <summary>
	''' Load sets KeyPreview, so the form sees these keys before the focused control does.
	''' </summary>
	Private Sub H5PKaut_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
112:
		Try
			Select Case Asc(eventArgs.KeyChar)
				Case 27
					' Esc only collapses a list whose height equals its full value from Load; the
					' house list is checked first, so one press shrinks at most one list.
					If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then 'Haus anklicken (Vollformat)
						ListViewObjNr.Height = HListViewObjNrHoeheKlein
						ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
						If ListViewObjNr.SelectedItems.Count > 0 Then
310:
							' After shrinking, the first selected row is scrolled back into view
							' so the choice stays visible in the smaller list.
							HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
							If HListViewObjNrIndex >= 0 Then
312:
								ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
							End If
						End If
					ElseIf ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then 'Wohnung anklicken (Vollformat)
						' Same collapse for the unit list, reached only when the house list is not
						' at full height.
						ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
						ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
						If ListViewEhtNr.SelectedItems.Count > 0 Then
410:
							HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
							If HListViewEhtNrIndex >= 0 Then
412:
								Me.ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
							End If
						End If
					End If
				' Enter is swallowed by setting KeyChar to Chr(0) and Handled, and a Tab is sent
				' instead, so Enter moves focus to the next control.
				Case 13
					eventArgs.KeyChar = Chr(0)
					eventArgs.Handled = True
					System.Windows.Forms.SendKeys.Send("{TAB}")
			End Select
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			'UPGRADE_ISSUE: End-Anweisung wurde nicht aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="ECE74053-8F4D-4755-AC3D-FD37E1169CAA"'
			End
		End Try
	End Sub

	''' <summary>
	''' Copies appearance and menu captions from Haus6Start, then lays out each control below the
	''' one before, fills the house list and checks the whole-house option last.
	''' </summary>
	Private Sub H5PKaut_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
	'----------------------------------------------------
	'H5PKaut.Menü >Abrechnung> für alle Wohnungen eines Hauses Kautions
	'H5PKaut.Menü >Abrechnung> für eine Wohnung eines Hauses Kautions
	'In der Listview Anzeige werden die Kautions
	'Anzeigen
	'----------------------------------------------------
100:
		Try
			Me.ForeColor = Haus6Start.ForeColor
			Me.BackColor = Haus6Start.BackColor
			Me.Width = Haus6Start.Width
			Me.Height = Haus6Start.Height
			' SetBounds puts the form at the top left with the main form's size.
			Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
			Me.KeyPreview = True
			SubBsFelderAkt()
			MnuSt.Text = Haus6Start.MnuSt.Text
			MnuStObj.Text = Haus6Start.MnuStObj.Text
			MnuStVKto.Text = Haus6Start.MnuStVKto.Text
			MnuStEht.Text = Haus6Start.MnuStEht.Text
			MnuStAnw.Text = Haus6Start.MnuStAnw.Text
			MnuStAnz.Text = Haus6Start.MnuStAnz.Text
			MnuStTermigO.Text = Haus6Start.MnuStTermigO.Text
			MnuStWordgO.Text = Haus6Start.MnuStWordgO.Text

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
			MnuAusMWSt.Text = Haus6Start.MnuAusMwSt.Text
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


			'MenuStrip
			MenuStrip1.Left = Haus6Start.MenuStrip1.Left
			MenuStrip1.Top = Haus6Start.MenuStrip1.Top
			MenuStrip1.Height = Haus6Start.MenuStrip1.Height
			MenuStrip1.Width = Haus6Start.MenuStrip1.Width
			MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
			MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
			'MenuStrip2
			MenuStrip2.Left = Haus6Start.MenuStrip2.Left
			MenuStrip2.Top = Haus6Start.MenuStrip2.Top
			MenuStrip2.Height = Haus6Start.MenuStrip2.Height
			MenuStrip2.Width = Haus6Start.MenuStrip2.Width
			MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
			MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor

			' HProgBez is also used as the caption of the message box below; SubMeTextProgBezAnw
			' turns it into HMeTextProgBezAnw, which becomes the window title.
			HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAusKaut.Text
			SubMeTextProgBezAnw()
			Me.Text = HMeTextProgBezAnw
			Me.Icon = Haus6Start.Icon
			MnuSt.BackColor = Haus6Start.MenuStrip1.BackColor
			MnuBuch.BackColor = Haus6Start.MenuStrip1.BackColor
			' Only MnuAus gets the logo yellow; the other top menus keep the strip colour.
			MnuAus.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
			MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
			MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
			MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor
			LblKautUeb1.Left = 0
			' The heading starts HH6 below the bottom of MenuStrip2 and is as wide as that strip;
			' the widths below are taken from it.
			LblKautUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
			LblKautUeb1.Height = HH24
			LblKautUeb1.Width = MenuStrip2.Width
			LblKautUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
			LblKautUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
			LblKautUeb1.Text = "Zahlungen für Kautionen im gewählten Haus."

410:
			' These heights are shared with KeyPress; both lists start at the small height, and
			' the unit list uses the same full and small values.
			HListViewObjNrHoeheVoll = HH300
			HListViewObjNrHoeheKlein = HH120
			HListViewObjNrMaxAnz = 4
			ListViewObjNr.Left = 0
			ListViewObjNr.Top = LblKautUeb1.Top + LblKautUeb1.Height + HH3
			ListViewObjNr.Height = HListViewObjNrHoeheKlein
			ListViewObjNr.Width = HW360

			HListViewEhtNrHoeheVoll = HListViewObjNrHoeheVoll
			HListViewEhtNrHoeheKlein = HListViewObjNrHoeheKlein
			HListViewEhtNrMaxAnz = 4
			ListViewEhtNr.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW6
			ListViewEhtNr.Top = ListViewObjNr.Top
			ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
			' The two lists plus the HW6 gap fill the heading's width: with a width of 1000, HW360
			' of 360 and HW6 of 6, the unit list starts at 366 and is 634 wide.
			ListViewEhtNr.Width = LblKautUeb1.Width - ListViewObjNr.Width - HW6

510:
			GroupAlleEinMieter.Left = 0
			' The option group is placed below the lists at their small height, so the layout
			' assumes they start collapsed.
			GroupAlleEinMieter.Top = ListViewEhtNr.Top + ListViewEhtNr.Height + HH6
			GroupAlleEinMieter.Height = HH75 + HH3
			GroupAlleEinMieter.Width = LblKautUeb1.Width

			RadioKautHaus.Left = HW24
			RadioKautHaus.Top = HH21
			RadioKautHaus.Height = HH24
			RadioKautHaus.Width = HW480
			RadioKautHaus.BackColor = Color.WhiteSmoke
			' Each help label sits directly to the right of its option, at the same top and
			' height.
			LblRadioHausHilfe.Left = RadioKautHaus.Left + RadioKautHaus.Width
			LblRadioHausHilfe.Top = RadioKautHaus.Top
			LblRadioHausHilfe.Height = RadioKautHaus.Height
			LblRadioHausHilfe.Width = HW18

			RadioKautEineEht.Left = RadioKautHaus.Left
			RadioKautEineEht.Top = RadioKautHaus.Top + RadioKautHaus.Height + HH3
			RadioKautEineEht.Height = RadioKautHaus.Height
			RadioKautEineEht.Width = RadioKautHaus.Width
			RadioKautEineEht.BackColor = Color.WhiteSmoke
			LblRadioEinMieterHilfe.Left = RadioKautEineEht.Left + RadioKautEineEht.Width
			LblRadioEinMieterHilfe.Top = RadioKautEineEht.Top
			LblRadioEinMieterHilfe.Height = RadioKautEineEht.Height
			LblRadioEinMieterHilfe.Width = HW18

			'Listview der Anzeige
			ListViewAnzeige.Left = 0
			' The display list goes HH9 below the option group and spans the full heading width.
			ListViewAnzeige.Top = GroupAlleEinMieter.Top + GroupAlleEinMieter.Height + HH9
			ListViewAnzeige.Height = HH300
			ListViewAnzeige.Width = LblKautUeb1.Width


			' Without any house the form stays open but empty: the list is not filled and no
			' option is checked.
			If Haus6Start.ListViewObjNr.Items.Count = 0 Then
				MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, HProgBez)
				Exit Sub
			End If
			' The list is filled before the option is checked; SubListViewAufbauStart does nothing
			' while ListViewObjNr is empty or has no selection.
			SubListViewObjNrFuellen()

			RadioKautHaus.Checked = True
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			'UPGRADE_ISSUE: End-Anweisung wurde nicht aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="ECE74053-8F4D-4755-AC3D-FD37E1169CAA"'
			End
		End Try
	End Sub
End Class
