' Checks the third and fourth feedback amounts on this form, and on the forward button runs all
' four feedback checks in order before opening the next form. Each check routine parses its amount
' box and stores the value. For a positive amount it also flags the chosen kind in the shared
' TVerArt table and records that index. After each check, the comparison routine tests every
' flagged kind against its HObj value. HFehlKz carries each result back to the click handler,
' which stops at the first failure, and any exception ends the program.
Option Strict Off
Option Explicit On
Partial Friend Class H5PWPla4
	Inherits System.Windows.Forms.Form
	'^*******************************************************************+
	'*  Formular mit Termindaten  - Rückmeldung Zusatzapperate *H523*
	'*                                                                    *
	'*       Prog.-Nr.   : H523                Version vom: 02.09.97      *
	'*                                                                    *
	'**********************************************************************

	'Prüfroutinen der Rückmeldungen ab 3.Rückmeldung
	Private Sub SubWPla4PruefRueck3()
103:
		Try
			' HFehlKz starts True and is set False only when the amount box fails to parse; the
			' click handler reads it right after this call.
			HFehlKz = True
			' Both IsNumeric and FunDecOk must accept the text. The value is then written back in
			' the format FunNumDru72 produces and kept in HWPla4RueckSu3. On failure the message
			' names the field by its label and nothing else changes.
			If IsNumeric(TxtWPla4R3Betr.Text) = True AndAlso FunDecOk(TxtWPla4R3Betr.Text) Then
				HNumD = CDec(TxtWPla4R3Betr.Text)
				TxtWPla4R3Betr.Text = FunNumDru72(HNumD)
				HWPla4RueckSu3 = HNumD
			Else
				HFehlKz = False
				MsgBox(LblWPla4R3Name.Text & " prüfen !", MsgBoxStyle.Information, HProgBez)
				Exit Sub
			End If
			' A zero amount clears HRueckAuft3 and flags nothing. A negative amount matches
			' neither test, so HRueckAuft3 and H3FormAbr keep whatever they held before.
			If HWPla4RueckSu3 = 0 Then
				HRueckAuft3 = 0
			End If
			If HWPla4RueckSu3 > 0 Then
				' A positive amount replaces the two spaces the click handler put in H3FormAbr
				' with "E ".
				H3FormAbr = "E "
				' Each checked option sets its index in TVerArt to 1 and stores the same index in
				' HRueckAuft3. If several were checked, all would be flagged but HRueckAuft3 would
				' keep the last one in this order. Example: amount 150 with OptWPla4R3GA2 checked
				' gives TVerArt(11) = 1 and HRueckAuft3 = 11.
				If OptWPla4R3GA1.Checked Then
					TVerArt(10) = 1
					HRueckAuft3 = 10
				End If
				If OptWPla4R3GA2.Checked Then
					TVerArt(11) = 1
					HRueckAuft3 = 11
				End If
				If OptWPla4R3GA3.Checked Then
					TVerArt(12) = 1
					HRueckAuft3 = 12
				End If
				If OptWPla4R3GA4.Checked Then
					TVerArt(13) = 1
					HRueckAuft3 = 13
				End If
				If OptWPla4R3GA5.Checked Then
					TVerArt(14) = 1
					HRueckAuft3 = 14
				End If
				' Indices 1, 3, 2 and 28 are flagged as well, but the comparison routine tests
				' only index 3 of these, so 1, 2 and 28 never make it fail.
				If OptWPla4R3EhtAnz.Checked Then
					TVerArt(1) = 1
					HRueckAuft3 = 1
				End If
				If OptWPla4R3QM.Checked Then
					TVerArt(3) = 1
					HRueckAuft3 = 3
				End If
				If OptWPla4R3GarAnz.Checked Then
					TVerArt(2) = 1
					HRueckAuft3 = 2
				End If
				If OptWPla4R3StpAnz.Checked Then
					TVerArt(28) = 1
					HRueckAuft3 = 28
				End If
				If OptWPla4R3Zus1.Checked Then
					TVerArt(15) = 1
					HRueckAuft3 = 15
				End If
				If OptWPla4R3Zus2.Checked Then
					TVerArt(16) = 1
					HRueckAuft3 = 16
				End If
				If RadioWPla4R3Zus3.Checked Then
					TVerArt(17) = 1
					HRueckAuft3 = 17
				End If
				If RadioWPla4R3Zus4.Checked Then
					TVerArt(18) = 1
					HRueckAuft3 = 18
				End If
				If RadioWPla4R3Zus5.Checked Then
					TVerArt(19) = 1
					HRueckAuft3 = 19
				End If
				If RadioWPla4R3Zus6.Checked Then
					TVerArt(20) = 1
					HRueckAuft3 = 20
				End If
				If RadioWPla4R3Zus7.Checked Then
					TVerArt(21) = 1
					HRueckAuft3 = 21
				End If
			End If
		Catch ex As Exception
			' The message appends Err.Erl as the error line. All open files are then closed and
			' End stops the whole application.
			HSubFehlerText1 = "Fehler in Routine SubWPla4PruefRueck3 !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
	
	'Prüfroutinen der Rückmeldungen ab 3.Rückmeldung
	Private Sub SubWPla4PruefRueck4()
