' Builds a receipts-and-payments summary for a date range and shows it in two list views. It reads
' every record of the ZAL data file and keeps only ZAL61/ZAL62 records for the selected account.
' Their amounts are sorted into the per-account table TAus by the category code that TVKtoVer
' gives for the record's account number. The table is then walked once per category group, always
' in the same order, to emit rows, while the running totals Hilf1 (income), Hilf3 (expenses) and
' Hilf4 (balance) feed the subtotal and total rows. VAT sums collected during the same record pass
' fill the second list view. All state lives in fields rather than locals, which is why every
' total is reset at the start of each run.
Imports System.Math


Partial Friend Class H5PEinUeb
    Inherits Form

#Region "Deklarationen"

    'UebListView
    Private Sub SubListViewAnzeigeAufbau()

        ' Runs the whole report in one pass, with no parameters and no return value. The inputs
        ' are the two date pickers plus fields such as HBK, HObjBkAnf1–6, HObjEM, the label texts
        ' and the TVKtoVer/TVKtoKurz tables. The outputs are the rows of ListViewAnzeige and
        ' ListViewUSt. Any exception lands in the Catch at the end, which shows an error and
        ' terminates the program, so a bad record or index ends the session rather than leaving a
        ' half-built view.
        Try

            'Buchungsdatum aus Bildschirm übertragen
10:         HEingabeDatumVonDate = Strings.Left(DTPDatumVon.Value, 10)
            ' Both bounds keep only the first ten characters of the picker value's text. For a
            ' ten-character date format this drops the time of day, so comparisons depend on the
            ' calendar day alone.
            HEingabeDatumBisDate = Strings.Left(DTPDatumBis.Value, 10)

            'Datumsprüfung
            If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                ' An end date before the start date is rejected before any total is reset or the
                ' cursor is changed, so both list views keep their previous contents.
                MsgBox("Buchungsdatum von-bis prüfen !", vbInformation, HProgBez)
                Exit Sub
            End If

            'Saldo aktuell lesen
15:         If HBK > 0 Then
                ' A nonzero HBK selects a single account, and only then is SubBkAkt16Teil4 called.
                ' With HBK = 0 all accounts are reported together, as the opening-balance sum and
                ' the record filter below both show.
                SubBkAkt16Teil4()
            End If

            ' Hilf4 becomes the running balance for the whole report and Hilf5 holds one record's
            ' total. The HSu fields collect the VAT figures for ListViewUSt. They are fields
            ' rather than locals, so without this reset a second run would add onto the figures of
            ' the first.
            Hilf4 = 0
            Hilf5 = 0
            HSuBrustfr = 0
            HSuBrustpf = 0
            HSuMWStBetr = 0
            HSuVst = 0
            HSuVstBru = 0

            ' The wait cursor is restored only at the normal end of the method; the error path
            ' ends the program instead.
            Cursor = Cursors.WaitCursor
            'Kontostand-Anfangsbestand (Ende des Vorjahres)
20:         Select Case HBK
                ' Opening balance by account: HBK 0 adds all six HObjBkAnf values, and 1 to 6 take
                ' the matching one. Any other HBK value matches no case and leaves Hilf4 at 0.
                ' Example: HBK = 0 with opening values 1000 and 250 and four zeros gives Hilf4 =
                ' 1250.
                Case 0
                    Hilf4 = HObjBkAnf1 + HObjBkAnf2 + HObjBkAnf3 + HObjBkAnf4 + HObjBkAnf5 + HObjBkAnf6
                Case 1
                    Hilf4 = HObjBkAnf1
                Case 2
                    Hilf4 = HObjBkAnf2
                Case 3
                    Hilf4 = HObjBkAnf3
                Case 4
                    Hilf4 = HObjBkAnf4
                Case 5
                    Hilf4 = HObjBkAnf5
                Case 6
                    Hilf4 = HObjBkAnf6
            End Select

            ' ReDim without Preserve gives a fresh, zero-filled table on every run. Rows 0–99 are
            ' indexed by the account number HZalVKtoNr. Each column pair splits one kind of
            ' amount: the odd column collects positive amounts (income), the even column the
            ' magnitude of negative ones (expense). An account number outside 0–99 raises an
            ' exception that reaches the Catch. The display loops read rows 1 to 99 only.
            ReDim TAus(99, 18)

            'Sätze ZAL mit Hausverwaltung und Typzuordnung lesen

