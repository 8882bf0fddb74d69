' Moves the values on the form's second tab in both directions between its text boxes and the
' form's H-prefixed variables. SubEht1Tab2Pruefen reads the boxes in a fixed order, converts each
' numeric entry to Decimal and stores it, and stops at the first bad entry with a message and
' HFehlKz set to False. SubEht1Tab2Fuellen does the reverse: it formats the stored values into the
' boxes, writes the HObj totals into labels and then calls SubEht1Tab2ZaehlerVerbrauch. A runtime
' error reaching either routine's handler shows a message naming the routine, closes all open
' files and ends the program.
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

    Private Sub SubEht1Tab2Pruefen()

50: On Error GoTo FehlerSubEht1Tab2Pruefen

        ' HFehlKz is this routine's result flag. It is set True first and only a failed check
        ' turns it False, so it stays True only when every field below passes.
        HFehlKz = True


'++++Input prüfen und in Variable
        If IsNumeric(TxtEht1Tab2EhtAnz.Text) AndAlso FunDecOk(TxtEht1Tab2EhtAnz.Text) Then
            ' IsNumeric rejects an empty box, so a blank field fails the check and is not stored
            ' as zero. A value that passes IsNumeric but is outside the Decimal range, such as
            ' 1E30, fails FunDecOk and gets the same message.
            HEhtEhtAnz = CDec(TxtEht1Tab2EhtAnz.Text)
        Else
            ' The message is the field's label text plus " ?", which tells the user which field is
            ' wrong. Exit Sub leaves the later fields unread and keeps the values stored by
            ' earlier checks. Example: valid entries up to QM and "x" in NFl store HEhtEhtAnz and
            ' HEhtQM, show "<NFl label> ?", and never touch HEhtGarAnz or anything after it.
            MsgBox(LblEht1Tab2EhtAnz.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2QM.Text) AndAlso FunDecOk(TxtEht1Tab2QM.Text) Then
            HEhtQM = CDec(TxtEht1Tab2QM.Text)
        Else
            MsgBox(LblEht1Tab2QM.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2NFl.Text) AndAlso FunDecOk(TxtEht1Tab2NFl.Text) Then
            HEhtNFl = CDec(TxtEht1Tab2NFl.Text)
        Else
            MsgBox(LblEht1Tab2NFl.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2GarAnz.Text) AndAlso FunDecOk(TxtEht1Tab2GarAnz.Text) Then
            HEhtGarAnz = CDec(TxtEht1Tab2GarAnz.Text)
        Else
            MsgBox(LblEht1Tab2GarAnz.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If



        If IsNumeric(TxtEht1Tab2StpAnz.Text) AndAlso FunDecOk(TxtEht1Tab2StpAnz.Text) Then
            HEhtStpAnz = CDec(TxtEht1Tab2StpAnz.Text)
        Else
            MsgBox(LblEht1Tab2StpAnz.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2Proz1.Text) AndAlso FunDecOk(TxtEht1Tab2Proz1.Text) Then
            HEhtProz1 = CDec(TxtEht1Tab2Proz1.Text)
        Else
            MsgBox(LblEht1Tab2Proz1.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2Proz2.Text) AndAlso FunDecOk(TxtEht1Tab2Proz2.Text) Then
            HEhtProz2 = CDec(TxtEht1Tab2Proz2.Text)
        Else
            MsgBox(LblEht1Tab2Proz2.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2GA1.Text) AndAlso FunDecOk(TxtEht1Tab2GA1.Text) Then
            HEhtGA1 = CDec(TxtEht1Tab2GA1.Text)
        Else
            MsgBox(LblEht1Tab2GA1.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2GA2.Text) AndAlso FunDecOk(TxtEht1Tab2GA2.Text) Then
            HEhtGA2 = CDec(TxtEht1Tab2GA2.Text)
        Else
            MsgBox(LblEht1Tab2GA2.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2GA3.Text) AndAlso FunDecOk(TxtEht1Tab2GA3.Text) Then
            HEhtGA3 = CDec(TxtEht1Tab2GA3.Text)
        Else
            MsgBox(LblEht1Tab2GA3.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2GA4.Text) AndAlso FunDecOk(TxtEht1Tab2GA4.Text) Then
            HEhtGA4 = CDec(TxtEht1Tab2GA4.Text)
        Else
            MsgBox(LblEht1Tab2GA4.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2GA5.Text) AndAlso FunDecOk(TxtEht1Tab2GA5.Text) Then
            HEhtGA5 = CDec(TxtEht1Tab2GA5.Text)
        Else
            MsgBox(LblEht1Tab2GA5.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        '--------------------------------------------------------
        HEhtZ1Nr = TxtEht1Tab2Z1Nr.Text
        ' The five Nr fields, starting with Z1 on the line above, are copied as plain text with no
        ' check, so an empty or non-numeric entry is stored as it is.
        HEhtZ2Nr = TxtEht1Tab2Z2Nr.Text
        HEhtZ3Nr = TxtEht1Tab2Z3Nr.Text
        HEhtZ4Nr = TxtEht1Tab2Z4Nr.Text
        HEhtZ5Nr = TxtEht1Tab2Z5Nr.Text
        '--------------------------------------------------------
        If IsNumeric(TxtEht1Tab2Z1Anf.Text) AndAlso FunDecOk(TxtEht1Tab2Z1Anf.Text) Then
            HEhtZ1Anf = CDec(TxtEht1Tab2Z1Anf.Text)
        Else
            ' A counter's start and end readings share one label, so a bad Z1Anf and a bad Z1End
            ' give the same message. All five Anf values are checked before any End value.
            ' Example: "abc" in Z3End stores all Anf values and Z1End and Z2End, then shows "<Z3
            ' label> ?" and leaves HEhtZ4End and HEhtZ5End unchanged.
            MsgBox(LblEht1Tab2Z1Bez.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2Z2Anf.Text) AndAlso FunDecOk(TxtEht1Tab2Z2Anf.Text) Then
            HEhtZ2Anf = CDec(TxtEht1Tab2Z2Anf.Text)
        Else
            MsgBox(LblEht1Tab2Z2Bez.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2Z3Anf.Text) AndAlso FunDecOk(TxtEht1Tab2Z3Anf.Text) Then
            HEhtZ3Anf = CDec(TxtEht1Tab2Z3Anf.Text)
        Else
            MsgBox(LblEht1Tab2Z3Bez.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2Z4Anf.Text) AndAlso FunDecOk(TxtEht1Tab2Z4Anf.Text) Then
            HEhtZ4Anf = CDec(TxtEht1Tab2Z4Anf.Text)
        Else
            MsgBox(LblEht1Tab2Z4Bez.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2Z5Anf.Text) AndAlso FunDecOk(TxtEht1Tab2Z5Anf.Text) Then
            HEhtZ5Anf = CDec(TxtEht1Tab2Z5Anf.Text)
        Else
            MsgBox(LblEht1Tab2Z5Bez.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If

        If IsNumeric(TxtEht1Tab2Z1End.Text) AndAlso FunDecOk(TxtEht1Tab2Z1End.Text) Then
            HEhtZ1End = CDec(TxtEht1Tab2Z1End.Text)
        Else
            MsgBox(LblEht1Tab2Z1Bez.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2Z2End.Text) AndAlso FunDecOk(TxtEht1Tab2Z2End.Text) Then
            HEhtZ2End = CDec(TxtEht1Tab2Z2End.Text)
        Else
            MsgBox(LblEht1Tab2Z2Bez.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2Z3End.Text) AndAlso FunDecOk(TxtEht1Tab2Z3End.Text) Then
            HEhtZ3End = CDec(TxtEht1Tab2Z3End.Text)
        Else
            MsgBox(LblEht1Tab2Z3Bez.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2Z4End.Text) AndAlso FunDecOk(TxtEht1Tab2Z4End.Text) Then
            HEhtZ4End = CDec(TxtEht1Tab2Z4End.Text)
        Else
            MsgBox(LblEht1Tab2Z4Bez.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If


        If IsNumeric(TxtEht1Tab2Z5End.Text) AndAlso FunDecOk(TxtEht1Tab2Z5End.Text) Then
            HEhtZ5End = CDec(TxtEht1Tab2Z5End.Text)
        Else
            MsgBox(LblEht1Tab2Z5Bez.Text & " ?", vbCritical, HProgBez)
            HFehlKz = False
            Exit Sub
        End If
        ' This exit keeps the successful path from running on into the error handler below.
        Exit Sub
        '
FehlerSubEht1Tab2Pruefen:
        ' Err.Erl gives the most recent numbered line reached, and the only numbered label in this
        ' routine is the 50 on its On Error line.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEht1Tab2Pruefen" & " !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        ' FileClose with no arguments closes every file opened through FileOpen. End then stops
        ' the whole program at once, so after an error no caller gets control back.
        FileClose() 'All Files
        End
    End Sub
    Private Sub SubEht1Tab2Fuellen()

10: On Error GoTo FehlerSubEht1Tab2Fuellen

        ' HNumD is a shared scratch variable. Each value is copied into it before formatting, so
        ' when the routine ends it holds the last value written, HEhtZ5End.
        HNumD = HEhtEhtAnz
        TxtEht1Tab2EhtAnz.Text = FunNumDru72(HNumD)
        HNumD = HEhtQM
        TxtEht1Tab2QM.Text = FunNumDru72(HNumD)
        HNumD = HEhtNFl
        TxtEht1Tab2NFl.Text = FunNumDru72(HNumD)
        HNumD = HEhtGarAnz
        TxtEht1Tab2GarAnz.Text = FunNumDru72(HNumD)
        HNumD = HEhtStpAnz
        TxtEht1Tab2StpAnz.Text = FunNumDru72(HNumD)
        '
        HNumD = HEhtProz1
        TxtEht1Tab2Proz1.Text = FunNumDru72(HNumD)
        HNumD = HEhtProz2
        TxtEht1Tab2Proz2.Text = FunNumDru72(HNumD)
        '
        HNumD = HObjEhtAnz
        ' The HObj totals go into labels, not text boxes. SubEht1Tab2Pruefen reads none of them
        ' back, so on this tab they are for display only.
        LblEht1Tab2ObjSuEhtAnz.Text = FunNumDru72(HNumD)
        HNumD = HObjQM
        LblEht1Tab2ObjSuQM.Text = FunNumDru72(HNumD)
        HNumD = HObjNFl
        LblEht1Tab2ObjSuNFl.Text = FunNumDru72(HNumD)
        HNumD = HObjGarAnz
        LblEht1Tab2ObjSuGarAnz.Text = FunNumDru72(HNumD)
        HNumD = HObjStpAnz
        LblEht1Tab2ObjSuStpAnz.Text = FunNumDru72(HNumD)
        '
        HNumD = HEhtGA1
        ' The GA fields and the counter readings below use FunNumDru73, while the counts, areas
        ' and percentages above use FunNumDru72. If these boxes are later checked again by
        ' SubEht1Tab2Pruefen, the text written here must pass IsNumeric and FunDecOk, or an
        ' unchanged tab fails that check.
        TxtEht1Tab2GA1.Text = FunNumDru73(HNumD)
        HNumD = HEhtGA2
        TxtEht1Tab2GA2.Text = FunNumDru73(HNumD)
        HNumD = HEhtGA3
        TxtEht1Tab2GA3.Text = FunNumDru73(HNumD)
        HNumD = HEhtGA4
        TxtEht1Tab2GA4.Text = FunNumDru73(HNumD)
        HNumD = HEhtGA5
        TxtEht1Tab2GA5.Text = FunNumDru73(HNumD)
        '
        HNumD = HObjGA1
        LblEht1Tab2ObjSuGA1.Text = FunNumDru73(HNumD)
        HNumD = HObjGA2
        LblEht1Tab2ObjSuGA2.Text = FunNumDru73(HNumD)
        HNumD = HObjGA3
        LblEht1Tab2ObjSuGA3.Text = FunNumDru73(HNumD)
        HNumD = HObjGA4
        LblEht1Tab2ObjSuGA4.Text = FunNumDru73(HNumD)
        HNumD = HObjGA5
        LblEht1Tab2ObjSuGA5.Text = FunNumDru73(HNumD)
        '
        TxtEht1Tab2Z1Nr.Text = HEhtZ1Nr
        HNumD = HEhtZ1Anf
        TxtEht1Tab2Z1Anf.Text = FunNumDru73(HNumD)
        HNumD = HEhtZ1End
        TxtEht1Tab2Z1End.Text = FunNumDru73(HNumD)

        TxtEht1Tab2Z2Nr.Text = HEhtZ2Nr
        HNumD = HEhtZ2Anf
        TxtEht1Tab2Z2Anf.Text = FunNumDru73(HNumD)
        HNumD = HEhtZ2End
        TxtEht1Tab2Z2End.Text = FunNumDru73(HNumD)

        TxtEht1Tab2Z3Nr.Text = HEhtZ3Nr
        HNumD = HEhtZ3Anf
        TxtEht1Tab2Z3Anf.Text = FunNumDru73(HNumD)
        HNumD = HEhtZ3End
        TxtEht1Tab2Z3End.Text = FunNumDru73(HNumD)

        TxtEht1Tab2Z4Nr.Text = HEhtZ4Nr
        HNumD = HEhtZ4Anf
        TxtEht1Tab2Z4Anf.Text = FunNumDru73(HNumD)
        HNumD = HEhtZ4End
        TxtEht1Tab2Z4End.Text = FunNumDru73(HNumD)

        TxtEht1Tab2Z5Nr.Text = HEhtZ5Nr
        HNumD = HEhtZ5Anf
        TxtEht1Tab2Z5Anf.Text = FunNumDru73(HNumD)
        HNumD = HEhtZ5End
        ' SubEht1Tab2ZaehlerVerbrauch runs after this last counter row is written. It is reached
        ' only if no error occurred earlier in the routine, because any error jumps to the handler
        ' instead.
        TxtEht1Tab2Z5End.Text = FunNumDru73(HNumD)
        '
'---Verbrauch
        SubEht1Tab2ZaehlerVerbrauch()

        Exit Sub
        '
FehlerSubEht1Tab2Fuellen:
        ' This handler follows the same pattern as the one in SubEht1Tab2Pruefen. Here Err.Erl can
        ' only point back to the 10 on this routine's On Error line.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEht1Tab2Fuellen" & " !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose() 'All Files
        End
    End Sub
End Class
