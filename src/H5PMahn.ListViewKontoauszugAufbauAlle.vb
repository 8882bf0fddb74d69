' Fills ListViewKontoauszug with account-statement rows for the unit matched by HEhtNr1 and
' HEhtNr2, in one of two layouts chosen by HEhtEM being "E" or "M". Each branch first adds
' carried-forward balance rows dated HObjlNKAbr. It then walks the payment record numbers stored
' for the unit in TWohZalSatzNr, reads each record, filters it by period and FunZalZurAuswahl, and
' adds one row per surviving payment. Amounts are split into debit and credit cells by sign and
' added to the form-level totals HEhtSu1 to HEhtSu4, which are never reset here. Any runtime error
' reports the last numeric line label reached and ends the program.
Option Explicit On
Imports Microsoft.VisualBasic.FileSystem
Partial Class H5PMahn
    Inherits System.Windows.Forms.Form

    '----------------------------------------------
    '----------------------------------------------
    Private Sub SubListViewKontoauszugAufbauAlle()
        '-----------------------------------
        '---- Daten für Listview aufbauen Wohnung
        '-----------------------------------
        '-----
        On Error GoTo Fehler
        '----------------------------------
10:     If HEhtEM = "E" Then
            ' Sum of the four carried-forward reserve amounts. The row below is added only when
            ' this sum is non-zero, so a zero balance produces no "Vortrag Rückl." line.
            HEhtERueck1234 = HEhtEVRueck1 + HEhtEVRueck2 + HEhtEVRueck3 + HEhtEVRueck4
            '------------------------
            '---- Rückstände
            '------------------------
            If HEhtERueck1234 <> 0 Then
                ' The item text is the day count from HDate1900 to the settlement date HObjlNKAbr,
                ' passed through FunNumDru60. CDate raises an error if HObjlNKAbr is not a valid
                ' date, and that error goes to Fehler.
                HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjlNKAbr))
                LVItemKontoauszug = ListViewKontoauszug.Items.Add(FunNumDru60(HNumI))
                LVItemKontoauszug.SubItems.Add(HObjlNKAbr)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add("Vortrag Rückl.")
                ' The "|" sub-items separate the text block, the first amount pair, the second
                ' amount pair and the trailing columns.
                LVItemKontoauszug.SubItems.Add("|")
                '---- EUR Soll
                If HEhtERueck1234 < 0 Then
                    ' A negative balance goes to the debit (Soll) cell as a positive number, so
                    ' -120.50 shows as 120.50 and adds 120.50 to HEhtSu1. The empty string after
                    ' it keeps the credit cell aligned.
                    HNumD = HEhtERueck1234 * -1
                    LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                    HEhtSu1 = HEhtSu1 + HNumD
                    LVItemKontoauszug.SubItems.Add(vbNullString)
                End If
                '---- EUR Haben
                If HEhtERueck1234 > 0 Then
                    ' For a positive balance, an empty debit cell comes first so that the amount
                    ' lands in the credit (Haben) cell and is added to HEhtSu2.
                    LVItemKontoauszug.SubItems.Add(vbNullString)
                    HNumD = HEhtERueck1234
                    LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                    HEhtSu2 = HEhtSu2 + HNumD
                End If
                ' A reserve carry-forward row fills only the first amount pair. The second pair
                ' and the six trailing columns stay empty.
                LVItemKontoauszug.SubItems.Add("|")
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add("|")
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
            End If
            '------------------------
            '---- Verbrauchskosten
            '------------------------
            If HEhtEVNK + HEhtEVHz <> 0 Then
                ' The consumption-cost carry-forward row appears only if HEhtEVNK + HEhtEVHz is
                ' non-zero. It uses the same settlement-date key as the reserve row.
                HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjlNKAbr))
                LVItemKontoauszug = ListViewKontoauszug.Items.Add(FunNumDru60(HNumI))
                LVItemKontoauszug.SubItems.Add(HObjlNKAbr)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add("Vortrag Hausgeld")
                LVItemKontoauszug.SubItems.Add("|")
                ' The first amount pair is left empty here, so this balance appears in the second
                ' pair and feeds HEhtSu3/HEhtSu4 instead of HEhtSu1/HEhtSu2.
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add("|")
                '---- EUR Soll
                If HEhtEVNK + HEhtEVHz < 0 Then
                    ' For example, HEhtEVNK = -80 and HEhtEVHz = 20 give -60, which shows as 60 in
                    ' the debit cell and adds 60 to HEhtSu3.
                    HNumD = (HEhtEVNK + HEhtEVHz) * -1
                    LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                    HEhtSu3 = HEhtSu3 + HNumD
                    LVItemKontoauszug.SubItems.Add(vbNullString)
                End If
                '---- EUR Haben
                If HEhtEVNK + HEhtEVHz > 0 Then
                    ' A positive sum goes to the credit cell and is added to HEhtSu4.
                    LVItemKontoauszug.SubItems.Add(vbNullString)
                    HNumD = HEhtEVNK + HEhtEVHz
                    LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                    HEhtSu4 = HEhtSu4 + HNumD
                End If
                ' A separator plus six empty trailing cells, matching the reserve row's width.
                LVItemKontoauszug.SubItems.Add("|")
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
            End If
