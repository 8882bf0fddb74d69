' Checks the return entries on this form before moving on. The forward button clears the TVerArt
' flag array and runs four entry checks in order, each followed by SubAbr2TVerArtVergleich. Each
' check parses and reformats its amount box, then marks one TVerArt index and stores it in its
' HRueckAuft field. The comparison reports any flagged index whose matching HObj field is zero
' through HFehlKz and HFehlText. The first failure stops navigation with a message; if all checks
' pass, the form closes and H5PAbr4 opens.
Option Strict Off
Option Explicit On
Partial Friend Class H5PAbr2
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Handles the fourth return entry with the same steps as SubAbr2PruefRueck1, writing
	''' HAbr2RueckSu4 and HRueckAuft4.
	''' </summary>
	Private Sub SubAbr2PruefRueck4()

        '---Werte-Pruefen----
10:
		Try

			If IsNumeric(TxtAbr2R4Betr.Text) AndAlso FunDecOk(TxtAbr2R4Betr.Text) Then

				' An entry that passes IsNumeric but lies outside the Decimal range fails FunDecOk
				' and is treated like a non-numeric one.
				HNumD = CDec(TxtAbr2R4Betr.Text)
				TxtAbr2R4Betr.Text = FunNumDru72(HNumD)
				HAbr2RueckSu4 = HNumD
			Else
				' Invalid input leaves TVerArt, HRueckAuft4 and the previous HAbr2RueckSu4
				' unchanged, so the following comparison finds nothing new and the entry passes.
				Exit Sub
			End If

			' A positive amount takes its index from the checked radio button. For example, 12.5
			' with RadioAbr2R4QM checked sets TVerArt(3) to 1 and HRueckAuft4 to 3. The Ifs are
			' independent, so if several were checked the last one in this order would win. If
			' none is checked, HRueckAuft4 keeps its old value.
			If HAbr2RueckSu4 > 0 Then
				If RadioAbr2R4GA1.Checked = True Then
					TVerArt(10) = 1
					HRueckAuft4 = 10
				End If

				If RadioAbr2R4GA2.Checked = True Then
					TVerArt(11) = 1
					HRueckAuft4 = 11
				End If

				If RadioAbr2R4GA3.Checked = True Then
					TVerArt(12) = 1
					HRueckAuft4 = 12
				End If

				If RadioAbr2R4GA4.Checked = True Then
					TVerArt(13) = 1
					HRueckAuft4 = 13
				End If

				If RadioAbr2R4GA5.Checked = True Then
					TVerArt(14) = 1
					HRueckAuft4 = 14
				End If

				If RadioAbr2R4EhtAnz.Checked = True Then
					TVerArt(1) = 1
					HRueckAuft4 = 1
				End If

				If RadioAbr2R4QM.Checked = True Then
					TVerArt(3) = 1
					HRueckAuft4 = 3
				End If

				If RadioAbr2R4GarAnz.Checked = True Then
					TVerArt(2) = 1
					HRueckAuft4 = 2
				End If

				If RadioAbr2R4StpAnz.Checked = True Then
					TVerArt(28) = 1
					HRueckAuft4 = 28
				End If

				If RadioAbr2R4Zus1.Checked = True Then
					TVerArt(15) = 1
					HRueckAuft4 = 15
				End If

				If RadioAbr2R4Zus2.Checked = True Then
					TVerArt(16) = 1
					HRueckAuft4 = 16
				End If

				If RadioAbr2R4Zus3.Checked = True Then
					TVerArt(17) = 1
					HRueckAuft4 = 17
				End If

				If RadioAbr2R4Zus4.Checked = True Then
					TVerArt(18) = 1
					HRueckAuft4 = 18
				End If

				If RadioAbr2R4Zus5.Checked = True Then
					TVerArt(19) = 1
					HRueckAuft4 = 19
				End If

				If RadioAbr2R4Zus6.Checked = True Then
					TVerArt(20) = 1
					HRueckAuft4 = 20
				End If

				If RadioAbr2R4Zus7.Checked = True Then
					TVerArt(21) = 1
					HRueckAuft4 = 21
				End If

			Else
				' Zero or a negative amount falls back to index 10, the same as RadioAbr2R4GA1, so
				' the comparison still requires HObjGA1 to be non-zero.
				TVerArt(10) = 1
				HRueckAuft4 = 10
			End If

		Catch ex As Exception
			' Erl reports the nearest preceding line label, 10 in this routine. FileClose without
			' arguments closes every file opened with FileOpen, and End then stops the whole
			' application.
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr2PruefRueck4 !" & vbCrLf & "Fehlerzeile = " & CStr(Erl)
			Call SubFehlermeldung()
			FileClose()
			End
		End Try

	End Sub


	''' <summary>
	''' Validates the first return entry. A numeric amount inside the Decimal range is written back
	''' in the FunNumDru72 format and stored in HAbr2RueckSu1, then the TVerArt index for the entry
	''' is chosen.
	''' </summary>
	Private Sub SubAbr2PruefRueck1()

        '---Werte-Pruefen----
10:
		Try

			If IsNumeric(TxtAbr2R1Betr.Text) AndAlso FunDecOk(TxtAbr2R1Betr.Text) Then

				HNumD = CDec(TxtAbr2R1Betr.Text)
				TxtAbr2R1Betr.Text = FunNumDru72(HNumD)
				HAbr2RueckSu1 = HNumD
			Else
				Exit Sub
			End If

			' Index mapping: GA1 to GA5 give 10 to 14, EhtAnz 1, GarAnz 2, QM 3, StpAnz 28, and
			' Zus1 to Zus7 give 15 to 21.
			If HAbr2RueckSu1 > 0 Then
				If RadioAbr2R1GA1.Checked = True Then
					TVerArt(10) = 1
					HRueckAuft1 = 10
				End If

				If RadioAbr2R1GA2.Checked = True Then
					TVerArt(11) = 1
					HRueckAuft1 = 11
				End If

				If RadioAbr2R1GA3.Checked = True Then
					TVerArt(12) = 1
					HRueckAuft1 = 12
				End If

				If RadioAbr2R1GA4.Checked = True Then
					TVerArt(13) = 1
					HRueckAuft1 = 13
				End If

				If RadioAbr2R1GA5.Checked = True Then
					TVerArt(14) = 1
					HRueckAuft1 = 14
				End If

				If RadioAbr2R1EhtAnz.Checked = True Then
					TVerArt(1) = 1
					HRueckAuft1 = 1
				End If

				If RadioAbr2R1QM.Checked = True Then
					TVerArt(3) = 1
					HRueckAuft1 = 3
				End If

				If RadioAbr2R1GarAnz.Checked = True Then
					TVerArt(2) = 1
					HRueckAuft1 = 2
				End If

				If RadioAbr2R1StpAnz.Checked = True Then
					TVerArt(28) = 1
					HRueckAuft1 = 28
				End If

				If RadioAbr2R1Zus1.Checked = True Then
					TVerArt(15) = 1
					HRueckAuft1 = 15
				End If

				If RadioAbr2R1Zus2.Checked = True Then
					TVerArt(16) = 1
					HRueckAuft1 = 16
				End If

				If RadioAbr2R1Zus3.Checked = True Then
					TVerArt(17) = 1
					HRueckAuft1 = 17
				End If

				If RadioAbr2R1Zus4.Checked = True Then
					TVerArt(18) = 1
					HRueckAuft1 = 18
				End If

				If RadioAbr2R1Zus5.Checked = True Then
					TVerArt(19) = 1
					HRueckAuft1 = 19
				End If

				If RadioAbr2R1Zus6.Checked = True Then
					TVerArt(20) = 1
					HRueckAuft1 = 20
				End If

				If RadioAbr2R1Zus7.Checked = True Then
					TVerArt(21) = 1
					HRueckAuft1 = 21
				End If
			Else
				' A non-positive amount still flags index 10.
				TVerArt(10) = 1
				HRueckAuft1 = 10
			End If

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr2PruefRueck1 ! " & vbCrLf & "Fehlerzeile = " & CStr(Erl)
			Call SubFehlermeldung()
			FileClose()
			End
		End Try

	End Sub

	Private Sub ButtonAbr2Vor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonAbr2Vor.Click
10:
		Try

			HText1 = "," & vbCrLf & "jedoch fehlt die Angabe im Haus !"

			' ReDim without Preserve yields a new, zeroed array with indexes 0 to KVerMax; the
			' loop then zeroes indexes 1 to KVerMax again. This reset happens only here, so flags
			' from earlier checks stay set while the later ones run.
			ReDim TVerArt(KVerMax)

			For Z1 = 1 To KVerMax
				TVerArt(Z1) = 0
			Next Z1
			SubAbr2PruefRueck1()
			' The comparison runs after every check because the flags accumulate. A failure shows
			' the TVerText entry for the failing index plus HText1, and stops before the later
			' entries are checked.
			SubAbr2TVerArtVergleich()
			If HFehlKz = False Then
				MsgBox(Trim(HFehlText) & HText1, MsgBoxStyle.Critical, HProgBez)
				Exit Sub
			End If

			SubAbr2PruefRueck2()
			SubAbr2TVerArtVergleich()
			If HFehlKz = False Then
				MsgBox(Trim(HFehlText) & HText1, MsgBoxStyle.Critical, HProgBez)
				Exit Sub
			End If

			SubAbr2PruefRueck3()
			SubAbr2TVerArtVergleich()
			If HFehlKz = False Then
				MsgBox(Trim(HFehlText) & HText1, MsgBoxStyle.Critical, HProgBez)
				Exit Sub
			End If

			SubAbr2PruefRueck4()
			SubAbr2TVerArtVergleich()
			If HFehlKz = False Then
				MsgBox(Trim(HFehlText) & HText1, MsgBoxStyle.Critical, HProgBez)
				Exit Sub
			End If

			' Reached only when all four comparisons pass.
			FileClose()
			Me.Close()
			H5PAbr4.Show()

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonAbr2Vor !" & vbCrLf & "Fehlerzeile = " & CStr(Erl)
			Call SubFehlermeldung()
			FileClose()
			End
		End Try

	End Sub

	''' <summary>
	''' Sets HFehlKz to False and HFehlText to the TVerText entry for any flagged index whose
	''' matching HObj field is zero. With several mismatches, the last one in this order (10 to 14,
	''' 1, 3, 2, 28, 15 to 21) ends up in HFehlText. Unflagged indexes are never compared.
	''' </summary>
	Private Sub SubAbr2TVerArtVergleich()

        'durchlaufen der TVerArtFelder 
        'im Hausobjekt

        HFehlKz = True

        If TVerArt(10) = 1 And HObjGA1 = 0 Then 
            HFehlText = TVerText(10)
            HFehlKz = False
        End If
        If TVerArt(11) = 1 And HObjGA2 = 0 Then 
            HFehlText = TVerText(11)
            HFehlKz = False
        End If
        If TVerArt(12) = 1 And HObjGA3 = 0 Then 
            HFehlText = TVerText(12)
            HFehlKz = False
        End If
        If TVerArt(13) = 1 And HObjGA4 = 0 Then 
            HFehlText = TVerText(13)
            HFehlKz = False
        End If
        If TVerArt(14) = 1 And HObjGA5 = 0 Then 
            HFehlText = TVerText(14)
            HFehlKz = False
        End If
        If TVerArt(1) = 1 And HObjEhtAnz = 0 Then 
            HFehlText = TVerText(1)
            HFehlKz = False
        End If
        If TVerArt(3) = 1 And HObjQM = 0 Then 
            HFehlText = TVerText(3)
            HFehlKz = False
        End If
        If TVerArt(2) = 1 And HObjGarAnz = 0 Then 
            HFehlText = TVerText(2)
            HFehlKz = False
        End If
        If TVerArt(28) = 1 And HObjStpAnz = 0 Then 
            HFehlText = TVerText(28)
            HFehlKz = False
        End If
        If TVerArt(15) = 1 And HObjZus1 = 0 Then 
            HFehlText = TVerText(15)
            HFehlKz = False
        End If
        If TVerArt(16) = 1 And HObjZus2 = 0 Then 
            HFehlText = TVerText(16)
            HFehlKz = False
        End If
        If TVerArt(17) = 1 And HObjZus3 = 0 Then 
            HFehlText = TVerText(17)
            HFehlKz = False
        End If
        If TVerArt(18) = 1 And HObjZus4 = 0 Then 
            HFehlText = TVerText(18)
            HFehlKz = False
        End If
        If TVerArt(19) = 1 And HObjZus5 = 0 Then 
            HFehlText = TVerText(19)
            HFehlKz = False
        End If
        If TVerArt(20) = 1 And HObjZus6 = 0 Then 
            HFehlText = TVerText(20)
            HFehlKz = False
        End If
        If TVerArt(21) = 1 And HObjZus7 = 0 Then 
            HFehlText = TVerText(21)
            HFehlKz = False
        End If
    End Sub

	''' <summary>
	''' Returns to H5PAbr1 without validating any entry, after closing open files.
	''' </summary>
	Private Sub ButtonAbr2Zurueck_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonAbr2Zurueck.Click
10:
		Try

			FileClose()

			Me.Close()
			H5PAbr1.Show()

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonAbr2Zurueck !" & vbCrLf & "Fehlerzeile = " & CStr(Erl)
			Call SubFehlermeldung()
			FileClose()
			End
		End Try

	End Sub

	''' <summary>
	''' Esc (27) is caught but does nothing. Enter (13) is swallowed by setting KeyChar to Chr(0)
	''' and marking the event handled.
	''' </summary>
	Private Sub H5PAbr2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
111:
		Try

			Select Case Asc(eventArgs.KeyChar)

				' Abbruch = 27

				Case 27

				'Enter-Taste

				Case 13

					eventArgs.KeyChar = Chr(0)
					eventArgs.Handled = True

					' The sent Tab keystroke moves focus to the next control in tab order, so
					' Enter steps through the fields.
					System.Windows.Forms.SendKeys.Send("{TAB}")

			End Select

		Catch ex As Exception
			' Here Erl reports label 111, the only label in this routine.
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & CStr(Erl)
			Call SubFehlermeldung()
			FileClose()
			End
		End Try

	End Sub
End Class