30:         IndZalEnd = FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen
            ' The record count is the file length divided by the fixed record length, and records
            ' are numbered from 1. Example: a file of 5120 bytes with a record length of 256
            ' yields records 1 to 20. The file must exist and HZal6SatzLen must be nonzero,
            ' otherwise the failure reaches the Catch.
            For IndZalAnf = 1 To IndZalEnd
                ' HZalSatzNr is set before SubZal6Open and SubZal6GetH run, and the HZal values
                ' tested below are read only after them. Each iteration therefore works on the
                ' values those calls leave for record IndZalAnf, and the file number DNr6Zal is
                ' closed again before the next record.
                HZalSatzNr = IndZalAnf : SubZal6Open() : SubZal6GetH()
                FileClose(DNr6Zal)

                'nur Umlagen
                If HZalSKZ = "ZAL61" Or _
                   HZalSKZ = "ZAL62" Then
                    'Aktuelles Buchungsjahr
                    If HBK = 0 Or HZalBk = HBK Then
                        'Summieren
                        Hilf5 = HZalAus + HZalENK + HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4 + _
                              HZalEHz + HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz + HZalAusl + HZalKaut

                        'Datumsprüfung
                        If Not IsDate(HZalDat) Then
                            ' Only ZAL61 and ZAL62 records reach this point, and with HBK set only
                            ' those whose HZalBk equals it. A record whose date text is not a
                            ' valid date is treated as dated today. It then becomes a detail
                            ' record if today lies between the bounds, a carry-forward if today is
                            ' before the start, and is dropped if today is after the end date.
                            HZalDatumDate = HTagesDatumTTMMJJJJ
                        Else
                            HZalDatumDate = HZalDat
                        End If

                        'Vortrag Kontostand-Anfangsbestand (Ende des Vorjahres)
                        If HZalDatumDate < HEingabeDatumVonDate Then
                            ' Records dated before the start date add all thirteen amount fields,
                            ' summed in Hilf5, to the opening balance instead of appearing as
                            ' rows. Records after the end date fall through both branches and are
                            ' ignored. Example: opening 1000 plus one earlier record with amounts
                            ' 200 and -50 gives Hilf4 = 1150.
                            Hilf4 = Hilf4 + Hilf5
                            'Buchungsdatum von -bis prüfen
                        ElseIf HZalDatumDate <= HEingabeDatumBisDate Then
                            'Vorgangsübersicht aufbauen
                            'Vorjahr - MwSt.-Betrag
                            HVKtoVer = TVKtoVer(HZalVKtoNr)
                            ' The account's category code decides which TAus columns receive the
                            ' record's amounts. Codes not listed here (for example 0, 29, 34 to 39
                            ' or 57 to 60) add nothing to TAus, although the VAT sums further down
                            ' still include the record.
                            Select Case HVKtoVer
                                Case 1 To 28
                                    ' Categories 1 to 28 store the negated HZalAus in column 1
                                    ' whatever its sign. An HZalAus of -300 becomes 300, which is
                                    ' later listed under the expenses with allocation.
                                    TAus(HZalVKtoNr, 1) = TAus(HZalVKtoNr, 1) + HZalAus * -1
                                Case 30
                                    If HZalAusl > 0 Then
                                        ' For category 30 the sign of HZalAusl chooses the column:
                                        ' positive amounts go to column 1, negative ones to column
                                        ' 2 as their magnitude, so -80 adds 80 to column 2. A zero
                                        ' takes the Else branch and changes nothing.
                                        TAus(HZalVKtoNr, 1) = TAus(HZalVKtoNr, 1) + HZalAusl
                                    Else
                                        TAus(HZalVKtoNr, 2) = TAus(HZalVKtoNr, 2) + HZalAusl * -1
                                    End If
                                Case 31, 32
                                    ' Categories 31 and 32 split each amount by sign into its own
                                    ' column pair. The test runs per record on the combined value,
                                    ' so HZalENK = 100 with HZalEHz = -30 adds 70 to column 1, not
                                    ' 100 to column 1 and 30 to column 2.
                                    If HZalENK + HZalEHz > 0 Then
                                        TAus(HZalVKtoNr, 1) = TAus(HZalVKtoNr, 1) + HZalENK + HZalEHz
                                    Else
                                        TAus(HZalVKtoNr, 2) = TAus(HZalVKtoNr, 2) + (HZalENK + HZalEHz) * -1
                                    End If

                                    ' The four refund amounts go to columns 11/12, 13/14, 15/16
                                    ' and 17/18 in that order. The display loops print these pairs
                                    ' under HObjRueckBez1 to HObjRueckBez4.
                                    If HZalERueck1 > 0 Then
                                        TAus(HZalVKtoNr, 11) = TAus(HZalVKtoNr, 11) + HZalERueck1
                                    Else
                                        TAus(HZalVKtoNr, 12) = TAus(HZalVKtoNr, 12) + HZalERueck1 * -1
                                    End If

                                    If HZalERueck2 > 0 Then
                                        TAus(HZalVKtoNr, 13) = TAus(HZalVKtoNr, 13) + HZalERueck2
                                    Else
                                        TAus(HZalVKtoNr, 14) = TAus(HZalVKtoNr, 14) + HZalERueck2 * -1
                                    End If

                                    If HZalERueck3 > 0 Then
                                        TAus(HZalVKtoNr, 15) = TAus(HZalVKtoNr, 15) + HZalERueck3
                                    Else
                                        TAus(HZalVKtoNr, 16) = TAus(HZalVKtoNr, 16) + HZalERueck3 * -1
                                    End If

                                    If HZalERueck4 > 0 Then
                                        TAus(HZalVKtoNr, 17) = TAus(HZalVKtoNr, 17) + HZalERueck4
                                    Else
                                        TAus(HZalVKtoNr, 18) = TAus(HZalVKtoNr, 18) + HZalERueck4 * -1
                                    End If

                                    ' HZalMKMiete feeds columns 3/4, shown as the Mieten rows.
                                    ' HZalMGSMiete feeds columns 9/10, shown as the garage/parking
                                    ' rows. Both are split by sign in the same way as the pairs
                                    ' above.
                                    If HZalMKMiete > 0 Then
                                        TAus(HZalVKtoNr, 3) = TAus(HZalVKtoNr, 3) + HZalMKMiete
                                    Else
                                        TAus(HZalVKtoNr, 4) = TAus(HZalVKtoNr, 4) + HZalMKMiete * -1
                                    End If

                                    If HZalMGSMiete > 0 Then
                                        TAus(HZalVKtoNr, 9) = TAus(HZalVKtoNr, 9) + HZalMGSMiete
                                    Else
                                        TAus(HZalVKtoNr, 10) = TAus(HZalVKtoNr, 10) + HZalMGSMiete * -1
                                    End If

                                    ' HZalMNK and HZalMHz are combined like HZalENK and HZalEHz,
                                    ' but kept apart from them in columns 5/6. The display loops
                                    ' can therefore show two rows with the HTextBkOderNkVoll label
                                    ' for the same account.
                                    If HZalMNK + HZalMHz > 0 Then
                                        TAus(HZalVKtoNr, 5) = TAus(HZalVKtoNr, 5) + HZalMNK + HZalMHz
                                    Else
                                        TAus(HZalVKtoNr, 6) = TAus(HZalVKtoNr, 6) + (HZalMNK + HZalMHz) * -1
                                    End If

                                Case 33
                                    ' Category 33 uses HZalKaut alone. Its rows are shown after
                                    ' the subtotal, together with category 49.
                                    If HZalKaut > 0 Then
                                        TAus(HZalVKtoNr, 1) = TAus(HZalVKtoNr, 1) + HZalKaut
                                    Else
                                        TAus(HZalVKtoNr, 2) = TAus(HZalVKtoNr, 2) + HZalKaut * -1
                                    End If
                                ' Category 40 is booked like 1 to 28 (negated HZalAus in column 1)
                                ' but is displayed in its own expense group without allocation.
                                Case 40
                                    'steuervertragspflichtige Auslagenverdienste
                                    TAus(HZalVKtoNr, 1) = TAus(HZalVKtoNr, 1) + HZalAus * -1
                                ' Categories 41 to 56 split HZalAus by sign, unlike 40 and 61 to
                                ' 63: positive goes to column 1, negative to column 2 as a
                                ' magnitude. The display loops pick subsets of these codes
                                ' (41/42/51, 43/44/52, 45/46/53, 54/55/56, 48, and 49) into
                                ' separate groups.
                                Case 41 To 56
                                    'Vermittl.-Kosten steuervertragspfl. (mittels Dialog zugewiesen)
                                    If HZalAus > 0 Then
                                        TAus(HZalVKtoNr, 1) = TAus(HZalVKtoNr, 1) + HZalAus
                                    Else
                                        TAus(HZalVKtoNr, 2) = TAus(HZalVKtoNr, 2) + HZalAus * -1
                                    End If
                                ' Categories 61 to 63 behave like 1 to 28 and appear in the same
                                ' expense group.
                                Case 61 To 63
                                    TAus(HZalVKtoNr, 1) = TAus(HZalVKtoNr, 1) + HZalAus * -1
                            End Select

                            ' The VAT sums run for every record inside the date range, whatever
                            ' its category. The two conditions are complementary, so each record's
                            ' four rent amounts go into exactly one of HSuBrustpf and HSuBrustfr.
                            ' HSuMWStBetr collects the VAT of the taxable ones.
                            If HZalMMwSt <> 0 Then
                                HSuBrustpf = HSuBrustpf + HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz
                                HSuMWStBetr = HSuMWStBetr + HZalMMwSt
                            End If

                            If HZalMMwSt = 0 Then
                                HSuBrustfr = HSuBrustfr + HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz
                            End If

                            ' Records carrying input tax add it to HSuVst and add HZalAus plus
                            ' HZalAusl to HSuVstBru, which the Vorsteuer row later negates.
                            If HZalAusVSt <> 0 Then
                                HSuVst = HSuVst + HZalAusVSt
                                HSuVstBru = HSuVstBru + HZalAus + HZalAusl
                            End If

                        End If
                    End If
                End If

            Next IndZalAnf

            'Summierung
            ListViewAnzeige.Columns.Clear()
            ' There are seven columns: caption, income, a one-pixel separator, an unlabelled
            ' column for single expense amounts, expenses, another separator, and balance. Every
            ' row below adds exactly six subitems so the cells stay under these headers.
            ListViewAnzeige.Columns.Add("Vorgang", HW240, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Einnahmen EUR", HW126, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("|", 1, HorizontalAlignment.Center)
            ListViewAnzeige.Columns.Add(Nothing, HW126, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Ausgaben EUR", HW126, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("|", 1, HorizontalAlignment.Center)
            ListViewAnzeige.Columns.Add("Kontostand EUR", HW126, HorizontalAlignment.Right)

            ' Hilf1 totals the income column, Hilf3 the expense column, and Hilf2 the current
            ' expense group. Hilf4 is deliberately not reset: it keeps the balance carried over
            ' from the record pass.
            ListViewAnzeige.Items.Clear()
            Hilf1 = 0
            Hilf2 = 0
            Hilf3 = 0

            'Vortrag: Kontostand Anfangsbestand
40:         LVItemAnzeige = ListViewAnzeige.Items.Add("Vortrag")
            ' The carry-forward row shows only the balance, which is the opening value plus every
            ' record dated before the start date.
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add("|")
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add("|")
            HNumD = Hilf4
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            ' Z1 walks account rows 1 to 99, and each following loop repeats this walk and picks
            ' accounts by their TVKtoVer code. The group order in the view is therefore fixed by
            ' the order of the loops, not by account number. This first loop emits up to eight
            ' rows per category 31 account, for column pairs 1/2, 11/12, 13/14, 15/16, 17/18, 3/4,
            ' 9/10 and 5/6 in that order.
            Z1 = 1
            Do
                'Vortrag Vorjahr
                'Einnahmen
                HVKtoVer = TVKtoVer(Z1)
                If HVKtoVer = 31 Then

                    ' A row appears only when at least one side of its pair is nonzero, and a zero
                    ' side leaves its cell empty. The last cell shows the row's own net amount,
                    ' not the running balance. Example: column 1 = 500 and column 2 = 120 give a
                    ' row of 500, 120 and 380, and Hilf1 grows by 500, Hilf3 by 120 and Hilf4 by
                    ' 380.
                    If TAus(Z1, 1) <> 0 Or TAus(Z1, 2) <> 0 Then
                        HText1 = Trim(HTextBkOderNkVoll) & " Vorjahr"
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 1) <> 0 Then
                            HNumD = TAus(Z1, 1)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        ' The unlabelled fourth column stays empty in these rows; only the single
                        ' lines of the two expense groups fill it.
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 2) <> 0 Then
                            HNumD = TAus(Z1, 2)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 1) - TAus(Z1, 2)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        ' Adding each row's net keeps Hilf4 equal to the carry-forward plus Hilf1
                        ' minus Hilf3 once each group is complete. The subtotal and total rows
                        ' rely on that equality.
                        Hilf4 = Hilf4 + HNumD

                    End If

                    ' Refund pair 1 (columns 11/12) uses HObjRueckBez1 as its label; pairs 2 to 4
                    ' below repeat the pattern with HObjRueckBez2 to HObjRueckBez4.
                    If TAus(Z1, 11) <> 0 Or TAus(Z1, 12) <> 0 Then
                        HText1 = Trim(HObjRueckBez1) & " Vorjahr"
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 11) <> 0 Then
                            HNumD = TAus(Z1, 11)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 12) <> 0 Then
                            HNumD = TAus(Z1, 12)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 11) - TAus(Z1, 12)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                    If TAus(Z1, 13) <> 0 Or TAus(Z1, 14) <> 0 Then
                        HText1 = Trim(HObjRueckBez2) & " Vorjahr"
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 13) <> 0 Then
                            HNumD = TAus(Z1, 13)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 14) <> 0 Then
                            HNumD = TAus(Z1, 14)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 13) - TAus(Z1, 14)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                    If TAus(Z1, 15) <> 0 Or TAus(Z1, 16) <> 0 Then
                        HText1 = Trim(HObjRueckBez3) & " Vorjahr"
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 15) <> 0 Then
                            HNumD = TAus(Z1, 15)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 16) <> 0 Then
                            HNumD = TAus(Z1, 16)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 15) - TAus(Z1, 16)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                    If TAus(Z1, 17) <> 0 Or TAus(Z1, 18) <> 0 Then
                        HText1 = Trim(HObjRueckBez4) & " Vorjahr"
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 17) <> 0 Then
                            HNumD = TAus(Z1, 17)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 18) <> 0 Then
                            HNumD = TAus(Z1, 18)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 17) - TAus(Z1, 18)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                    ' The rent pair (columns 3/4) has a fixed label.
                    If TAus(Z1, 3) <> 0 Or TAus(Z1, 4) <> 0 Then
                        HText1 = "Mieten Vorjahr"
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 3) <> 0 Then
                            HNumD = TAus(Z1, 3)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 4) <> 0 Then
                            HNumD = TAus(Z1, 4)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 3) - TAus(Z1, 4)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                    ' The garage/parking pair is columns 9/10.
                    If TAus(Z1, 9) <> 0 Or TAus(Z1, 10) <> 0 Then
                        HText1 = "Garage/Stellpl. Vorjahr"
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 9) <> 0 Then
                            HNumD = TAus(Z1, 9)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 10) <> 0 Then
                            HNumD = TAus(Z1, 10)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 9) - TAus(Z1, 10)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                    ' Columns 5/6 hold HZalMNK plus HZalMHz. This row carries the same
                    ' HTextBkOderNkVoll label (untrimmed here) as the columns 1/2 row, which holds
                    ' HZalENK plus HZalEHz.
                    If TAus(Z1, 5) <> 0 Or TAus(Z1, 6) <> 0 Then

                        HText1 = HTextBkOderNkVoll & " Vorjahr"
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 5) <> 0 Then
                            HNumD = TAus(Z1, 5)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 6) <> 0 Then
                            HNumD = TAus(Z1, 6)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 5) - TAus(Z1, 6)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                End If
                ' Loop Until tests after the increment, so the body runs for Z1 = 1 through 99 and
                ' the loop stops once Z1 reaches 100.
                Z1 = Z1 + 1

            Loop Until Z1 > 99

