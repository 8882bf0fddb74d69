' Sets up and tears down a form that mirrors the main window's look, menus and building list. On
' Load it copies size, colours, menu captions and the main list's columns, rows and selection into
' its own list, lays the controls out from top to bottom and arms a one-time flag. The first
' Activated after that walks the tab pages from last to first so each page's handler runs once.
' Keystrokes count edits, Escape collapses the list and Return becomes Tab. On closing, the edit
' count decides whether to offer saving, and the rows and selection are copied back to the main
' window. The Activated, FormClosing, KeyPress and Load handlers report any exception with its
' error line, close files and end the program.
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PObj1

	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Activated fires each time the form regains focus, but H1Durchl is set True only in Load, so
	''' the tab walk below runs once per load.
	''' </summary>
	Private Sub H5PObj1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
		Dim Err_Renamed As Exception
		Const CstrSub As String = "H5PObj1_Activated"

		Try 
11:			If H1Durchl = False Then
				Exit Sub
			End If
			H1Durchl = False

			' The tab control stays hidden while pages switch, so the intermediate pages are not
			' shown, and it ends on page 0.
			TabControl.Visible = False
			TabControl.SelectedIndex = 4
			' The direct call runs the handler even where setting SelectedIndex raises no change
			' event, for example when that page is already selected.
			TabControl_SelectedIndexChanged(TabControl, New System.EventArgs())
			TabControl.SelectedIndex = 3
			TabControl_SelectedIndexChanged(TabControl, New System.EventArgs())
			TabControl.SelectedIndex = 2
			TabControl_SelectedIndexChanged(TabControl, New System.EventArgs())
			TabControl.SelectedIndex = 1
			TabControl_SelectedIndexChanged(TabControl, New System.EventArgs())
			TabControl.SelectedIndex = 0
			TabControl_SelectedIndexChanged(TabControl, New System.EventArgs())
			TabControl.Visible = True

		Catch Err_Renamed
			' Err.Erl returns the last numbered label passed, such as 11, so the message points
			' near the failing step; End then stops the whole program.
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Activated !" & vbCrLf & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
	
	Private Sub H5PObj1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Err_Renamed As Exception
		Const CstrSub As String = "H5PObj1_FormClosing"
			
		Try 
200:		FileClose()
			
			' ZKeyPress is reset to zero in Load, so the save prompt appears only after at least
			' one counted key. Yes keeps the form open and runs the save button's handler, No lets
			' it close, and Cancel keeps it open.
			If ZKeyPress > 0 Then
				result = MsgBox("Soll der Bildschirm noch gespeichert werden ?", MsgBoxStyle.YesNoCancel, HProgBez)
				If result = MsgBoxResult.Yes Then
					e.Cancel = True
					ButtonObj1Sp_Click(Nothing, Nothing)
				End If
				If result = MsgBoxResult.No Then
					e.Cancel = False
				End If
				If result = MsgBoxResult.Cancel Then
					e.Cancel = True
				End If
			End If
			
			' The main list is cleared and its sorter removed, so the rows below are appended in
			' this form's order without being re-sorted.
			Haus6Start.ListViewObjNr.Items.Clear()
			Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing
			
			' Only header texts from column 1 onward are copied back. The same index is used on
			' both lists because Load built this list's columns from the main list's, in the same
			' order.
			For Z1 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
				Haus6Start.ListViewObjNr.Columns.Item(Z1).Text = ListViewObjNr.Columns.Item(Z1).Text
			Next 
			
222:		For Z1 = 0 To ListViewObjNr.Items.Count - 1
				' Each row's first subitem becomes the new item's text and the rest are appended;
				' with three columns a row becomes one item plus two subitems.
				LVItemObjNr = ListViewObjNr.Items.Item(Z1)
				HText1 = LVItemObjNr.SubItems(0).Text
224:			Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)
				For Z2 = 1 To ListViewObjNr.Columns.Count - 1
					LVItemObjNr = ListViewObjNr.Items.Item(Z1)
226:				HText1 = LVItemObjNr.SubItems(Z2).Text
228:				Haus6Start.LVItemObjNr.SubItems.Add(HText1)
				Next 
			Next 
			