180:
            '------------------------
            '---- Wohngeldzahlungen
            '------------------------
196:        For IndWoh1 = 1 To 500
197:            If (TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1) And (TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2) Then
198:                For IndZal = 1 To 1000
200:                    If TWohZalSatzNr(IndWoh1, IndZal) = 0 Then
                            '---- Keine Zahlungen
                        Else
210:                        HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                            ' Payment-table rows are matched to the unit by columns 1001 and 1002,
                            ' and every one of the 500 rows is checked. Columns 1 to 1000 hold
                            ' record numbers, with 0 marking an empty slot. HZalSatzNr is set just
                            ' before this open/read pair, and the HZal fields used below are taken
                            ' as the result of the read. The file is closed after each record, so
                            ' the next payment reopens it.
                            SubZal6Open()
                            SubZal6GetH()
                            FileClose(DNr6Zal)
                            ' HZalAbMo is converted to a date for the period filter. Both bounds
                            ' are inclusive, so a period equal to HEingabeAbMoVonDate or
                            ' HEingabeAbMoBisDate is kept.
                            HZalAbMoDate = HZalAbMo
                            If HZalAbMoDate < HEingabeAbMoVonDate Then GoTo Weiter
                            If HZalAbMoDate > HEingabeAbMoBisDate Then GoTo Weiter
                            ' A payment rejected by any filter jumps to Weiter, which skips both
                            ' its row and its totals.
                            If Not FunZalZurAuswahl() Then GoTo Weiter
220:                        HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
                            ' Payment rows are keyed by the payment date HZalDat, using the same
                            ' day-count scheme as the carry-forward rows.
                            LVItemKontoauszug = ListViewKontoauszug.Items.Add(FunNumDru60(HNumI))
                            LVItemKontoauszug.SubItems.Add(HZalDat)
                            LVItemKontoauszug.SubItems.Add(HZalAbMo)
                            LVItemKontoauszug.SubItems.Add(HZalText1)
                            LVItemKontoauszug.SubItems.Add("|")
                            ' HEhtERueck1234 is reused as scratch for this payment's reserve
                            ' parts, so after the first payment it no longer holds the
                            ' carried-forward sum.
                            HEhtERueck1234 = HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4
                            ' A zero reserve part leaves both first-pair cells empty and changes
                            ' neither HEhtSu1 nor HEhtSu2.
                            If HEhtERueck1234 = 0 Then
                                LVItemKontoauszug.SubItems.Add(vbNullString)
                                LVItemKontoauszug.SubItems.Add(vbNullString)
                            Else
300:                            If HZalSKZ = "ZAL63" Then HEhtERueck1234 = -HEhtERueck1234
                                ' After the ZAL63 sign flip, a negative result goes to the debit
                                ' cell and HEhtSu1. For example, reserve parts summing to 50 on a
                                ' ZAL63 record become -50 and show 50 as debit.
                                If HEhtERueck1234 < 0 Then
                                    HNumD = HEhtERueck1234 * -1
                                    LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                                    HEhtSu1 = HEhtSu1 + HNumD
                                    LVItemKontoauszug.SubItems.Add(vbNullString)
                                End If
                                ' A positive result goes to the credit cell and HEhtSu2.
                                If HEhtERueck1234 > 0 Then
                                    LVItemKontoauszug.SubItems.Add(vbNullString)
                                    HNumD = HEhtERueck1234
                                    LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                                    HEhtSu2 = HEhtSu2 + HNumD
                                End If
                            End If
                            LVItemKontoauszug.SubItems.Add("|")
                            ' The second pair covers the NK and Hz parts plus HZalAusl. A zero
                            ' total leaves both cells empty.
                            If HZalENK + HZalEHz + HZalAusl = 0 Then
                                LVItemKontoauszug.SubItems.Add(vbNullString)
                                LVItemKontoauszug.SubItems.Add(vbNullString)
                            Else