50:         Z1 = 1
            ' Uses the same eight-row layout for category 32 accounts, with Abr-Jahr in the
            ' labels. All category 31 rows are emitted before any of these.
            Do
                'Vortrag Abr.-Jahr
                'Einnahmen
                HVKtoVer = TVKtoVer(Z1)
                If HVKtoVer = 32 Then
                    If TAus(Z1, 1) <> 0 Or TAus(Z1, 2) <> 0 Then
                        HText1 = HTextBkOderNkVoll & " Abr-Jahr"
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 1) <> 0 Then
                            HNumD = TAus(Z1, 1)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 2) <> 0 Then
                            HNumD = TAus(Z1, 2)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 1) - TAus(Z1, 2)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                    If TAus(Z1, 11) <> 0 Or TAus(Z1, 12) <> 0 Then
                        HText1 = HObjRueckBez1 & " Abr-Jahr"
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 11) <> 0 Then
                            HNumD = TAus(Z1, 11)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 12) <> 0 Then
                            HNumD = TAus(Z1, 12)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 11) - TAus(Z1, 12)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                    If TAus(Z1, 13) <> 0 Or TAus(Z1, 14) <> 0 Then
                        HText1 = HObjRueckBez2 & " Abr-Jahr"
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 13) <> 0 Then
                            HNumD = TAus(Z1, 13)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 14) <> 0 Then
                            HNumD = TAus(Z1, 14)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 13) - TAus(Z1, 14)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                    If TAus(Z1, 15) <> 0 Or TAus(Z1, 16) <> 0 Then
                        HText1 = HObjRueckBez3 & " Abr-Jahr"
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 15) <> 0 Then
                            HNumD = TAus(Z1, 15)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 16) <> 0 Then
                            HNumD = TAus(Z1, 16)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 15) - TAus(Z1, 16)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                    If TAus(Z1, 17) <> 0 Or TAus(Z1, 18) <> 0 Then
                        HText1 = HObjRueckBez4 & " Abr-Jahr"
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 17) <> 0 Then
                            HNumD = TAus(Z1, 17)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 18) <> 0 Then
                            HNumD = TAus(Z1, 18)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 17) - TAus(Z1, 18)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                    If TAus(Z1, 3) <> 0 Or TAus(Z1, 4) <> 0 Then

                        HText1 = "Mieten Abr.-Jahr"
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 3) <> 0 Then
                            HNumD = TAus(Z1, 3)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 4) <> 0 Then
                            HNumD = TAus(Z1, 4)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 3) - TAus(Z1, 4)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                    If TAus(Z1, 9) <> 0 Or TAus(Z1, 10) <> 0 Then

                        HText1 = "Garagen/Stellpl. Abr.-Jahr"
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 9) <> 0 Then
                            HNumD = TAus(Z1, 9)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 10) <> 0 Then
                            HNumD = TAus(Z1, 10)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 9) - TAus(Z1, 10)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                    If TAus(Z1, 5) <> 0 Or TAus(Z1, 6) <> 0 Then

                        HText1 = HTextBkOderNkVoll & " Abr-Jahr"
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 5) <> 0 Then
                            HNumD = TAus(Z1, 5)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 6) <> 0 Then
                            HNumD = TAus(Z1, 6)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 5) - TAus(Z1, 6)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                End If
                Z1 = Z1 + 1

            Loop Until Z1 > 99

