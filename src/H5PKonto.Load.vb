' Sets up the account-statement form and lets the user delete bookings from it. On load, the form
' copies its size, colours, icon, menu texts and menu-strip layout from the start form Haus6Start.
' It then stacks its own controls from top to bottom, each placed relative to the one above it and
' spaced with the H5PKonst size constants. If the start form lists no house, loading stops after a
' message; otherwise the house list is filled and the first period option is selected. SubKontoLoe
' removes the marked booking rows from ListViewAnzeige, passing each row's number to H5PALLG2
' through the shared H5PKonst fields, and then rebuilds the display.
Option Strict Off
Option Explicit On
Partial Friend Class H5PKonto
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Every error jumps to FehlerToDo, which reports Err.Erl. Erl is the last numeric line label
	''' reached before the error, so the labels inside this routine, such as 410, show which block
	''' failed.
	''' </summary>
	Private Sub H5PKonto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
24:		On Error GoTo FehlerToDo
		
		Me.ForeColor = Haus6Start.ForeColor
		Me.BackColor = Haus6Start.BackColor
		Me.Width = Haus6Start.Width
		Me.Height = Haus6Start.Height
		' Puts the form at the top-left corner of the screen with exactly the start form's size,
		' so both windows cover the same area.
		Me.SetBounds((0), (0), (Haus6Start.Width), (Haus6Start.Height))
		Me.KeyPreview = True
		
		SubBsFelderAkt()
		
		'HAUS-SUB_Menues_Texte_übertragen
		Me.MnuSt.Text = Haus6Start.MnuSt.Text
		Me.MnuStObj.Text = Haus6Start.MnuStObj.Text
		Me.MnuStVKto.Text = Haus6Start.MnuStVKto.Text
		Me.MnuStEht.Text = Haus6Start.MnuStEht.Text
		Me.MnuStAnw.Text = Haus6Start.MnuStAnw.Text
		Me.MnuStAnz.Text = Haus6Start.MnuStAnz.Text
		Me.MnuStTermigO.Text = Haus6Start.MnuStTermigO.Text
		Me.MnuStWordgO.Text = Haus6Start.MnuStWordgO.Text
		Me.MnuBuch.Text = Haus6Start.MnuBuch.Text
		Me.MnuBuchSolla.Text = Haus6Start.MnuBuchSolla.Text
		Me.MnuBuchSollO.Text = Haus6Start.MnuBuchSollO.Text
		Me.MnuBuchSollm.Text = Haus6Start.MnuBuchSollm.Text
		Me.MnuBuchSollKaut.Text = Haus6Start.MnuBuchSollKaut.Text
		Me.MnuBuchZahl.Text = Haus6Start.MnuBuchZahl.Text
		' The source name differs from the target here: the text comes from MnuBuchBuLoe on the
		' start form.
		Me.MnuBuchLoe.Text = Haus6Start.MnuBuchBuLoe.Text
		Me.MnuBuchAltDatLoe.Text = Haus6Start.MnuBuchAltDatLoe.Text
		Me.MnuAus.Text = Haus6Start.MnuAus.Text
		Me.MnuAusJour.Text = Haus6Start.MnuAusJour.Text
		Me.MnuAusEinzM.Text = Haus6Start.MnuAusEinzM.Text
		Me.MnuAusEinzE.Text = Haus6Start.MnuAusEinzE.Text
		Me.MnuAusAusl.Text = Haus6Start.MnuAusAusl.Text
		Me.MnuAusKaut.Text = Haus6Start.MnuAusKaut.Text
		Me.MnuAusObjAu.Text = Haus6Start.MnuAusObjAu.Text
		Me.MnuAusEinUeb.Text = Haus6Start.MnuAusEinUeb.Text
		Me.MnuAusVorSt.Text = Haus6Start.MnuAusVorSt.Text
		Me.MnuAusMWSt.Text = Haus6Start.MnuAusMwSt.Text
		Me.MnuAusKonto.Text = Haus6Start.MnuAusKonto.Text
		Me.MnuAusSaldogO.Text = Haus6Start.MnuAusSaldogO.Text
		Me.MnuAusSaldoaO.Text = Haus6Start.MnuAusSaldoaO.Text
		Me.MnuAusMahn.Text = Haus6Start.MnuAusMahn.Text
		Me.MnuAusVermo.Text = Haus6Start.MnuAusVermo.Text
		Me.MnuAbr.Text = Haus6Start.MnuAbr.Text
		Me.MnuAbrManA.Text = Haus6Start.MnuAbrManA.Text
		Me.MnuAbrAbr.Text = Haus6Start.MnuAbrAbr.Text
		Me.MnuAbrWPla.Text = Haus6Start.MnuAbrWPla.Text
		Me.MnuSich.Text = Haus6Start.MnuSich.Text
		Me.MnuSichSich1.Text = Haus6Start.MnuSichSich1.Text
		Me.MnuSichSich2.Text = Haus6Start.MnuSichSich2.Text
		
		' Both menu strips take their position and size from the start form, but their font comes
		' from the label LblBsFontMenus rather than from the start form's strips.
		Me.MenuStrip1.Left = Haus6Start.MenuStrip1.Left
		Me.MenuStrip1.Top = Haus6Start.MenuStrip1.Top
		Me.MenuStrip1.Height = Haus6Start.MenuStrip1.Height
		Me.MenuStrip1.Width = Haus6Start.MenuStrip1.Width
		Me.MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
		Me.MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
		Me.MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
		Me.MenuStrip1.ShowItemToolTips = True
		Me.MenuStrip2.Left = Haus6Start.MenuStrip2.Left
		Me.MenuStrip2.Top = Haus6Start.MenuStrip2.Top
		Me.MenuStrip2.Height = Haus6Start.MenuStrip2.Height
		Me.MenuStrip2.Width = Haus6Start.MenuStrip2.Width
		Me.MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
		Me.MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor
		Me.MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
		Me.MenuStrip2.ShowItemToolTips = True
		
		' The window caption is built from this text by SubMeTextProgBezAnw and read back from
		' HMeTextProgBezAnw. The same HProgBez also serves as the title of every message box in
		' this form.
		H5PKonst.HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAusKonto.Text ' Programmbezeichnung
		H5PALLG2.SubMeTextProgBezAnw()
		Me.Text = H5PKonst.HMeTextProgBezAnw
		
		Me.Icon = Haus6Start.Icon
		Me.MnuSt.BackColor = Haus6Start.MenuStrip1.BackColor
		Me.MnuBuch.BackColor = Haus6Start.MenuStrip1.BackColor
		' Only the evaluations menu, whose entry MnuAusKonto names this form in the caption, gets
		' the yellow logo colour; the other top menus keep the strip background.
		Me.MnuAus.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
		Me.MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
		Me.MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
		Me.MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor
		
		'HAUS-Label 1. Zeile ******************************************
		
		Me.LblKontoUeb1.Left = 0
		' Layout rule for the rest of the routine: each row's Top is the previous row's Top plus
		' its Height plus a small gap (HH3 or HH6), so changing one height moves everything below
		' it.
		Me.LblKontoUeb1.Top = Me.MenuStrip2.Top + Me.MenuStrip2.Height + H5PKonst.HH3
		Me.LblKontoUeb1.Height = H5PKonst.HH24
		Me.LblKontoUeb1.Width = Me.MenuStrip2.Width
		Me.LblKontoUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
		Me.LblKontoUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
		Me.LblKontoUeb1.Text = "Kontoauszug für die markierte Wohnung im gewählten Zeitraum."
		
		'ListViewObjNr
410:		HListViewObjNrHoeheVoll = H5PKonst.HH300
		' The full and small heights and the maximum count are only stored in form fields here;
		' the list is drawn at the small height.
		HListViewObjNrHoeheKlein = H5PKonst.HH120
		HListViewObjNrMaxAnz = 4 'Mieter1~Mieter2~Mieter3~Mieter4
		Me.ListViewObjNr.Left = 0
		Me.ListViewObjNr.Top = Me.LblKontoUeb1.Top + Me.LblKontoUeb1.Height + H5PKonst.HH3
		Me.ListViewObjNr.Height = HListViewObjNrHoeheKlein
		Me.ListViewObjNr.Width = H5PKonst.HW360
		'ListViewEhtNr
		HListViewEhtNrHoeheVoll = HListViewObjNrHoeheVoll
		HListViewEhtNrHoeheKlein = HListViewObjNrHoeheKlein
		HListViewEhtNrMaxAnz = 4 'Mieter1~Mieter2~Mieter3~Mieter4
		Me.ListViewEhtNr.Left = Me.ListViewObjNr.Left + Me.ListViewObjNr.Width + H5PKonst.HW6
		Me.ListViewEhtNr.Top = Me.ListViewObjNr.Top
		Me.ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
		' The house-unit list fills the rest of the row. Its Left is HW360 + HW6, and its Width is
		' label width − HW360 − HW6, so its right edge lines up exactly with the right edge of
		' LblKontoUeb1.
		Me.ListViewEhtNr.Width = Me.LblKontoUeb1.Width - Me.ListViewObjNr.Width - H5PKonst.HW6
		
		Me.GroupKontoAVM.Left = 0
		' The group box sits below the two side-by-side lists. Both lists share the same Top and
		' small height, so measuring from ListViewObjNr alone is enough.
		Me.GroupKontoAVM.Top = Me.ListViewObjNr.Top + Me.ListViewObjNr.Height + H5PKonst.HH6
		Me.GroupKontoAVM.Height = H5PKonst.HH120
		Me.GroupKontoAVM.Width = Me.LblKontoUeb1.Width
		Me.GroupKontoAVM.BackColor = System.Drawing.Color.White
		'RadioKontoAlleVon
		Me.RadioKontoAlleVon.Left = H5PKonst.HW18
		Me.RadioKontoAlleVon.Top = H5PKonst.HH21
		Me.RadioKontoAlleVon.Height = H5PKonst.HH30
		Me.RadioKontoAlleVon.Width = H5PKonst.HW480
		Me.RadioKontoAlleVon.BackColor = System.Drawing.Color.WhiteSmoke
		'DTPKontoAlleVon
		Me.DTPKontoAlleVon.Left = Me.RadioKontoAlleVon.Left + Me.RadioKontoAlleVon.Width
		Me.DTPKontoAlleVon.Top = Me.RadioKontoAlleVon.Top
		Me.DTPKontoAlleVon.Height = Me.RadioKontoAlleVon.Height
		Me.DTPKontoAlleVon.Width = H5PKonst.HW126
		' ShowCheckBox lets a date be left unticked. CustomFormat "MM.yyyy" shows only month and
		' year, but only when the picker's Format is Custom.
		Me.DTPKontoAlleVon.ShowCheckBox = True 'allgemein für Hausverwaltung wichtig
		Me.DTPKontoAlleVon.CustomFormat = "MM.yyyy"
		'LblKontoAlleBis
		Me.LblKontoAlleBis.Left = Me.DTPKontoAlleVon.Left + Me.DTPKontoAlleVon.Width
		Me.LblKontoAlleBis.Top = Me.RadioKontoAlleVon.Top
		Me.LblKontoAlleBis.Height = Me.DTPKontoAlleVon.Height
		Me.LblKontoAlleBis.Width = H5PKonst.HW45
		Me.LblKontoAlleBis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
		'DTPKontoAlleBis
		Me.DTPKontoAlleBis.Left = Me.LblKontoAlleBis.Left + Me.LblKontoAlleBis.Width
		Me.DTPKontoAlleBis.Top = Me.DTPKontoAlleVon.Top
		Me.DTPKontoAlleBis.Height = Me.RadioKontoAlleVon.Height
		Me.DTPKontoAlleBis.Width = Me.DTPKontoAlleVon.Width
		Me.DTPKontoAlleBis.ShowCheckBox = True 'allgemein für Hausverwaltung wichtig
		Me.DTPKontoAlleBis.CustomFormat = "MM.yyyy"
		'ButtonKontoAlleAnzNeu
		Me.ButtonKontoAlleAnzNeu.Left = Me.DTPKontoAlleBis.Left + Me.DTPKontoAlleBis.Width
		Me.ButtonKontoAlleAnzNeu.Top = Me.DTPKontoAlleVon.Top
		Me.ButtonKontoAlleAnzNeu.Height = Me.RadioKontoAlleVon.Height
		Me.ButtonKontoAlleAnzNeu.Width = H5PKonst.HW126
		Me.ButtonKontoAlleAnzNeu.Text = "Anzeige neu"
		'LblKontoAlleAnzNeuHilfe
		Me.LblKontoAlleAnzNeuHilfe.Left = Me.ButtonKontoAlleAnzNeu.Left + Me.ButtonKontoAlleAnzNeu.Width
		Me.LblKontoAlleAnzNeuHilfe.Top = Me.DTPKontoAlleBis.Top
		Me.LblKontoAlleAnzNeuHilfe.Height = Me.RadioKontoAlleVon.Height
		Me.LblKontoAlleAnzNeuHilfe.Width = H5PKonst.HW18
		Me.LblKontoAlleAnzNeuHilfe.BackColor = System.Drawing.Color.White
		'RadioKontoNurVortraegeVon
		Me.RadioKontoNurVortraegeVon.Left = Me.RadioKontoAlleVon.Left
		' The second option row repeats the first row's columns; each control copies its Left and
		' Width from the control in the same column above.
		Me.RadioKontoNurVortraegeVon.Top = Me.RadioKontoAlleVon.Top + Me.RadioKontoAlleVon.Height + H5PKonst.HH3
		Me.RadioKontoNurVortraegeVon.Height = Me.RadioKontoAlleVon.Height
		Me.RadioKontoNurVortraegeVon.Width = Me.RadioKontoAlleVon.Width
		Me.RadioKontoNurVortraegeVon.BackColor = System.Drawing.Color.WhiteSmoke
		'DTPKontoNurVortraegeVon
		Me.DTPKontoNurVortraegeVon.Left = Me.DTPKontoAlleVon.Left
		Me.DTPKontoNurVortraegeVon.Top = Me.RadioKontoNurVortraegeVon.Top
		Me.DTPKontoNurVortraegeVon.Height = Me.RadioKontoAlleVon.Height
		Me.DTPKontoNurVortraegeVon.Width = Me.DTPKontoAlleVon.Width
		Me.DTPKontoNurVortraegeVon.ShowCheckBox = True 'allgemein für Hausverwaltung wichtig
		Me.DTPKontoNurVortraegeVon.CustomFormat = "MM.yyyy"
		'LblKontoNurVortraegeBis
		Me.LblKontoNurVortraegeBis.Left = Me.LblKontoAlleBis.Left
		Me.LblKontoNurVortraegeBis.Top = Me.RadioKontoNurVortraegeVon.Top
		Me.LblKontoNurVortraegeBis.Height = Me.LblKontoAlleBis.Height
		Me.LblKontoNurVortraegeBis.Width = Me.LblKontoAlleBis.Width
		Me.LblKontoNurVortraegeBis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
		'DTPKontoNurVortraegeBis
		Me.DTPKontoNurVortraegeBis.Left = Me.DTPKontoAlleBis.Left
		Me.DTPKontoNurVortraegeBis.Top = Me.DTPKontoNurVortraegeVon.Top
		Me.DTPKontoNurVortraegeBis.Height = Me.RadioKontoAlleVon.Height
		Me.DTPKontoNurVortraegeBis.Width = Me.DTPKontoNurVortraegeVon.Width
		Me.DTPKontoNurVortraegeBis.ShowCheckBox = True 'allgemein für Hausverwaltung wichtig
		Me.DTPKontoNurVortraegeBis.CustomFormat = "MM.yyyy"
		'ButtonKontoNurVortraegeAnzNeu
		Me.ButtonKontoNurVortraegeAnzNeu.Left = Me.ButtonKontoAlleAnzNeu.Left
		Me.ButtonKontoNurVortraegeAnzNeu.Top = Me.DTPKontoNurVortraegeVon.Top
		Me.ButtonKontoNurVortraegeAnzNeu.Height = Me.RadioKontoAlleVon.Height
		Me.ButtonKontoNurVortraegeAnzNeu.Width = H5PKonst.HW126
		Me.ButtonKontoNurVortraegeAnzNeu.Text = "Anzeige neu"
		'LblKontoNurVortraegeAnzNeuHilfe
		Me.LblKontoNurVortraegeAnzNeuHilfe.Left = Me.LblKontoAlleAnzNeuHilfe.Left
		Me.LblKontoNurVortraegeAnzNeuHilfe.Top = Me.DTPKontoNurVortraegeBis.Top
		Me.LblKontoNurVortraegeAnzNeuHilfe.Height = Me.RadioKontoAlleVon.Height
		Me.LblKontoNurVortraegeAnzNeuHilfe.Width = H5PKonst.HW18
		'RadioKontoNurMonat
		Me.RadioKontoNurMonat.Left = Me.RadioKontoAlleVon.Left
		Me.RadioKontoNurMonat.Top = Me.RadioKontoNurVortraegeVon.Top + Me.RadioKontoNurVortraegeVon.Height + H5PKonst.HH3
		Me.RadioKontoNurMonat.Height = Me.RadioKontoAlleVon.Height
		Me.RadioKontoNurMonat.Width = Me.RadioKontoAlleVon.Width
		Me.RadioKontoNurMonat.BackColor = System.Drawing.Color.WhiteSmoke
		'DTPKontoNurMonat
		Me.DTPKontoNurMonat.Left = Me.DTPKontoAlleVon.Left
		Me.DTPKontoNurMonat.Top = Me.RadioKontoNurMonat.Top
		Me.DTPKontoNurMonat.Height = Me.RadioKontoAlleVon.Height
		Me.DTPKontoNurMonat.Width = Me.DTPKontoAlleVon.Width
		Me.DTPKontoNurMonat.ShowCheckBox = True 'allgemein für Hausverwaltung wichtig
		Me.DTPKontoNurMonat.CustomFormat = "MM.yyyy"
		'ButtonKontoNurMonatAnzNeu
		Me.ButtonKontoNurMonatAnzNeu.Left = Me.LblKontoAlleBis.Left
		Me.ButtonKontoNurMonatAnzNeu.Top = Me.DTPKontoNurMonat.Top
		Me.ButtonKontoNurMonatAnzNeu.Height = Me.RadioKontoAlleVon.Height
		' The width is chosen so the help label that follows ends where the other rows' buttons
		' begin. The button starts at LblKontoAlleBis.Left and is (label width + picker width −
		' HW18) wide, so the HW18-wide help label ends at DTPKontoAlleBis.Left + its width, which
		' is ButtonKontoAlleAnzNeu.Left.
		Me.ButtonKontoNurMonatAnzNeu.Width = Me.LblKontoAlleBis.Width + Me.DTPKontoNurVortraegeVon.Width - H5PKonst.HW18
		Me.ButtonKontoNurMonatAnzNeu.Text = "Anzeige neu"
		Me.ButtonKontoNurMonatAnzNeu.BackColor = System.Drawing.Color.White
		Me.ButtonKontoNurMonatAnzNeu.ForeColor = System.Drawing.Color.Black
		'LblKontoNurMonatAnzNeuHilfe
		Me.LblKontoNurMonatAnzNeuHilfe.Left = Me.ButtonKontoNurMonatAnzNeu.Left + Me.ButtonKontoNurMonatAnzNeu.Width
		Me.LblKontoNurMonatAnzNeuHilfe.Top = Me.DTPKontoNurMonat.Top
		Me.LblKontoNurMonatAnzNeuHilfe.Height = Me.RadioKontoAlleVon.Height
		Me.LblKontoNurMonatAnzNeuHilfe.Width = H5PKonst.HW18
		'ListViewAnzeige
		Me.ListViewAnzeige.Left = 0
		Me.ListViewAnzeige.Top = Me.GroupKontoAVM.Top + Me.GroupKontoAVM.Height + H5PKonst.HH6
		' The statement list sits below the option group and is HH300 + HH30 high, across the full
		' form width.
		Me.ListViewAnzeige.Height = H5PKonst.HH300 + H5PKonst.HH30
		Me.ListViewAnzeige.Width = Me.LblKontoUeb1.Width

		' With no house in the start form's list there is nothing to show, so loading stops before
		' the house list is filled and before any period option is selected.
		If Haus6Start.ListViewObjNr.Items.Count = 0 Then
			'Keine Haeuser-Stammdaten vorhanden
			MsgBox("Noch kein Haus gespeichert !" & Chr(13) & Chr(10) & "Nur Aufruf" & Chr(13) & Chr(10) & ">Stammdaten Häuser/Konten/Wohnungen<" & Chr(13) & Chr(10) & ">Häuser bearbeiten<" & Chr(13) & Chr(10) & ">Haus erfassen< " & Chr(13) & Chr(10) & "möglich !", MsgBoxStyle.Exclamation, H5PKonst.HProgBez)
			Exit Sub
		End If
		
		SubListViewObjNrFuellen()
		
		' Set last, after the house list is filled, so that "all bookings from" is the selected
		' period option when the form opens.
		Me.RadioKontoAlleVon.Checked = True
		
		Exit Sub
		
FehlerToDo: 
		' The handler shows the message through SubFehlermeldung, closes every file opened with
		' FileOpen, and then ends the whole program with End; the form never continues after an
		' error.
		H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & Chr(13) & Chr(10) & "Fehlerzeile = " & Err.Erl
		H5PALLG2.SubFehlermeldung()
		FileClose()
		End
		
	End Sub
	
	''' <summary>
	''' Deletes the bookings of the selected statement rows after asking the user to confirm. A row
	''' counts as a booking only when its last column holds a number, which is the record number
	''' used for the deletion. Counters and text buffers are shared H5PKonst fields, not locals.
	''' </summary>
	Private Sub SubKontoLoe()
		
		On Error GoTo FehlerToDo
		
		'Buchung löschen
		
