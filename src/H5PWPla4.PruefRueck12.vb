' Prepares and checks the return-entry part of a form with four groups, each holding an amount
' box, a name label and a set of option buttons. SubBsFelderAkt copies two fonts held by labels on
' Haus6Start onto the menu, the controls of the four groups and the two navigation buttons.
' SubWPla4PruefRueck1 and SubWPla4PruefRueck2 each read the amount box of group 1 or group 2. Each
' either rejects the amount with a message, or reformats it and records the amount, the chosen
' processing code and a flag in shared fields of H5PKonst. All three methods treat any exception
' as fatal: they build an error text, report it, close the open files and end the program.
Partial Friend Class H5PWPla4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the controls named here are updated, so a control added to any group keeps its designer
    ''' font until it is also added to this list.
    ''' </summary>
    Private Sub SubBsFelderAkt()

        Const Prozedurname As String = "SubBsFelderAkt"
        Const FehlerVor As String = "Fehler in der Routine "
        Const FehlerNach As String = " !" & vbNewLine & "Fehlerzeile = "

56:     Try
            ' The menu alone takes the menu font; every other control below takes the field font
            ' from LblBsFontFelder.
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            LblWPla4Oben1.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla4Oben2.Font = Haus6Start.LblBsFontFelder.Font
            GroupWPla4R1.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla4R1Name.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla4R1Betr.Font = Haus6Start.LblBsFontFelder.Font
            TxtWPla4R1Betr.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla4R1Auft.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R1GA1.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R1GA2.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R1GA3.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R1GA4.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R1GA5.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R1EhtAnz.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R1QM.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R1GarAnz.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R1StpAnz.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R1Zus1.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R1Zus2.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R1Zus3.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R1Zus4.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R1Zus5.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R1Zus6.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R1Zus7.Font = Haus6Start.LblBsFontFelder.Font
            GroupWPla4R2.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla4R2Name.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla4R2Betr.Font = Haus6Start.LblBsFontFelder.Font
            TxtWPla4R2Betr.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla4R2Auft.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R2GA1.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R2GA2.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R2GA3.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R2GA4.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R2GA5.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R2EhtAnz.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R2QM.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R2GarAnz.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R2StpAnz.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R2Zus1.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R2Zus2.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R2Zus3.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R2Zus4.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R2Zus5.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R2Zus6.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R2Zus7.Font = Haus6Start.LblBsFontFelder.Font
            GroupWPla4R3.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla4R3Name.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla4R3Betr.Font = Haus6Start.LblBsFontFelder.Font
            TxtWPla4R3Betr.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla4R3Auft.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R3GA1.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R3GA2.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R3GA3.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R3GA4.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R3GA5.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R3EhtAnz.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R3QM.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R3GarAnz.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R3StpAnz.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R3Zus1.Font = Haus6Start.LblBsFontFelder.Font
            OptWPla4R3Zus2.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R3Zus3.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R3Zus4.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R3Zus5.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R3Zus6.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R3Zus7.Font = Haus6Start.LblBsFontFelder.Font
            GroupWPla4R4.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla4R4Name.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla4R4Betr.Font = Haus6Start.LblBsFontFelder.Font
            TxtWPla4R4Betr.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla4R4Auft.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R4GA1.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R4GA2.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R4GA3.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R4GA4.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R4GA5.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R4EhtAnz.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R4QM.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R4GarAnz.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R4StpAnz.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R4Zus1.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R4Zus2.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R4Zus3.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R4Zus4.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R4Zus5.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R4Zus6.Font = Haus6Start.LblBsFontFelder.Font
            RadioWPla4R4Zus7.Font = Haus6Start.LblBsFontFelder.Font
            ButtonWPla4Zurueck.Font = Haus6Start.LblBsFontFelder.Font
            ButtonWPla4Vor.Font = Haus6Start.LblBsFontFelder.Font

        Catch ex As Exception
            ' Unlike the two check routines, this message names the form via Me.Name before the
            ' procedure, e.g. "H5PWPla4.SubBsFelderAkt()" when Name is "H5PWPla4", and Erl() is
            ' appended after the FehlerNach text.
            H5PKonst.HSubFehlerText1 = FehlerVor & Me.Name & "." & Prozedurname & "()" & FehlerNach &
                Err.Erl()
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened through FileOpen, so nothing
            ' stays open when End stops the process right after the message.
            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' Validates the amount of group 1 and turns the checked option into a processing code. On
    ''' return HFehlKz is False only when the amount was rejected; otherwise HWPla4RueckSu1 holds
    ''' the amount and, for a positive amount, HRueckAuft1 holds the code.
    ''' </summary>
    Private Sub SubWPla4PruefRueck1()

        Const Prozedurname As String = "SubWPla4PruefRueck1"
        Const FehlerVor As String = "Fehler in Routine "
        Const FehlerNach As String = " !" & vbNewLine & "Fehlerzeile = "

101:    Try

            ' Start from success so that only the rejection path below clears the flag.
            H5PKonst.HFehlKz = True
            'Rücksetzung schreiben und prüfen
            If IsNumeric(TxtWPla4R1Betr.Text) = True AndAlso FunDecOk(TxtWPla4R1Betr.Text) Then
                ' The text must pass IsNumeric and FunDecOk before CDec converts it; HNumD is a
                ' shared scratch field, so each call overwrites it.
                H5PKonst.HNumD = CDec(TxtWPla4R1Betr.Text)   'Feld in HNumD
                ' The box is rewritten with the display form FunNumDru72 produces, so the user
                ' sees the stored value in that format.
                TxtWPla4R1Betr.Text = FunNumDru72(H5PKonst.HNumD)   'druckreif machen
                H5PKonst.HWPla4RueckSu1 = H5PKonst.HNumD
            Else
                H5PKonst.HFehlKz = False
                ' Rejected input: the message names the group by its label text, HFehlKz stays
                ' False and nothing else is stored, so HWPla4RueckSu1 and HRueckAuft1 keep their
                ' previous values.
                MsgBox(LblWPla4R1Name.Text & " prüfen !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                Exit Sub
            End If
            'Verarbeitungsart vorbesetzen 
            If H5PKonst.HWPla4RueckSu1 = 0 Then
                H5PKonst.HRueckAuft1 = 0
            End If
            If H5PKonst.HWPla4RueckSu1 > 0 Then
                ' H3FormAbr is set to "E " for any positive amount, before and regardless of which
                ' option is checked.
                H5PKonst.H3FormAbr = "E "   'Gegenbuchung nicht erforderlich
                'Verarbeitungsart lt. Optionfeld einsetzen
                If RadioWPla4R1GA1.Checked Then
                    H5PKonst.TVerArt(10) = 1
                    H5PKonst.HRueckAuft1 = 10
                End If
                ' The tests are independent Ifs. If several options were checked, all of them
                ' would mark TVerArt and the last one tested would set HRueckAuft1. If none is
                ' checked, HRueckAuft1 keeps its prior value.
                If RadioWPla4R1GA2.Checked Then
                    H5PKonst.TVerArt(11) = 1
                    H5PKonst.HRueckAuft1 = 11
                End If
                If RadioWPla4R1GA3.Checked Then
                    H5PKonst.TVerArt(12) = 1
                    H5PKonst.HRueckAuft1 = 12
                End If
                If RadioWPla4R1GA4.Checked Then
                    H5PKonst.TVerArt(13) = 1
                    H5PKonst.HRueckAuft1 = 13
                End If
                If RadioWPla4R1GA5.Checked Then
                    H5PKonst.TVerArt(14) = 1
                    H5PKonst.HRueckAuft1 = 14
                End If
                If RadioWPla4R1EhtAnz.Checked Then
                    H5PKonst.TVerArt(1) = 1
                    H5PKonst.HRueckAuft1 = 1
                End If
                If RadioWPla4R1QM.Checked Then
                    H5PKonst.TVerArt(3) = 1
                    H5PKonst.HRueckAuft1 = 3
                End If
                If RadioWPla4R1GarAnz.Checked Then
                    H5PKonst.TVerArt(2) = 1
                    H5PKonst.HRueckAuft1 = 2
                End If
                If RadioWPla4R1StpAnz.Checked Then
                    H5PKonst.TVerArt(28) = 1
                    H5PKonst.HRueckAuft1 = 28
                End If
                If RadioWPla4R1Zus1.Checked Then
                    H5PKonst.TVerArt(15) = 1
                    H5PKonst.HRueckAuft1 = 15
                End If
                If RadioWPla4R1Zus2.Checked Then
                    H5PKonst.TVerArt(16) = 1
                    H5PKonst.HRueckAuft1 = 16
                End If
                If RadioWPla4R1Zus3.Checked Then
                    H5PKonst.TVerArt(17) = 1
                    H5PKonst.HRueckAuft1 = 17
                End If
                If RadioWPla4R1Zus4.Checked Then
                    H5PKonst.TVerArt(18) = 1
                    H5PKonst.HRueckAuft1 = 18
                End If
                If RadioWPla4R1Zus5.Checked Then
                    H5PKonst.TVerArt(19) = 1
                    H5PKonst.HRueckAuft1 = 19
                End If
                If RadioWPla4R1Zus6.Checked Then
                    H5PKonst.TVerArt(20) = 1
                    H5PKonst.HRueckAuft1 = 20
                End If
                ' TVerArt entries are only set to 1 here, not cleared, so marks from earlier calls
                ' and from group 2 accumulate.
                If RadioWPla4R1Zus7.Checked Then
                    H5PKonst.TVerArt(21) = 1
                    H5PKonst.HRueckAuft1 = 21
                End If
            End If

        Catch ex As Exception
            ' The error text names only the procedure, not the form; after reporting, open files
            ' are closed and End stops the program rather than returning to the caller.
            H5PKonst.HSubFehlerText1 = FehlerVor & Prozedurname & FehlerNach &
                Err.Erl()
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' Same steps as SubWPla4PruefRueck1 for group 2, writing HWPla4RueckSu2 and HRueckAuft2
    ''' instead. Both routines share HFehlKz, HNumD, H3FormAbr and TVerArt. Running both leaves
    ''' HFehlKz describing the second call only, and TVerArt holding the marks of both groups.
    ''' </summary>
    Private Sub SubWPla4PruefRueck2()

        Const Prozedurname As String = "SubWPla4PruefRueck2"
        Const FehlerVor As String = "Fehler in Routine "
        Const FehlerNach As String = " !" & vbNewLine & "Fehlerzeile = "

