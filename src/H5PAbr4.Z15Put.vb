' Stores, computes and prints per-unit billing values for this form. All routines exchange data
' through shared variables rather than parameters. SubAbr4BetrAnteilEht derives the rounded share
' HFRe4 from the HFRe inputs and HObjAbrTT. SubAbr4AbrEinzelzeile writes one detail row to
' ListViewNKAbr and adds its amounts into HWSuAbrAusgaben, HWSuAbrBetrag, HWSuAbrVorSt and the
' TVKto arrays indexed by Z2, and SubAbr4Z15Put stores HWB5 into the record slot chosen by Z2.
' SubAbr4AbschlussBankenEigent reads the accumulated HWSuAbrBetrag, so it belongs after all detail
' rows; every routine shows a message, closes all files and ends the program on any exception.
Option Strict Off
Option Explicit On

Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form


    '********************************************************************************************
    Private Sub SubAbr4Z15Put()

        '---------------------------------------------------------------------------------
        'Beschreibung: Einzelabrechnungswert der Eht für das Konto Z2 speichern.
        '              Parameter und Ergebnisse werden über globale Variable ausgetauscht.
        '-----------------------------------------------------------------------------------
        Try
            '{---gesamte Datei H6Eht öffnen---}
780:        Call SubEht6Open()
            '{---den für diese Abrechnung relevanten Satz mit Einzelabrechnung holen---}
            Call SubEht6GetH()

            '{---Einzelabrechnungswert 1-99 stellen---}
            Select Case Z2
                ' SubEht6Open and SubEht6GetH run before this Select and SubEht6PutH after it, so
                ' the slot is set between fetching the record and writing it back. Z2 picks one of
                ' the 99 numbered HEhtManAAbrB fields to receive HWB5. For example, Z2 = 7 sets
                ' only HEhtManAAbrB07. A Z2 outside 1 to 99 matches no Case, so the record is
                ' written back with no slot changed.
                Case 1
                    HEhtManAAbrB01 = HWB5
                Case 2
                    HEhtManAAbrB02 = HWB5
                Case 3
                    HEhtManAAbrB03 = HWB5
                Case 4
                    HEhtManAAbrB04 = HWB5
                Case 5
                    HEhtManAAbrB05 = HWB5
                Case 6
                    HEhtManAAbrB06 = HWB5
                Case 7
                    HEhtManAAbrB07 = HWB5
                Case 8
                    HEhtManAAbrB08 = HWB5
                Case 9
                    HEhtManAAbrB09 = HWB5
                Case 10
                    HEhtManAAbrB10 = HWB5
                Case 11
                    HEhtManAAbrB11 = HWB5
                Case 12
                    HEhtManAAbrB12 = HWB5
                Case 13
                    HEhtManAAbrB13 = HWB5
                Case 14
                    HEhtManAAbrB14 = HWB5
                Case 15
                    HEhtManAAbrB15 = HWB5
                Case 16
                    HEhtManAAbrB16 = HWB5
                Case 17
                    HEhtManAAbrB17 = HWB5
                Case 18
                    HEhtManAAbrB18 = HWB5
                Case 19
                    HEhtManAAbrB19 = HWB5
                Case 20
                    HEhtManAAbrB20 = HWB5
                Case 21
                    HEhtManAAbrB21 = HWB5
                Case 22
                    HEhtManAAbrB22 = HWB5
                Case 23
                    HEhtManAAbrB23 = HWB5
                Case 24
                    HEhtManAAbrB24 = HWB5
                Case 25
                    HEhtManAAbrB25 = HWB5
                Case 26
                    HEhtManAAbrB26 = HWB5
                Case 27
                    HEhtManAAbrB27 = HWB5
                Case 28
                    HEhtManAAbrB28 = HWB5
                Case 29
                    HEhtManAAbrB29 = HWB5
                Case 30
                    HEhtManAAbrB30 = HWB5
                Case 31
                    HEhtManAAbrB31 = HWB5
                Case 32
                    HEhtManAAbrB32 = HWB5
                Case 33
                    HEhtManAAbrB33 = HWB5
                Case 34
                    HEhtManAAbrB34 = HWB5
                Case 35
                    HEhtManAAbrB35 = HWB5
                Case 36
                    HEhtManAAbrB36 = HWB5
                Case 37
                    HEhtManAAbrB37 = HWB5
                Case 38
                    HEhtManAAbrB38 = HWB5
                Case 39
                    HEhtManAAbrB39 = HWB5
                Case 40
                    HEhtManAAbrB40 = HWB5
                Case 41
                    HEhtManAAbrB41 = HWB5
                Case 42
                    HEhtManAAbrB42 = HWB5
                Case 43
                    HEhtManAAbrB43 = HWB5
                Case 44
                    HEhtManAAbrB44 = HWB5
                Case 45
                    HEhtManAAbrB45 = HWB5
                Case 46
                    HEhtManAAbrB46 = HWB5
                Case 47
                    HEhtManAAbrB47 = HWB5
                Case 48
                    HEhtManAAbrB48 = HWB5
                Case 49
                    HEhtManAAbrB49 = HWB5
                Case 50
                    HEhtManAAbrB50 = HWB5
                Case 51
                    HEhtManAAbrB51 = HWB5
                Case 52
                    HEhtManAAbrB52 = HWB5
                Case 53
                    HEhtManAAbrB53 = HWB5
                Case 54
                    HEhtManAAbrB54 = HWB5
                Case 55
                    HEhtManAAbrB55 = HWB5
                Case 56
                    HEhtManAAbrB56 = HWB5
                Case 57
                    HEhtManAAbrB57 = HWB5
                Case 58
                    HEhtManAAbrB58 = HWB5
                Case 59
                    HEhtManAAbrB59 = HWB5
                Case 60
                    HEhtManAAbrB60 = HWB5
                Case 61
                    HEhtManAAbrB61 = HWB5
                Case 62
                    HEhtManAAbrB62 = HWB5
                Case 63
                    HEhtManAAbrB63 = HWB5
                Case 64
                    HEhtManAAbrB64 = HWB5
                Case 65
                    HEhtManAAbrB65 = HWB5
                Case 66
                    HEhtManAAbrB66 = HWB5
                Case 67
                    HEhtManAAbrB67 = HWB5
                Case 68
                    HEhtManAAbrB68 = HWB5
                Case 69
                    HEhtManAAbrB69 = HWB5
                Case 70
                    HEhtManAAbrB70 = HWB5

                Case 71
                    HEhtManAAbrB71 = HWB5
                Case 72
                    HEhtManAAbrB72 = HWB5
                Case 73
                    HEhtManAAbrB73 = HWB5
                Case 74
                    HEhtManAAbrB74 = HWB5
                Case 75
                    HEhtManAAbrB75 = HWB5
                Case 76
                    HEhtManAAbrB76 = HWB5
                Case 77
                    HEhtManAAbrB77 = HWB5
                Case 78
                    HEhtManAAbrB78 = HWB5
                Case 79
                    HEhtManAAbrB79 = HWB5
                Case 80
                    HEhtManAAbrB80 = HWB5

                Case 81
                    HEhtManAAbrB81 = HWB5
                Case 82
                    HEhtManAAbrB82 = HWB5
                Case 83
                    HEhtManAAbrB83 = HWB5
                Case 84
                    HEhtManAAbrB84 = HWB5
                Case 85
                    HEhtManAAbrB85 = HWB5
                Case 86
                    HEhtManAAbrB86 = HWB5
                Case 87
                    HEhtManAAbrB87 = HWB5
                Case 88
                    HEhtManAAbrB88 = HWB5
                Case 89
                    HEhtManAAbrB89 = HWB5
                Case 90
                    HEhtManAAbrB90 = HWB5

                Case 91
                    HEhtManAAbrB91 = HWB5
                Case 92
                    HEhtManAAbrB92 = HWB5
                Case 93
                    HEhtManAAbrB93 = HWB5
                Case 94
                    HEhtManAAbrB94 = HWB5
                Case 95
                    HEhtManAAbrB95 = HWB5
                Case 96
                    HEhtManAAbrB96 = HWB5
                Case 97
                    HEhtManAAbrB97 = HWB5
                Case 98
                    HEhtManAAbrB98 = HWB5
                ' Case 99 is the highest slot, and the Select has no Case Else.
                Case 99
                    HEhtManAAbrB99 = HWB5
            End Select
            '{---Speichern und Datei schließen---}
            Call SubEht6PutH()
            ' Only the DNr6Eht handle is closed here, after the record is written; on an exception
            ' the handler closes every open file instead.
            FileClose(DNr6Eht)

        Catch ex As Exception
            '-----------------------------------------------------------------------------------
            'Fehlerbehandlung
            'Anzuzeigender Text zusammensetzen und in Variable FehlerText schreiben.
            'Subroutine zur Fehleranzeige aufrufen.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAbr4Z15Put !" & vbCrLf &
                              "Fehlerzeile = " & CStr(Err.Erl)
            ' Err.Erl gives the last numeric label passed before the exception, here 780 once the
            ' open call is reached. After the message, FileClose() with no argument closes all
            ' files and End stops the process at once, so no caller code runs after a failure.
            Call SubFehlermeldung()
            'Fehlerbehandlung Datei: je nach Bedarf auswählen
            FileClose()             'alle Dateien schließen
            End   'Programm sofort beenden, Form NICHT entladen
        End Try
    End Sub

    '********************************************************************************************
    Private Sub SubAbr4BetrAnteilEht()

        '------------------------------------------------------------------------------------------
        'Beschreibung: Berechnung des Betrages Z15 (Z5 * Z3 / Z2 * Z1)
        '              Anteil an der Abrechnungsperiode; Bedingung: keine Division durch Null
        '              Ergebnis liefert den auf die jeweilige Eht entfallenden Betrag;
        '              Z1 = Objekt - Einnahmen-Ausgaben, z.B 10345
        '              Z2 = Objekt Abrechnungseinheiten, z.B. 163
        '              Z3 = Eht-Anteil Abrechnungseinheiten, z.B. 21
        '              Z4 ist unbelegt, wird nicht berücksichtigt
        '              Z5 = Objekt - Einnahmen-Ausgaben * Faktor in % * Eht-Anteil / Objekt * Faktor
        '                == Eht-Anteil, z.B. 238,40
        '------------------------------------------------------------------------------------------