60:         Z1 = 1
            ' Category 30 accounts get one row each from columns 1/2. The label is the account's
            ' short name from TVKtoKurz instead of a fixed text.
            Do
                'Abrechungsergebnisse+-
                HVKtoVer = TVKtoVer(Z1)
                HVKtoKurz = TVKtoKurz(Z1)
                If HVKtoVer = 30 Then
                    If TAus(Z1, 1) <> 0 Or TAus(Z1, 2) <> 0 Then
                        HText1 = HVKtoKurz
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 1) <> 0 Then
                            HNumD = TAus(Z1, 1)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 2) <> 0 Then
                            HNumD = TAus(Z1, 2)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 1) - TAus(Z1, 2)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                End If
                Z1 = Z1 + 1

            Loop Until Z1 > 99

            ' Covers categories 41, 42 and 51, one row per account from columns 1/2. The income
            ' and expense sides come from the sign split made for codes 41 to 56.
            Z1 = 1
            Do
                'Abrechungsergebnisse-
                HVKtoVer = TVKtoVer(Z1)
                HVKtoKurz = TVKtoKurz(Z1)
                If HVKtoVer = 41 Or HVKtoVer = 42 Or HVKtoVer = 51 Then
                    If TAus(Z1, 1) <> 0 Or TAus(Z1, 2) <> 0 Then
                        HText1 = HVKtoKurz
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 1) <> 0 Then
                            HNumD = TAus(Z1, 1)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 2) <> 0 Then
                            HNumD = TAus(Z1, 2)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 1) - TAus(Z1, 2)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                End If

                Z1 = Z1 + 1

            Loop Until Z1 > 99

            'Verwaltung
