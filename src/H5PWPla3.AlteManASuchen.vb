' Moves one amount between this form and one of 99 numbered shared slots, HEhtManAWPla01 to
' HEhtManAWPla99 on H5PKonst, with H5PKonst.HVKtoNr choosing the slot. SubWPla3AlteManASuchen
' reads the chosen slot into the form field HWPla3EhtManAWPla. SubWPla3ManAWPlaBetr writes the
' form field HWPla3Betr into the chosen slot. Both depend on HVKtoNr being set before the call,
' and both do nothing with the slots when it lies outside 1 to 99. On any exception, either
' routine reports the error through H5PALLG2, closes open files and ends the program.
Partial Class H5PWPla3
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads the slot chosen by H5PKonst.HVKtoNr into HWPla3EhtManAWPla and writes nothing else.
    ''' SubWPla3ManAWPlaBetr stores values into the same 99 slots, so a value written there with the
    ''' same HVKtoNr is the one read back here. For example, HVKtoNr = 42 yields whatever
    ''' HEhtManAWPla42 holds at the time of the call.
    ''' </summary>
    Private Sub SubWPla3AlteManASuchen()
111:
        Try
            ' The result is cleared before the range check, so an invalid account number returns
            ' 0.0 instead of leaving a value from an earlier call. For example, HVKtoNr = 0 or 100
            ' exits on the next line with HWPla3EhtManAWPla = 0.0.
            HWPla3EhtManAWPla = 0.0
            ' Only 1 to 99 have a slot, so the Select below is reached only for numbers it can
            ' match. Or evaluates both comparisons, which costs nothing here. Exit Sub inside the
            ' Try leaves normally and does not reach the Catch.
            If H5PKonst.HVKtoNr < 1 Or H5PKonst.HVKtoNr > 99 Then Exit Sub

            ' Each Case copies exactly one slot, and the slot's two-digit suffix equals the
            ' number. Because the range check above limits the number to 1..99, every value that
            ' gets here matches a Case, and no Case Else is needed. Adding a slot 100 would mean
            ' widening this range check, the one in SubWPla3ManAWPlaBetr, and both Select blocks
            ' together.
            Select Case H5PKonst.HVKtoNr
                ' Numbers 1 to 9 map to zero-padded names, so Case 1 reads HEhtManAWPla01, not
                ' HEhtManAWPla1.
                Case 1 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla01
                Case 2 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla02
                Case 3 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla03
                Case 4 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla04
                Case 5 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla05
                Case 6 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla06
                Case 7 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla07
                Case 8 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla08
                Case 9 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla09
                Case 10 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla10
                Case 11 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla11
                Case 12 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla12
                Case 13 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla13
                Case 14 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla14
                Case 15 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla15
                Case 16 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla16
                Case 17 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla17
                Case 18 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla18
                Case 19 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla19
                Case 20 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla20
                Case 21 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla21
                Case 22 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla22
                Case 23 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla23
                Case 24 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla24
                Case 25 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla25
                Case 26 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla26
                Case 27 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla27
                Case 28 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla28
                Case 29 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla29
                Case 30 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla30
                Case 31 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla31
                Case 32 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla32
                Case 33 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla33
                Case 34 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla34
                Case 35 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla35
                Case 36 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla36
                Case 37 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla37
                Case 38 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla38
                Case 39 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla39
                Case 40 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla40
                Case 41 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla41
                Case 42 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla42
                Case 43 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla43
                Case 44 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla44
                Case 45 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla45
                Case 46 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla46
                Case 47 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla47
                Case 48 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla48
                Case 49 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla49
                Case 50 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla50
                Case 51 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla51
                Case 52 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla52
                Case 53 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla53
                Case 54 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla54
                Case 55 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla55
                Case 56 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla56
                Case 57 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla57
                Case 58 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla58
                Case 59 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla59
                Case 60 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla60
                Case 61 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla61
                Case 62 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla62
                Case 63 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla63
                Case 64 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla64
                Case 65 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla65
                Case 66 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla66
                Case 67 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla67
                Case 68 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla68
                Case 69 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla69
                Case 70 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla70
                Case 71 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla71
                Case 72 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla72
                Case 73 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla73
                Case 74 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla74
                Case 75 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla75
                Case 76 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla76
                Case 77 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla77
                Case 78 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla78
                Case 79 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla79
                Case 80 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla80
                Case 81 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla81
                Case 82 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla82
                Case 83 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla83
                Case 84 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla84
                Case 85 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla85
                Case 86 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla86
                Case 87 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla87
                Case 88 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla88
                Case 89 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla89
                Case 90 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla90
                Case 91 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla91
                Case 92 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla92
                Case 93 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla93
                Case 94 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla94
                Case 95 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla95
                Case 96 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla96
                Case 97 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla97
                Case 98 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla98
                ' The last Case matches the upper bound of 99 in the range check. A number that
                ' passes the check but has no Case would leave the 0.0 set above.
                Case 99 : HWPla3EhtManAWPla = H5PKonst.HEhtManAWPla99
            End Select

        Catch ex As Exception
            ' The message names the form through Me.Name and also names this routine, so the
            ' report shows which of the two routines failed. Err.Erl is tied to numbered line
            ' labels, and the only label in this routine is 111, placed before the Try.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWPla3AlteManASuchen !" & vbNewLine &
                                   "Fehlerzeile = " & Err.Erl
            ' The shared error routine reads its text from H5PKonst.HSubFehlerText1, so that field
            ' has to be filled before this call.
            H5PALLG2.SubFehlermeldung()
            ' FileClose with no arguments closes every file opened through FileOpen. It runs
            ' before End, which stops the whole program at once, so a caller never gets control
            ' back after a failure.
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' Writes HWPla3Betr into the slot chosen by H5PKonst.HVKtoNr, in the opposite direction from
    ''' SubWPla3AlteManASuchen. The other 98 slots are left unchanged. For example, HVKtoNr = 5 and
    ''' HWPla3Betr = 12.5 set HEhtManAWPla05 to 12.5, and a later read with HVKtoNr = 5 returns
    ''' 12.5.
    ''' </summary>
    Private Sub SubWPla3ManAWPlaBetr()
