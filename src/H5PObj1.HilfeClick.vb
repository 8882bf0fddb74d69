' Handles menu navigation, help popups, the owner-or-rental switch, the bank journal buttons,
' house selection from the list and the printer font dialog for the house master data form. State
' is passed to other forms and routines through shared fields in H5PKonst, such as Hilfe, HObjEM,
' H6ObjNr and HUebergabeBk. Each menu jump to another screen follows the same steps: close all
' open files, close this form, and open the target form only if this form actually closed.
' Selecting a house reads its record from file, closes that file, sets the menu states for the
' house type, loads all tabs and then builds the tab now shown. Runtime errors go to handlers that
' report Err.Erl, close all files and end the program.
Partial Friend Class H5PObj1
	Inherits System.Windows.Forms.Form
#Region "Menü"
	''' <summary>
	''' With no house in the list, the save screen would have nothing to work on, so only a message
	''' is shown and the form stays open.
	''' </summary>
	Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
		If ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
		Else
			' FileClose with no argument closes every file opened through FileOpen, so no data
			' file stays open when this form goes away.
			FileClose()
			Me.Close()
			' After Close the form is still visible only if closing was cancelled; in that case
			' the save form is not opened.
			If Me.Visible Then Exit Sub
			H5PSich1.Show()
		End If
	End Sub
	Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
		FileClose()
		Me.Close()
		' Same check as in the first save menu: if closing was cancelled, the target form is not
		' shown.
		If Me.Visible Then Exit Sub
		H5PSich2.Show()
	End Sub