70:         Z1 = 1
            ' Covers categories 43, 44 and 52, with the same row layout as the group above.
            Do
                HVKtoVer = TVKtoVer(Z1)
                HVKtoKurz = TVKtoKurz(Z1)
                If HVKtoVer = 43 Or HVKtoVer = 44 Or HVKtoVer = 52 Then
                    If TAus(Z1, 1) <> 0 Or TAus(Z1, 2) <> 0 Then
                        HText1 = HVKtoKurz
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 1) <> 0 Then
                            HNumD = TAus(Z1, 1)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 2) <> 0 Then
                            HNumD = TAus(Z1, 2)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 1) - TAus(Z1, 2)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                End If
                Z1 = Z1 + 1

            Loop Until Z1 > 99

            ' Covers categories 45, 46 and 53.
            Z1 = 1
            'Versicherungen
            Do
                HVKtoVer = TVKtoVer(Z1)
                HVKtoKurz = TVKtoKurz(Z1)
                If HVKtoVer = 45 Or HVKtoVer = 46 Or HVKtoVer = 53 Then
                    If TAus(Z1, 1) <> 0 Or TAus(Z1, 2) <> 0 Then
                        HText1 = HVKtoKurz
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 1) <> 0 Then
                            HNumD = TAus(Z1, 1)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 2) <> 0 Then
                            HNumD = TAus(Z1, 2)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 1) - TAus(Z1, 2)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                End If
                Z1 = Z1 + 1

            Loop Until Z1 > 99

            'Personalkosten
