' Applies one shared font to every control on the second billing form, and turns the amounts typed
' into sections 2 and 3 into entries in shared state held in H5PKonst. SubBsFelderAkt copies the
' font from a label on Haus6Start onto the labels, amount boxes and radio buttons of sections 1 to
' 4 and onto both navigation buttons. SubAbr2PruefRueck2 and SubAbr2PruefRueck3 each check their
' section's amount box, store the amount, then set the TVerArt entry for the checked radio button
' to 1 and record its index. The index is 10 when the amount is zero or negative. All three
' routines end the program if an error occurs.
Option Strict On
Option Explicit On

Partial Friend Class H5PAbr2
    Inherits System.Windows.Forms.Form

    '#################################################################################################################################
    '#################################################################################################################################
    '1, Beschreibung:
    '================
    'ALLGEMEINE SUBROUTINES
    '2, Routinenliste:
    '=================
    'Private Sub SubBsFelderAkt()
    'Private Sub SubAbr2PruefRueck2()
    'Private Sub SubAbr2PruefRueck3()
    '#################################################################################################################################
    '#################################################################################################################################
    Private Sub SubBsFelderAkt()
55:     On Error GoTo FehlerMeldung
        ' VbModulName is joined with the form's Name in the error text so the message identifies
        ' this routine.
        Const VbModulName As String = ".SubBsFelderAkt() "
        ' Each assignment copies the same Font reference from the Haus6Start label, so the form
        ' follows whatever font that label holds when this runs; a control added to the form later
        ' keeps its designer font unless a line is added here.
        LblAbr2Oben1.Font = Haus6Start.LblBsFontFelder.Font
        LblAbr2Oben2.Font = Haus6Start.LblBsFontFelder.Font

        ' The group box gets the font too, so its caption matches; its child controls are still
        ' set one by one below.
        GroupAbr2R1.Font = Haus6Start.LblBsFontFelder.Font
        LblAbr2R1Name.Font = Haus6Start.LblBsFontFelder.Font
        LblAbr2R1Betr.Font = Haus6Start.LblBsFontFelder.Font
        TxtAbr2R1Betr.Font = Haus6Start.LblBsFontFelder.Font
        LblAbr2R1Auft.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R1GA1.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R1GA2.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R1GA3.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R1GA4.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R1GA5.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R1EhtAnz.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R1QM.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R1GarAnz.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R1StpAnz.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R1Zus1.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R1Zus2.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R1Zus3.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R1Zus4.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R1Zus5.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R1Zus6.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R1Zus7.Font = Haus6Start.LblBsFontFelder.Font

        ' Section 2 gets the same set of controls as section 1, in the same order.
        GroupAbr2R2.Font = Haus6Start.LblBsFontFelder.Font
        LblAbr2R2Name.Font = Haus6Start.LblBsFontFelder.Font
        LblAbr2R2Betr.Font = Haus6Start.LblBsFontFelder.Font
        TxtAbr2R2Betr.Font = Haus6Start.LblBsFontFelder.Font
        LblAbr2R2Auft.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R2GA1.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R2GA2.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R2GA3.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R2GA4.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R2GA5.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R2EhtAnz.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R2QM.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R2GarAnz.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R2StpAnz.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R2Zus1.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R2Zus2.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R2Zus3.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R2Zus4.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R2Zus5.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R2Zus6.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R2Zus7.Font = Haus6Start.LblBsFontFelder.Font

        ' Section 3 repeats the pattern.
        GroupAbr2R3.Font = Haus6Start.LblBsFontFelder.Font
        LblAbr2R3Name.Font = Haus6Start.LblBsFontFelder.Font
        LblAbr2R3Betr.Font = Haus6Start.LblBsFontFelder.Font
        TxtAbr2R3Betr.Font = Haus6Start.LblBsFontFelder.Font
        LblAbr2R3Auft.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R3GA1.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R3GA2.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R3GA3.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R3GA4.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R3GA5.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R3EhtAnz.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R3QM.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R3GarAnz.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R3StpAnz.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R3Zus1.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R3Zus2.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R3Zus3.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R3Zus4.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R3Zus5.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R3Zus6.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R3Zus7.Font = Haus6Start.LblBsFontFelder.Font

        ' Section 4 repeats the pattern.
        GroupAbr2R4.Font = Haus6Start.LblBsFontFelder.Font
        LblAbr2R4Name.Font = Haus6Start.LblBsFontFelder.Font
        LblAbr2R4Betr.Font = Haus6Start.LblBsFontFelder.Font
        TxtAbr2R4Betr.Font = Haus6Start.LblBsFontFelder.Font
        LblAbr2R4Auft.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R4GA1.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R4GA2.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R4GA3.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R4GA4.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R4GA5.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R4EhtAnz.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R4QM.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R4GarAnz.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R4StpAnz.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R4Zus1.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R4Zus2.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R4Zus3.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R4Zus4.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R4Zus5.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R4Zus6.Font = Haus6Start.LblBsFontFelder.Font
        RadioAbr2R4Zus7.Font = Haus6Start.LblBsFontFelder.Font

        ' The back and forward buttons sit outside the four groups, so they are set separately.
        ButtonAbr2Zurueck.Font = Haus6Start.LblBsFontFelder.Font
        ButtonAbr2Vor.Font = Haus6Start.LblBsFontFelder.Font

        ' Exit Sub keeps normal flow from running into the error handler below.
        Exit Sub
        '#############################################################################