50:     Try
            '********************************************************************************************

            '***** Division durch Null? *****

            If HFRe1 = 0 Or HFRe2 = 0 Then
                ' HFRe2 is the first divisor, so a zero there, or a zero HFRe1, is answered with a
                ' share of 0 instead of computing.
                HFRe4 = 0                       '--> HFRe4 = Anteil an der Abrechnungsperiode
                ' This exit leaves HFRe4 at exactly 0 without rounding. Otherwise HFRe4 = HFRe1 /
                ' HFRe2 / HObjAbrTT * HFRe5 * HFRe3 is evaluated left to right; for example, 1000
                ' / 100 / 200 * 50 * 4 = 10. Math.Round then cuts the result to 2 decimals and
                ' sends an exact midpoint to the even neighbour.
                Exit Sub
            End If

            '{---Betrag Z5*Z3/Z2*Z1 (Z5 * Z3 / Z2 * Z1) ---}
            HFRe4 = HFRe1 / HFRe2 / HObjAbrTT * HFRe5 * HFRe3
            '{---Rundung ---}
            HFRe4 = Math.Round(HFRe4, 2)

            '********************************************************************************************
        Catch ex As Exception
            '-----------------------------------------------------------------------------------
            'Fehlerbehandlung
            'Anzuzeigender Text zusammensetzen und in Variable FehlerText schreiben.
            'Subroutine zur Fehleranzeige aufrufen.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAbr4BetrAnteilEht !" & vbCrLf &
                              "Fehlerzeile = " & CStr(Err.Erl)
            ' Unlike the zero check above, any other failure in the arithmetic is not answered
            ' with 0; it ends the program after the message.
            Call SubFehlermeldung()
            'Fehlerbehandlung Datei: je nach Bedarf auswählen
            FileClose()             'alle Dateien schließen
            End   'Programm sofort beenden, Form NICHT entladen
        End Try

    End Sub

    ''' <summary>
    ''' Builds one detail row whose cells follow a fixed order: HTextSpalte1, HWB1, HWB2, HTextTK8,
    ''' HWB3, HWB4, HWB5, HWB6. An empty cell stands in for a zero HWB3 or HWB4, or for HWB6 when
    ''' neither tax flag is set, so every row keeps the same column positions. Unless TVKtoVer(Z2)
    ''' is 30, HWB5 is also added to TVKtoAbr3(Z2) for an occupied unit or TVKtoAbrL(Z2) for a
    ''' vacant one. It is added to TVKtoEht(Z2, Z3) as well, where Z3 ends as the last index
    ''' enumerated from ListViewEhtNr's selection.
    ''' </summary>
    Private Sub SubAbr4AbrEinzelzeile()

        '-----------------------------------------------------------------------------------
        'Beschreibung: Ausgabe einer Einzelrechnung: Betrag, VermAnt und Einzelabr. Summe
        '              Betrag und Einzelabr. werden zu Zwischensumme addiert
        '----------------------------------------------------------------------------------
