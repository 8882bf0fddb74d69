' Checks the current payment record held in the shared H5PKonst fields, and writes such a record
' to the payment file. SubZalPruefenAllg branches on the record type code (ZAL60 to ZAL64) to one
' block of checks. It reports the result only through H5PKonst.HZalPrAllg, so a caller must read
' that flag after the call. SubZal6PutH copies the same H5PKonst fields into the record structure
' H5PKonst.H6DZalSatz and puts that record into the file numbered H5PKonst.DNr6Zal at position
' H5PKonst.HZalSatzNr. If any exception occurs, either routine shows an error message and ends the
' whole program.
Partial Module H5PALLG2
    '****************************************************************************************************
    Public Sub SubZalPruefenAllg()
        '****************************************************************************************************
        'Prüfen eines H6-Zahlungssatzes auf allgemeine Richtigkeit
        Dim HHH1 As Decimal
        ' HHH1 and HHH2 hold sums of amount fields, so one test can cover a whole group of fields,
        ' and the Decimal type keeps cent values exact.
        Dim HHH2 As Decimal
        Try
            '================================================================================
30:         H5PKonst.HZalPrAllg = True '= Zahlungssatz ist vorerst als allgemein richtig zu betrachten
            '================================================================================
            Select Case H5PKonst.HZalSKZ
                ' Each type code jumps to its own label, and every block ends with GoTo Pruefende
                ' so that no block runs into the next one.
                Case "ZAL60"
                    GoTo Pruef60
                Case "ZAL61"
                    GoTo Pruef61
                Case "ZAL62"
                    GoTo Pruef62
                Case "ZAL63"
                    GoTo Pruef63
                Case "ZAL64"
                    GoTo Pruef64
                ' Any code other than the five listed goes to PrufFehler, which marks the record
                ' as wrong.
                Case Else
                    GoTo PrufFehler
            End Select

' The ZAL60 record must have account 0, a date of exactly ten blanks, a month of exactly seven
' blanks, and zero in every amount and key field. The flag is never set back to True, so every
' check still runs and one failure is enough.
Pruef60:
            'Eröffnungssatz
            If Not H5PKonst.HZalVKtoNr = 0 Then
                H5PKonst.HZalPrAllg = False
            End If

            ' Plain string equality is used, so any content or length other than ten spaces fails.
            If Not H5PKonst.HZalDat = Space(10) Then
                H5PKonst.HZalPrAllg = False
            End If

            If Not H5PKonst.HZalAbMo = Space(7) Then
                H5PKonst.HZalPrAllg = False
            End If

            ' Summing all twenty amount fields lets one test require them to add up to zero.
            HHH1 = H5PKonst.HZalAus + H5PKonst.HZalAusVSt + H5PKonst.HZalENK + H5PKonst.HZalERueck1 + H5PKonst.HZalERueck2 + H5PKonst.HZalERueck3 + H5PKonst.HZalERueck4 + H5PKonst.HZalEHz + H5PKonst.HZalMKMiete + H5PKonst.HZalMGSMiete + H5PKonst.HZalMNK + H5PKonst.HZalMHz + H5PKonst.HZalMMwSt + H5PKonst.HZalAusl + H5PKonst.HZalKaut + H5PKonst.HZalKESt + H5PKonst.HZalSoli + H5PKonst.HZalArbeit2 + H5PKonst.HZalArbeit3 + H5PKonst.HZalArbeit4

            If Not HHH1 = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If H5PKonst.HZalEhtNr1 <> 0 Or H5PKonst.HZalEhtNr2 <> 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalBk = 0 Then
                H5PKonst.HZalPrAllg = False
            End If

            If Not H5PKonst.HZalAbgeltung = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalERueck1 = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalERueck2 = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalERueck3 = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalERueck4 = 0 Then
                H5PKonst.HZalPrAllg = False
            End If

            ' Without this jump, execution would continue into the ZAL61 checks and could clear
            ' the flag for a correct ZAL60 record.
            GoTo Pruefende