FehlerMeldung:
        ' Err.Erl gives the last numeric label passed before the error; the only one here is in
        ' front of On Error, so every error in this routine reports that same value.
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & VbModulName & "!" & Chr(13) & Chr(10) & "Fehlerzeile = " & Err.Erl
        H5PAllg2.SubFehlermeldung()
        ' FileClose with no arguments closes all files opened through FileOpen before End stops
        ' the whole application, so no caller ever gets control back after an error.
        FileClose()
        End
        '#############################################################################
    End Sub
    '#################################################################################################################################
    '#################################################################################################################################
    Private Sub SubAbr2PruefRueck2()
        'Rueckstellung Summenfelds im Abrechnungsformular 2 Rubrik 2.
20:     On Error GoTo FehlerMeldung
        ' Handles the section 2 amount; SubAbr2PruefRueck3 is its twin for section 3.
        Const VbModulName As String = ".SubAbr2PruefRueck2 "
        '#############################################################################
        If Not IsNumeric(TxtAbr2R2Betr.Text) OrElse Not FunDecOk(TxtAbr2R2Betr.Text) Then Exit Sub
        ' The guard above lets only text that passes both IsNumeric and FunDecOk reach CDec;
        ' otherwise the routine returns with the box, HAbr2RueckSu2 and TVerArt unchanged. HNumD
        ' is shared scratch storage in H5PKonst.
        H5PKonst.HNumD = CDec(TxtAbr2R2Betr.Text)
        ' The box is rewritten with the text FunNumDru72 returns for the parsed value, so what the
        ' user sees matches the stored amount.
        TxtAbr2R2Betr.Text = H5PAllg2.FunNumDru72(H5PKonst.HNumD)
        H5PKonst.HAbr2RueckSu2 = H5PKonst.HNumD

        ' Only a positive amount uses the radio choice; zero or a negative amount takes the Else
        ' branch.
        If (H5PKonst.HAbr2RueckSu2 > 0) Then
            ' Radio buttons in one group exclude each other, so normally exactly one line below
            ' matches. If none is checked, neither TVerArt nor HRueckAuft2 changes, and
            ' HRueckAuft2 keeps whatever an earlier call stored. TVerArt entries are only set to 1
            ' here and never reset, so an index chosen on an earlier call stays 1.
            If RadioAbr2R2GA1.Checked = True Then H5PKonst.TVerArt(10) = 1 : H5PKonst.HRueckAuft2 = 10
            If RadioAbr2R2GA2.Checked = True Then H5PKonst.TVerArt(11) = 1 : H5PKonst.HRueckAuft2 = 11
            If RadioAbr2R2GA3.Checked = True Then H5PKonst.TVerArt(12) = 1 : H5PKonst.HRueckAuft2 = 12
            If RadioAbr2R2GA4.Checked = True Then H5PKonst.TVerArt(13) = 1 : H5PKonst.HRueckAuft2 = 13
            If RadioAbr2R2GA5.Checked = True Then H5PKonst.TVerArt(14) = 1 : H5PKonst.HRueckAuft2 = 14
            ' The on-screen order does not follow the index order: EhtAnz maps to 1, GarAnz to 2
            ' and QM to 3.
            If RadioAbr2R2EhtAnz.Checked = True Then H5PKonst.TVerArt(1) = 1 : H5PKonst.HRueckAuft2 = 1
            If RadioAbr2R2QM.Checked = True Then H5PKonst.TVerArt(3) = 1 : H5PKonst.HRueckAuft2 = 3
            If RadioAbr2R2GarAnz.Checked = True Then H5PKonst.TVerArt(2) = 1 : H5PKonst.HRueckAuft2 = 2
            ' StpAnz maps to 28, outside the 10 to 21 block used by the other buttons.
            If RadioAbr2R2StpAnz.Checked = True Then H5PKonst.TVerArt(28) = 1 : H5PKonst.HRueckAuft2 = 28
            ' Zus1 to Zus7 map to 15 to 21 in sequence, directly after GA1 to GA5 at 10 to 14.
            If RadioAbr2R2Zus1.Checked = True Then H5PKonst.TVerArt(15) = 1 : H5PKonst.HRueckAuft2 = 15
            If RadioAbr2R2Zus2.Checked = True Then H5PKonst.TVerArt(16) = 1 : H5PKonst.HRueckAuft2 = 16
            If RadioAbr2R2Zus3.Checked = True Then H5PKonst.TVerArt(17) = 1 : H5PKonst.HRueckAuft2 = 17
            If RadioAbr2R2Zus4.Checked = True Then H5PKonst.TVerArt(18) = 1 : H5PKonst.HRueckAuft2 = 18
            If RadioAbr2R2Zus5.Checked = True Then H5PKonst.TVerArt(19) = 1 : H5PKonst.HRueckAuft2 = 19
            If RadioAbr2R2Zus6.Checked = True Then H5PKonst.TVerArt(20) = 1 : H5PKonst.HRueckAuft2 = 20
            If RadioAbr2R2Zus7.Checked = True Then H5PKonst.TVerArt(21) = 1 : H5PKonst.HRueckAuft2 = 21
        Else
            ' Example: with the box at 0 and Zus3 checked, the result is TVerArt(10) = 1 and
            ' HRueckAuft2 = 10, not 17; the radio choice is ignored.
            H5PKonst.TVerArt(10) = 1 : H5PKonst.HRueckAuft2 = 10
        End If

        '#############################################################################
        Exit Sub
        '#############################################################################