150:    Try
            ' Z2 indexes the TVKto arrays further down, so values outside 1 to 99 are rejected
            ' before anything is added to the list or the totals.
            If Z2 < 1 Or Z2 > 99 Then
                ' The rejection only shows a message and returns: the program keeps running, no
                ' row is produced and no total changes.
                MsgBox("interner Fehler in SubAbr4AbrEinzelzeile ! ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If

            '***** Eht-Nr., Textspalte 1 und Betrag schreiben *****

170:        LVItemNKAbr = ListViewNKAbr.Items.Add(HTextSpalte1)
            ' Amounts reach the cell through HNumD and FunNumDru72, whose result becomes the
            ' subitem text.
            HNumD = HWB1
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            ' HWSuAbrAusgaben grows by HWB1 on every accepted call, so it sums the amount column
            ' over all rows written since it was last set.
            HWSuAbrAusgaben += HWB1

            '***** zusätzlich noch VermAnt & Einzelabrechnung schreiben *****

            '***** VermAnt *****

173:        HNumD = HWB2
            ' HWB2 is only shown, never summed, unlike HWB1 and HWB5.
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))

            '***** TextK - Berechnungsschlüssel *****

174:        LVItemNKAbr.SubItems.Add(HTextTK8)

            '***** Faktor *****

            If HWB3 <> 0 Then
                HNumD = HWB3
                ' The factor column uses FunNumDru73 rather than the FunNumDru72 used by the
                ' amount columns.
                LVItemNKAbr.SubItems.Add(FunNumDru73(HNumD))
            Else
                ' A zero factor leaves the cell empty instead of printing 0, but the subitem is
                ' still added so the later cells stay aligned.
                LVItemNKAbr.SubItems.Add(vbNullString)
            End If

            '***** ObjAbrTT *****

