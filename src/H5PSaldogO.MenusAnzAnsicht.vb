' Serves the balance-list form: a comparer that sorts list rows by a chosen column, hover and
' focus colouring, menu commands that open detail or account-statement forms for selected rows,
' appearance settings and exits to other forms. The detail commands read a record number from the
' last column of each selected row of ListViewAnzeige and load that record through SubEht6Open and
' SubEht6GetH. They pass values through shared fields such as HEhtSatzNr, HUebergabe… and
' HAufruf…, then disable this form and show the target form. Each Try block reports errors through
' HSubFehlerText1 and SubFehlermeldung, closes all open files and ends the program.
Partial Friend Class H5PSaldogO
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Declared WithEvents; MnuAnsichtBsFontMenus_Click gives it the same menu font as MenuStrip1.
	''' </summary>
	Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip

	'*****************************************************************************************
	'*****************************************************************************************
	' Klasse zum Sortieren mit Klick auf Spaltentitel
	Friend Class CompareByColumnA
		Implements System.Collections.IComparer
		''' <summary>
		''' Compares the text of the sub-item at index HSortSpalte in two ListViewItems and returns
		''' String.Compare's negative, zero or positive result. HSortSpalte is shared state that
		''' must be set before the list sorts. The comparison is textual, not numeric: "10" sorts
		''' before "9" because "1" comes before "9".
		''' </summary>
		Public Function Compare(ByVal x As Object, ByVal y As Object) _
			  As Integer Implements System.Collections.IComparer.Compare

			' Stays 0 ("equal") unless the comparison succeeds, though the Catch branch ends the
			' program before it could be returned.
			Dim Nr As Integer
22:			Try
				' Both arguments must be ListViewItems with at least HSortSpalte + 1 sub-items; a
				' failed cast or a missing column raises an exception.
				Nr = String.Compare(CType(x, ListViewItem).SubItems(CInt(HSortSpalte)).Text _
				, CType(y, ListViewItem).SubItems(CInt(HSortSpalte)).Text)

			Catch ex As Exception
				HSubFehlerText1 = "Fehler in der Routine H5PSaldogO.Sortierung Function Compare() !" & vbNewLine _
				& "Fehlerzeile = " & Err.Erl
				SubFehlermeldung()
				' Every open file is closed before End terminates the whole application, so a
				' single sort error stops the program.
				FileClose()
				End
			End Try

			Return Nr

		End Function

	End Class	' Class CompareByColumnA
	'*****************************************************************************************
	'*****************************************************************************************
	'*****************************************************************************************
	'----------- Hilfstext Anzeige beim Bewegen des MausZeigers -------------------------
	Private Sub RadioSaldogONurVortraege_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldogONurVortraegeVon.Leave
		' All hover and focus handlers take their colours from two labels on Haus6Start, so
		' changing those labels' BackColor recolours every control here.
		RadioSaldogONurVortraegeVon.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub RadioSaldogONurVortraege_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldogONurVortraegeVon.MouseEnter
		RadioSaldogONurVortraegeVon.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub
	'----------- Hilfstext Anzeige beim Bewegen des MausZeigers -------------------------
	Private Sub LblListViewAnzeigeHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.MouseLeave
		LblListViewAnzeigeHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	'----------- Hilfstext Anzeige beim Bewegen des MausZeigers -------------------------
	Private Sub LblSaldogOAlleBisHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSaldogOAlleBisHilfe.MouseLeave
		LblSaldogOAlleBisHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	'----------- Hilfstext Anzeige beim Bewegen des MausZeigers -------------------------
	Private Sub LblSaldogONurMonatHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSaldogONurMonatHilfe.MouseLeave
		LblSaldogONurMonatHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	'----------- Hilfstext Anzeige beim Bewegen des MausZeigers -------------------------
	Private Sub LblSaldogONurVortraegeBisHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSaldogONurVortraegeBisHilfe.MouseLeave
		LblSaldogONurVortraegeBisHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub RadioSaldogOAlle_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldogOAlleVon.MouseLeave
		RadioSaldogOAlleVon.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub RadioSaldogOAlleEht_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldogOAlleEht.MouseLeave
		RadioSaldogOAlleEht.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub RadioSaldogONurMonat_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldogONurMonat.MouseLeave
		RadioSaldogONurMonat.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub RadioSaldogONurMinEht_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldogONurMinEht.MouseLeave
		RadioSaldogONurMinEht.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	''' <summary>
	''' This control has a second handler (for Leave) that sets the same colour, so both focus loss
	''' and mouse exit restore it.
	''' </summary>
	Private Sub RadioSaldogONurVortraege_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldogONurVortraegeVon.MouseLeave
		RadioSaldogONurVortraegeVon.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	'*****************************************************************************************
	Private Sub MnuAnzStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click

		' Übergabe ObjektNummer an H5PObj1Anz
		HUebergabeObjNr = H6ObjNr	' Gesamtobjekt
		' Tells H5PObj1Anz which form called it; HUebergabeObjNr above carries the object number.
		HAufrufObj1Anz = "SaldogO"	' Aufrufendes Formular
		' This form stays disabled after the call; nothing in this part re-enables it.
		Me.Enabled = False
		H5PObj1Anz.Show()

	End Sub	' Sub MnuAnzStObj_Click
	'*****************************************************************************************
	Private Sub MnuAnzEhtStamm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtStamm.Click

		Dim HEhtSatz() As String
		Dim HLen As Integer

122:	Try
			' Keine Zeile für die Anzeige ausgewählt ?
			If ListViewAnzeige.Items.Count = 0 Then
				' An empty list ends the command silently, while an unselected row below gets a
				' message.
				Exit Sub
			End If

			' Rows exist but none is selected, so the user is asked to click one.
			If ListViewAnzeige.SelectedItems.Count = 0 Then
				MsgBox("Keine Zeile für die Anzeige markiert !" & vbNewLine _
			   & "Wohnung anklicken ! ", MsgBoxStyle.Information, HProgBez)
				Exit Sub
			End If
			' -----------------

140:		For Each LVItemAnzeige In ListViewAnzeige.SelectedItems


				'*************************************************************************
				' Ausgewählte Zeile ListViewAnzeige
				' Letzte Spalte mit Satznummer (laufende Nummer der Miet- oder Eigentümer Adresse)
142:			HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
				' Keine Zeile für die Anzeige ausgewählt ?
150:			If Not IsNumeric(HText1) Then
					' Reached when the last cell of a selected row is not numeric, for example
					' empty or text. Exit Sub also skips any remaining selected rows, while forms
					' opened for earlier rows stay shown.
					MsgBox("Keine Zeile für die Anzeige markiert !" & vbNewLine _
				   & "Wohnung anklicken ! ", MsgBoxStyle.Information, HProgBez)
					Exit Sub
				End If
				' ---------------

160:			HEhtSatzNr = CInt(HText1)

				' HEhtSatzNr is assigned just before this call; the file is opened, read and then
				' closed again through DNr6Eht, so it stays open only for this one read.
				SubEht6Open()	' Eht6-Datei oeffnen u. Bereitstellen HEhtNr1, HEhtNf1, HEhtVnr1 u. and.
				SubEht6GetH()
				FileClose(DNr6Eht)	' Eht6-Datei schliessen

				'*************************************************************************
				' Übergabe ObjektNummer an H5PEhtAnz
173:			HAufrufEhtAnz = "SaldogO"	' Aufrufendes Formular
				' With several rows selected, each pass overwrites the shared fields and calls
				' Show again on H5PEhtAnz, so the last row's values are what remain.
				Me.Enabled = False
				H5PEhtAnz.Show()

			Next

		Catch ex As Exception
			' Me.Name makes the message name the form that failed; the program then closes all
			' files and ends.
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
			& ".MnuAnzEhtStamm !" & vbNewLine _
			& "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub	' Sub MnuAnzEhtStamm_Click
	'*****************************************************************************************
	Private Sub MnuAnzEhtKtoAuszug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtKtoAuszug.Click

		Dim HErlRow As Integer	' Zeilennummer odbc-Satz, bei Fehler
		Dim HEhtSatz() As String
		Dim HLen As Integer
		Dim HAnzEigt As Integer 	' Anzahl Eigentuemer
		Dim HEmpfangsNr As Integer
		Dim HEigtIndex As Integer	' Index Eigentuemerliste

10:		Try
			' -----------------
			' Keine Zeile für die Anzeige ausgewählt ?
			If ListViewAnzeige.Items.Count = 0 Then
				Exit Sub
			End If

			If ListViewAnzeige.SelectedItems.Count = 0 Then
				' Same selection checks as MnuAnzEhtStamm_Click: an empty list exits silently, and
				' an unselected row shows a hint.
				MsgBox("Keine Zeile für die Anzeige markiert !" & vbNewLine _
			   & "Wohnung anklicken ! ", MsgBoxStyle.Information, HProgBez)
				Exit Sub
			End If
			' -----------------

			For Each LVItemAnzeige In ListViewAnzeige.SelectedItems

				'*************************************************************************
				' Ausgewählte Zeile ListViewAnzeige
				' Letzte Spalte mit Satznummer (laufende Nummer der Miet- oder Eigentümer Adresse)
				HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
				' Keine Zeile für die Anzeige ausgewählt ?
				If Not IsNumeric(HText1) Then
					' A non-numeric last cell stops the loop here, and rows selected after it are
					' not processed.
					MsgBox("Keine Zeile für die Anzeige markiert !" & vbNewLine _
				   & "Wohnung anklicken ! ", MsgBoxStyle.Information, HProgBez)
					Exit Sub
				End If
				' ---------------

				HEhtSatzNr = CInt(HText1)

				' Same open, read and close sequence as in MnuAnzEhtStamm_Click; it supplies
				' HEhtNr1 and HEhtNr2, which are used below.
				SubEht6Open()	' Eht6-Datei oeffnen u. Bereitstellen HEhtNr1, HEhtNf1, HEhtVnr1 u. and.
				SubEht6GetH()
				FileClose(DNr6Eht)	' Eht6-Datei schliessen

				'*************************************************************************
				' Übergabe EhtNummern an H5PKontoAnz für Kontoauszug
				HUebergabeEht1Nr = HEhtNr1
				' Both unit numbers read from the record are handed to H5PKontoAnz for a
				' single-unit account statement.
				HUebergabeEht2Nr = HEhtNr2
				' -----------------------
				' Aufruf Kontoauszug Einzeleinheit
330:			HAufrufKontoAnz = "SaldogO"	' Aufrufendes Formular
				' As with the master-data view, this form is disabled before the statement form is
				' shown and is not re-enabled here.
				Me.Enabled = False
				H5PKontoAnz.Show()
			Next

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
			& ".MnuAnzEhtKtoAuszug !" & vbNewLine _
			& "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub	' Sub MnuAnzEhtKtoAuszug_Click
	'*****************************************************************************************
	Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click

		' ------------ Hintergrundfarbe festlegen
34:		Try
			' The user colour must be set on Haus6Start first, because the next line copies
			' Haus6Start.BackColor; the reverse order would copy the old colour.
			Haus6Start.SubBsBackColor()	' Hintergrundfarbe Benutzer festlegen
			Me.BackColor = Haus6Start.BackColor	' Hintergrundfarbe Benutzer übertragen

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
			& ".MnuAnsichtBsBackColor !" & vbNewLine _
			& "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub	' Sub MnuAnsichtBsBackColor_Click
	'*****************************************************************************************
	Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click

50:		Try

			' Sets the field font on Haus6Start; SubBsFelderAkt then refreshes this form's screen
			' fields.
			Haus6Start.SubBsSchriftFelder()	' Schriftart Felder festlegen

			SubBsFelderAkt()	' BildschirmFelder aktivieren

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
			& ".MnuAnsichtBsFontFelder !" & vbNewLine _
			& "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub	' Sub MnuAnsichtBsFontFelder_Click
	'*****************************************************************************************
	Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
40:		Try

			Haus6Start.SubBsSchriftMenus()	' Schriftart Menus festlegen

			' Both menu strips copy the font that SubBsSchriftMenus left on
			' Haus6Start.LblBsFontMenus, so the call above must come first.
			MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
			MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
			& ".MnuAnsichtBsFontMenus !" & vbNewLine _
			& "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub	' Sub MnuAnsichtBsFontMenus_Click
	'*****************************************************************************************
	Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click

22:		Try
			' So gross wie moeglich ?
			If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
				' A click toggles the object list. At full height it shrinks to the small height,
				' scrolls the selected row into view and comes to the front. Otherwise it grows
				' only when it holds more entries than HListViewObjNrMaxAnz. With a limit of 5, a
				' list of 8 entries expands and a list of 4 stays small.
				ListViewObjNr.Height = HListViewObjNrHoeheKlein
				If ListViewObjNr.SelectedItems.Count > 0 Then
					' Gewählte Zeile zur Anzeige bringen
					HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
					' Whenever a row is selected, SelectedIndices(0) is at least 0, so this guard
					' passes.
					If HListViewObjNrIndex >= 0 Then
						ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
					End If
				End If
				' Brings the list to the front so that, at either height, it is drawn over
				' neighbouring controls.
				ListViewObjNr.BringToFront()
			Else
				' Liste vollstaendig anzeigen ?
				If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
					ListViewObjNr.Height = HListViewObjNrHoeheVoll
					ListViewObjNr.BringToFront()
				End If
			End If

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
			& ".ListViewObjNr.Click !" & vbNewLine _
			& "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub	' Private Sub ListViewObjNr_Click
	'*****************************************************************************************
	Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave

23:		Try
			' Leaving the list always returns it to the small height, whatever its state; the
			' selected row is then kept visible.
			ListViewObjNr.Height = HListViewObjNrHoeheKlein	' Zur Anzeige normale Hoehe

			If ListViewObjNr.SelectedItems.Count > 0 Then
				' Gewählte Zeile zur Anzeige bringen
				HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
				If HListViewObjNrIndex >= 0 Then
					ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
				End If
			End If
			' --------

			ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
			& ".ListViewObjNr.Leave !" & vbNewLine _
			& "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub	' Sub ListViewObjNr_Leave
	'------------------------------------
	Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
		' Enter and MouseEnter use the highlight colour, while Leave and MouseLeave restore the
		' normal colour.
		ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub	' Sub ListViewObjNr_MouseEnter
	'------------------------------------
	Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
		ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub	' Sub ListViewObjNr_MouseLeave
	'------------------------------------
	Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
		ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub	' Sub ListViewObjNr_Enter

	'*****************************************************************************************
	Private Sub ListViewAnzeige_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Enter
		ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub	' Sub ListViewAnzeige_Enter
	'------------------------------------
	Private Sub ListViewAnzeige_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Leave
		ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub	' Sub ListViewAnzeige_Leave
	'------------------------------------
	Private Sub ListViewAnzeige_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseEnter
		ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub	' Sub ListViewAnzeige_MouseEnter
	'------------------------------------
	Private Sub ListViewAnzeige_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseLeave
		ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub	' Sub ListViewAnzeige_MouseLeave

	'*****************************************************************************************
	Private Sub MnuAusVermo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click

		' All open files are closed before this form closes and H5PVermo is shown.
		FileClose()	' Alle Dateien schliessen

		Me.Close()	' Momentanes Fenster schliessen
		'-----------------------------------------------------------------

		' jetzt das Hauptfenster aktivieren. In Haus6start muss für mehrere Mandanten für MainForm
		' ein anderer Name verwendet werden
		H5PVermo.Show()


	End Sub	' Private Sub MnuAusVermo_Click

	'*****************************************************************************************
	Private Sub RadioSaldogOAlleEht_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldogOAlleEht.Enter
		' Focus handlers for the radio buttons use the same highlight colour as their MouseEnter
		' counterparts.
		RadioSaldogOAlleEht.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub RadioSaldogONurMonat_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldogONurMonat.Enter
		RadioSaldogONurMonat.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub RadioSaldogONurMinEht_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldogONurMinEht.Enter
		RadioSaldogONurMinEht.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub
	Private Sub RadioSaldogONurVortraegeVon_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldogONurVortraegeVon.Enter
		RadioSaldogONurVortraegeVon.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub
	Private Sub RadioSaldogOAlleVon_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldogOAlleVon.Enter
		RadioSaldogOAlleVon.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	'*****************************************************************************************
	Private Sub MnuBuchAltDatLoe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchAltDatLoe.Click

		' Same exit sequence as MnuAusVermo_Click (close all files, close this form), but it leads
		' to H5PAltDatLoe instead.
		FileClose()	' Alle Dateien schliessen

		Me.Close()	' Momentanes Fenster schliessen
		'-----------------------------------------------------------------

		' jetzt das Hauptfenster aktivieren. In Haus6start muss für mehrere Mandanten für MainForm
		' ein anderer Name verwendet werden
		H5PAltDatLoe.Show()


	End Sub	' Private Sub MnuBuchAltDatLoe_Click

End Class	' Class H5PSaldogO