#End Region
#Region "Hilfe"
	Private Sub LblObj1Tab0ObjNrHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblObj1Tab0ObjNrHilfe.Click
		' Each help label builds its text in the shared H5PKonst.Hilfe field and shows it as a
		' popup 100 pixels right and 20 pixels below the top-left corner of the anchor control,
		' converted to screen coordinates.
		H5PKonst.Hilfe = "Die Haus-Nr. muss bei der Erfassung mit vorgegeben werden und ist später nicht mehr änderbar."
		Help.ShowPopup(Me, H5PKonst.Hilfe, LblObj1Tab0ObjNrHilfe.PointToScreen(New Point(100, 20)))
	End Sub
	Private Sub Lblobj1Tab0EigenHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblObj1Tab0EigenHilfe.Click
		H5PKonst.Hilfe = "Die Eigentümeranschrift gilt nur für den Druck der Auswertung 'Einnahmenüberschussrechnung'"
		Help.ShowPopup(Me, H5PKonst.Hilfe, LblObj1Tab0EigenHilfe.PointToScreen(New Point(100, 20)))
	End Sub
	Private Sub LblObj1Tab0lNKAbrHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblObj1Tab0lNKAbrHilfe.Click
		H5PKonst.Hilfe = "Der Abschluss der letzten Abrechnungsperiode muss bei der Erfassung mit vorgegeben werden."
		' Longer help texts are built by appending lines with vbNewLine, one sentence per line of
		' the popup.
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Bei der endgültigen Abrechnung wird dieser Termin von HAUS6 geändert."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Sie können das Datum über die Tastatur oder über den Terminkalender erfassen, Format TT.MM.JJJJ"
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Das Datum ist immer ein Monatsendedatum."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Buchungen sind nur noch nach diesem Termin möglich."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "In mehreren Auswertungen, z. B. Kontoauszüge der Wohnungen, Saldenliste oder Abrechnung, ist dieses Feld die Basis für den Anfangsmonat der gezeigten Buchungen."
		Help.ShowPopup(Me, H5PKonst.Hilfe, LblObj1Tab0lNKAbrHilfe.PointToScreen(New Point(100, 20)))
	End Sub
	Private Sub LblObj1Tab0UStIdNrHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblObj1Tab0UStIdNrHilfe.Click
		H5PKonst.Hilfe = "Das Feld 'Umsatzsteuer-IdNr' wird nur bei der gewerblichen Vermietung benötigt."
		' The popup is anchored at the input field, not at the help label that was clicked.
		Help.ShowPopup(Me, H5PKonst.Hilfe, TxtObj1Tab0UStIdNr.PointToScreen(New Point(100, 20)))
	End Sub
	Private Sub LblObj1Tab1Ueb3BevBkHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblObj1Tab1Ueb3BevBkHilfe.Click
		H5PKonst.Hilfe = "Die 6 Bankkonten gelten nur für dieses Haus."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Ein einziges Bankkonto für das Haus wird als 'bevorzugt' markiert."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Das bevorzugte Bankkonto wird in verschiedenen Bildschirmen immer zuerst angezeigt."
		' Anchored at the first bank start date label, so the popup opens beside the list of the
		' six accounts.
		Help.ShowPopup(Me, H5PKonst.Hilfe, LblObj1Tab1BkAnfDat1.PointToScreen(New Point(100, 20)))
	End Sub
	Private Sub LblObj1Tab3ZusAllgHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblObj1Tab3ZusAllgHilfe.Click
		H5PKonst.Hilfe = "Zusatzschlüssel:"
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Die Zusatzschlüssel 1-7 für zusätzliche Ausgabenaufteilungen können Sie frei bestimmen,"
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "z.B. Summe des umbauten Raums, Mietwert, unterschiedliche Ausgabenaufteilungen bei alten und neuen Mietverträgen,"
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Fahrstuhlkosten nur für die Obergeschosse, 2 Eingänge in einem Haus,"
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "unterschiedliche Ausgabenaufteilungen für Privatmieter und Gewerbemieter."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & vbNewLine & "Zu diesen Zusatzschlüsseln werden Kurzbezeichnungen für die Abrechnung vergeben. "
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Beispiel für Zusatzschlüssel:"
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "In einem Haus mit 10 Mietern übernimmt ein Mieter die Aufgaben des Hausmeisters, die Kosten tragen die anderen 9 Mieter. "
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Im Haus wird unter Zusatzschlüssel 1 der Wert 9 eingegeben und ein Kurztext, z.B. Hausm."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Für die anfallenden Ausgaben wird ein HAUS6-Konto mit der Verarbeitungsart 'Aufteilung nach Hausm.' eingerichtet."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "In den Wohnungs-Stammdaten wird in den betreffenden 9 Wohnungen, Register Zusatzschlüssel, Zeile 'Hausm.' der Wert 1 für diese Wohnung erfasst."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & vbNewLine & "Durch den Befehl 'speichern' wird die Erfassung abgeschlossen."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Alle erfassten Haus-Summen werden später nach der Eingabe der Wohnungen mit der Summe der eingegebenen Wohnungs-Werte verglichen."
		' The popup opens beside the column of house totals for the seven extra keys.
		Help.ShowPopup(Me, H5PKonst.Hilfe, LblObj1Tab3Ueb3Zus17ObjSu.PointToScreen(New Point(100, 20)))
	End Sub
	Private Sub LblObj1Tab2EhtAnzHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblObj1Tab2EhtAnzHilfe.Click
		H5PKonst.Hilfe = " Die Wohnungsanzahl des Hauses als Verteilerschlüssel."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Der Ausdruck 'Wohnung' gilt auch für Büro, Praxis oder Gewerbe"
		Help.ShowPopup(Me, H5PKonst.Hilfe, TxtObj1Tab2EhtAnz.PointToScreen(New Point(100, 20)))
	End Sub
	Private Sub LblObj1Tab2QMHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblObj1Tab2QMHilfe.Click
		H5PKonst.Hilfe = "Die QM-Fläche des Hauses als Verteilerschlüssel."
		Help.ShowPopup(Me, H5PKonst.Hilfe, TxtObj1Tab2QM.PointToScreen(New Point(100, 20)))
	End Sub
	Private Sub LblObj1Tab2NFlHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblObj1Tab2NFlHilfe.Click
		H5PKonst.Hilfe = "Die Nutzfläche ist eine weitere Flächenangabe des Hauses als Verteilerschlüssel."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "z.B. Wohnfläche mit Keller"
		Help.ShowPopup(Me, H5PKonst.Hilfe, TxtObj1Tab2NFl.PointToScreen(New Point(100, 20)))
	End Sub
	Private Sub LblObj1Tab2GarAnzHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblObj1Tab2GarAnzHilfe.Click
		H5PKonst.Hilfe = "Die Garagenanzahl des Hauses als Verteilerschlüssel, sofern Ausgaben nach Garagenanzahl verteilt werden. "
		Help.ShowPopup(Me, H5PKonst.Hilfe, TxtObj1Tab2GarAnz.PointToScreen(New Point(100, 20)))
	End Sub
	Private Sub LblOBj1Tab2StpAnzHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblOBj1Tab2StpAnzHilfe.Click
		H5PKonst.Hilfe = "Die Anzahl der Stellplätze des Hauses als Verteilerschlüssel, sofern Ausgaben nach Stellplätzen verteilt werden. "
		Help.ShowPopup(Me, H5PKonst.Hilfe, TxtObj1Tab2StpAnz.PointToScreen(New Point(100, 20)))
	End Sub
	Private Sub LblObj1Tab2Ueb2KBezZ15Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblObj1Tab2Ueb2KBezZ15Hilfe.Click
		H5PKonst.Hilfe = "Sie können hier für die Zähler und Zusammenfassung der Zähler die gültigen Bezeichnungen vergeben."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Die vorgegebene Zählerbezeichnung, z.B. Zähler 1, wird hier geändert, z.B. Wasser."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Die neue Bezeichnung der Zähler erscheint in allen Auswertungen. "
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Die Zählernummern und die Zählerstände werden nur in den Wohnungen erfasst. "
		Help.ShowPopup(Me, H5PKonst.Hilfe, LblObj1Tab2Ueb2Zaehler.PointToScreen(New Point(100, 20)))
	End Sub
	Private Sub LblObj1Tab2Ueb3GA15ObjSuHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblObj1Tab2Ueb3GA15ObjSuHilfe.Click
		H5PKonst.Hilfe = "Es gibt 5 verschiedene Miteigentumsanteile bei Eigentumswohnungen, auch Grundstücksanteile genannt."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Sie erfassen hier die Summe der Miteigentumsanteile für alle Eigentumswohnungen des Hauses, z.B. 1000 oder 10000. "
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Die Bezeichnung der Miteigentums-Anteile kann geändert werden."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Kurzform der Bezeichnung für Miteigentumsanteile = 8 Stellen."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Die verschiedenen Miteigentumsanteile können Sie für besondere Aufteilungen nutzen, z.B. Aufteilung der Ausgaben nur für die Tiefgarage."
		Help.ShowPopup(Me, H5PKonst.Hilfe, LblObj1Tab2Ueb3GA15ObjSu.PointToScreen(New Point(100, 20)))
	End Sub