175:        If HWB4 <> 0 Then
                HFunAnz1 = HWB4
                ' HWB4 goes through HFunAnz1 and FunAnz3N instead of HNumD; as with the factor, a
                ' zero gives an empty cell.
                LVItemNKAbr.SubItems.Add(FunAnz3N(HFunAnz1))
            Else
                LVItemNKAbr.SubItems.Add(vbNullString)
            End If

            '***** MEA Betrag *****

            HNumD = HWB5
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            ' HWSuAbrBetrag is the total that SubAbr4AbschlussBankenEigent later reads. A positive
            ' sum becomes a transfer line and a negative one a debit or bank-details block.
            HWSuAbrBetrag += HWB5


            '***** ggf. Vorsteuerbetrag *****

177:        If HEhtMGewerbeMwStJN Or HEhtEGewerbeVStJN Then
                ' The tax column is filled when either HEhtMGewerbeMwStJN or HEhtEGewerbeVStJN is
                ' set, and only then does HWB6 enter HWSuAbrVorSt. With both flags off, HWB6 is
                ' neither shown nor summed.
                HNumD = HWB6
                LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
                'Vorsteuer total Objekt ---> Je Eht zum Formular Haus&Grund umbuchen
                HWSuAbrVorSt += HWB6
                'Dieser Wert wird auch benötigt, um ihn vom MEA-Betrag abzuziehen, wenn verrechnet wird ! --> separate Abrechnung
            Else
                LVItemNKAbr.SubItems.Add(vbNullString)
            End If

            '***** Zwischensumme Ausgaben --> wird je nach Verrechnung abgezogen *****
            '***** bzw. Zwischensumme für MieterEigentümer mit Zahlungsempfänger : Vermieter ****
            '***** wird an die Formulartexte übergeben *****

            If TVKtoVer(Z2) <> 30 Then

                '***** wenn die Eht nicht leer steht, Summen anpassen *****

210:            If HEhtLeerJN = False Then
220:                TVKtoAbr3(Z2) += HWB5
                End If

230:            If HEhtLeerJN Then

                    '***** zusätzliche Kontrollrechnung Betrag umgerechnet auf Leerstände (für ungeplante Leerstände !) *****