250:                            If HZalSKZ = "ZAL63" Then
                                    ' For ZAL63 records only HZalENK and HZalEHz change sign, and
                                    ' they change in place on the shared fields. HZalAusl keeps
                                    ' its stored sign, so ENK 30, EHz 10 and Ausl 5 give -35 in
                                    ' the test below.
                                    HZalENK = -HZalENK
                                    HZalEHz = -HZalEHz
                                End If
                                ' A negative total becomes a positive debit amount and is added to
                                ' HEhtSu3.
                                If HZalENK + HZalEHz + HZalAusl < 0 Then
                                    HNumD = (HZalENK + HZalEHz + HZalAusl) * -1
                                    LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                                    HEhtSu3 = HEhtSu3 + HNumD
                                    LVItemKontoauszug.SubItems.Add(vbNullString)
                                End If
260:                            If HZalENK + HZalEHz + HZalAusl > 0 Then
                                    ' A positive total goes to the credit cell and HEhtSu4.
                                    LVItemKontoauszug.SubItems.Add(vbNullString)
                                    HNumD = HZalENK + HZalEHz + HZalAusl
                                    LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                                    HEhtSu4 = HEhtSu4 + HNumD
                                End If
                            End If
                            ' Separator before the bank, account and record-number cells.
                            LVItemKontoauszug.SubItems.Add("|")
                            '-------
310:                        HBK = HZalBk
                            ' SubBkAkt16Teil4 works from HBK, which was just set from the
                            ' payment's HZalBk. The next cell shows the HGewBkIBAN it leaves
                            ' behind.
                            SubBkAkt16Teil4()
                            LVItemKontoauszug.SubItems.Add(HGewBkIBAN)
                            ' HZalVKtoNr is formatted through FunAnz3N only when it is positive.
                            ' Zero or a negative value leaves the cell empty.
                            If HZalVKtoNr > 0 Then
                                HFunAnz1 = HZalVKtoNr
                                LVItemKontoauszug.SubItems.Add(FunAnz3N(HFunAnz1))
                            Else
                                LVItemKontoauszug.SubItems.Add(vbNullString)
                            End If
320:                        LVItemKontoauszug.SubItems.Add(HZalSatzNr.ToString)
                            '----
                            HZwAlphaFeld = HZalText2
                            ' If FunAlphaFeldPruefen accepts HZalText2, the text is handed over
                            ' through HZalText2oder3 to SubListViewKontoauszugAufbauText23. Text2
                            ' is always handled before Text3.
                            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                                HZalText2oder3 = HZalText2
                                SubListViewKontoauszugAufbauText23()
                            End If
                            HZwAlphaFeld = HZalText3
                            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                                HZalText2oder3 = HZalText3
                                SubListViewKontoauszugAufbauText23()
                            End If
' Jump target for the filters. Execution continues with the next payment slot.
Weiter:
                        End If
                    Next IndZal
                End If
            Next IndWoh1
        End If
        '----------------------------------
