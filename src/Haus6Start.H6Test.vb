' Runs the start-up trial check for this form and handles its keyboard shortcuts. SubH6Test shows
' the trial panel and reads the install date from record 1 of a random-access file, creating that
' file first if it is missing. If today is within one month of that date, it lists hints for the
' trial period; otherwise it disables the main menus. Haus6_KeyPress uses Escape to close the
' trial panel or the web browser, and turns Enter into Tab. Both routines share form-level state,
' and any runtime error ends the whole program after a message.
Partial Friend Class Haus6Start
	Inherits System.Windows.Forms.Form


	Private Sub SubH6Test()
		'Prüfen ob es sich um eine Testversion handelt.
		'Wenn ja, wird geprüft, ob die Testzeit schon abgelaufen ist.
		'Wenn ja, dann werden die Funkteneinschränkungen programmiert.
		'---------------------------------------------------------------------
		On Error GoTo FehlerSubH6Test
		Dim ZeileErr As Integer = 111
		Dim HTestJahr1 As Integer
		Dim HTestJahr2 As Integer
		Dim HTestMonat1 As Integer
		Dim HTestMonat2 As Integer
		Dim HTestTag1 As Integer
		Dim HTestTag2 As Integer
		Dim HTestJahr3 As Integer
		Dim HTestMonat3 As Integer
		Dim HTestTag3 As Integer

		Dim HTestDatum1 As Date
		Dim HTestDatum2 As Date
		Dim HTestDatum3 As Date


		Dim HTestErfolg As Integer
		Dim HTestSaveDat As Boolean = False


		'Objektsichtbarkeiten einstellen.
		'--------------------------------
		LblTestUeb1.Visible = True
		LblTestUeb1.BringToFront()
		ButtonTestEndeOben.Visible = True
		ButtonTestEndeOben.BringToFront()
		LblTestUeb2.Visible = True
		LblTestUeb2.BringToFront()
		LstTestAnzeige.Visible = True
		LstTestAnzeige.BringToFront()
		LblTestBestellung.Visible = True
		LblTestBestellung.BringToFront()

		'Textfestlegung für Label-Felder.
		'--------------------------------
		LblTestBestellung.Text = "Klick für die HAUS6-Bestellung über das Internet."
		LblTestUeb1.Text = "HAUS6 - Software für WEG Verwaltung und Mietverwaltung für Windows 7/8/10/11"
		LblTestUeb2.Text = "Hinweise zur Testversion"
		ZeileErr = 120

		'Test-Datei prüfen.
		'------------------
		HFileInfoDaten = New System.IO.FileInfo(Haus6DatenLw & HTestDateiname)
		ZeileErr = 130
		If HFileInfoDaten.Exists = True Then
			' Any set attribute, such as read-only or hidden, is reset to normal so the read/write
			' open below does not fail; Refresh reloads the cached attributes.
			If HFileInfoDaten.Attributes <> 0 Then
				SetAttr(HFileInfoDaten.FullName, vbNormal)
				HFileInfoDaten.Refresh()
			End If
		End If
		' This refresh makes Exists reflect the disk again before deciding whether to create the
		' file.
		HFileInfoDaten.Refresh()
		ZeileErr = 140
		If HFileInfoDaten.Exists = False Then
			'Datei muss angelegt werden und mit dem Installationsdatum gefüllt werden !
			'--------------------------------------------------------------------------
			DNr6Test = FreeFile()
			ZeileErr = 150
			' Random mode with record length 2000 treats the file as fixed 2000-byte records, and
			' only record 1 is used.
			FileOpen(DNr6Test, (Haus6DatenLw & HTestDateiname), OpenMode.Random, OpenAccess.ReadWrite, , 2000)
			' The install date is taken as today's date without a time part, so the first run
			' starts the trial.
			H6DTestSatz.TestDate = Now.Date
			H6DTestSatz.TestFrei1 = Space(1992)
			ZeileErr = 160
			FilePut(DNr6Test, H6DTestSatz, 1)
			FileClose(DNr6Test)
		End If
		' The file is reopened even right after creating it, so the date is always read back from
		' disk.
		DNr6Test = FreeFile()
		ZeileErr = 180
		FileOpen(DNr6Test, (Haus6DatenLw & HTestDateiname), OpenMode.Random, OpenAccess.ReadWrite, , 2000)
		FileGet(DNr6Test, H6DTestSatz, 1)
		HTestDate = H6DTestSatz.TestDate
		HTestFrei1 = H6DTestSatz.TestFrei1
		FileClose(DNr6Test)


		'Testdatei-Inhalt prüfen.
		'------------------------
		LstTestAnzeige.Items.Clear()
		' Now.Date drops the time, so the comparison below is by whole days.
		HTestDatum2 = Now.Date

		'Das Auswerten der Daten ist beendet jetzt die Zeiten vergleichen.
		'-----------------------------------------------------------------
		If HTestDatum2 <= DateAdd(DateInterval.Month, 1, HTestDate) Then
			HText2 = "Sie haben die Testversion der Software HAUS6 erfolgreich installiert."
			LstTestAnzeige.Items.Add(HText2)
			' The date is turned into text in the current culture's date format.
			HText2 = "Die Testzeit läuft bis zum " & DateAdd(DateInterval.Month, 1, HTestDate)
			LstTestAnzeige.Items.Add(HText2)
			HText2 = Space(1)
			LstTestAnzeige.Items.Add(HText2)
			HText2 = "Musterdaten:  "
			LstTestAnzeige.Items.Add(HText2)
			HText2 = "Mit der Test-Version werden die Musterdaten für eine WEG-Verwaltung"
			LstTestAnzeige.Items.Add(HText2)
			HText2 = "und eine Mietverwaltung mitgeliefert."
			LstTestAnzeige.Items.Add(HText2)
			HText2 = "Beide Häuser wurden zum 31.12.021 endgültig abgerechnet."
			LstTestAnzeige.Items.Add(HText2)
			HText2 = "Die Monate Jan. 2022 bis März 2022 wurden bereits gebucht. "
			LstTestAnzeige.Items.Add(HText2)
			HText2 = "Wir empfehlen Ihnen eine Fortsetzung der Bearbeitung mit der Sollstellung "
			LstTestAnzeige.Items.Add(HText2)
			HText2 = "für den Monat April 2022."
			LstTestAnzeige.Items.Add(HText2)
			HText2 = Space(1)
			LstTestAnzeige.Items.Add(HText2)
			HText2 = "Mit der Test-Version können Sie alle Programmfunktionen testen."
			LstTestAnzeige.Items.Add(HText2)
			HText2 = "Die Anzahl der Häuser und Wohnungen ist nicht begrenzt."
			LstTestAnzeige.Items.Add(HText2)
			HText2 = "Sie können auch eigene Häuser und Wohnungen erfassen und buchen."
			LstTestAnzeige.Items.Add(HText2)
			HText2 = "Ihre Datenbestände bleiben Ihnen bei der Installation der echten Version erhalten."
			LstTestAnzeige.Items.Add(HText2)
			HText2 = Space(1)
			LstTestAnzeige.Items.Add(HText2)
			HText2 = "Den Namen der Hausverwaltung können Sie ändern über einen Doppelklick auf den angezeigten Hausverwalter."
			LstTestAnzeige.Items.Add(HText2)
			HText2 = Space(1)
			LstTestAnzeige.Items.Add(HText2)
			HText2 = "Das Handbuch können Sie über das Menu >Handbuch Download< aufrufen."
			LstTestAnzeige.Items.Add(HText2)
			HText2 = Space(1)
			LstTestAnzeige.Items.Add(HText2)
		Else
			HText2 = Space(1)
			LstTestAnzeige.Items.Add(HText2)
			HText2 = "Das war eine HAUS6-Testversion !"
			LstTestAnzeige.Items.Add(HText2)
			HText2 = "Die Testzeit ist leider bereits am " & DateAdd(DateInterval.Month, 1, HTestDate) & " abgelaufen."
			LstTestAnzeige.Items.Add(HText2)
			' FileClose with no arguments closes every file this program has open.
			FileClose()

			'Die Programmfunktionen werden eingeschränkt.
			'============================================
			'Deaktivierung der Ein- und Ausgabemöglichkeiten.
			'aktive Ein- und Ausgabemöglichkeiten auf Unsichtbar setzen.
			'-----------------------------------------------------------
			'Stammdaten
			MnuSt.Enabled = False

			'Buchungserfassung
			MnuBuch.Enabled = False

			'Auswertungsfunktionen
			MnuAus.Enabled = False

			'Abrechnungen
			MnuAbr.Enabled = False

			'Sicherungsfunktionen
			MnuSich.Enabled = False

		End If


		' These order lines are appended in both branches, after the trial or expiry text.
		HText2 = Space(1)
		LstTestAnzeige.Items.Add(HText2)
		HText2 = "Bestellen Sie gleich die echte Version !"
		LstTestAnzeige.Items.Add(HText2)
		HText2 = "Die Lieferung besteht aus dem USB-Stick mit der Software und einem gedruckten Handbuch."
		LstTestAnzeige.Items.Add(HText2)
		HText2 = Space(1)
		LstTestAnzeige.Items.Add(HText2)
		HText2 = "Beispiel-Softwarevertrieb GmbH"
		LstTestAnzeige.Items.Add(HText2)
		HText2 = "12345 Musterstadt"
		LstTestAnzeige.Items.Add(HText2)
		HText2 = "Musterweg 1"
		LstTestAnzeige.Items.Add(HText2)
		HText2 = "Tel. 01234/56 78 90"
		LstTestAnzeige.Items.Add(HText2)
		HText2 = "www.beispiel-software.example"
		LstTestAnzeige.Items.Add(HText2)


		Exit Sub