' ZAL61 needs readable dates in HZalDat and HZalAbMo, an account of 1 to 99, a non-zero HZalAus
' and a key HZalBk of 1 to 6.
Pruef61:
            ' IsDate judges the text using the current culture's date settings, so a blank or
            ' partly filled field fails.
            If Not IsDate(H5PKonst.HZalDat) Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not IsDate(H5PKonst.HZalAbMo) Then
                H5PKonst.HZalPrAllg = False
            End If

            If H5PKonst.HZalVKtoNr < 1 Or H5PKonst.HZalVKtoNr > 99 Then
                H5PKonst.HZalPrAllg = False
            End If

            If H5PKonst.HZalAus = 0 Then
                H5PKonst.HZalPrAllg = False
            End If

            ' The bounds allow nine integer digits and two decimals. For example, 999999999.99
            ' passes and 1000000000.00 fails.
            If H5PKonst.HZalAus < -999999999.99D Or H5PKonst.HZalAus > 999999999.99D Then
                H5PKonst.HZalPrAllg = False
            End If

            ' The HZalAusVSt amount gets one integer digit less, up to 99999999.99.
            If H5PKonst.HZalAusVSt < -99999999.99D Or H5PKonst.HZalAusVSt > 99999999.99D Then
                H5PKonst.HZalPrAllg = False
            End If

            ' Twelve income and rent fields must add up to zero. HZalMMwSt, HZalKESt, HZalSoli and
            ' the HZalArbeit fields are not in this sum and are not checked in this block.
            HHH1 = H5PKonst.HZalENK + H5PKonst.HZalERueck1 + H5PKonst.HZalERueck2 + H5PKonst.HZalERueck3 + H5PKonst.HZalERueck4 + H5PKonst.HZalEHz + H5PKonst.HZalMKMiete + H5PKonst.HZalMGSMiete + H5PKonst.HZalMNK + H5PKonst.HZalMHz + H5PKonst.HZalAusl + H5PKonst.HZalKaut

            If Not HHH1 = 0 Then
                H5PKonst.HZalPrAllg = False
            End If

            ' Both HZalEhtNr fields must be zero for ZAL61.
            If H5PKonst.HZalEhtNr1 <> 0 Or H5PKonst.HZalEhtNr2 <> 0 Then
                H5PKonst.HZalPrAllg = False
            End If

            If H5PKonst.HZalBk < 1 Or H5PKonst.HZalBk > 6 Then
                H5PKonst.HZalPrAllg = False
            End If

            GoTo Pruefende

' ZAL62 needs an account of 1 to 99, HZalEhtNr1 of 1 to 999 and HZalEhtNr2 of 0 to 99. HZalAus,
' HZalKESt and HZalSoli must be zero.
Pruef62:
            If Not IsDate(H5PKonst.HZalDat) Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not IsDate(H5PKonst.HZalAbMo) Then
                H5PKonst.HZalPrAllg = False
            End If

            If H5PKonst.HZalVKtoNr < 1 Or H5PKonst.HZalVKtoNr > 99 Then
                H5PKonst.HZalPrAllg = False
            End If
            If H5PKonst.HZalEhtNr1 < 1 Or H5PKonst.HZalEhtNr1 > 999 Then
                H5PKonst.HZalPrAllg = False
            End If
            If H5PKonst.HZalEhtNr2 < 0 Or H5PKonst.HZalEhtNr2 > 99 Then
                H5PKonst.HZalPrAllg = False
            End If

            If Not H5PKonst.HZalAus = 0 Then
                H5PKonst.HZalPrAllg = False
            End If

            If Not H5PKonst.HZalKESt = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalSoli = 0 Then
                H5PKonst.HZalPrAllg = False
            End If

            'Krediteneinzel
            HHH1 = H5PKonst.HZalENK + H5PKonst.HZalERueck1 + H5PKonst.HZalERueck2 + H5PKonst.HZalERueck3 + H5PKonst.HZalERueck4 + H5PKonst.HZalEHz + H5PKonst.HZalMKMiete + H5PKonst.HZalMGSMiete + H5PKonst.HZalMNK + H5PKonst.HZalMHz + H5PKonst.HZalAusl + H5PKonst.HZalKaut
            ' The same twelve-field sum as in ZAL61 must here be non-zero and within range, which
            ' reverses the ZAL61 rule. For example, HZalMKMiete 500.00 plus HZalMNK 120.00 gives
            ' 620.00, which passes.
            If HHH1 = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If HHH1 < -999999999.99D Or HHH1 > 999999999.99D Then
                H5PKonst.HZalPrAllg = False
            End If

            If H5PKonst.HZalMMwSt < -99999999.99D Or H5PKonst.HZalMMwSt > 99999999.99D Then
                H5PKonst.HZalPrAllg = False
            End If

            If H5PKonst.HZalBk < 1 Or H5PKonst.HZalBk > 6 Then
                H5PKonst.HZalPrAllg = False
            End If

            GoTo Pruefende