104:
		Try
			' Follows the same steps as the third check, using the fourth amount box, the
			' RadioWPla4R4 options, HWPla4RueckSu4 and HRueckAuft4, with the same index mapping.
			HFehlKz = True
			If IsNumeric(TxtWPla4R4Betr.Text) = True AndAlso FunDecOk(TxtWPla4R4Betr.Text) Then
				HNumD = CDec(TxtWPla4R4Betr.Text)
				TxtWPla4R4Betr.Text = FunNumDru72(HNumD)
				HWPla4RueckSu4 = HNumD
			Else
				HFehlKz = False
				MsgBox(LblWPla4R4Name.Text & " prüfen !", MsgBoxStyle.Information, HProgBez)
				Exit Sub
			End If
			' Zero clears HRueckAuft4; a negative value leaves it and H3FormAbr unchanged.
			If HWPla4RueckSu4 = 0 Then
				HRueckAuft4 = 0
			End If
			If HWPla4RueckSu4 > 0 Then
				H3FormAbr = "E "
				If RadioWPla4R4GA1.Checked Then
					TVerArt(10) = 1
					HRueckAuft4 = 10
				End If
				If RadioWPla4R4GA2.Checked Then
					TVerArt(11) = 1
					HRueckAuft4 = 11
				End If
				If RadioWPla4R4GA3.Checked Then
					TVerArt(12) = 1
					HRueckAuft4 = 12
				End If
				If RadioWPla4R4GA4.Checked Then
					TVerArt(13) = 1
					HRueckAuft4 = 13
				End If
				If RadioWPla4R4GA5.Checked Then
					TVerArt(14) = 1
					HRueckAuft4 = 14
				End If
				If RadioWPla4R4EhtAnz.Checked Then
					TVerArt(1) = 1
					HRueckAuft4 = 1
				End If
				If RadioWPla4R4QM.Checked Then
					TVerArt(3) = 1
					HRueckAuft4 = 3
				End If
				If RadioWPla4R4GarAnz.Checked Then
					TVerArt(2) = 1
					HRueckAuft4 = 2
				End If
				If RadioWPla4R4StpAnz.Checked Then
					TVerArt(28) = 1
					HRueckAuft4 = 28
				End If
				If RadioWPla4R4Zus1.Checked Then
					TVerArt(15) = 1
					HRueckAuft4 = 15
				End If
				If RadioWPla4R4Zus2.Checked Then
					TVerArt(16) = 1
					HRueckAuft4 = 16
				End If
				If RadioWPla4R4Zus3.Checked Then
					TVerArt(17) = 1
					HRueckAuft4 = 17
				End If
				If RadioWPla4R4Zus4.Checked Then
					TVerArt(18) = 1
					HRueckAuft4 = 18
				End If
				If RadioWPla4R4Zus5.Checked Then
					TVerArt(19) = 1
					HRueckAuft4 = 19
				End If
				If RadioWPla4R4Zus6.Checked Then
					TVerArt(20) = 1
					HRueckAuft4 = 20
				End If
				If RadioWPla4R4Zus7.Checked Then
					TVerArt(21) = 1
					HRueckAuft4 = 21
				End If
			End If
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in Routine SubWPla4PruefRueck4 !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
	
	
	Private Sub ButtonWPla4Vor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonWPla4Vor.Click