' The handler builds the message, shows it through SubFehlermeldung, closes all open files, and
' End then stops the application at once.
FehlerSubH6Test:
		'Fehlerroutine.
		'--------------
		HSubFehlerText1 = "Fehler In der Routine " & Me.Name _
					  & ".SubH6Test" _
					  & " !" & ControlChars.CrLf _
					  & "Fehlerzeile = " & Err.Erl
		SubFehlermeldung()
		FileClose()
		End

	End Sub

	Private Sub Haus6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		' The pressed character is converted to its code so that the Select can match Escape (27)
		' and Enter (13).
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		'***************************************************
		'Routine zwischen ENTER-Funktion und TAB-Funktionen.
		'***************************************************
		On Error GoTo FehlerKeyPress
		Dim ZeileErr As Integer = 111

		Select Case KeyAscii
			Case 27 'Escape
				' A single Escape closes only one thing: the trial panel first, otherwise the web
				' browser and its close button.
				If LblTestUeb1.Visible = True Then
					SubH6TestFelderFalse()
					Exit Sub
				End If
				If WebBrowser1.Visible = True Then
					WebBrowser1.Visible = False
					ButtonWebBrowser1Ende.Visible = False
					Exit Sub
				End If

			Case 13 'ENTER
				' Blanking the character and setting Handled keep the Enter away from the focused
				' control. SendKeys then moves focus to the next control in tab order.
				eventArgs.KeyChar = Chr(0)
				eventArgs.Handled = True
				SendKeys.Send("{TAB}")

		End Select


		Exit Sub
' Same handling as in SubH6Test: message, close all files, then terminate the program.
FehlerKeyPress:
		'Fehlerroutine.
		'--------------
		HSubFehlerText1 = "Fehler In der Routine " & Me.Name _
					  & ".Form.KeyPress" _
					  & " !" & ControlChars.CrLf _
					  & "Fehlerzeile = " & Err.Erl
		SubFehlermeldung()
		FileClose()
		End

	End Sub

End Class