102:    Try
            ' Reset to True at the start, so a failure flagged by an earlier call is overwritten.
            H5PKonst.HFehlKz = True
            'Rücksetzung schreiben und prüfen
            If IsNumeric(TxtWPla4R2Betr.Text) = True AndAlso FunDecOk(TxtWPla4R2Betr.Text) Then
                H5PKonst.HNumD = CDec(TxtWPla4R2Betr.Text)   'Feld in HNumD
                ' The text is replaced by its formatted form, as in group 1.
                TxtWPla4R2Betr.Text = FunNumDru72(H5PKonst.HNumD)   'druckreif machen
                H5PKonst.HWPla4RueckSu2 = H5PKonst.HNumD
            Else
                H5PKonst.HFehlKz = False
                ' Rejected: the message names group 2 by its label, and the routine returns with
                ' HWPla4RueckSu2 and HRueckAuft2 unchanged.
                MsgBox(LblWPla4R2Name.Text & " prüfen !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                Exit Sub
            End If
            'Verarbeitungsart vorbesetzen
            If H5PKonst.HWPla4RueckSu2 = 0 Then
                H5PKonst.HRueckAuft2 = 0
            End If
            If H5PKonst.HWPla4RueckSu2 > 0 Then
                ' Any positive group 2 amount writes the same "E " into H3FormAbr that group 1
                ' writes.
                H5PKonst.H3FormAbr = "E "   'Gegenbuchung nicht erforderlich
                'Verarbeitungsart lt. Optionfeld einsetzen
                If OptWPla4R2GA1.Checked Then
                    H5PKonst.TVerArt(10) = 1
                    H5PKonst.HRueckAuft2 = 10
                End If
                If OptWPla4R2GA2.Checked Then
                    H5PKonst.TVerArt(11) = 1
                    H5PKonst.HRueckAuft2 = 11
                End If
                If OptWPla4R2GA3.Checked Then
                    H5PKonst.TVerArt(12) = 1
                    H5PKonst.HRueckAuft2 = 12
                End If
                If OptWPla4R2GA4.Checked Then
                    H5PKonst.TVerArt(13) = 1
                    H5PKonst.HRueckAuft2 = 13
                End If
                If OptWPla4R2GA5.Checked Then
                    H5PKonst.TVerArt(14) = 1
                    H5PKonst.HRueckAuft2 = 14
                End If
                If OptWPla4R2EhtAnz.Checked Then
                    H5PKonst.TVerArt(1) = 1
                    H5PKonst.HRueckAuft2 = 1
                End If
                If OptWPla4R2QM.Checked Then
                    H5PKonst.TVerArt(3) = 1
                    H5PKonst.HRueckAuft2 = 3
                End If
                If OptWPla4R2GarAnz.Checked Then
                    H5PKonst.TVerArt(2) = 1
                    H5PKonst.HRueckAuft2 = 2
                End If
                If OptWPla4R2StpAnz.Checked Then
                    H5PKonst.TVerArt(28) = 1
                    H5PKonst.HRueckAuft2 = 28
                End If
                If OptWPla4R2Zus1.Checked Then
                    H5PKonst.TVerArt(15) = 1
                    H5PKonst.HRueckAuft2 = 15
                End If
                If OptWPla4R2Zus2.Checked Then
                    H5PKonst.TVerArt(16) = 1
                    H5PKonst.HRueckAuft2 = 16
                End If
                If OptWPla4R2Zus3.Checked Then
                    H5PKonst.TVerArt(17) = 1
                    H5PKonst.HRueckAuft2 = 17
                End If
                If OptWPla4R2Zus4.Checked Then
                    H5PKonst.TVerArt(18) = 1
                    H5PKonst.HRueckAuft2 = 18
                End If
                If OptWPla4R2Zus5.Checked Then
                    H5PKonst.TVerArt(19) = 1
                    H5PKonst.HRueckAuft2 = 19
                End If
                If OptWPla4R2Zus6.Checked Then
                    H5PKonst.TVerArt(20) = 1
                    H5PKonst.HRueckAuft2 = 20
                End If
                If OptWPla4R2Zus7.Checked Then
                    H5PKonst.TVerArt(21) = 1
                    H5PKonst.HRueckAuft2 = 21
                End If
            End If

        Catch ex As Exception
            ' Erl() is added after the "Fehlerzeile = " text; the report, file closing and End
            ' follow as in the other routines.
            H5PKonst.HSubFehlerText1 = FehlerVor & Prozedurname & FehlerNach &
                Err.Erl()
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

End Class