FehlerMeldung:
        ' Same handler as in SubBsFelderAkt, with this routine's name and its own numeric label in
        ' the message.
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & VbModulName & "!" & Chr(13) & Chr(10) & "Fehlerzeile = " & Err.Erl
        H5PAllg2.SubFehlermeldung()
        ' After the message is shown, open files are closed and End terminates the program.
        FileClose()
        End
        '#############################################################################
    End Sub
    '#################################################################################################################################
    '#################################################################################################################################
    Private Sub SubAbr2PruefRueck3()
        'Rueckstellung Summenfelds im Abrechnungsformular 2 Rubrik 3.
10:     On Error GoTo FehlerMeldung
        ' Same steps as SubAbr2PruefRueck2, applied to the section 3 controls, HAbr2RueckSu3 and
        ' HRueckAuft3. Both routines write the same TVerArt array, so their marks add up.
        Const VbModulName As String = ".SubAbr2PruefRueck3 "
        '#############################################################################
        If Not IsNumeric(TxtAbr2R3Betr.Text) OrElse Not FunDecOk(TxtAbr2R3Betr.Text) Then Exit Sub
        ' HNumD is overwritten again, so any value left in it by SubAbr2PruefRueck2 is lost.
        H5PKonst.HNumD = CDec(TxtAbr2R3Betr.Text)
        TxtAbr2R3Betr.Text = H5PAllg2.FunNumDru72(H5PKonst.HNumD)
        ' Stored only after the box has been rewritten, so the text and HAbr2RueckSu3 hold the
        ' same amount.
        H5PKonst.HAbr2RueckSu3 = H5PKonst.HNumD

        ' A positive amount uses the checked section 3 radio button; zero or a negative amount
        ' takes the Else branch.
        If (H5PKonst.HAbr2RueckSu3 > 0) Then
            ' Each button sets the same TVerArt index as its section 2 counterpart; for example
            ' GA2 gives 11 and StpAnz gives 28.
            If RadioAbr2R3GA1.Checked = True Then H5PKonst.TVerArt(10) = 1 : H5PKonst.HRueckAuft3 = 10
            If RadioAbr2R3GA2.Checked = True Then H5PKonst.TVerArt(11) = 1 : H5PKonst.HRueckAuft3 = 11
            If RadioAbr2R3GA3.Checked = True Then H5PKonst.TVerArt(12) = 1 : H5PKonst.HRueckAuft3 = 12
            If RadioAbr2R3GA4.Checked = True Then H5PKonst.TVerArt(13) = 1 : H5PKonst.HRueckAuft3 = 13
            If RadioAbr2R3GA5.Checked = True Then H5PKonst.TVerArt(14) = 1 : H5PKonst.HRueckAuft3 = 14
            If RadioAbr2R3EhtAnz.Checked = True Then H5PKonst.TVerArt(1) = 1 : H5PKonst.HRueckAuft3 = 1
            If RadioAbr2R3QM.Checked = True Then H5PKonst.TVerArt(3) = 1 : H5PKonst.HRueckAuft3 = 3
            If RadioAbr2R3GarAnz.Checked = True Then H5PKonst.TVerArt(2) = 1 : H5PKonst.HRueckAuft3 = 2
            If RadioAbr2R3StpAnz.Checked = True Then H5PKonst.TVerArt(28) = 1 : H5PKonst.HRueckAuft3 = 28
            If RadioAbr2R3Zus1.Checked = True Then H5PKonst.TVerArt(15) = 1 : H5PKonst.HRueckAuft3 = 15
            If RadioAbr2R3Zus2.Checked = True Then H5PKonst.TVerArt(16) = 1 : H5PKonst.HRueckAuft3 = 16
            If RadioAbr2R3Zus3.Checked = True Then H5PKonst.TVerArt(17) = 1 : H5PKonst.HRueckAuft3 = 17
            If RadioAbr2R3Zus4.Checked = True Then H5PKonst.TVerArt(18) = 1 : H5PKonst.HRueckAuft3 = 18
            If RadioAbr2R3Zus5.Checked = True Then H5PKonst.TVerArt(19) = 1 : H5PKonst.HRueckAuft3 = 19
            If RadioAbr2R3Zus6.Checked = True Then H5PKonst.TVerArt(20) = 1 : H5PKonst.HRueckAuft3 = 20
            If RadioAbr2R3Zus7.Checked = True Then H5PKonst.TVerArt(21) = 1 : H5PKonst.HRueckAuft3 = 21
        Else
            ' Zero or a negative amount falls back to index 10, the same index GA1 produces.
            H5PKonst.TVerArt(10) = 1 : H5PKonst.HRueckAuft3 = 10
        End If

        '#############################################################################
        Exit Sub
        '#############################################################################
FehlerMeldung:
        ' The handler names SubAbr2PruefRueck3 and reports its own numeric label.
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & VbModulName & "!" & Chr(13) & Chr(10) & "Fehlerzeile = " & Err.Erl
        H5PAllg2.SubFehlermeldung()
        ' Open files are closed before End ends the application.
        FileClose()
        End
        '#############################################################################
    End Sub
    '#################################################################################################################################
    '#################################################################################################################################
End Class