410:    If HEhtEM = "M" Then
            '------------------------
            '---- Mieten
            '------------------------
            If HEhtMVKGSMiete <> 0 Then
                ' In the "M" branch, the rent carry-forward row is added only if HEhtMVKGSMiete is
                ' non-zero. It fills the first amount pair and HEhtSu1/HEhtSu2, like the reserve
                ' row of the "E" branch.
                HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjlNKAbr))
                LVItemKontoauszug = ListViewKontoauszug.Items.Add(FunNumDru60(HNumI))
                LVItemKontoauszug.SubItems.Add(HObjlNKAbr)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add("Vortrag Miete")
                LVItemKontoauszug.SubItems.Add("|")
                '---- EUR Soll
                If HEhtMVKGSMiete < 0 Then
                    ' For example, -300 shows as a debit of 300 and adds 300 to HEhtSu1.
                    HNumD = HEhtMVKGSMiete * -1
                    LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                    HEhtSu1 = HEhtSu1 + HNumD
                    LVItemKontoauszug.SubItems.Add(vbNullString)
                End If
                '---- EUR Haben
                If HEhtMVKGSMiete > 0 Then
                    ' A positive rent balance goes to the credit cell and HEhtSu2.
                    LVItemKontoauszug.SubItems.Add(vbNullString)
                    HNumD = HEhtMVKGSMiete
                    LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                    HEhtSu2 = HEhtSu2 + HNumD
                End If
                ' The second amount pair and the six trailing cells stay empty for this row.
                LVItemKontoauszug.SubItems.Add("|")
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add("|")
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
            End If
            '------------------------
            '---- NK oder BK7St
            '------------------------
            If HEhtMVNK + HEhtMVHz <> 0 Then
                ' The second carry-forward row is labelled with HTextBkOderNk7St and shows
                ' HEhtMVNK + HEhtMVHz in the second amount pair.
                HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjlNKAbr))
                LVItemKontoauszug = ListViewKontoauszug.Items.Add(FunNumDru60(HNumI))
                LVItemKontoauszug.SubItems.Add(HObjlNKAbr)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add("Vortrag " & HTextBkOderNk7St)
                LVItemKontoauszug.SubItems.Add("|")
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add("|")
                '---- EUR Soll
                If HEhtMVNK + HEhtMVHz < 0 Then
                    ' A negative sum becomes a positive debit amount and is added to HEhtSu3.
                    HNumD = (HEhtMVNK + HEhtMVHz) * -1
                    LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                    HEhtSu3 = HEhtSu3 + HNumD
                    LVItemKontoauszug.SubItems.Add(vbNullString)
                End If
                '---- EUR Haben
                If HEhtMVNK + HEhtMVHz > 0 Then
                    ' A positive sum goes to the credit cell and HEhtSu4.
                    LVItemKontoauszug.SubItems.Add(vbNullString)
                    HNumD = HEhtMVNK + HEhtMVHz
                    LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                    HEhtSu4 = HEhtSu4 + HNumD
                End If
                ' Separator and six empty trailing cells.
                LVItemKontoauszug.SubItems.Add("|")
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
                LVItemKontoauszug.SubItems.Add(vbNullString)
            End If
            '------------------------
            '---- Mietzahlungen
            '------------------------
496:        For IndWoh1 = 1 To 500
497:            If (TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1) And (TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2) Then
498:                For IndZal = 1 To 1000
520:                    If TWohZalSatzNr(IndWoh1, IndZal) > 0 Then
521:                        HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                            ' This is the same per-record read and inclusive period filter as the
                            ' "E" branch. Only slots greater than zero get here, and rejected
                            ' payments jump to Weiter1.
                            SubZal6Open()
                            SubZal6GetH()
                            FileClose(DNr6Zal)
                            HZalAbMoDate = HZalAbMo
                            If HZalAbMoDate < HEingabeAbMoVonDate Then GoTo Weiter1
                            If HZalAbMoDate > HEingabeAbMoBisDate Then GoTo Weiter1
                            If Not FunZalZurAuswahl() Then GoTo Weiter1
620:                        HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
                            ' The row starts with the payment-date key, the date, the period and
                            ' the first text.
                            LVItemKontoauszug = ListViewKontoauszug.Items.Add(FunNumDru60(HNumI))
                            LVItemKontoauszug.SubItems.Add(HZalDat)
                            LVItemKontoauszug.SubItems.Add(HZalAbMo)
                            LVItemKontoauszug.SubItems.Add(HZalText1)
                            LVItemKontoauszug.SubItems.Add("|")

                            ' The first amount pair holds the rent total HZalMKMiete +
                            ' HZalMGSMiete. A zero total leaves both cells empty.
                            If HZalMKMiete + HZalMGSMiete = 0 Then
                                LVItemKontoauszug.SubItems.Add(vbNullString)
                                LVItemKontoauszug.SubItems.Add(vbNullString)
                            Else
650:                            If HZalSKZ = "ZAL63" Then
                                    ' For ZAL63 both rent parts flip sign in place. For example,
                                    ' 400 and 50 become a total of -450, which shows as a debit of
                                    ' 450 and adds 450 to HEhtSu1.
                                    HZalMKMiete = -HZalMKMiete
                                    HZalMGSMiete = -HZalMGSMiete
                                End If
                                If HZalMKMiete + HZalMGSMiete < 0 Then
                                    HNumD = (HZalMKMiete + HZalMGSMiete) * -1
                                    LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                                    HEhtSu1 = HEhtSu1 + HNumD
                                    LVItemKontoauszug.SubItems.Add(vbNullString)
                                End If