100:		H5PKonst.Z4 = 0 'Markierte Zeilen zählen
		' First pass: counts only the selected booking rows. Selected date or heading rows with
		' non-numeric last columns are ignored.
		For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
			
107:			H5PKonst.HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
			If IsNumeric(H5PKonst.HText1) = True Then 'Zalsatznummer ist numerisch = Zeile mit Buchung
				H5PKonst.Z4 = H5PKonst.Z4 + 1
			End If
			
		Next LVItemAnzeige
		
		' If the selection contains no booking rows, the user is told to mark the date row of a
		' booking, and nothing is deleted.
		If H5PKonst.Z4 = 0 Then
			
			MsgBox("keine Buchung zum Löschen markiert !" & Chr(13) & Chr(10) & "Die Buchung wird in der Datums-Zeile zum Löschen markiert !", MsgBoxStyle.Information, H5PKonst.HProgBez)
			Exit Sub
		End If
		
		' For example, two booking rows give the prompt " 2 Buchungen löschen ?"; answering No
		' leaves everything unchanged.
		H5PKonst.HText1 = Space(1) & H5PKonst.Z4 & " Buchungen löschen ?"
		
		If MsgBox(H5PKonst.HText1, MsgBoxStyle.YesNo + MsgBoxStyle.Question, H5PKonst.HProgBez) = MsgBoxResult.No Then Exit Sub
		
		'Kontoauszug-Bereich löschen
		
		H5PKonst.Z2 = Me.ListViewAnzeige.SelectedItems.Count 'Vorher die Anzahl der selektierten Items feststellen
		' The pass count is fixed beforehand as the total number of selected rows, which can
		' include non-booking rows. Each pass removes at most one booking, so the number of passes
		' always covers all of them. Example: 3 selected rows, 2 of them bookings — passes 1 and 2
		' each remove one, and pass 3 finds nothing.
		For H5PKonst.Z3 = 1 To H5PKonst.Z2 'Das Loeschen muss innerhalb der Anzahl der selektierten Items
			
			'---------------------------------------
			'ListViewAnzeige loeschen
			'---------------------------------------
			