#End Region
#Region "EinzelM"
	Private Sub RadioObj1Tab0E_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioObj1Tab0E.CheckedChanged
		' CheckedChanged fires for the button that loses the check as well as for the one that
		' gains it, so only the checked button may apply its settings.
		If RadioObj1Tab0E.Checked = True Then
			' E mode relabels the last statement date and hides the VAT ID row, which is used only
			' in M mode. It also shows the four pairs of name and start fields with their headers
			' and help label.
			H5PKonst.HObjEM = "E"
			LblObj1Tab0lNKAbr.Text = "letzte Hausgeldabrechnung bis zum "
			LblObj1Tab0UStIdNr.Visible = False
			TxtObj1Tab0UStIdNr.Visible = False
			LblObj1Tab0UStIdNrHilfe.Visible = False
			LblObj1Tab0Ueb3R1234Bez.Visible = True
			LblObj1Tab0Ueb3R1234Anf.Visible = True
			LblObj1Tab0R1234Hilfe.Visible = True
			TxtObj1Tab0RueckBez1.Visible = True
			TxtObj1Tab0RueckAnf1.Visible = True
			TxtObj1Tab0RueckBez2.Visible = True
			TxtObj1Tab0RueckAnf2.Visible = True
			TxtObj1Tab0RueckBez3.Visible = True
			TxtObj1Tab0RueckAnf3.Visible = True
			TxtObj1Tab0RueckBez4.Visible = True
			TxtObj1Tab0RueckAnf4.Visible = True
		End If
	End Sub
	Private Sub RadioObj1Tab0M_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioObj1Tab0M.CheckedChanged
		' Exact opposite of the E branch: every control shown there is hidden here and the VAT ID
		' row is shown.
		If RadioObj1Tab0M.Checked = True Then
			H5PKonst.HObjEM = "M"
			' The label text is built from the shared HTextBkOderNkVoll text followed directly by
			' "abrechnung", with no space between them.
			LblObj1Tab0lNKAbr.Text = "letzte " & H5PKonst.HTextBkOderNkVoll & "abrechnung bis zum "
			LblObj1Tab0UStIdNr.Visible = True
			TxtObj1Tab0UStIdNr.Visible = True
			LblObj1Tab0UStIdNrHilfe.Visible = True
			LblObj1Tab0Ueb3R1234Bez.Visible = False
			LblObj1Tab0Ueb3R1234Anf.Visible = False
			LblObj1Tab0R1234Hilfe.Visible = False
			TxtObj1Tab0RueckBez1.Visible = False
			TxtObj1Tab0RueckAnf1.Visible = False
			TxtObj1Tab0RueckBez2.Visible = False
			TxtObj1Tab0RueckAnf2.Visible = False
			TxtObj1Tab0RueckBez3.Visible = False
			TxtObj1Tab0RueckAnf3.Visible = False
			TxtObj1Tab0RueckBez4.Visible = False
			TxtObj1Tab0RueckAnf4.Visible = False
		End If
	End Sub
	Private Sub LblObj1Tab0EMHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblObj1Tab0EMHilfe.Click
		H5PKonst.Hilfe = "Handelt es sich bei dem Haus um Eigentumswohnungen oder"
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "um ein Mietshaus ?"
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Bei der Verwaltung von Eigentumswohnungen können auch die Mieter mit abgerechnet werden."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Diese Markierung ist Grundlage für viele weitere Bildschirme und Verarbeitungsschritte."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Eine Änderung ist später nicht mehr möglich."
		' Anchored at the panel that holds the two option buttons.
		Help.ShowPopup(Me, H5PKonst.Hilfe, PanelObj1Tab0EM.PointToScreen(New Point(100, 20)))
	End Sub