100:        Z1 = 1
            ' Covers categories 54, 55 and 56.
            Do
                HVKtoVer = TVKtoVer(Z1)
                HVKtoKurz = TVKtoKurz(Z1)
                If HVKtoVer = 54 Or HVKtoVer = 55 Or HVKtoVer = 56 Then
                    If TAus(Z1, 1) <> 0 Or TAus(Z1, 2) <> 0 Then
                        HText1 = HVKtoKurz
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 1) <> 0 Then
                            HNumD = TAus(Z1, 1)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 2) <> 0 Then
                            HNumD = TAus(Z1, 2)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 1) - TAus(Z1, 2)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                End If
                Z1 = Z1 + 1
            Loop Until Z1 > 99

            'bezahlte Reisekosten Objektabrechnung
            Z1 = 1
            ' Covers category 48 only.
            Do
                HVKtoVer = TVKtoVer(Z1)
                HVKtoKurz = TVKtoKurz(Z1)
                If HVKtoVer = 48 Then
                    If TAus(Z1, 1) <> 0 Or TAus(Z1, 2) <> 0 Then
                        HText1 = HVKtoKurz
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 1) <> 0 Then
                            HNumD = TAus(Z1, 1)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 2) <> 0 Then
                            HNumD = TAus(Z1, 2)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 1) - TAus(Z1, 2)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                End If
                Z1 = Z1 + 1

            Loop Until Z1 > 99

            ' Hilf2 restarts at zero so that it holds just the sum of the allocation group below.
            Hilf2 = 0
            'Ausgaben mit Aufteilung

