' Moves the six bank-account entries of this form's first tab between shared fields of H5PKonst
' and the tab's controls. SubObj1Tab1Fuellen copies name, IBAN, BIC and account holder into text
' boxes, formats the opening balance through H5PALLG2.FunNumDru72, and sets each preferred-bank
' check box from its flag. SubObj1Tab1Pruefen goes the other way: it writes the controls back into
' H5PKonst bank by bank and checks each opening balance and each preferred bank's IBAN. It then
' requires exactly one preferred bank and reports the outcome in H5PKonst.HFehlKz. Any unexpected
' exception in either method shows a message through H5PALLG2.SubFehlermeldung and ends the
' program.
Partial Friend Class H5PObj1
    Inherits System.Windows.Forms.Form

    Private Sub SubObj1Tab1Fuellen()
        ' Always True, so comparing a flag with it is the same as testing the flag itself.
        Dim MConBevJN As Boolean = True
12:
        ' The numeric labels inside this Try are what Err.Erl reports as the error position in the
        ' Catch message. The blocks below repeat one pattern for banks 1 to 6.
        Try
            '-------------------      Bank 1 ------------------------------------------------------
            TxtObj1Tab1BkBez1.Text = Trim(H5PKonst.HObjBkBez1)
            TxtObj1Tab1BkIBAN1.Text = Trim(H5PKonst.HObjBkIBAN1)
            TxtObj1Tab1BkKtoInh1.Text = Trim(H5PKonst.HObjBkKtoInh1)
            ' The balance is first staged in the shared H5PKonst.HNumD and then passed on, so
            ' HNumD keeps the value of the last bank filled (bank 6) after this method returns.
            H5PKonst.HNumD = H5PKonst.HObjBkAnf1
            TxtObj1Tab1BkAnf1.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
            ' A True flag ticks the box and anything else clears it. Banks 2 and 5 use a Select
            ' Case instead, whose False and True cases together cover every Boolean value, so the
            ' result is the same.
            If H5PKonst.HObjBevBank1JN = MConBevJN Then
                CheckObj1Tab1BevBk1.Checked = True
            Else
                CheckObj1Tab1BevBk1.Checked = False
            End If
            TxtObj1Tab1BkBIC1.Text = Trim(H5PKonst.HObjBkBIC1)

            '-------------------      Bank 2 ------------------------------------------------------
            TxtObj1Tab1BkBez2.Text = Trim(H5PKonst.HObjBkBez2)
            TxtObj1Tab1BkIBAN2.Text = Trim(H5PKonst.HObjBkIBAN2)
            TxtObj1Tab1BkKtoInh2.Text = Trim(H5PKonst.HObjBkKtoInh2)
            H5PKonst.HNumD = H5PKonst.HObjBkAnf2
            TxtObj1Tab1BkAnf2.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
            Select Case H5PKonst.HObjBevBank2JN
                Case False
                    CheckObj1Tab1BevBk2.Checked = False
                Case MConBevJN
                    CheckObj1Tab1BevBk2.Checked = True
            End Select
            TxtObj1Tab1BkBIC2.Text = Trim(H5PKonst.HObjBkBIC2)

            '-------------------      Bank 3 ------------------------------------------------------
            TxtObj1Tab1BkBez3.Text = Trim(H5PKonst.HObjBkBez3)
            TxtObj1Tab1BkIBAN3.Text = Trim(H5PKonst.HObjBkIBAN3)
            TxtObj1Tab1BkKtoInh3.Text = Trim(H5PKonst.HObjBkKtoInh3)
            H5PKonst.HNumD = H5PKonst.HObjBkAnf3
            TxtObj1Tab1BkAnf3.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
            If H5PKonst.HObjBevBank3JN = MConBevJN Then
                CheckObj1Tab1BevBk3.Checked = True
            Else
                CheckObj1Tab1BevBk3.Checked = False
            End If
            TxtObj1Tab1BkBIC3.Text = Trim(H5PKonst.HObjBkBIC3)

            '-------------------      Bank 4 ------------------------------------------------------
            TxtObj1Tab1BkBez4.Text = Trim(H5PKonst.HObjBkBez4)
            TxtObj1Tab1BkIBAN4.Text = Trim(H5PKonst.HObjBkIBAN4)
            TxtObj1Tab1BkKtoInh4.Text = Trim(H5PKonst.HObjBkKtoInh4)
            H5PKonst.HNumD = H5PKonst.HObjBkAnf4
            TxtObj1Tab1BkAnf4.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
            If H5PKonst.HObjBevBank4JN = MConBevJN Then
                CheckObj1Tab1BevBk4.Checked = True
            Else
                CheckObj1Tab1BevBk4.Checked = False
            End If
            TxtObj1Tab1BkIBAN4.Text = Trim(H5PKonst.HObjBkIBAN4)
            TxtObj1Tab1BkBIC4.Text = Trim(H5PKonst.HObjBkBIC4)

            '-------------------      Bank 5 ------------------------------------------------------
            TxtObj1Tab1BkBez5.Text = Trim(H5PKonst.HObjBkBez5)
            TxtObj1Tab1BkIBAN5.Text = Trim(H5PKonst.HObjBkIBAN5)
            TxtObj1Tab1BkKtoInh5.Text = Trim(H5PKonst.HObjBkKtoInh5)
            H5PKonst.HNumD = H5PKonst.HObjBkAnf5
            TxtObj1Tab1BkAnf5.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
            Select Case H5PKonst.HObjBevBank5JN
                Case False
                    CheckObj1Tab1BevBk5.Checked = False
                Case MConBevJN
                    CheckObj1Tab1BevBk5.Checked = True
            End Select
            TxtObj1Tab1BkBIC5.Text = Trim(H5PKonst.HObjBkBIC5)

            '-------------------      Bank 6 ------------------------------------------------------
            TxtObj1Tab1BkBez6.Text = Trim(H5PKonst.HObjBkBez6)
            TxtObj1Tab1BkIBAN6.Text = Trim(H5PKonst.HObjBkIBAN6)
            TxtObj1Tab1BkKtoInh6.Text = Trim(H5PKonst.HObjBkKtoInh6)
            H5PKonst.HNumD = H5PKonst.HObjBkAnf6
            TxtObj1Tab1BkAnf6.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
            If H5PKonst.HObjBevBank6JN = MConBevJN Then
                CheckObj1Tab1BevBk6.Checked = True
            Else
                CheckObj1Tab1BevBk6.Checked = False
            End If
            TxtObj1Tab1BkBIC6.Text = Trim(H5PKonst.HObjBkBIC6)

        Catch ex As Exception
            ' Err.Erl gives the last numeric label reached before the exception, which helps show
            ' which bank block failed.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubObj1Tab1Fuellen !" & vbCrLf _
                                     & "Fehlerzeile = " & CStr(Err.Erl)
            Call H5PALLG2.SubFehlermeldung()
            ' FileClose with no arguments closes every file opened through the VB FileOpen
            ' functions before End stops the whole application. Nothing after a failure here
            ' returns to the caller.
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Copies the tab's controls into H5PKonst and validates them, stopping at the first problem
    ''' with a message box. Fields are written bank by bank, so on an early exit the banks before
    ''' the failing one are already updated in H5PKonst and the rest keep their old values.
    ''' </summary>
    Private Sub SubObj1Tab1Pruefen()
        Try
            ' The result flag starts as success and every failing check sets it to False before
            ' leaving. Callers read H5PKonst.HFehlKz instead of a return value.
            H5PKonst.HFehlKz = True

            ' One shared message serves all six banks, so it does not say which bank's IBAN is
            ' missing.
            Dim ZIBANText As String = "IBAN für die bevorzugte Bank fehlt !"
            ' Counts the ticked preferred-bank boxes. It is reset here so that repeated calls
            ' never add to an earlier count.
            ZObj1BevBank = 0
            '------------------------------------------------------------------------
            '-----------------------       Bank 1 -----------------------------
610:
            ' Unlike the other banks, the name and IBAN text are stored untrimmed here. For all
            ' banks, IBAN and BIC are stored exactly as typed.
            H5PKonst.HObjBkBez1 = TxtObj1Tab1BkBez1.Text
            H5PKonst.HObjBkIBAN1 = TxtObj1Tab1BkIBAN1.Text
            H5PKonst.HObjBkBIC1 = TxtObj1Tab1BkBIC1.Text
            H5PKonst.HObjBkKtoInh1 = Trim(TxtObj1Tab1BkKtoInh1.Text)
            ' AndAlso makes sure FunDecOk runs only on text that IsNumeric accepts, and CDec runs
            ' only when both checks pass. Empty or non-numeric text reaches the Else branch with
            ' its message, so the stored balance is left unchanged.
            If IsNumeric(TxtObj1Tab1BkAnf1.Text) = True AndAlso FunDecOk(TxtObj1Tab1BkAnf1.Text) Then
                H5PKonst.HObjBkAnf1 = CDec(TxtObj1Tab1BkAnf1.Text)
            Else
                MsgBox("Kontoanfangsstand Bank 1 ist falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                H5PKonst.HFehlKz = False
                Exit Sub
            End If
            If CheckObj1Tab1BevBk1.Checked = True Then
                H5PKonst.HObjBevBank1JN = True
                ' ZObj1BevBank + 1 widens to Integer, and CShort narrows the sum back to the
                ' counter's type.
                ZObj1BevBank = CShort(ZObj1BevBank + 1)
            Else
                H5PKonst.HObjBevBank1JN = False
            End If
            ' The IBAN is only required for the bank marked as preferred, and it is checked inside
            ' that bank's own block. If banks 2 and 4 are both ticked and bank 2 has no IBAN, the
            ' missing-IBAN message appears before the count check is ever reached.
            If H5PKonst.HObjBevBank1JN Then
                H5PKonst.HZwAlphaFeld = H5PKonst.HObjBkIBAN1
                ' The IBAN goes through the shared H5PKonst.HZwAlphaFeld to FunAlphaFeldPruefen,
                ' whose result is converted with CBool. False leads to the message and a failed
                ' check.
                If Not CBool(H5PALLG2.FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld)) Then
                    MsgBox(ZIBANText, MsgBoxStyle.Question, H5PKonst.HProgBez)
                    H5PKonst.HFehlKz = False
                    Exit Sub
                End If
            End If
            '------------------------------------------------------------------------
            '-----------------------       Bank 2 -----------------------------
620:
            ' Same sequence as bank 1: store the fields, validate the balance, count the preferred
            ' box, then check the IBAN if it is preferred.
            H5PKonst.HObjBkBez2 = Trim(TxtObj1Tab1BkBez2.Text)
            H5PKonst.HObjBkIBAN2 = TxtObj1Tab1BkIBAN2.Text
            H5PKonst.HObjBkBIC2 = TxtObj1Tab1BkBIC2.Text
            H5PKonst.HObjBkKtoInh2 = Trim(TxtObj1Tab1BkKtoInh2.Text)
            If IsNumeric(TxtObj1Tab1BkAnf2.Text) = True AndAlso FunDecOk(TxtObj1Tab1BkAnf2.Text) Then
                H5PKonst.HObjBkAnf2 = CDec(TxtObj1Tab1BkAnf2.Text)
            Else
                MsgBox("Kontoanfangsstand Bank 2 ist falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                H5PKonst.HFehlKz = False
                Exit Sub
            End If
            If CheckObj1Tab1BevBk2.Checked = True Then
                H5PKonst.HObjBevBank2JN = True
                ZObj1BevBank = CShort(ZObj1BevBank + 1)
            Else
                H5PKonst.HObjBevBank2JN = False
            End If
            If H5PKonst.HObjBevBank2JN Then
                H5PKonst.HZwAlphaFeld = H5PKonst.HObjBkIBAN2
                If Not CBool(H5PALLG2.FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld)) Then
                    MsgBox(ZIBANText, MsgBoxStyle.Question, H5PKonst.HProgBez)
                    H5PKonst.HFehlKz = False
                    Exit Sub
                End If
            End If
            '------------------------------------------------------------------------
            '-----------------------       Bank 3 -----------------------------
630:
            H5PKonst.HObjBkBez3 = Trim(TxtObj1Tab1BkBez3.Text)
            H5PKonst.HObjBkIBAN3 = TxtObj1Tab1BkIBAN3.Text
            H5PKonst.HObjBkBIC3 = TxtObj1Tab1BkBIC3.Text
            H5PKonst.HObjBkKtoInh3 = Trim(TxtObj1Tab1BkKtoInh3.Text)
            If IsNumeric(TxtObj1Tab1BkAnf3.Text) = True AndAlso FunDecOk(TxtObj1Tab1BkAnf3.Text) Then
                H5PKonst.HObjBkAnf3 = CDec(TxtObj1Tab1BkAnf3.Text)
            Else
                MsgBox("Kontoanfangsstand Bank 3 ist falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                H5PKonst.HFehlKz = False
                Exit Sub
            End If
            If CheckObj1Tab1BevBk3.Checked = True Then
                H5PKonst.HObjBevBank3JN = True
                ZObj1BevBank = CShort(ZObj1BevBank + 1)
            Else
                H5PKonst.HObjBevBank3JN = False
            End If
            If H5PKonst.HObjBevBank3JN Then
                H5PKonst.HZwAlphaFeld = H5PKonst.HObjBkIBAN3
                If Not CBool(H5PALLG2.FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld)) Then
                    MsgBox(ZIBANText, MsgBoxStyle.Question, H5PKonst.HProgBez)
                    H5PKonst.HFehlKz = False
                    Exit Sub
                End If
            End If
            '------------------------------------------------------------------------
            '-----------------------       Bank 4 -----------------------------
640:
            H5PKonst.HObjBkBez4 = Trim(TxtObj1Tab1BkBez4.Text)
            H5PKonst.HObjBkIBAN4 = TxtObj1Tab1BkIBAN4.Text
            H5PKonst.HObjBkBIC4 = TxtObj1Tab1BkBIC4.Text
            H5PKonst.HObjBkKtoInh4 = Trim(TxtObj1Tab1BkKtoInh4.Text)
647:
            ' A balance rejected by IsNumeric or FunDecOk stops validation here, so banks 5 and 6
            ' are neither stored nor checked in that run.
            If IsNumeric(TxtObj1Tab1BkAnf4.Text) = True AndAlso FunDecOk(TxtObj1Tab1BkAnf4.Text) Then
                H5PKonst.HObjBkAnf4 = CDec(TxtObj1Tab1BkAnf4.Text)
            Else
                MsgBox("Kontoanfangsstand Bank 4 ist falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                H5PKonst.HFehlKz = False
                Exit Sub
            End If
            If CheckObj1Tab1BevBk4.Checked = True Then
                H5PKonst.HObjBevBank4JN = True
                ZObj1BevBank = CShort(ZObj1BevBank + 1)
            Else
                H5PKonst.HObjBevBank4JN = False
            End If
            If H5PKonst.HObjBevBank4JN Then
                H5PKonst.HZwAlphaFeld = H5PKonst.HObjBkIBAN4
                If Not CBool(H5PALLG2.FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld)) Then
                    MsgBox(ZIBANText, MsgBoxStyle.Question, H5PKonst.HProgBez)
                    H5PKonst.HFehlKz = False
                    Exit Sub
                End If
            End If
            '------------------------------------------------------------------------
            '-----------------------       Bank 5 -----------------------------
650:
            H5PKonst.HObjBkBez5 = Trim(TxtObj1Tab1BkBez5.Text)
            H5PKonst.HObjBkIBAN5 = TxtObj1Tab1BkIBAN5.Text
            H5PKonst.HObjBkBIC5 = TxtObj1Tab1BkBIC5.Text
            H5PKonst.HObjBkKtoInh5 = Trim(TxtObj1Tab1BkKtoInh5.Text)
            If IsNumeric(TxtObj1Tab1BkAnf5.Text) = True AndAlso FunDecOk(TxtObj1Tab1BkAnf5.Text) Then
                H5PKonst.HObjBkAnf5 = CDec(TxtObj1Tab1BkAnf5.Text)
            Else
                MsgBox("Kontoanfangsstand Bank 5 ist falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                H5PKonst.HFehlKz = False
                Exit Sub
            End If
            If CheckObj1Tab1BevBk5.Checked = True Then
                H5PKonst.HObjBevBank5JN = True
                ZObj1BevBank = CShort(ZObj1BevBank + 1)
            Else
                H5PKonst.HObjBevBank5JN = False
            End If
            If H5PKonst.HObjBevBank5JN Then
                H5PKonst.HZwAlphaFeld = H5PKonst.HObjBkIBAN5
                If Not CBool(H5PALLG2.FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld)) Then
                    MsgBox(ZIBANText, MsgBoxStyle.Question, H5PKonst.HProgBez)
                    H5PKonst.HFehlKz = False
                    Exit Sub
                End If
            End If
            '------------------------------------------------------------------------
            '-----------------------       Bank 6 -----------------------------
660:
            ' Bank 6 is the last per-bank block. The preferred-bank count is complete only once
            ' this block has passed.
            H5PKonst.HObjBkBez6 = Trim(TxtObj1Tab1BkBez6.Text)
            H5PKonst.HObjBkIBAN6 = TxtObj1Tab1BkIBAN6.Text
            H5PKonst.HObjBkBIC6 = TxtObj1Tab1BkBIC6.Text
            H5PKonst.HObjBkKtoInh6 = Trim(TxtObj1Tab1BkKtoInh6.Text)
            If IsNumeric(TxtObj1Tab1BkAnf6.Text) = True AndAlso FunDecOk(TxtObj1Tab1BkAnf6.Text) Then
                H5PKonst.HObjBkAnf6 = CDec(TxtObj1Tab1BkAnf6.Text)
            Else
                MsgBox("Kontoanfangsstand Bank 6 ist falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                H5PKonst.HFehlKz = False
                Exit Sub
            End If
            If CheckObj1Tab1BevBk6.Checked = True Then
                H5PKonst.HObjBevBank6JN = True
                ZObj1BevBank = CShort(ZObj1BevBank + 1)
            Else
                H5PKonst.HObjBevBank6JN = False
            End If
            If H5PKonst.HObjBevBank6JN Then
                H5PKonst.HZwAlphaFeld = H5PKonst.HObjBkIBAN6
                If Not CBool(H5PALLG2.FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld)) Then
                    MsgBox(ZIBANText, MsgBoxStyle.Question, H5PKonst.HProgBez)
                    H5PKonst.HFehlKz = False
                    Exit Sub
                End If
            End If

            '------------------------------------------------------------------------
670:
            ' The count is checked only after all six banks have valid balances and IBANs. For
            ' example, with boxes 2 and 5 ticked and good data, the count reaches 2, this message
            ' appears and HFehlKz becomes False.
            If ZObj1BevBank > 1 Then
                MsgBox("Es kann nur ein einziges Bankkonto als bevorzugtes Bankkonto markiert sein !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                H5PKonst.HFehlKz = False
                Exit Sub
            End If
            ' With no box ticked, the count stays 0 and validation fails. Together with the check
            ' above, success requires a count of exactly 1.
            If ZObj1BevBank = 0 Then
                MsgBox("Es muss immer ein einziges Bankkonto als bevorzugtes Bankkonto markiert sein !" & vbCrLf _
                      & "siehe Bildschim 'Banken' !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                H5PKonst.HFehlKz = False
                Exit Sub
            End If
            '------------------------------------------------------------------------

        Catch ex As Exception
            ' Same fatal-error handling as in SubObj1Tab1Fuellen, naming this routine in the text
            ' shown by SubFehlermeldung.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubObj1Tab1Pruefen !" & vbCrLf _
                                     & "Fehlerzeile = " & CStr(Err.Erl)
            Call H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
End Class