#End Region
#Region "Tab1"
	Private Sub LblObj1Tab1Ueb3KtoAnfHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblObj1Tab1Ueb3KtoAnfHilfe.Click
		H5PKonst.Hilfe = "Der Kontoanfangsstand zeigt das Datum der ältesten gespeicherten Zahlung."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Sind noch keine Zahlungen gespeichert, wird das Abrechnungsdatum"
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "aus den Haus-Stammdaten, Register Allgemein, übernommen."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Der Guthabensaldo wird ohne Vorzeichen eingegeben,"
		' Appended without vbNewLine, so this text continues the previous popup line.
		H5PKonst.Hilfe = H5PKonst.Hilfe & "der Minus-Saldo mit Minus-Vorzeichen."
		' Back to one sentence per line from here.
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Das Feld 'Kontoanfangsstand Betrag' wird nicht von HAUS6 verändert."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Wenn Sie alte Zahlungen gelöscht haben, "
		H5PKonst.Hilfe = H5PKonst.Hilfe & "setzen Sie hier den Anfangsstand neu ein,"
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "entsprechend dem Feld 'Kontoanfangsstand Datum'."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Zur Hilfe bei der Abstimmung mit dem Kontoauszug sehen Sie hier den Aufruf <Anzeige>. "
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Im Journal sehen Sie alle Bankbuchungen für dieses Bankkonto."
		Help.ShowPopup(Me, H5PKonst.Hilfe, LblObj1Tab1Ueb3KtoAnf.PointToScreen(New Point(100, 20)))
	End Sub
	Private Sub ButtonObj1Tab1Journal1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal1.Click
		' The six journal buttons differ only in the account number 1 to 6 they store in
		' H5PKonst.HUebergabeBk. They set it before calling the common journal routine, so that
		' routine can tell which account was chosen.
		H5PKonst.HUebergabeBk = 1
		SubObj1Tab1Journal16()
	End Sub
	Private Sub ButtonObj1Tab1Journal2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal2.Click
		H5PKonst.HUebergabeBk = 2
		SubObj1Tab1Journal16()
	End Sub
	Private Sub ButtonObj1Tab1Journal3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal3.Click
		H5PKonst.HUebergabeBk = 3
		SubObj1Tab1Journal16()
	End Sub
	Private Sub ButtonObj1Tab1Journal4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal4.Click
		H5PKonst.HUebergabeBk = 4
		SubObj1Tab1Journal16()
	End Sub
	Private Sub ButtonObj1Tab1Journal5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal5.Click
		H5PKonst.HUebergabeBk = 5
		SubObj1Tab1Journal16()
	End Sub
	Private Sub ButtonObj1Tab1Journal6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal6.Click
		H5PKonst.HUebergabeBk = 6
		SubObj1Tab1Journal16()
	End Sub
#End Region
#Region "Kopplung zu anderen Bildschirmen"
	Private Sub MnuBuchSollKaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
		' Same close-then-open pattern as the save menus: the deposit booking form opens only if
		' this form really closed.
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PSollKaut.Show()
	End Sub
	Private Sub MnuAnzEhtSuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtSuAbr.Click
112:	On Error GoTo ErrorHandler
		If ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
		Else
			' Hands the current house number and the caller tag "Obj1" to the other form through
			' shared fields before showing it.
			H5PKonst.HUebergabeObjNr = H5PKonst.H6ObjNr
