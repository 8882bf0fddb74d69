' Cross-checks the apartment master records of one house against each other and against the house
' totals, and reports each mismatch in a message box without stopping. SubEhtPruefenSummen reads
' the records of the EHT file one at a time. It keeps only records of kind EHT61 whose
' owner/tenant marker matches the house's, and runs four per-record checks that report back
' through shared flags and HFehlText. It stores the first value seen for each apartment number in
' a local table, warns when later records for that number differ, and adds those first values into
' shared HEhtSu totals to compare with the HObj house totals. Finally it reports apartment numbers
' that have no record, or more than one record, without an end date, and any exception ends the
' whole program after an error report.
Partial Module H5PALLG2
    'Allgemeine Unterprogramme zum Haus-Programm des 6er - Version 2

    Public Sub SubEhtPruefenSummen()
        'Dieses Unterprogramm prüft die Summensätze der Wohnungen

10:     Try

            ' Prefix for the total mismatch messages that names the owner or tenant range; it is
            ' set further down only for HObjEM values "E" and "M".
            Dim HFehlTextEhtName As String
            ' Hint appended to every house-total mismatch message, telling the user where to
            ' compare the entries.
            Dim HFehlTextEhtName1 As String
            ' Local comparison table indexed as (apartment number, field column). Rows 1 to 999
            ' and columns 1 to 28 start at -1, meaning no value stored yet, while row 0 and column
            ' 0 keep the Decimal default of 0. Value columns are 1 to 4, 8 to 21 and 28. Column 5
            ' marks that a number occurred, and column 6 counts records without an end date. A
            ' field whose real value is -1 is treated the same as an empty cell.
            Dim EhtVgl(999, 28) As Decimal

            'EhtVgl - Beinhaltet die Vergleichsangaben 1-999 Objekt, Feldangabe
            '         Länge/Dim1 = 999 entspricht Anzahl Wohnungen
            '         Länge/Dim2 = 28 entspricht Anzahl Felder der Wohnungs-Stammdaten
            'ZEht1 = Wohnungszeiger 1-999 (Zeile)
            'ZVKto1 = Feld-Zeiger (Spalte)

            '***********************************************************
            'Initialisieren von EhtVgl() mit "-1"
            For ZEht1 = 1 To 999
                'Größe der Wohnungsanzahl
                For ZVKto1 = 1 To 28
                    'Größe der Anzahl der Wohnungs-Stammdatenfelder
                    EhtVgl(ZEht1, ZVKto1) = -1
                Next
            Next

            '*****************************************************************
            'Die Wohnungen durchgehen - um die Wohnungsanzahl zu ermitteln