240:                TVKtoAbrL(Z2) += HWB5
250:
                End If

                '***** Anteile des Kontos noch in die Eht-Spalten indizieren *****

260:            EnumEhtNr = ListViewEhtNr.SelectedIndices.GetEnumerator()
270:            Do While EnumEhtNr.MoveNext()
280:                Z3 = CInt(EnumEhtNr.Current)
                Loop

290:            TVKtoEht(Z2, Z3) += HWB5
            End If

            '---------------------------------------------------------------------------------
        Catch ex As Exception
            'Fehlerbehandlung
            'Anzuzeigender Text zusammensetzen und in Variable FehlerText schreiben.
            'Subroutine zur Fehleranzeige aufrufen.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAbr4AbrEinzelzeile !" & vbCrLf &
                              "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            'Fehlerbehandlung Datei: je nach Bedarf auswählen
            FileClose()             'alle Dateien schließen
            End   'Programm sofort beenden, Form NICHT entladen
        End Try

    End Sub

    ''' <summary>
    ''' Writes the closing payment block to ListViewHausgeld according to the sign of HWSuAbrBetrag.
    ''' Above 0, it prints the amount as a transfer to the HEhtLastBk account, if
    ''' FunAlphaFeldPruefen accepts that bank name. Below 0, it prints either the HGewBk bank
    ''' details without an amount (HEhtLastAbrJN False) or the negated amount as a debit from the
    ''' HEhtLastBk account (True). Exactly 0 adds nothing.
    ''' </summary>
    Private Sub SubAbr4AbschlussBankenEigent()

        '---------------------------------------------------------------------------------
        'Beschreibung: Ausgabe der Insgesamt - Zeile, Überw. bzw. Lastschrift
        '              auf Konto der Eigentümergemeinschaft
        '---------------------------------------------------------------------------------
        Try
            '{--- Daten aus der Bankendatei (H5PBnk.Dat) bereitstellen ---}
            HBK = CboAbr4Banken.SelectedIndex + 1
            ' HBK is the combo index plus one, so the first entry gives 1 and no selection (index
            ' -1) gives 0; it is set before SubBkAkt16Teil4 runs.
            Call SubBkAkt16Teil4()

            '***** Guthaben und Bankbezeichnung vorhanden *****

            If HWSuAbrBetrag > 0 Then
                HZwAlphaFeld = HEhtLastBkBez
                ' If the bank name fails FunAlphaFeldPruefen, a positive total produces no lines
                ' at all.
                If FunAlphaFeldPruefen(HZwAlphaFeld) Then

                    HNumD = HWSuAbrBetrag
                    HText1 = "Der Betrag von EUR " & FunNumDru72(HNumD) & " wird überwiesen auf das Konto: "
                    LVItemHausgeld = ListViewHausgeld.Items.Add(HText1)

                    ' Z1 is reused as the padding counter, so any earlier value of it is
                    ' overwritten. Each text row gets Columns.Count - 1 empty subitems; with five
                    ' columns, that is four blanks.
                    For Z1 = 1 To ListViewHausgeld.Columns.Count - 1
                        LVItemHausgeld.SubItems.Add(vbNullString)
                    Next
                    LVItemHausgeld = ListViewHausgeld.Items.Add(HEhtLastBkBez)
                    For Z1 = 1 To ListViewHausgeld.Columns.Count - 1
                        LVItemHausgeld.SubItems.Add(vbNullString)
                    Next

                    ' IBAN and BIC share one row, separated by four spaces.
                    HText1 = "IBAN " & HEhtLastBkIBAN & Space(4) & "BIC " & HEhtLastBkBIC
                    LVItemHausgeld = ListViewHausgeld.Items.Add(HText1)
                    For Z1 = 1 To ListViewHausgeld.Columns.Count - 1
                        LVItemHausgeld.SubItems.Add(vbNullString)
                    Next
                    HText1 = "Kontoinhaber: " & HEhtLastBkInh
                    LVItemHausgeld = ListViewHausgeld.Items.Add(HText1)
                    For Z1 = 1 To ListViewHausgeld.Columns.Count - 1
                        LVItemHausgeld.SubItems.Add(vbNullString)
                    Next

                    ' A blank padded row closes each block, separating it from whatever is added
                    ' next.
                    LVItemHausgeld = ListViewHausgeld.Items.Add(vbNullString)
                    For Z1 = 1 To ListViewHausgeld.Columns.Count - 1
                        LVItemHausgeld.SubItems.Add(vbNullString)
                    Next

                End If
            End If

            ' Negative totals take this branch; the two following If blocks test HEhtLastAbrJN
            ' separately, and exactly one of them runs.
            If HWSuAbrBetrag < 0 Then
280:            If HEhtLastAbrJN = False Then

                    ' When HEhtLastAbrJN is False, the block lists the HGewBk bank, IBAN/BIC and
                    ' holder, but no amount line.
                    LVItemHausgeld = ListViewHausgeld.Items.Add(HGewBkBez)
                    For Z1 = 1 To ListViewHausgeld.Columns.Count - 1
                        LVItemHausgeld.SubItems.Add(vbNullString)
                    Next
                    HText1 = "IBAN " & HGewBkIBAN & Space(4) & "BIC " & HGewBkBIC
                    LVItemHausgeld = ListViewHausgeld.Items.Add(HText1)
                    For Z1 = 1 To ListViewHausgeld.Columns.Count - 1
                        LVItemHausgeld.SubItems.Add(vbNullString)
                    Next

                    LVItemHausgeld = ListViewHausgeld.Items.Add("Kontoinhaber: " & HGewBkKtoInh)
                    For Z1 = 1 To ListViewHausgeld.Columns.Count - 1
                        LVItemHausgeld.SubItems.Add(vbNullString)
                    Next

                    LVItemHausgeld = ListViewHausgeld.Items.Add(vbNullString)
                    For Z1 = 1 To ListViewHausgeld.Columns.Count - 1
                        LVItemHausgeld.SubItems.Add(vbNullString)
                    Next

                End If
290:            If HEhtLastAbrJN Then

                    ' The total is negative here, so it is negated before formatting; for example,
                    ' -125.5 is passed on as 125.5.
                    HNumD = HWSuAbrBetrag * -1
                    HText1 = "Der Betrag von EUR " & FunNumDru72(HNumD) & " wird als Lastschrift eingezogen vom Konto: "
                    LVItemHausgeld = ListViewHausgeld.Items.Add(HText1)
                    For Z1 = 1 To ListViewHausgeld.Columns.Count - 1
                        LVItemHausgeld.SubItems.Add(vbNullString)
                    Next
                    LVItemHausgeld = ListViewHausgeld.Items.Add(HEhtLastBkBez)
                    For Z1 = 1 To ListViewHausgeld.Columns.Count - 1
                        LVItemHausgeld.SubItems.Add(vbNullString)
                    Next
                    HText1 = "IBAN " & HEhtLastBkIBAN & Space(4) & "BIC " & HEhtLastBkBIC
                    LVItemHausgeld = ListViewHausgeld.Items.Add(HText1)
                    For Z1 = 1 To ListViewHausgeld.Columns.Count - 1
                        LVItemHausgeld.SubItems.Add(vbNullString)
                    Next

                    HText1 = "Kontoinhaber: " & HEhtLastBkInh
                    LVItemHausgeld = ListViewHausgeld.Items.Add(HText1)
                    For Z1 = 1 To ListViewHausgeld.Columns.Count - 1
                        LVItemHausgeld.SubItems.Add(vbNullString)
                    Next
                    LVItemHausgeld = ListViewHausgeld.Items.Add(vbNullString)
                    For Z1 = 1 To ListViewHausgeld.Columns.Count - 1
                        LVItemHausgeld.SubItems.Add(vbNullString)
                    Next

                End If

            End If

            '---------------------------------------------------------------------------------
        Catch ex As Exception
            'Fehlerbehandlung
            'Anzuzeigender Text zusammensetzen und in Variable FehlerText schreiben.
            'Subroutine zur Fehleranzeige aufrufen.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAbr4AbschlussBankenEigent !" & vbCrLf &
                              "FehlerZeile = " & CStr(Err.Erl)
            ' As in the other routines, the handler ends the program, so a partly written payment
            ' block in ListViewHausgeld is never completed.
            Call SubFehlermeldung()
            'Fehlerbehandlung Datei: je nach Bedarf auswählen
            FileClose()             'alle Dateien schließen
            End   'Programm sofort beenden, Form NICHT entladen
        End Try

    End Sub

End Class