133:		On Error GoTo ErrorHandler
			H5PKonst.HAufrufEhtSuAbr = "Obj1"
			H5PEhtSuAbr.Show()
			' This form stays open but is disabled, so input goes to the form just shown.
			Me.Enabled = False
		End If
		' Leaves before the handler label so the normal path does not run into the error code.
		Exit Sub
ErrorHandler:
		' Err.Erl gives the last numeric line label passed before the error (112 or 133 here), or
		' 0 if none was passed.
		H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtSuAbr !" & vbNewLine & "Fehlerzeile = " & Err.Erl
		SubFehlermeldung()
		' All files are closed before End, which stops the whole program at once.
		FileClose()
		End
	End Sub
	Private Sub MnuAusEinzE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusEinzE.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		' The single-account screen opens only if this form actually closed.
		H5PEinzE.Show()
	End Sub
#End Region
#Region "Anzeige, aktuell, ohne"
	Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
		' Column 0 holds only the selection marker set in SelectedIndexChanged, so clicking it
		' does not sort.
		If e.Column = 0 Then
			Exit Sub
		End If
		' A long list (more rows than HListViewObjNrMaxAnz) is stretched to full height and
		' brought in front of the other controls while the user sorts; selecting a row shrinks it
		' again.
		If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
			ListViewObjNr.Height = HListViewObjNrHoeheVoll
			ListViewObjNr.BringToFront()
		End If
		'Setzen der Marke
		HMarkierteSpalte = e.Column
		' The clicked column is stored in HMarkierteSpalte first, because the sort routine uses
		' that shared field rather than a parameter.
		SubListViewObjNrSort()
	End Sub
	Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
		On Error GoTo ErrorHandler
5:		For Each LVItemObjNr In ListViewObjNr.Items
			If LVItemObjNr.Selected = False Then
				LVItemObjNr.SubItems(0).Text = Nothing
			Else
				LVItemObjNr.SubItems(0).Text = "►"
			End If
		Next
10:		For Each LVItemObjNr In ListViewObjNr.SelectedItems ' Objektzeilen abarbeiten
11:			H5PKonst.HText1 = LVItemObjNr.SubItems(1).Text
			' markiertes Haus im betreffenden Register anzeigen
12:			If IsNumeric(H5PKonst.HText1) = False Then
				Exit For ' bei Anzahl=1 geht es nicht in die Schleife nochmal rein
			End If
15:			H5PKonst.H6ObjNr = CShort(H5PKonst.HText1)
20:			If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
30:				MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
				' Exit Sub skips the list resize and colour reset at the end of the method.
				Exit Sub
			End If
			' für <speichern> oder <<speichern and New> wird die Hausnummer benötigt
			' objektstammdaten übertragen
40:			SubObj6Open()
			SubObj6GetH()
			FileClose(H5PKonst.DNr6Obj)
			' HObjEM is tested as it stands after the record is read. E enables the owner menus
			' and M the rental menus, and the account menu caption changes to match. Any other
			' value leaves the menus as they were.
			If H5PKonst.HObjEM = "E" Then
				MnuAusEinzE.Enabled = True
				MnuAusEinzM.Enabled = False
				MnuAusKonto.Text = H5PKonst.HMnuAusKontoTextE
				MnuAusVermo.Enabled = True
			End If
			If H5PKonst.HObjEM = "M" Then
				MnuAusEinzE.Enabled = False
				MnuAusEinzM.Enabled = True
				MnuAusKonto.Text = H5PKonst.HMnuAusKontoTextM
				MnuAusVermo.Enabled = False
			End If
			' The wait cursor covers the bank account update that follows, which may take a while.
			Me.Cursor = Cursors.WaitCursor
			SubBkAkt16Teil1()
122:		Me.Cursor = Cursors.Default
130:		HObjErfAend = "A" '<aktuell>
			' ########### mehrere Zeilen