230:		For Each LVItemObjNr In ListViewObjNr.SelectedItems
				' Copying the selection by index works because the rows were just appended in the
				' same order, so row n here is row n there. Every selected row is carried back.
				Haus6Start.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
			Next LVItemObjNr
			
			'Routine SubSchlüsselbedLeistEntladen hier aufzurufen funktioniert nicht
			
		Catch Err_Renamed
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbCrLf & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
	
	''' <summary>
	''' Load sets KeyPreview, so this handler sees keys before the focused control does.
	''' </summary>
	Private Sub H5PObj1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		Dim Err_Renamed As Exception
		Const CstrSub As String = "H5PObj1_KeyPress"
		
		Try 
111:		LblObj1SpEnde.Visible = False
			
			' Only characters from space upward count as edits, plus backspace below.
			' Return and Escape do not count.
			If eventArgs.KeyChar >= " " Then
				ZKeyPress += 1
			End If
			
			' Backspace (8) lies below space, so it is counted separately here.
			Select Case Asc(eventArgs.KeyChar)
				Case 8
					ZKeyPress += 1
				Case 27
					' Escape acts only while the list is at full height: it shrinks the list,
					' recolours it, scrolls the selected row into view and stops. At small height
					' Escape does nothing here.
					If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
						ListViewObjNr.Height = HListViewObjNrHoeheKlein
						ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
						If ListViewObjNr.SelectedItems.Count > 0 Then
310:						HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
							If HListViewObjNrIndex >= 0 Then
312:							ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
							End If
						End If
						Exit Sub
					End If
				Case 13 'RETURN
					' Clearing the character and marking it handled keeps the control from
					' receiving Return; the sent Tab moves focus to the next control instead.
					eventArgs.KeyChar = Chr(0)
					eventArgs.Handled = True
					SendKeys.Send("{TAB}")
			End Select
			
		Catch Err_Renamed
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
	
	Private Sub H5PObj1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim Err_Renamed As Exception
		Const CstrSub As String = "H5PObj1_Load"
		
		Try 
30:			Me.ForeColor = Haus6Start.ForeColor
			BackColor = Haus6Start.BackColor
			Me.Width = Haus6Start.Width
			Me.Height = Haus6Start.Height
			' SetBounds places the form at 0,0 with the main window's size.
			Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
			
			KeyPreview = True
			
			SubBsFelderAkt()
			
40:			MnuSt.Text = Haus6Start.MnuSt.Text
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
			MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
			MenuStrip1.ShowItemToolTips = True
			MenuStrip2.Left = Haus6Start.MenuStrip2.Left
			MenuStrip2.Top = Haus6Start.MenuStrip2.Top
			MenuStrip2.Height = Haus6Start.MenuStrip2.Height
			MenuStrip2.Width = Haus6Start.MenuStrip2.Width
			MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
			MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor
			MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
			MenuStrip2.ShowItemToolTips = True
			
			' HProgBez must be set before SubMeTextProgBezAnw, which yields HMeTextProgBezAnw for
			' the title. HProgBez is also used as the title of this form's message boxes.
			HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuStObj.Text
			SubMeTextProgBezAnw()
			Me.Text = HMeTextProgBezAnw
			Me.Icon = Haus6Start.Icon
			' Only the MnuSt menu gets the LblFarbeGelbH6Logo colour; the other top menus take the
			' plain menu strip colour.
			MnuSt.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
			MnuBuch.BackColor = Haus6Start.MenuStrip1.BackColor
			MnuAus.BackColor = Haus6Start.MenuStrip1.BackColor
			MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
			MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
			MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor
			
			' The list has two heights: it starts at the small one, and Escape in KeyPress returns
			' it from full height to small.
			HListViewObjNrHoeheVoll = HH300
			HListViewObjNrHoeheKlein = HH75 + HH21
			HListViewObjNrMaxAnz = 3
			
			ListViewObjNr.Left = 0
			' The layout is chained downward: the list sits HH3 below MenuStrip2, the tabs HH6
			' below the list's small height, and the buttons HH3 below the tabs.
			ListViewObjNr.Top = MenuStrip2.Top + MenuStrip2.Height + HH3
			ListViewObjNr.Height = HListViewObjNrHoeheKlein
			ListViewObjNr.Width = MenuStrip2.Width
			
130:		LblListViewObjNrHilfe.Left = ListViewObjNr.Left + ListViewObjNr.Width - HW33
			LblListViewObjNrHilfe.Top = ListViewObjNr.Top
			LblListViewObjNrHilfe.Height = HH21
			LblListViewObjNrHilfe.Width = HW18
			LblListViewObjNrHilfe.BringToFront()
			
			TabControl.Left = 0
			TabControl.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
			TabControl.Height = HH450 + HH30
			TabControl.Width = ListViewObjNr.Width
			TabControl.BackColor = Haus6Start.BackColor
			TabPage0.BackColor = Haus6Start.BackColor
			TabPage1.BackColor = Haus6Start.BackColor
			TabPage2.BackColor = Haus6Start.BackColor
			TabPage3.BackColor = Haus6Start.BackColor
			TabPage4.BackColor = Haus6Start.BackColor
			
			' Arming H1Durchl here lets the next Activated run the one-time tab initialisation.
			H1Durchl = True
			
			ButtonObj1Abbruch.Left = HW210
			ButtonObj1Abbruch.Top = TabControl.Top + TabControl.Height + HH3
			ButtonObj1Abbruch.Height = HH30
			ButtonObj1Abbruch.Width = HW200
			ButtonObj1Abbruch.BackColor = Haus6Start.LblColorLeave.BackColor
			
			' The buttons and label form one row: ButtonObj1Sp sits HW18 right of
			' ButtonObj1Abbruch, and LblObj1SpEnde another HW18 to the right.
			ButtonObj1Sp.Left = ButtonObj1Abbruch.Left + ButtonObj1Abbruch.Width + HW18
			ButtonObj1Sp.Top = ButtonObj1Abbruch.Top
			ButtonObj1Sp.Height = ButtonObj1Abbruch.Height
			ButtonObj1Sp.Width = ButtonObj1Abbruch.Width
			ButtonObj1Sp.BackColor = Haus6Start.LblColorLeave.BackColor
			
			LblObj1SpEnde.Left = ButtonObj1Sp.Left + ButtonObj1Sp.Width + HW18
			LblObj1SpEnde.Top = ButtonObj1Abbruch.Top
			LblObj1SpEnde.Height = ButtonObj1Sp.Height
			LblObj1SpEnde.Width = HW300
			LblObj1SpEnde.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
			LblObj1SpEnde.Visible = False
			
			' Resetting the counter means only keys pressed after loading count as edits.
			ZKeyPress = 0
			
150:		ListViewObjNr.Columns.Clear()
			ListViewObjNr.Items.Clear()
			ListViewObjNr.ListViewItemSorter = Nothing
			
			' Columns are copied with text, width and alignment in the same order, which the
			' index-based row copies here and in FormClosing rely on.
			For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
				ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
			Next 
			
			' With no rows in the main list, the message is shown, SubObj1Erf runs and the row and
			' selection copies are skipped.
			If Haus6Start.ListViewObjNr.Items.Count = 0 Then
				MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Exclamation, HProgBez)
				SubObj1Erf()
				Exit Sub
			End If
			
180:
182:		For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
184:			Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Item(Z1)
186:			HText1 = Haus6Start.LVItemObjNr.SubItems(0).Text
187:			LVItemObjNr = ListViewObjNr.Items.Add(HText1)
190:			For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
195:				HText1 = Haus6Start.LVItemObjNr.SubItems(Z2).Text
197:				LVItemObjNr.SubItems.Add(HText1)
				Next 
			Next 
			
250:		For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
				' Exit For stops at the first selected row of the main list, so at most one row is
				' selected here.
				If Haus6Start.ListViewObjNr.Items.Item(Z1).Selected = True Then
					ListViewObjNr.Items.Item(Z1).Selected = True
					Exit For
				End If
			Next 
			
			' When the main list has a selected building, that row is scrolled into view.
			' With none selected, nothing is scrolled.
			If ListViewObjNr.SelectedItems.Count > 0 Then
				HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
				If HListViewObjNrIndex >= 0 Then
					ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
				End If
			End If

		Catch Err_Renamed
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbCrLf & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
	
	''' <summary>
	''' FileClose runs before Close. Closing then raises FormClosing, which calls FileClose again
	''' and may still ask about saving.
	''' </summary>
	Public Sub MnuObj1Ende_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuObj1Ende.Click
		FileClose()
		Me.Close()
	End Sub
	
	''' <summary>
	''' The same routine is also called from Load when the main list is empty.
	''' </summary>
	Public Sub MnuObj1Erf_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuObj1Erf.Click
		SubObj1Erf()
	End Sub
End Class