20:         Call SubEht6Open() 'Eigentümer-Wohnungen öffnen

            ' Number of whole records in the EHT file: the file length divided by the fixed record
            ' length, truncated by Int. For example, 5,120 bytes at 256 bytes per record give 20,
            ' and a trailing partial record is not counted.
            HEhtSatzAnz = Int(FileLen(HAUS6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)

            'EHT-Datei schließen
            FileClose(DNr6Eht)

            'Schleife durch die Eigentümer - Wohnungen
            For IndEhtAnf = 1 To HEhtSatzAnz
                ' The record number is placed in shared state before the open and read calls,
                ' because the read routine takes no arguments; loop index 1 is the first record.
                HEhtSatzNr = IndEhtAnf
                ' Each record gets its own open, read and close, so DNr6Eht is closed again before
                ' any check routine or message box below runs.
                Call SubEht6Open() 'Eigentümer-Wohnungen öffnen
                ' The fields tested from here on (HEhtSKZ, HEhtEM, HEhtNr1 and the values) are the
                ' shared ones as they stand after this read.
                Call SubEht6GetH()
                ' Datei EHT schließen
                FileClose(DNr6Eht)

                ' Only records whose kind marker is EHT61 take part. Any other record is skipped
                ' before any check or table entry, so it affects neither the per-number
                ' comparison, the totals nor the end-date count.
                If HEhtSKZ <> "EHT61" Then Continue For

                'Testen, ob die auszuwertende Wohnung aus Eigentümer bzw. Mieter ist
                If HObjEM <> HEhtEM Then Continue For

                '******************************************************************************
                'Test auf Allgemeine Daten der Wohnungen + Zuschreibungen in Array "Gesamt-Feld"

                Call SubEhtPruefenAllg()
                ' Each of the four check routines reports through its own flag, where False means
                ' a problem was found. The message shown is whatever HFehlText holds after that
                ' call. A failed check only shows a message: the remaining checks and the table
                ' updates for this record still run.
                If HFehlKzSubEhtPruefenAllg = False Then
                    MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                End If

                ' Runs whatever the outcome of the previous check, as do the two checks after it.
                Call SubEhtPruefenStM()
                If HFehlKzSubEhtPruefenStM = False Then
                    MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                End If

                Call SubEhtPruefenZ15()
                If HFehlKzSubEhtPruefenZ15 = False Then
                    MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                End If

                Call SubEhtPruefenPers()
                If HFehlKzSubEhtPruefenPers = False Then
                    MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                End If


                'Speichern / Prüfen der Wohnungs-Angaben in der Tabelle
                'Wohnungs-Nummer =  HEhtNr1

                'Speichern der Wohnungsanzahl im Vergleichs-Array
                If EhtVgl(HEhtNr1, 1) = -1 Then
                    ' The first record seen for this apartment number sets the reference value.
                    ' Later records with the same number are compared against it and never
                    ' overwrite it. With values 3 and then 4 for number 7, the 3 stays stored, a
                    ' warning names number 7, and 3 is what enters the totals.
                    EhtVgl(HEhtNr1, 1) = HEhtEhtAnz
                Else
                    'Testen, ob weiterer Eintrag der Wohnungsanzahl stimmt:
                    If EhtVgl(HEhtNr1, 1) <> HEhtEhtAnz Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld Wohnungsanzahl nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        ' Mismatches between records of the same number are warnings only; this
                        ' record and all later ones are still processed.
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If

                'Speichern der Garagenanzahl im Vergleichs-Array
                If EhtVgl(HEhtNr1, 2) = -1 Then
                    EhtVgl(HEhtNr1, 2) = HEhtGarAnz
                Else
                    'Testen, ob weiterer Eintrag der Garagenanzahl stimmt:
                    If EhtVgl(HEhtNr1, 2) <> HEhtGarAnz Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld Garagenanzahl nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If

                'Speichern der QM-Fläche im Vergleichs-Array
                If EhtVgl(HEhtNr1, 3) = -1 Then
                    EhtVgl(HEhtNr1, 3) = HEhtQM
                Else
                    'Testen, ob weiterer Eintrag der QM-Fläche stimmt:
                    If EhtVgl(HEhtNr1, 3) <> HEhtQM Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld QM-Fläche nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If

                'Speichern der Nutzfläche im Vergleichs-Array
                If EhtVgl(HEhtNr1, 4) = -1 Then
                    EhtVgl(HEhtNr1, 4) = HEhtNFl
                Else
                    'Testen, ob weiterer Eintrag der HEhtNFl stimmt:
                    If EhtVgl(HEhtNr1, 4) <> HEhtNFl Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld Nutzfläche nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If

                'Speichern der HEhtGA1 im Vergleichs-Array
                If EhtVgl(HEhtNr1, 10) = -1 Then
                    ' Columns 10 to 14 hold the five values labelled at house level by HObjGA1Name
                    ' to HObjGA5Name. The same labels appear in these warnings and in the total
                    ' checks further down.
                    EhtVgl(HEhtNr1, 10) = HEhtGA1
                Else
                    'Testen, ob weiterer Eintrag der HEhtGA1 stimmt:
                    If EhtVgl(HEhtNr1, 10) <> HEhtGA1 Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld " & HObjGA1Name & " nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If

                'Speichern der HEhtGA2 im Vergleichs-Array
                If EhtVgl(HEhtNr1, 11) = -1 Then
                    EhtVgl(HEhtNr1, 11) = HEhtGA2
                Else
                    'Testen, ob weiterer Eintrag der HEhtGA2 stimmt:
                    If EhtVgl(HEhtNr1, 11) <> HEhtGA2 Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld " & HObjGA2Name & " nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If

                'Speichern der HEhtGA3 im Vergleichs-Array
                If EhtVgl(HEhtNr1, 12) = -1 Then
                    EhtVgl(HEhtNr1, 12) = HEhtGA3
                Else
                    'Testen, ob weiterer Eintrag der HEhtGA3 stimmt:
                    If EhtVgl(HEhtNr1, 12) <> HEhtGA3 Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld " & HObjGA3Name & " nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If

                'Speichern der HEhtGA4 im Vergleichs-Array
                If EhtVgl(HEhtNr1, 13) = -1 Then
                    EhtVgl(HEhtNr1, 13) = HEhtGA4
                Else
                    'Testen, ob weiterer Eintrag der HEhtGA4 stimmt:
                    If EhtVgl(HEhtNr1, 13) <> HEhtGA4 Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld " & HObjGA4Name & " nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If

                'Speichern der HEhtGA5 im Vergleichs-Array
                If EhtVgl(HEhtNr1, 14) = -1 Then
                    EhtVgl(HEhtNr1, 14) = HEhtGA5
                Else
                    'Testen, ob weiterer Eintrag der HEhtGA5 stimmt:
                    If EhtVgl(HEhtNr1, 14) <> HEhtGA5 Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld " & HObjGA5Name & " nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If

                'Speichern des Wohnungs-Prozentsatz-1 im Vergleichs-Array
                If EhtVgl(HEhtNr1, 8) = -1 Then
                    ' Columns 8 and 9 hold the two percentage shares. Unlike the other columns,
                    ' their totals are later compared against 100 rather than against a house
                    ' value.
                    EhtVgl(HEhtNr1, 8) = HEhtProz1
                Else
                    'Testen, ob weitere Eintrag des Wohnungs-Prozentsatz-1 stimmt:
                    If EhtVgl(HEhtNr1, 8) <> HEhtProz1 Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld Prozentsatz-1 nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If

                'Speichern des Wohnungs-Prozentsatz-2 im Vergleichs-Array
                If EhtVgl(HEhtNr1, 9) = -1 Then
                    EhtVgl(HEhtNr1, 9) = HEhtProz2
                Else
                    'Testen, ob weitere Eintrag des Wohnungs-Prozentsatz-2 stimmt:
                    If EhtVgl(HEhtNr1, 9) <> HEhtProz2 Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld Prozentsatz-2 nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If

                'Speichern der Zusatz-Angabe 1 im Vergleichs-Array
                If EhtVgl(HEhtNr1, 15) = -1 Then
                    ' Columns 15 to 21 hold the seven additional values, named in messages by
                    ' HObjKBezZus1 to HObjKBezZus7.
                    EhtVgl(HEhtNr1, 15) = HEhtZus1
                Else
                    'Testen, ob weiterer Eintrag aus Zusatzfeld 1 stimmt:
                    If EhtVgl(HEhtNr1, 15) <> HEhtZus1 Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld " & HObjKBezZus1 & " nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If

                'Speichern der Zusatz-Angabe 2 im Vergleichs-Array
                If EhtVgl(HEhtNr1, 16) = -1 Then
                    EhtVgl(HEhtNr1, 16) = HEhtZus2
                Else
                    'Testen, ob weiterer Eintrag aus Zusatzfeld 2 stimmt:
                    If EhtVgl(HEhtNr1, 16) <> HEhtZus2 Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld " & HObjKBezZus2 & " nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If

                'Speichern der Zusatz-Angabe 3 im Vergleichs-Array
                If EhtVgl(HEhtNr1, 17) = -1 Then
                    EhtVgl(HEhtNr1, 17) = HEhtZus3
                Else
                    'Testen, ob weiterer Eintrag aus Zusatzfeld 3 stimmt:
                    If EhtVgl(HEhtNr1, 17) <> HEhtZus3 Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld " & HObjKBezZus3 & " nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If

                'Speichern der Zusatz-Angabe 4 im Vergleichs-Array
                If EhtVgl(HEhtNr1, 18) = -1 Then
                    EhtVgl(HEhtNr1, 18) = HEhtZus4
                Else
                    'Testen, ob weiterer Eintrag aus Zusatzfeld 4 stimmt:
                    If EhtVgl(HEhtNr1, 18) <> HEhtZus4 Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld " & HObjKBezZus4 & " nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If

                'Speichern der Zusatz-Angabe 5 im Vergleichs-Array
                If EhtVgl(HEhtNr1, 19) = -1 Then
                    EhtVgl(HEhtNr1, 19) = HEhtZus5
                Else
                    'Testen, ob weiterer Eintrag aus Zusatzfeld 5 stimmt:
                    If EhtVgl(HEhtNr1, 19) <> HEhtZus5 Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld " & HObjKBezZus5 & " nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If

                'Speichern der Zusatz-Angabe 6 im Vergleichs-Array
                If EhtVgl(HEhtNr1, 20) = -1 Then
                    EhtVgl(HEhtNr1, 20) = HEhtZus6
                Else
                    'Testen, ob weiterer Eintrag aus Zusatzfeld 6 stimmt:
                    If EhtVgl(HEhtNr1, 20) <> HEhtZus6 Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld " & HObjKBezZus6 & " nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If
                'Speichern der Zusatz-Angabe 7 im Vergleichs-Array
                If EhtVgl(HEhtNr1, 21) = -1 Then
                    EhtVgl(HEhtNr1, 21) = HEhtZus7
                Else
                    'Testen, ob weiterer Eintrag aus Zusatzfeld 7 stimmt:
                    If EhtVgl(HEhtNr1, 21) <> HEhtZus7 Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld " & HObjKBezZus7 & " nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If
                'Speichern der Anzahl Stellplätze im Vergleichs-Array
                If EhtVgl(HEhtNr1, 28) = -1 Then
                    ' Column 28 is the last value column. A new field needs a matching column
                    ' number here, in the summation Select Case and in a total check, and it has
                    ' to stay within 1 to 28 unless the table is enlarged.
                    EhtVgl(HEhtNr1, 28) = HEhtStpAnz
                Else
                    'Testen, ob weiterer Eintrag der Stellplätze stimmt:
                    If EhtVgl(HEhtNr1, 28) <> HEhtStpAnz Then
                        HFehlText = "Warnung !" & vbCrLf & _
                        "Feld Stellplätze nach Wechsel in den Wohnungen" & vbCrLf & _
                        "der Nr. " & HEhtNr1 & " verändert !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If

                'Vergleichsfeld 5 setzen - damit pro vorhandener EhtSatznummer
                'der Wert in EhtVgl(.,5) 1 bleibt, bzw. wieder 1 wird:
30:             EhtVgl(HEhtNr1, 5) = 1
                'Wenn kein BisDatum vorhanden ist, hochzählen:
                If IsDate(HEhtVEnd) = False Then
                    ' Counts records without a valid end date, starting from -1: the first such
                    ' record makes it 0 and a second makes it 1. After the loop, -1 means none, 0
                    ' means exactly one and a positive value means several. A record counts
                    ' whenever IsDate does not accept HEhtVEnd as a date.
                    EhtVgl(HEhtNr1, 6) = EhtVgl(HEhtNr1, 6) + 1
                End If

            Next  '*** for IndEht = 1 To HEhtSatzAnz

            '***********************************************************************
            'Jetzt werden die Summen der einzelnen Wohnungsfelder untersucht:
            'Durchlauf durch die Wohnungen um die Werte mit den Hausdaten zu vergleichen!

35:         HEhtSuEhtAnz = 0
            ' The totals are reset before summing. They are not declared in this routine, so the
            ' sums stay available in shared state after it returns.
            HEhtSuQM = 0
            HEhtSuNFl = 0
            HEhtSuGarAnz = 0
            HEhtSuStpAnz = 0

            HEhtSuGA1 = 0
            HEhtSuGA2 = 0
            HEhtSuGA3 = 0
            HEhtSuGA4 = 0
            HEhtSuGA5 = 0

            HEhtSuProz1 = 0
            HEhtSuProz2 = 0

            HEhtSuZus1 = 0
            HEhtSuZus2 = 0
            HEhtSuZus3 = 0
            HEhtSuZus4 = 0
            HEhtSuZus5 = 0
            HEhtSuZus6 = 0
            HEhtSuZus7 = 0

            ' Adds up the table row by row. Each row holds only the first record seen for its
            ' apartment number, so each number contributes once, however many records it has.
            For Z1 = 1 To 999
                For Z2 = 1 To 28
                    ' Cells still at -1 belong to numbers that never occurred or to columns never
                    ' written, and are left out of every total.
                    If EhtVgl(Z1, Z2) <> -1 Then    'An Stelle (Z1,Z2) ist ein Wert geschrieben
                        ' Columns 5 and 6 hold bookkeeping markers rather than field values and
                        ' have no Case, so they never reach a total.
                        Select Case Z2
                            Case 1
                                HEhtSuEhtAnz = HEhtSuEhtAnz + EhtVgl(Z1, Z2)
                            Case 2
                                HEhtSuGarAnz = HEhtSuGarAnz + EhtVgl(Z1, Z2)
                            Case 3
                                HEhtSuQM = HEhtSuQM + EhtVgl(Z1, Z2)
                            Case 4
                                HEhtSuNFl = HEhtSuNFl + EhtVgl(Z1, Z2)
                            Case 10
                                HEhtSuGA1 = HEhtSuGA1 + EhtVgl(Z1, Z2)
                            Case 11
                                HEhtSuGA2 = HEhtSuGA2 + EhtVgl(Z1, Z2)
                            Case 12
                                HEhtSuGA3 = HEhtSuGA3 + EhtVgl(Z1, Z2)
                            Case 13
                                HEhtSuGA4 = HEhtSuGA4 + EhtVgl(Z1, Z2)
                            Case 14
                                HEhtSuGA5 = HEhtSuGA5 + EhtVgl(Z1, Z2)
                            Case 8
                                HEhtSuProz1 = HEhtSuProz1 + EhtVgl(Z1, Z2)
                            Case 9
                                HEhtSuProz2 = HEhtSuProz2 + EhtVgl(Z1, Z2)
                            Case 15
                                HEhtSuZus1 = HEhtSuZus1 + EhtVgl(Z1, Z2)
                            Case 16
                                HEhtSuZus2 = HEhtSuZus2 + EhtVgl(Z1, Z2)
                            Case 17
                                HEhtSuZus3 = HEhtSuZus3 + EhtVgl(Z1, Z2)
                            Case 18
                                HEhtSuZus4 = HEhtSuZus4 + EhtVgl(Z1, Z2)
                            Case 19
                                HEhtSuZus5 = HEhtSuZus5 + EhtVgl(Z1, Z2)
                            Case 20
                                HEhtSuZus6 = HEhtSuZus6 + EhtVgl(Z1, Z2)
                            Case 21
                                HEhtSuZus7 = HEhtSuZus7 + EhtVgl(Z1, Z2)
                            Case 28
                                HEhtSuStpAnz = HEhtSuStpAnz + EhtVgl(Z1, Z2)
                        End Select
                    End If
                Next
            Next

            'Bestimmen des Namens des Wohnungsbereichs :
            If HObjEM = "E" Then
                ' The message prefix depends on whether the house is evaluated for owners (E) or
                ' tenants (M). For any other marker the variable stays Nothing, which concatenates
                ' as an empty string in the messages below.
                HFehlTextEhtName = "Summe der Eigentümer-"
            End If
            If HObjEM = "M" Then
                HFehlTextEhtName = "Summe der Mieter-"
            End If

            ' Appended to every total mismatch message so the user knows which display lists the
            ' apartment entries to compare.
            HFehlTextEhtName1 = "Vergleichen Sie die Haus-Summe mit den Eingaben aus " & _
                "den aktuellen Wohnungen über den Aufruf >Stammdaten " & _
                "Wohnungen / Verteilerschlüssel anzeigen<  !"

            'Testen die Daten
            If HEhtSuEhtAnz <> HObjEhtAnz Then
                ' Each total is compared for exact equality with its house value, with no
                ' tolerance, so a total that differs by only 0.01 is already reported.
                HFehlText = HFehlTextEhtName & _
                "Wohnungsanzahl = " & HEhtSuEhtAnz & vbCrLf & _
                "aber Haus-Summe = " & HObjEhtAnz & " !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuGarAnz <> HObjGarAnz Then
                HFehlText = HFehlTextEhtName & _
                "Garagenanzahl = " & HEhtSuGarAnz & vbCrLf & _
                "aber Haus-Summe = " & HObjGarAnz & " !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            ' The area total contains only the first stored area per apartment number. Later
            ' records whose area differed were already warned about above, and they do not change
            ' this sum.
            If HEhtSuQM <> HObjQM Then
                HFehlText = HFehlTextEhtName & _
                "QM-Fläche = " & HEhtSuQM & vbCrLf & _
                "aber Haus-Summe = " & HObjQM & " !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuNFl <> HObjNFl Then
                HFehlText = HFehlTextEhtName & _
                "Nutzfläche = " & HEhtSuNFl & vbCrLf & _
                "aber Haus-Summe = " & HObjNFl & " !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuGA1 <> HObjGA1 Then
                ' The field label comes from the house data in HObjGA1Name, so the message uses
                ' the same name shown for that field elsewhere.
                HFehlText = HFehlTextEhtName & HObjGA1Name & " = " & HEhtSuGA1 & vbCrLf & _
                "aber Haus-Summe = " & HObjGA1 & " !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuGA2 <> HObjGA2 Then
                HFehlText = HFehlTextEhtName & HObjGA2Name & " = " & HEhtSuGA2 & vbCrLf & _
                "aber Haus-Summe = " & HObjGA2 & " !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuGA3 <> HObjGA3 Then
                HFehlText = HFehlTextEhtName & HObjGA3Name & " = " & HEhtSuGA3 & vbCrLf & _
                "aber Haus-Summe = " & HObjGA3 & " !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuGA4 <> HObjGA4 Then
                HFehlText = HFehlTextEhtName & HObjGA4Name & " = " & HEhtSuGA4 & vbCrLf & _
                "aber Haus-Summe = " & HObjGA4 & " !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuGA5 <> HObjGA5 Then
                HFehlText = HFehlTextEhtName & HObjGA5Name & " = " & HEhtSuGA5 & vbCrLf & _
                "aber Haus-Summe = " & HObjGA5 & " !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            ' The percentage totals have no house value to compare with. A total of 0 is accepted,
            ' and any other total must be exactly 100. For example, three shares of 33.33 give
            ' 99.99 and are reported.
            If HEhtSuProz1 > 0 And HEhtSuProz1 <> 100 Then
                HFehlText = HFehlTextEhtName & "Prozentsätze-1 ist nicht 100% !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuProz2 > 0 And HEhtSuProz2 <> 100 Then
                HFehlText = HFehlTextEhtName & "Prozentsätze-2 ist nicht 100% !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            ' The additional values are checked against their house totals in the same exact way,
            ' with each label taken from HObjKBezZus1 to HObjKBezZus7.
            If HEhtSuZus1 <> HObjZus1 Then
                HFehlText = HFehlTextEhtName & HObjKBezZus1 & " = " & HEhtSuZus1 & vbCrLf & _
                "aber Haus-Summe = " & HObjZus1 & " !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuZus2 <> HObjZus2 Then
                HFehlText = HFehlTextEhtName & HObjKBezZus2 & " = " & HEhtSuZus2 & vbCrLf & _
                "aber Haus-Summe = " & HObjZus2 & " !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuZus3 <> HObjZus3 Then
                HFehlText = HFehlTextEhtName & HObjKBezZus3 & " = " & HEhtSuZus3 & vbCrLf & _
                "aber Haus-Summe = " & HObjZus3 & " !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuZus4 <> HObjZus4 Then
                HFehlText = HFehlTextEhtName & HObjKBezZus4 & " = " & HEhtSuZus4 & vbCrLf & _
                "aber Haus-Summe = " & HObjZus4 & " !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuZus5 <> HObjZus5 Then
                HFehlText = HFehlTextEhtName & HObjKBezZus5 & " = " & HEhtSuZus5 & vbCrLf & _
                "aber Haus-Summe = " & HObjZus5 & " !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuZus6 <> HObjZus6 Then
                HFehlText = HFehlTextEhtName & HObjKBezZus6 & " = " & HEhtSuZus6 & vbCrLf & _
                "aber Haus-Summe = " & HObjZus6 & " !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuZus7 <> HObjZus7 Then
                HFehlText = HFehlTextEhtName & HObjKBezZus7 & " = " & HEhtSuZus7 & vbCrLf & _
                "aber Haus-Summe = " & HObjZus7 & " !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            ' The parking space total from column 28 is the last total compared; each mismatch
            ' gets its own message box, so several boxes can appear one after another.
            If HEhtSuStpAnz <> HObjStpAnz Then
                HFehlText = HFehlTextEhtName & "Stellplätze = " & HEhtSuStpAnz & vbCrLf & _
                "aber Haus-Summe = " & HObjStpAnz & " !" & vbCrLf & _
                vbCrLf & HFehlTextEhtName1
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            'Durchgehen der Hilfs-Tabelle
            For ZEht1 = 1 To 999
                'Vergleichsfeld 5: 1 = Eintrag; vorhanden - sonst 0
                If EhtVgl(ZEht1, 5) = 1 Then
                    'Vergleichsfeld 6: bis-Datums-Test
                    If EhtVgl(ZEht1, 6) = -1 Then
                        ' Column 6 still at -1 means that every record for this number has an end
                        ' date, so no current record exists for it.
                        HFehlText = "Für Wohnung-Nr. " & ZEht1 & " fehlt die aktuelle Wohnung," & vbCrLf & _
                        "d.h. eine Wohnung ohne bis-Datum !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                    ' A positive counter means at least two records without an end date; exactly 0
                    ' is the single accepted case. The outer test on column 5 limits both messages
                    ' to numbers that occurred in a record that passed the filters.
                    If EhtVgl(ZEht1, 6) > 0 Then
                        HFehlText = "Für Wohnung-Nr. " & ZEht1 & " gibt es mehrere aktuelle Wohnungen," & vbCrLf & _
                        "d.h. Wohnungen ohne bis-Datum !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If
                End If
            Next

            'Array-Inhalt löschen
            Array.Clear(EhtVgl, 0, EhtVgl.Length)

        Catch ex As Exception

            'Benennung aller Fehler in diesem Unterprogramm
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubEhtPruefenSummen !" & _
                vbCrLf & "Fehlerzeile = " & Err.Erl
            ' Err.Erl gives the last numeric label passed (10, 20, 30 or 35), which narrows down
            ' the failing section; code added without a new label is reported under the label
            ' before it. An apartment number above 999 used as a table index also ends up here.
            Call SubFehlermeldung()
            ' FileClose without arguments closes every file opened through FileOpen, including the
            ' EHT file if the failure happened while it was open. End then terminates the
            ' application, so callers never regain control after an error.
            FileClose()
            End
        End Try
    End Sub

End Module