200:		Select Case TabControl.SelectedIndex
				Case 0
					SubObj1Tab4Fuellen()
					SubObj1Tab3Fuellen()
					SubObj1Tab2Fuellen()
					SubObj1Tab1Fuellen()
					SubObj1Tab0Fuellen()
					SubObj1Tab0Aufbau()
				Case 1
					SubObj1Tab4Fuellen()
					SubObj1Tab3Fuellen()
					SubObj1Tab2Fuellen()
					SubObj1Tab1Fuellen()
					SubObj1Tab0Fuellen()
					SubObj1Tab1Aufbau()
				Case 2
					SubObj1Tab4Fuellen()
					SubObj1Tab3Fuellen()
					SubObj1Tab2Fuellen()
					SubObj1Tab1Fuellen()
					SubObj1Tab0Fuellen()
					SubObj1Tab2Aufbau()
				Case 3
					SubObj1Tab4Fuellen()
					SubObj1Tab3Fuellen()
					SubObj1Tab2Fuellen()
					SubObj1Tab1Fuellen()
					SubObj1Tab0Fuellen()
					SubObj1Tab3Aufbau()
				Case 4
					SubObj1Tab4Fuellen()
					SubObj1Tab3Fuellen()
					SubObj1Tab2Fuellen()
					SubObj1Tab1Fuellen()
					SubObj1Tab0Fuellen()
					SubObj1Tab4Aufbau()
			End Select ' #############
		Next
		' Shrinks the list again after a column click may have enlarged it, and gives it the
		' colour taken from the start form's label.
		ListViewObjNr.Height = HListViewObjNrHoeheKlein
		ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
		Exit Sub
ErrorHandler:
		H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrSelected !" & vbNewLine & "Fehlerzeile = " & Err.Erl
		SubFehlermeldung()
		FileClose()
		End
	End Sub
	Private Sub ButtonObj1Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonObj1Abbruch.Click
		On Error GoTo ErrorHandler
360:	H5PKonst.ZKeyPress = 0
		' Verhindern des Enter-Schlüssels, der sonst zum OK-Button ausgeführt wird
		If ListViewObjNr.Items.Count = 0 Then
			' With no house stored, cancel cannot reload anything, so the form switches to
			' entering a new house.
			MsgBox("kein Haus gespeichert !" & vbNewLine & "nur Aufruf >" & MnuObj1Erf.Text & "<  möglich !", MsgBoxStyle.Information, H5PKonst.HProgBez)
			SubObj1Erf()
			Exit Sub
		Else
			If ListViewObjNr.SelectedItems.Count = 0 Then
				' Selecting the first row also raises SelectedIndexChanged, which runs the full
				' load in that handler before the loop below loads the house again.
				ListViewObjNr.Items.Item(0).Selected = True
			End If
		End If
380:	For Each LVItemObjNr In ListViewObjNr.SelectedItems
			' Unlike the selection handler, there is no IsNumeric check here; a non-numeric entry
			' raises an error that goes to the handler below.
			H5PKonst.H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
400:		If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
430:			MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
				Exit Sub
			End If
			' Rereads the saved record, which drops any unsaved edits shown in the form, then
			' closes the file.
			SubObj6Open()
			SubObj6GetH()
			FileClose(H5PKonst.DNr6Obj)
			Me.Cursor = Cursors.Default
			'Herkunft aktuell
			HObjErfAend = "A"
			' Cancel always returns to the first tab. It refills tabs 3 down to 0 before building
			' tab 0.
			TabControl.SelectedIndex = 0
			SubObj1Tab3Fuellen()
			SubObj1Tab2Fuellen()
			SubObj1Tab1Fuellen()
			SubObj1Tab0Fuellen()
			SubObj1Tab0Aufbau()
		Next
		Exit Sub
ErrorHandler:
		H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonObj1Abbruch!" & vbNewLine & "Fehlerzeile = " & Err.Erl
		SubFehlermeldung()
		FileClose()
		End
	End Sub
	Private Sub LblListViewObjNrHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewObjNrHilfe.Click
		H5PKonst.Hilfe = "Hier markieren Sie ein Haus zur Bearbeitung der Stammdaten."
		H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Die Anzeige können Sie neu sortieren durch Klick auf die gewünschte Spalte."
		Help.ShowPopup(Me, H5PKonst.Hilfe, ListViewObjNr.PointToScreen(New Point(400, 20)))
	End Sub
#End Region
#Region "Drucken"
	Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
112:	On Error GoTo ErrorHandler
		' "DS" is the mode tag that the common dialog form reads from H5PKonst.HComDia1 when it is
		' shown.
		H5PKonst.HComDia1 = "DS"
		H5PComDia1.Show()
		Exit Sub
ErrorHandler:
		' Err.Erl is 112 if the error comes after the label, otherwise 0; the program then closes
		' files and ends.
		H5PKonst.HSubFehlerText1 = "Fehler In Obj1DruckerSchrift" & vbNewLine & "Fehlerzeile = " & Err.Erl
		SubFehlermeldung()
		FileClose()
		End
	End Sub
#End Region
End Class