110:			For H5PKonst.Z1 = 0 To ListViewAnzeige.Items.Count - 1 'ListViewAnzeige
				
				' Each pass scans again from index 0, so it finds the first selected booking still
				' left after the earlier removals.
				If Me.ListViewAnzeige.Items(H5PKonst.Z1).Selected = True Then 'selektiert
					
					LVItemAnzeige = ListViewAnzeige.Items.Item(H5PKonst.Z1)
117:					H5PKonst.HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
120:					If IsNumeric(H5PKonst.HText1) = True Then 'Zalsatznummer ist numerisch = Zeile mit Buchung 
						' The record number reaches SubZAL61626364Loeschen through HZalSatzNr. A
						' numeric text outside the Integer range makes CInt fail, which jumps to
						' FehlerToDo.
						H5PKonst.HZalSatzNr = CInt(H5PKonst.HText1)
135:						H5PALLG2.SubZAL61626364Loeschen()
137:						ListViewAnzeige.Items(H5PKonst.Z1).Remove()
						' Leaving the scan is required: the For bound was read before Remove, and
						' removing shifts later rows up by one, so continuing would skip a row or
						' index past the end.
						Exit For
					End If
138:				End If
140:			Next H5PKonst.Z1
	
		Next H5PKonst.Z3
		
		' The statement is rebuilt in full after the deletions, so the remaining rows and their
		' sums match the stored data. After that, the cursor is set back to the default.
		SubListViewAnzeigeAufbauStart()
		
148:		Me.Cursor = System.Windows.Forms.Cursors.Default
		
		
		Exit Sub
		
FehlerToDo: 
		H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubKontoLoe!" & Chr(13) & Chr(10) & "Fehlerzeile = " & Err.Erl
		H5PALLG2.SubFehlermeldung()
		FileClose()
		End
		
	End Sub
End Class