113:
        ' This routine has no reset step like the read routine. If the number is invalid, no slot
        ' changes, and HWPla3Betr keeps its value without being stored anywhere.
        Try
            ' Uses the same 1 to 99 range as the read routine, so both routines agree on which
            ' numbers have a slot. A number outside that range returns silently, and the caller
            ' gets no signal that nothing was stored.
            If H5PKonst.HVKtoNr < 1 Or H5PKonst.HVKtoNr > 99 Then Exit Sub

            ' One Case per slot, and the suffix equals the number. The range check above
            ' guarantees a match, so exactly one shared field is overwritten on each valid call.
            Select Case H5PKonst.HVKtoNr
                ' The assignment overwrites the shared value directly. Any other code that reads
                ' HEhtManAWPla01 after this call sees the new amount.
                Case 1 : H5PKonst.HEhtManAWPla01 = HWPla3Betr
                Case 2 : H5PKonst.HEhtManAWPla02 = HWPla3Betr
                Case 3 : H5PKonst.HEhtManAWPla03 = HWPla3Betr
                Case 4 : H5PKonst.HEhtManAWPla04 = HWPla3Betr
                Case 5 : H5PKonst.HEhtManAWPla05 = HWPla3Betr
                Case 6 : H5PKonst.HEhtManAWPla06 = HWPla3Betr
                Case 7 : H5PKonst.HEhtManAWPla07 = HWPla3Betr
                Case 8 : H5PKonst.HEhtManAWPla08 = HWPla3Betr
                Case 9 : H5PKonst.HEhtManAWPla09 = HWPla3Betr
                Case 10 : H5PKonst.HEhtManAWPla10 = HWPla3Betr
                Case 11 : H5PKonst.HEhtManAWPla11 = HWPla3Betr
                Case 12 : H5PKonst.HEhtManAWPla12 = HWPla3Betr
                Case 13 : H5PKonst.HEhtManAWPla13 = HWPla3Betr
                Case 14 : H5PKonst.HEhtManAWPla14 = HWPla3Betr
                Case 15 : H5PKonst.HEhtManAWPla15 = HWPla3Betr
                Case 16 : H5PKonst.HEhtManAWPla16 = HWPla3Betr
                Case 17 : H5PKonst.HEhtManAWPla17 = HWPla3Betr
                Case 18 : H5PKonst.HEhtManAWPla18 = HWPla3Betr
                Case 19 : H5PKonst.HEhtManAWPla19 = HWPla3Betr
                Case 20 : H5PKonst.HEhtManAWPla20 = HWPla3Betr
                Case 21 : H5PKonst.HEhtManAWPla21 = HWPla3Betr
                Case 22 : H5PKonst.HEhtManAWPla22 = HWPla3Betr
                Case 23 : H5PKonst.HEhtManAWPla23 = HWPla3Betr
                Case 24 : H5PKonst.HEhtManAWPla24 = HWPla3Betr
                Case 25 : H5PKonst.HEhtManAWPla25 = HWPla3Betr
                Case 26 : H5PKonst.HEhtManAWPla26 = HWPla3Betr
                Case 27 : H5PKonst.HEhtManAWPla27 = HWPla3Betr
                Case 28 : H5PKonst.HEhtManAWPla28 = HWPla3Betr
                Case 29 : H5PKonst.HEhtManAWPla29 = HWPla3Betr
                Case 30 : H5PKonst.HEhtManAWPla30 = HWPla3Betr
                Case 31 : H5PKonst.HEhtManAWPla31 = HWPla3Betr
                Case 32 : H5PKonst.HEhtManAWPla32 = HWPla3Betr
                Case 33 : H5PKonst.HEhtManAWPla33 = HWPla3Betr
                Case 34 : H5PKonst.HEhtManAWPla34 = HWPla3Betr
                Case 35 : H5PKonst.HEhtManAWPla35 = HWPla3Betr
                Case 36 : H5PKonst.HEhtManAWPla36 = HWPla3Betr
                Case 37 : H5PKonst.HEhtManAWPla37 = HWPla3Betr
                Case 38 : H5PKonst.HEhtManAWPla38 = HWPla3Betr
                Case 39 : H5PKonst.HEhtManAWPla39 = HWPla3Betr
                Case 40 : H5PKonst.HEhtManAWPla40 = HWPla3Betr
                Case 41 : H5PKonst.HEhtManAWPla41 = HWPla3Betr
                Case 42 : H5PKonst.HEhtManAWPla42 = HWPla3Betr
                Case 43 : H5PKonst.HEhtManAWPla43 = HWPla3Betr
                Case 44 : H5PKonst.HEhtManAWPla44 = HWPla3Betr
                Case 45 : H5PKonst.HEhtManAWPla45 = HWPla3Betr
                Case 46 : H5PKonst.HEhtManAWPla46 = HWPla3Betr
                Case 47 : H5PKonst.HEhtManAWPla47 = HWPla3Betr
                Case 48 : H5PKonst.HEhtManAWPla48 = HWPla3Betr
                Case 49 : H5PKonst.HEhtManAWPla49 = HWPla3Betr
                Case 50 : H5PKonst.HEhtManAWPla50 = HWPla3Betr
                Case 51 : H5PKonst.HEhtManAWPla51 = HWPla3Betr
                Case 52 : H5PKonst.HEhtManAWPla52 = HWPla3Betr
                Case 53 : H5PKonst.HEhtManAWPla53 = HWPla3Betr
                Case 54 : H5PKonst.HEhtManAWPla54 = HWPla3Betr
                Case 55 : H5PKonst.HEhtManAWPla55 = HWPla3Betr
                Case 56 : H5PKonst.HEhtManAWPla56 = HWPla3Betr
                Case 57 : H5PKonst.HEhtManAWPla57 = HWPla3Betr
                Case 58 : H5PKonst.HEhtManAWPla58 = HWPla3Betr
                Case 59 : H5PKonst.HEhtManAWPla59 = HWPla3Betr
                Case 60 : H5PKonst.HEhtManAWPla60 = HWPla3Betr
                Case 61 : H5PKonst.HEhtManAWPla61 = HWPla3Betr
                Case 62 : H5PKonst.HEhtManAWPla62 = HWPla3Betr
                Case 63 : H5PKonst.HEhtManAWPla63 = HWPla3Betr
                Case 64 : H5PKonst.HEhtManAWPla64 = HWPla3Betr
                Case 65 : H5PKonst.HEhtManAWPla65 = HWPla3Betr
                Case 66 : H5PKonst.HEhtManAWPla66 = HWPla3Betr
                Case 67 : H5PKonst.HEhtManAWPla67 = HWPla3Betr
                Case 68 : H5PKonst.HEhtManAWPla68 = HWPla3Betr
                Case 69 : H5PKonst.HEhtManAWPla69 = HWPla3Betr
                Case 70 : H5PKonst.HEhtManAWPla70 = HWPla3Betr
                Case 71 : H5PKonst.HEhtManAWPla71 = HWPla3Betr
                Case 72 : H5PKonst.HEhtManAWPla72 = HWPla3Betr
                Case 73 : H5PKonst.HEhtManAWPla73 = HWPla3Betr
                Case 74 : H5PKonst.HEhtManAWPla74 = HWPla3Betr
                Case 75 : H5PKonst.HEhtManAWPla75 = HWPla3Betr
                Case 76 : H5PKonst.HEhtManAWPla76 = HWPla3Betr
                Case 77 : H5PKonst.HEhtManAWPla77 = HWPla3Betr
                Case 78 : H5PKonst.HEhtManAWPla78 = HWPla3Betr
                Case 79 : H5PKonst.HEhtManAWPla79 = HWPla3Betr
                Case 80 : H5PKonst.HEhtManAWPla80 = HWPla3Betr
                Case 81 : H5PKonst.HEhtManAWPla81 = HWPla3Betr
                Case 82 : H5PKonst.HEhtManAWPla82 = HWPla3Betr
                Case 83 : H5PKonst.HEhtManAWPla83 = HWPla3Betr
                Case 84 : H5PKonst.HEhtManAWPla84 = HWPla3Betr
                Case 85 : H5PKonst.HEhtManAWPla85 = HWPla3Betr
                Case 86 : H5PKonst.HEhtManAWPla86 = HWPla3Betr
                Case 87 : H5PKonst.HEhtManAWPla87 = HWPla3Betr
                Case 88 : H5PKonst.HEhtManAWPla88 = HWPla3Betr
                Case 89 : H5PKonst.HEhtManAWPla89 = HWPla3Betr
                Case 90 : H5PKonst.HEhtManAWPla90 = HWPla3Betr
                Case 91 : H5PKonst.HEhtManAWPla91 = HWPla3Betr
                Case 92 : H5PKonst.HEhtManAWPla92 = HWPla3Betr
                Case 93 : H5PKonst.HEhtManAWPla93 = HWPla3Betr
                Case 94 : H5PKonst.HEhtManAWPla94 = HWPla3Betr
                Case 95 : H5PKonst.HEhtManAWPla95 = HWPla3Betr
                Case 96 : H5PKonst.HEhtManAWPla96 = HWPla3Betr
                Case 97 : H5PKonst.HEhtManAWPla97 = HWPla3Betr
                Case 98 : H5PKonst.HEhtManAWPla98 = HWPla3Betr
                ' The upper bound of 99 here must stay in step with the range check above and with
                ' the read routine's last Case.
                Case 99 : H5PKonst.HEhtManAWPla99 = HWPla3Betr
            End Select

        Catch ex As Exception
            ' Uses the same message layout as the read routine but names SubWPla3ManAWPlaBetr, so
            ' the two routines can be told apart in the report.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWPla3ManAWPlaBetr !" & vbNewLine &
                                   "Fehlerzeile = " & Err.Erl
            ' Shows the error text just stored in H5PKonst.HSubFehlerText1, in the same order as
            ' in the read routine.
            H5PALLG2.SubFehlermeldung()
            ' All files opened through FileOpen are closed before the program stops. Without this
            ' step, End would terminate the program while those files were still open.
            FileClose()
            End
        End Try

    End Sub


End Class