112:
		Try
			' HText1 is the suffix appended to every comparison failure message below.
			HText1 = "," & vbCrLf & "jedoch fehlt die Angabe im Haus !"
			' ReDim without Preserve recreates TVerArt with every entry 0, so flags from an
			' earlier click are dropped. From here on the flags accumulate over all four checks,
			' and each comparison rechecks every kind flagged so far.
			ReDim TVerArt(KVerMax)
			' H3FormAbr starts as two spaces and becomes "E " once a check routine finds a
			' positive amount.
			H3FormAbr = Space(2)
			'Prüfroutinen aufrufen
			SubWPla4PruefRueck1()
			' Each step stops silently if its check failed, because the check has already shown
			' its own message. Otherwise it runs the comparison and stops with a critical message
			' if an object is missing.
			If HFehlKz = True Then
				'Tabelle vergleichen und ausgeben
				SubWPla4TVerArtVergleich()
				If HFehlKz = False Then
					' HFehlText holds the text of the last failing kind in the comparison order.
					MsgBox(Trim(HFehlText) & HText1, MsgBoxStyle.Critical, HProgBez)
					Exit Sub
				End If
			Else
				Exit Sub
			End If
			'Prüfroutinen aufrufen
			SubWPla4PruefRueck2()
			' Step 2 exits early instead of using an Else, but it behaves the same way.
			If HFehlKz = False Then Exit Sub
			'Tabelle vergleichen und ausgeben
			SubWPla4TVerArtVergleich()
			If HFehlKz = False Then
				MsgBox(Trim(HFehlText) & HText1, MsgBoxStyle.Critical, HProgBez)
				Exit Sub
			End If
			'Prüfroutinen aufrufen
			SubWPla4PruefRueck3()
			If HFehlKz = True Then
				'Tabelle vergleichen und ausgeben
				SubWPla4TVerArtVergleich()
				If HFehlKz = False Then
					MsgBox(Trim(HFehlText) & HText1, MsgBoxStyle.Critical, HProgBez)
					Exit Sub
				End If
			Else
				Exit Sub
			End If
			'Prüfroutinen aufrufen
			SubWPla4PruefRueck4()
			If HFehlKz = True Then
				'Tabelle vergleichen und ausgeben
				SubWPla4TVerArtVergleich()
				If HFehlKz = False Then
					MsgBox(Trim(HFehlText) & HText1, MsgBoxStyle.Critical, HProgBez)
					Exit Sub
				End If
			Else
				Exit Sub
			End If
			' The table is released, files are closed and the next form is shown only when all
			' four steps pass.
			Erase TVerArt
			FileClose()
			Me.Close()
			H5PWPla5.Show()
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in Routine ButtonWPla4VorClick !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
	
	Private Sub SubWPla4TVerArtVergleich()
112:
		Try
			' HFehlKz starts True. Each flagged kind whose HObj counterpart is 0 sets it False and
			' overwrites HFehlText, so the reported text is the last failing kind in the order 10
			' to 14, 3, 15 to 21. Example: TVerArt(11) = 1 with HObjGA2 = 0 gives HFehlText =
			' TVerText(11).
			HFehlKz = True
			'1
			If TVerArt(10) = 1 And HObjGA1 = 0 Then
				HFehlText = TVerText(10)
				HFehlKz = False
			End If
			'2
			If TVerArt(11) = 1 And HObjGA2 = 0 Then
				HFehlText = TVerText(11)
				HFehlKz = False
			End If
			'3
			If TVerArt(12) = 1 And HObjGA3 = 0 Then
				HFehlText = TVerText(12)
				HFehlKz = False
			End If
			'4
			If TVerArt(13) = 1 And HObjGA4 = 0 Then
				HFehlText = TVerText(13)
				HFehlKz = False
			End If
			'5
			If TVerArt(14) = 1 And HObjGA5 = 0 Then
				HFehlText = TVerText(14)
				HFehlKz = False
			End If
			'QM
			If TVerArt(3) = 1 And HObjQM = 0 Then
				HFehlText = TVerText(3)
				HFehlKz = False
			End If
			'Zus1
			If TVerArt(15) = 1 And HObjZus1 = 0 Then
				HFehlText = TVerText(15)
				HFehlKz = False
			End If
			'Zus2
			If TVerArt(16) = 1 And HObjZus2 = 0 Then
				HFehlText = TVerText(16)
				HFehlKz = False
			End If
			'Zus3
			If TVerArt(17) = 1 And HObjZus3 = 0 Then
				HFehlText = TVerText(17)
				HFehlKz = False
			End If
			'Zus4
			If TVerArt(18) = 1 And HObjZus4 = 0 Then
				HFehlText = TVerText(18)
				HFehlKz = False
			End If
			'Zus5
			If TVerArt(19) = 1 And HObjZus5 = 0 Then
				HFehlText = TVerText(19)
				HFehlKz = False
			End If
			'Zus6
			If TVerArt(20) = 1 And HObjZus6 = 0 Then
				HFehlText = TVerText(20)
				HFehlKz = False
			End If
			'Zus7
			If TVerArt(21) = 1 And HObjZus7 = 0 Then
				HFehlText = TVerText(21)
				HFehlKz = False
			End If
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in Routine SubWPla4TVerArtVergleich !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
	
	
	Private Sub ButtonWPla4Zurueck_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonWPla4Zurueck.Click
50:
		Try
			' Going back closes all open files and this form, then shows H5PWPla1 without running
			' any checks.
			FileClose()
			Me.Close()
			H5PWPla1.Show()
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in Routine ButtonWPla4Zurueck !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
	
	
	Private Sub H5PWPla4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
112:
		Try
			Select Case Asc(eventArgs.KeyChar)
				Case 27
				' Enter is swallowed and replaced by a Tab keystroke, so it moves focus to the
				' next control instead of reaching the focused one. Escape (27) is matched but
				' does nothing.
				Case 13
					eventArgs.KeyChar = Chr(0)
					eventArgs.Handled = True
					Windows.Forms.SendKeys.Send("{TAB}")
			End Select
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
End Class