120:        Z1 = 1
            ' And binds tighter than Or, so the test means code up to 28, or code 61 to 63. Codes
            ' of 0 or less also pass, but those accounts never receive column 1 amounts in the
            ' record pass, so the nonzero check keeps them hidden.
            Do
                HVKtoVer = TVKtoVer(Z1)
                HVKtoKurz = TVKtoKurz(Z1)
                If HVKtoVer <= 28 Or HVKtoVer >= 61 And HVKtoVer <= 63 Then

                    ' Only column 1 is read, because the record pass writes these categories into
                    ' column 1 alone. Each line puts its amount in the unlabelled fourth column
                    ' and leaves income, expense and balance empty. The group summary row carries
                    ' the total into those columns.
                    If TAus(Z1, 1) <> 0 Then
                        HText1 = Space(1) & HVKtoKurz
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 1)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf2 = Hilf2 + HNumD
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                    End If

                End If

                Z1 = Z1 + 1
            Loop Until Z1 > 99

            ' The allocation group's summary row shows eleven dashes in the detail column, the
            ' group total Hilf2 under expenses, and its negation under balance. Example: detail
            ' lines of 300 and 450 show 750 as expense and -750 as balance, so Hilf3 rises by 750
            ' and Hilf4 falls by 750.
            HText1 = " Ausgaben mit Aufteilung"
            LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add("|")
            LVItemAnzeige.SubItems.Add(New String("-", 11))
            HNumD = Hilf2
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            Hilf3 = Hilf3 + Hilf2
            LVItemAnzeige.SubItems.Add("|")
            ' The sign is flipped only after Hilf3 has taken the positive amount, so the expense
            ' total grows while the balance falls.
            Hilf2 = Hilf2 * -1
            HNumD = Hilf2
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            Hilf4 = Hilf4 + Hilf2

            ' Cleared here, otherwise the next group's total would include the allocation amounts.
            Hilf2 = 0

            ' An otherwise empty row, still holding both separator cells, divides the two expense
            ' groups.
            LVItemAnzeige = ListViewAnzeige.Items.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add("|")
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add("|")
            LVItemAnzeige.SubItems.Add(vbNullString)

            'Ausgaben ohne Aufteilung
            Z1 = 1
            ' Category 40 accounts are read from column 1 only and listed the same way as the
            ' allocation group.
            Do
                HVKtoVer = TVKtoVer(Z1)
                HVKtoKurz = TVKtoKurz(Z1)
                If HVKtoVer = 40 Then
                    If TAus(Z1, 1) <> 0 Then
                        HText1 = Space(1) & HVKtoKurz
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 1)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf2 = Hilf2 + HNumD
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                    End If

                End If

                Z1 = Z1 + 1
            Loop Until Z1 > 99

            ' The summary for category 40 is built like the one above, and Hilf2 is cleared again
            ' afterwards.
            HText1 = " Ausgaben ohne Aufteilung "
            LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add("|")
            LVItemAnzeige.SubItems.Add(New String("-", 11))
            HNumD = Hilf2
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            Hilf3 = Hilf3 + Hilf2
            LVItemAnzeige.SubItems.Add("|")
            Hilf2 = Hilf2 * -1
            HNumD = Hilf2
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            Hilf4 = Hilf4 + Hilf2
            Hilf2 = 0

            'Zwischensumme
130:        HText1 = "Zwischensumme"
            ' The subtotal shows the three running totals at this point, and its balance equals
            ' the carry-forward plus Hilf1 minus Hilf3. Example: carry-forward 1250, income 2000
            ' and expenses 1500 give 1750.
            LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
            ' The subtotal, total and VAT summary rows are set off by a WhiteSmoke background with
            ' black text.
            LVItemAnzeige.BackColor = Color.WhiteSmoke
            LVItemAnzeige.ForeColor = Color.Black
            HNumD = Hilf1
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            LVItemAnzeige.SubItems.Add("|")
            LVItemAnzeige.SubItems.Add(vbNullString)
            HNumD = Hilf3
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            LVItemAnzeige.SubItems.Add("|")
            HNumD = Hilf4
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            'Sonstige Einnahmen, Sonstige Ausgaben
            Z1 = 1
            ' Categories 49 and 33 come after the subtotal, so they change only the final totals.
            ' They keep adding onto Hilf1, Hilf3 and Hilf4 without any reset.
            Do
                HVKtoVer = TVKtoVer(Z1)
                HVKtoKurz = TVKtoKurz(Z1)
                If HVKtoVer = 49 Or HVKtoVer = 33 Then
                    If TAus(Z1, 1) <> 0 Or TAus(Z1, 2) <> 0 Then
                        HText1 = Space(1) & HVKtoKurz
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                        If TAus(Z1, 1) <> 0 Then
                            HNumD = TAus(Z1, 1)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf1 = Hilf1 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        If TAus(Z1, 2) <> 0 Then
                            HNumD = TAus(Z1, 2)
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            Hilf3 = Hilf3 + HNumD
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                        LVItemAnzeige.SubItems.Add("|")
                        HNumD = TAus(Z1, 1) - TAus(Z1, 2)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                        Hilf4 = Hilf4 + HNumD

                    End If

                End If
                Z1 = Z1 + 1
            Loop Until Z1 > 99

            'Summen