660:                            If HZalMKMiete + HZalMGSMiete > 0 Then
                                    ' A positive rent total goes to the credit cell and HEhtSu2.
                                    LVItemKontoauszug.SubItems.Add(vbNullString)
                                    HNumD = HZalMKMiete + HZalMGSMiete
                                    LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                                    HEhtSu2 = HEhtSu2 + HNumD
                                End If
                            End If
                            LVItemKontoauszug.SubItems.Add("|")

670:                        If HZalMNK + HZalMHz + HZalAusl = 0 Then
                                ' A zero NK, Hz and Ausl total leaves both second-pair cells
                                ' empty.
                                LVItemKontoauszug.SubItems.Add(vbNullString)
                                LVItemKontoauszug.SubItems.Add(vbNullString)
                            Else
                                ' As in the "E" branch, only HZalMNK and HZalMHz change sign.
                                ' HZalAusl is added with its stored sign.
                                If HZalSKZ = "ZAL63" Then
                                    HZalMNK = -HZalMNK
                                    HZalMHz = -HZalMHz
                                End If
                                ' A negative total becomes a positive debit amount and is added to
                                ' HEhtSu3.
                                If HZalMNK + HZalMHz + HZalAusl < 0 Then
                                    HNumD = (HZalMNK + HZalMHz + HZalAusl) * -1
                                    LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                                    HEhtSu3 = HEhtSu3 + HNumD
                                    LVItemKontoauszug.SubItems.Add(vbNullString)
                                End If
                                ' A positive total goes to the credit cell and HEhtSu4.
                                If HZalMNK + HZalMHz + HZalAusl > 0 Then
                                    LVItemKontoauszug.SubItems.Add(vbNullString)
                                    HNumD = HZalMNK + HZalMHz + HZalAusl
                                    LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                                    HEhtSu4 = HEhtSu4 + HNumD
                                End If
                            End If
                            ' In this layout a separator and three empty cells come before the
                            ' IBAN, account and record-number cells.
                            LVItemKontoauszug.SubItems.Add("|")
                            LVItemKontoauszug.SubItems.Add(vbNullString)
                            LVItemKontoauszug.SubItems.Add(vbNullString)
                            LVItemKontoauszug.SubItems.Add(vbNullString)
                            '-------
710:                        HBK = HZalBk
                            ' SubBkAkt16Teil4 works from HBK, which was just set from HZalBk. Its
                            ' HGewBkIBAN fills the next cell.
                            SubBkAkt16Teil4()
                            LVItemKontoauszug.SubItems.Add(HGewBkIBAN)
                            ' The account number is shown through FunAnz3N only when HZalVKtoNr is
                            ' positive.
                            If HZalVKtoNr > 0 Then
                                HFunAnz1 = HZalVKtoNr
                                LVItemKontoauszug.SubItems.Add(FunAnz3N(HFunAnz1))
                            Else
                                LVItemKontoauszug.SubItems.Add(vbNullString)
                            End If
720:                        LVItemKontoauszug.SubItems.Add(HZalSatzNr.ToString)
                            '---
                            HZwAlphaFeld = HZalText2
                            ' Each of Text2 and then Text3 is passed to
                            ' SubListViewKontoauszugAufbauText23 only if FunAlphaFeldPruefen
                            ' accepts it.
                            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                                HZalText2oder3 = HZalText2
                                SubListViewKontoauszugAufbauText23()
                            End If
                            HZwAlphaFeld = HZalText3
                            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                                HZalText2oder3 = HZalText3
                                SubListViewKontoauszugAufbauText23()
                            End If
' Jump target for the rent-payment filters. Execution continues with the next slot.
Weiter1:
                        End If
                    Next IndZal
                End If
            Next IndWoh1
        End If
        '-----
        Exit Sub
Fehler:
        ' Err.Erl gives the most recent numeric line label reached before the error, or 0 if none
        ' was reached. This narrows down the failing section.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewKontoauszugAufbauAlle !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        ' FileClose with no arguments closes every file opened through FileOpen, including DNr6Zal
        ' if the error came between its open and close. End then stops the whole application.
        FileClose()
        End
    End Sub
End Class