' ZAL63 needs readable dates, account 0 and HZalEhtNr values in the same ranges as ZAL62. Key
' HZalBk and the HZalArbeit fields must be zero.
Pruef63:
            If Not IsDate(H5PKonst.HZalDat) Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not IsDate(H5PKonst.HZalAbMo) Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalVKtoNr = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If H5PKonst.HZalEhtNr1 < 1 Or H5PKonst.HZalEhtNr1 > 999 Then
                H5PKonst.HZalPrAllg = False
            End If
            If H5PKonst.HZalEhtNr2 < 0 Or H5PKonst.HZalEhtNr2 > 99 Then
                H5PKonst.HZalPrAllg = False
            End If

            ' This ten-field sum leaves out HZalAusl and HZalKaut, which must each be zero on
            ' their own further down.
            HHH2 = H5PKonst.HZalENK + H5PKonst.HZalERueck1 + H5PKonst.HZalERueck2 + H5PKonst.HZalERueck3 + H5PKonst.HZalERueck4 + H5PKonst.HZalEHz + H5PKonst.HZalMKMiete + H5PKonst.HZalMGSMiete + H5PKonst.HZalMNK + H5PKonst.HZalMHz
            If HHH2 = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If HHH2 < -999999999.99D Or HHH2 > 999999999.99D Then
                H5PKonst.HZalPrAllg = False
            End If

            If Not H5PKonst.HZalAus = 0 Then
                H5PKonst.HZalPrAllg = False
            End If

            If Not H5PKonst.HZalKESt = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalSoli = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalAusl = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalKaut = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalBk = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalArbeit2 = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalArbeit3 = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalArbeit4 = 0 Then
                H5PKonst.HZalPrAllg = False
            End If

            GoTo Pruefende

' ZAL64 tests only HZalDat for a date, not HZalAbMo. It also requires account 0 and the same
' HZalEhtNr ranges as ZAL63.
Pruef64:
            If Not IsDate(H5PKonst.HZalDat) Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalVKtoNr = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If H5PKonst.HZalEhtNr1 < 1 Or H5PKonst.HZalEhtNr1 > 999 Then
                H5PKonst.HZalPrAllg = False
            End If
            If H5PKonst.HZalEhtNr2 < 0 Or H5PKonst.HZalEhtNr2 > 99 Then
                H5PKonst.HZalPrAllg = False
            End If

            ' HHH2 is just HZalKaut here, so that single field must be non-zero and within nine
            ' integer digits.
            HHH2 = H5PKonst.HZalKaut
            If HHH2 = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If HHH2 < -999999999.99D Or HHH2 > 999999999.99D Then
                H5PKonst.HZalPrAllg = False
            End If

            If Not H5PKonst.HZalAus = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalKESt = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalSoli = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalAusl = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalBk = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalArbeit2 = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalArbeit3 = 0 Then
                H5PKonst.HZalPrAllg = False
            End If
            If Not H5PKonst.HZalArbeit4 = 0 Then
                H5PKonst.HZalPrAllg = False
            End If

            GoTo Pruefende

' This is reached only from Case Else, because every known code jumps past it to Pruefende.
PrufFehler:
            H5PKonst.HZalPrAllg = False
Pruefende:
        Catch ex As Exception
            ' Err.Erl gives the numeric label passed most recently (30 in this routine), and the
            ' message includes it.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubZalPruefenAllg !" & ControlChars.NewLine &
                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose without arguments closes every open file before End stops the program, so
            ' no caller ever sees the exception.
            FileClose()
            End
        End Try
    End Sub


    '****************************************************************************************************
    Public Sub SubZal6PutH()
        '****************************************************************************************************
        '  Satzuebertragung Satzaufbereitungsfeld zum Zahlungsfile
        '
        Try
            '=====================================================================