140:        HText1 = "Summen"
            ' Final totals: the same running figures as the subtotal, now including the rows for
            ' categories 49 and 33.
            LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
            LVItemAnzeige.BackColor = Color.WhiteSmoke
            LVItemAnzeige.ForeColor = Color.Black
            HNumD = Hilf1
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            LVItemAnzeige.SubItems.Add("|")
            LVItemAnzeige.SubItems.Add(vbNullString)
            HNumD = Hilf3
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            LVItemAnzeige.SubItems.Add("|")
            HNumD = Hilf4
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            'USt
250:        ListViewUSt.Columns.Clear()
            ' The VAT list takes its column widths from the main list's columns, with both
            ' separators sized like column 2, so the two lists match column by column.
            ListViewUSt.Columns.Add("Umsatzsteuersummen", ListViewAnzeige.Columns(0).Width, HorizontalAlignment.Left)
            ListViewUSt.Columns.Add("Netto EUR", ListViewAnzeige.Columns(1).Width, HorizontalAlignment.Right)
            ListViewUSt.Columns.Add("|", ListViewAnzeige.Columns(2).Width, HorizontalAlignment.Center)
            ListViewUSt.Columns.Add("MwSt. EUR", ListViewAnzeige.Columns(3).Width, HorizontalAlignment.Right)
            ListViewUSt.Columns.Add("|", ListViewAnzeige.Columns(2).Width, HorizontalAlignment.Center)
            ListViewUSt.Columns.Add("Brutto EUR", ListViewAnzeige.Columns(4).Width, HorizontalAlignment.Right)

            ListViewUSt.Items.Clear()
            ' The three rent VAT rows are built only when HObjEM is M; the Vorsteuer row is added
            ' in every case.
            If HObjEM = "M" Then

                'Miete (Steuerfreie Umsätze)
                HText1 = "Miete + " & HTextBkOderNk2St & " + Heizung steuerfrei "
                LVItemUSt = ListViewUSt.Items.Add(HText1)
                ' The tax-free line shows HSuBrustfr as both net and gross, with zero VAT.
                HNumD = HSuBrustfr
                LVItemUSt.SubItems.Add(FunNumDru72(HNumD))
                LVItemUSt.SubItems.Add("|")
                HNumD = 0
                LVItemUSt.SubItems.Add(FunNumDru72(HNumD))
                LVItemUSt.SubItems.Add("|")
                HNumD = HSuBrustfr
                LVItemUSt.SubItems.Add(FunNumDru72(HNumD))

                'Miete (Steuerpflichtige Umsätze)
                HText1 = "Miete + " & HTextBkOderNk2St & " + Heizung steuerpfl. "
                LVItemUSt = ListViewUSt.Items.Add(HText1)
                ' Net is derived as gross minus VAT. Example: HSuBrustpf = 1190 and HSuMWStBetr =
                ' 190 give a net of 1000.
                HNumD = HSuBrustpf - HSuMWStBetr
                LVItemUSt.SubItems.Add(FunNumDru72(HNumD))
                LVItemUSt.SubItems.Add("|")
                HNumD = HSuMWStBetr
                LVItemUSt.SubItems.Add(FunNumDru72(HNumD))
                LVItemUSt.SubItems.Add("|")
                HNumD = HSuBrustpf
                LVItemUSt.SubItems.Add(FunNumDru72(HNumD))

                HText1 = "Summe Miete + " & HTextBkOderNk2St & " + Heizung "
                LVItemUSt = ListViewUSt.Items.Add(HText1)
                LVItemUSt.BackColor = Color.WhiteSmoke
                LVItemUSt.ForeColor = Color.Black
                ' The sum row adds both lines. With 500 tax-free and the taxable figures above,
                ' net is 500 + 1000 = 1500, VAT is 190 and gross is 1690.
                HNumD = HSuBrustfr + HSuBrustpf - HSuMWStBetr
                LVItemUSt.SubItems.Add(FunNumDru72(HNumD))
                LVItemUSt.SubItems.Add("|")
                HNumD = HSuMWStBetr
                LVItemUSt.SubItems.Add(FunNumDru72(HNumD))
                LVItemUSt.SubItems.Add("|")
                HNumD = HSuBrustfr + HSuBrustpf
                LVItemUSt.SubItems.Add(FunNumDru72(HNumD))

            End If

            'Vorsteuer
            HText1 = "Vorsteuer"
            LVItemUSt = ListViewUSt.Items.Add(HText1)
            LVItemUSt.BackColor = Color.WhiteSmoke
            LVItemUSt.ForeColor = Color.Black
            ' HSuVstBru is negated to give the gross, and the net is that gross minus the input
            ' tax. Example: HSuVstBru = -119 and HSuVst = 19 give a gross of 119 and a net of 100.
            HNumD = HSuVstBru * -1 - HSuVst
            LVItemUSt.SubItems.Add(FunNumDru72(HNumD))
            LVItemUSt.SubItems.Add("|")
            HNumD = HSuVst
            LVItemUSt.SubItems.Add(FunNumDru72(HNumD))
            LVItemUSt.SubItems.Add("|")
            HNumD = HSuVstBru * -1
            LVItemUSt.SubItems.Add(FunNumDru72(HNumD))

            Cursor = Cursors.Default
        Catch ex As Exception
            ' Err.Erl returns the numeric label last passed (10, 15, 20 and so on up to 250),
            ' which locates the failing section of this long method.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbau !" & vbNewLine & _
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose without arguments closes all files opened through the VB file functions,
            ' so a ZAL file left open by an error inside the record loop is closed too. End then
            ' terminates the application at once.
            FileClose()
            End
        End Try

    End Sub

#End Region

End Class