230:        H5PKonst.H6DZalSatz.ZalSKZ = H5PKonst.HZalSKZ
            ' Fields are copied one by one into the shared record structure. A record field with
            ' no line here keeps whatever value the structure held before.
            H5PKonst.H6DZalSatz.ZalVKtoNr = H5PKonst.HZalVKtoNr
            H5PKonst.H6DZalSatz.ZalText1 = H5PKonst.HZalText1
            H5PKonst.H6DZalSatz.ZalText2 = H5PKonst.HZalText2
            H5PKonst.H6DZalSatz.ZalText3 = H5PKonst.HZalText3
            H5PKonst.H6DZalSatz.ZalAus = H5PKonst.HZalAus
            H5PKonst.H6DZalSatz.ZalAusVSt = H5PKonst.HZalAusVSt
            H5PKonst.H6DZalSatz.ZalAusV = H5PKonst.HZalAusV
            H5PKonst.H6DZalSatz.ZalEhtNr1 = H5PKonst.HZalEhtNr1
            H5PKonst.H6DZalSatz.ZalEhtNr2 = H5PKonst.HZalEhtNr2
            H5PKonst.H6DZalSatz.ZalENK = H5PKonst.HZalENK
            H5PKonst.H6DZalSatz.ZalENKV = H5PKonst.HZalENKV
            H5PKonst.H6DZalSatz.ZalEHz = H5PKonst.HZalEHz
            H5PKonst.H6DZalSatz.ZalEHzV = H5PKonst.HZalEHzV
            H5PKonst.H6DZalSatz.ZalMKMiete = H5PKonst.HZalMKMiete
            H5PKonst.H6DZalSatz.ZalMGSMiete = H5PKonst.HZalMGSMiete
            H5PKonst.H6DZalSatz.ZalMKGSMieteV = H5PKonst.HZalMKGSMieteV
            H5PKonst.H6DZalSatz.ZalMNK = H5PKonst.HZalMNK
            H5PKonst.H6DZalSatz.ZalMNKV = H5PKonst.HZalMNKV
            H5PKonst.H6DZalSatz.ZalMHz = H5PKonst.HZalMHz
            H5PKonst.H6DZalSatz.ZalMHzV = H5PKonst.HZalMHzV
            H5PKonst.H6DZalSatz.ZalMMwSt = H5PKonst.HZalMMwSt
            H5PKonst.H6DZalSatz.ZalAusl = H5PKonst.HZalAusl
            H5PKonst.H6DZalSatz.ZalAuslV = H5PKonst.HZalAuslV
            H5PKonst.H6DZalSatz.ZalKaut = H5PKonst.HZalKaut
            H5PKonst.H6DZalSatz.ZalKESt = H5PKonst.HZalKESt
            H5PKonst.H6DZalSatz.ZalSoli = H5PKonst.HZalSoli
            H5PKonst.H6DZalSatz.ZalDat = H5PKonst.HZalDat
            H5PKonst.H6DZalSatz.ZalAbMo = H5PKonst.HZalAbMo
            H5PKonst.H6DZalSatz.ZalBk = H5PKonst.HZalBk
            H5PKonst.H6DZalSatz.ZalArbeit2 = H5PKonst.HZalArbeit2
            H5PKonst.H6DZalSatz.ZalArbeit3 = H5PKonst.HZalArbeit3
            H5PKonst.H6DZalSatz.ZalArbeit4 = H5PKonst.HZalArbeit4

240:        H5PKonst.H6DZalSatz.ZalStringAbgeltung = CStr(H5PKonst.HZalAbgeltung)
            ' The Abgeltung and ERueck amounts are stored as text. CStr formats them with the
            ' current culture, so the decimal separator depends on the machine's settings.
            H5PKonst.H6DZalSatz.ZalStringERueck1 = CStr(H5PKonst.HZalERueck1)
            H5PKonst.H6DZalSatz.ZalStringERueck2 = CStr(H5PKonst.HZalERueck2)
            H5PKonst.H6DZalSatz.ZalStringERueck3 = CStr(H5PKonst.HZalERueck3)
            H5PKonst.H6DZalSatz.ZalStringERueck4 = CStr(H5PKonst.HZalERueck4)

            ' After ZalFrei1 the record is complete, and FilePut writes it at position HZalSatzNr
            ' of file DNr6Zal, replacing whatever is stored there.
            H5PKonst.H6DZalSatz.ZalFrei1 = H5PKonst.HZalFrei1

250:        FilePut(H5PKonst.DNr6Zal, H5PKonst.H6DZalSatz, H5PKonst.HZalSatzNr)
        Catch ex As Exception
            ' Err.Erl reports label 230, 240 or 250, which shows whether the failure came during
            ' field copying, string conversion or the write.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubZal6PutH !" & ControlChars.NewLine &
                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    '****************************************************************************************************
    Public Sub SubZZZ()
        '****************************************************************************************************
    End Sub
End Module
