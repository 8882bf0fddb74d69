' Builds the payment journal for the bank selected in ListViewBanken, plus a VAT summary below it.
' It reads every record of the ZAL payment file and keeps only ZAL61/ZAL62 records for that bank.
' Payments dated before the chosen range are added to the opening balance, which starts from the
' bank's HObjBkAnf value. Payments inside the range become rows and feed the running total and the
' tax sums; payments after it are only counted. Each visible column sits next to zero-width
' columns holding ascending and descending sort-key strings for CompareByColumnA. All work runs on
' shared form fields filled by SubZal6GetH and the Sub/Fun helpers, and any exception ends the
' program.
Partial Friend Class H5PJour
    Inherits System.Windows.Forms.Form

    Private Sub SubListViewAnzeigeAufbau()

        Try

5:          ListViewAnzeige.Items.Clear()
            ' Labels are blanked first so an early Exit Sub below (bad range, no bank, unknown
            ' bank) leaves no stale counts from a previous run.
            LblJourAnzahl.Text = vbNullString
            LblJourVorVonDatum.Text = vbNullString
            LblJourNachBisDatum.Text = vbNullString

10:         HEingabeDatumVonDate = CDate(Microsoft.VisualBasic.Left(DTPJourVon.Value, 10))
            ' Left(…,10) keeps only the first ten characters of the date's string form, so for a
            ' ten-character format such as dd.MM.yyyy the time part is dropped before comparing.
            HEingabeDatumBisDate = CDate(Microsoft.VisualBasic.Left(DTPJourBis.Value, 10))
            ' An empty range is rejected, but equal dates are allowed, giving a single-day
            ' journal.
            If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                MsgBox("Buchungsdatum von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            ' Both guards are needed: with no selection the loop below would leave HBK at 0.
            If ListViewBanken.Items.Count = 0 Then Exit Sub
15:         If ListViewBanken.SelectedItems.Count = 0 Then Exit Sub

            ' When several banks are selected, each pass overwrites HBK, so the last selected item
            ' decides the bank.
            HBK = 0
            For Each LVItemBanken In ListViewBanken.SelectedItems
                HText1 = LVItemBanken.SubItems(1).Text
                ' The bank number is read from the second column; any non-numeric value stops the
                ' whole journal rather than skipping that bank.
                If IsNumeric(HText1) = False Then
                    MsgBox(" Bank-Nr. falsch ! " & vbCrLf & "Kein Journal für diese Bank möglich !", MsgBoxStyle.Question, HProgBez)
                    Exit Sub
                End If
                HBK = CShort(HText1)
            Next

            SubBkAkt16Teil4()

20:         Select Case HBK
                Case 1
                    Hilf1 = HObjBkAnf1
                Case 2
                    Hilf1 = HObjBkAnf2
                Case 3
                    Hilf1 = HObjBkAnf3
                Case 4
                    Hilf1 = HObjBkAnf4
                Case 5
                    Hilf1 = HObjBkAnf5
                Case 6
                    Hilf1 = HObjBkAnf6
                Case Else
                    MsgBox("Routine SubListViewAnzeigeAufbau, Vorgabe für die Bank fehlt !", MsgBoxStyle.Information, HProgBez)
                    Exit Sub
            End Select

            ' All sums and counters are reset on every call, because they are form-level fields
            ' and would otherwise carry totals over from an earlier run.
            HSuBruStFrei = 0

            HSuBruStPfli = 0

            HSuMwStBetr = 0

            HSuVStBetr = 0

            HSuVStBru = 0

            Hilf4 = 0

            HAnzahlVorVonDatum = 0

            HAnzahlNachBisDatum = 0

            ' Z3 counts only payments inside the range; it feeds LblJourAnzahl.
            Z3 = 0

            ' The columns are rebuilt on every call, so their order is fixed here and must match
            ' the order of SubItems.Add calls below.
            ListViewAnzeige.Columns.Clear()

            ' Zero-width columns hold sort-key strings; index 0 is the ascending date key, written
            ' as the item text of each row.
            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add("Datum ", HW105, HorizontalAlignment.Left)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add("Ab-Mo ", HW75, HorizontalAlignment.Left)

            ListViewAnzeige.Columns.Add("Text ", HW165, HorizontalAlignment.Left)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add("Betrag EUR ", HW105, HorizontalAlignment.Right)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add("MwSt. ", HW90, HorizontalAlignment.Right)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add("VorSt. ", HW90, HorizontalAlignment.Right)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add("Woh. ", HW57 + HW9, HorizontalAlignment.Right)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add("Alpha-Code", HW111 - HW6, HorizontalAlignment.Left)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add("Kto. ", HW45 + HW6, HorizontalAlignment.Right)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add("Kontobez. ", HW126 - HW3, HorizontalAlignment.Left)

            'Der letzte Satz der Spaltenbezeichnungen muss
            '   oben der vorletzten Spalte entsprechen.

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ' Columns 19 to 30 are all hidden; they receive the text, the descending keys for each
            ' visible column, and finally the record number.
            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ' The sorter is removed before filling because a ListView with an item sorter re-sorts
            ' on every added item.
            ListViewAnzeige.Items.Clear()

            ListViewAnzeige.ListViewItemSorter = Nothing

            Cursor = Cursors.WaitCursor

            SubZal6Open()

            ' The record count is file length divided by record length, rounded by CInt; the loop
            ' then reads records 1 through that count.
            IndZalEnd = CInt(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen)

            FileClose(DNr6Zal)

30:         For IndZalAnf = 1 To IndZalEnd

                ' The record number is set before SubZal6GetH is called and is later stored in the
                ' last hidden column, tying each row to its record.
                HZalSatzNr = IndZalAnf

                ' The file is opened, read and closed again for each record, so no file handle
                ' stays open across loop passes.
                SubZal6Open()

                SubZal6GetH()

                FileClose(DNr6Zal)

                ' Only record types ZAL61 and ZAL62 are journal payments; ZAL62 additionally
                ' carries a unit number pair used below.
                If HZalSKZ <> "ZAL61" And HZalSKZ <> "ZAL62" Then

                    GoTo Schleifenende220

                End If

                If HZalBk <> HBK Then

                    GoTo Schleifenende220

                End If

                ' Hilf2 is the signed total of one payment across all income and expense fields;
                ' it is what moves the balance.
                Hilf2 = HZalAus + HZalENK + HZalERueck1 + HZalERueck2 _
                        + HZalERueck3 + HZalERueck4 + HZalEHz + HZalMKMiete _
                        + HZalMGSMiete + HZalMNK + HZalMHz + HZalAusl _
                        + HZalKaut

                'Aufbau 1 der ListView ohne jeden Filter

                If IsDate(HZalDat) = False Then
                    ' A record with an unreadable date is tested against the range with today's
                    ' date instead.
                    HZalDatumDate = HTagesDatumTTMMJJJJ
                Else
                    HZalDatumDate = HZalDat
                End If

                '[ Prüfung entweder VonDatum oder BisDatum

                If HZalDatumDate < HEingabeDatumVonDate Then

                    ' Payments before the range do not get a row but are added to the opening
                    ' balance, so the carry-forward row shows the balance on the start date.
                    Hilf1 = Hilf1 + Hilf2

                    HAnzahlVorVonDatum = HAnzahlVorVonDatum + 1

                ElseIf HZalDatumDate > HEingabeDatumBisDate Then

                    ' Payments after the range are neither shown nor added to any balance; they
                    ' only appear in the count label.
                    HAnzahlNachBisDatum = HAnzahlNachBisDatum + 1

                Else

                    '] Prüfung entweder VonDatum oder BisDatum

                    Hilf4 = Hilf4 + Hilf2

                    'Summen

                    If HZalMMwSt <> 0 Then

                        ' Rent, garage rent, service charges and heating count as taxable gross
                        ' only when the record carries VAT; the same four fields go to tax-free
                        ' gross when it carries none.
                        HSuBruStPfli = HSuBruStPfli + HZalMKMiete + HZalMGSMiete _
                                + HZalMNK + HZalMHz

                        HSuMwStBetr = HSuMwStBetr + HZalMMwSt

                    End If

                    If HZalMMwSt = 0 Then

                        HSuBruStFrei = HSuBruStFrei + HZalMKMiete + HZalMGSMiete _
                                + HZalMNK + HZalMHz

                    End If

                    ' Input-tax gross is built from expense and foreign-expense fields of records
                    ' that carry input tax.
                    If HZalAusVSt <> 0 Then

                        HSuVStBetr = HSuVStBetr + HZalAusVSt

                        HSuVStBru = HSuVStBru + HZalAus + HZalAusl

                    End If

                    ' Days since HDate1900 as a fixed-width number string, so string comparison
                    ' orders dates chronologically.
                    HNumI = DateDiff(DateInterval.Day _
                            , HDate1900, CDate(HZalDat))

170:                HZwZalDatSortAuf = FunNumDru60(HNumI)

                    LVItemAnzeige = _
                            ListViewAnzeige.Items.Add(HZwZalDatSortAuf)

                    LVItemAnzeige.SubItems.Add(HZalDat)

                    'Abrechnungsmonat

                    HNumI = DateDiff(DateInterval.Month _
                            , HDate1900, CDate(HZalAbMo))

                    ' The billing month gets the same treatment, counted in months instead of
                    ' days.
                    HZwZalAbMoSortAuf = FunNumDru60(HNumI)

                    LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAuf)

                    LVItemAnzeige.SubItems.Add(HZalAbMo)

                    LVItemAnzeige.SubItems.Add(HZalText1)

                    'd. umgestellt auf Wert-Vorgabe

                    HSortBetrAuf = Hilf2
                    ' SubSortBetrAuf returns its key through the shared field HSortBetrAusgabeStr,
                    ' so that field must be read before the next call overwrites it.
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HNumD = Hilf2
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                    HSortBetrAuf = HZalMMwSt
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HNumD = HZalMMwSt
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                    HSortBetrAuf = HZalAusVSt
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HNumD = HZalAusVSt
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                    ' ZAL61 records have no unit number, so the unit and alpha-code columns get
                    ' HZwSortEndeString as key and an empty display value.
                    If HZalSKZ = "ZAL61" Then

                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                        'ZahlungssatzEhtNr12
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                        'ZahlungssatzAlphaCode
                        LVItemAnzeige.SubItems.Add(vbNullString)

                    End If

                    ' ZAL62 records display the unit number pair, formatted by FunAnzEhtNr12, in
                    ' both key and display column.
                    If HZalSKZ = "ZAL62" Then
                        'ZahlungssatzEhtNr12

                        HFunAnz1 = HZalEhtNr1 : HFunAnz2 = HZalEhtNr2
                        HZwZalEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                        ' The descending key mirrors each part against a fixed bound; for example
                        ' unit 3/2 gives 997/98, so higher units produce lower keys.
                        HFunAnz1 = (1000 - HZalEhtNr1) : HFunAnz2 = (100 - HZalEhtNr2)
                        HZwZalEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                        LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                        LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)

                        'ZahlungssatzAlphaCode
                        Dim EhtMaxi As Short
                        HZwAlphaCode = vbNullString

                        ' Linear search in ListViewEhtNr for the row whose first two columns match
                        ' the unit pair; if none matches, the alpha code stays empty, and
                        ' non-numeric cell text makes CShort throw into the Catch.
                        EhtMaxi = ListViewEhtNr.Items.Count - 1
                        For ZEht1 = 0 To EhtMaxi
180:                        LVItemEhtNr = ListViewEhtNr.Items(ZEht1)
                            If HZalEhtNr1 = CShort(LVItemEhtNr.SubItems(0).Text) _
                                    And HZalEhtNr2 = CShort(LVItemEhtNr.SubItems(1).Text) Then
                                HZwAlphaCode = LVItemEhtNr.SubItems(2).Text
                                Exit For
                            End If
                        Next

                        LVItemAnzeige.SubItems.Add(HZwAlphaCode)
                        LVItemAnzeige.SubItems.Add(HZwAlphaCode)

                    End If
                    'ZahlungssatzEhtNr3,4
                    HFunAnz1 = HZalVKtoNr
                    ' The account number goes into both the key column and the visible Kto. column
                    ' in the same format.
                    LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                    HFunAnz1 = HZalVKtoNr
                    LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

                    'Kontonummer aus für die Einzelsummen

                    LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))

                    'Kontobezeichnung

                    LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))

                    ' Columns from here on are hidden: the text again, then the descending keys in
                    ' the same column order as the visible ones.
                    LVItemAnzeige.SubItems.Add(HZalText1)

                    'sortiert von

                    HNumI = DateDiff(DateInterval.Day _
                            , CDate(HZalDat), HDate2100)
                    ' Counting days up to HDate2100 reverses the order: a date five days before
                    ' that bound gets key 5, one three days before gets 3, so the later date sorts
                    ' first.
                    HZwZalDatSortAb = FunNumDru60(HNumI)

                    LVItemAnzeige.SubItems.Add(HZwZalDatSortAb)

                    'Abrechnungsmonat

                    'sortiert von
                    HNumI = DateDiff(DateInterval.Month _
                            , CDate(HZalAbMo), HDate2100)
                    HZwZalAbMoSortAb = FunNumDru60(HNumI)
                    LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAb)

                    ' SubSortAlphaFeldAb reads HSortAlphaFeldAbVorgabe and writes
                    ' HSortAlphaFeldAbAusgabe, so input and output must be set and read around
                    ' each call.
                    HSortAlphaFeldAbVorgabe = HZalText1
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    'd. umgestellt auf Wert-Vorgabe

                    HSortBetrAb = Hilf2
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    HSortBetrAb = HZalMMwSt
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    HSortBetrAb = HZalAusVSt
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    ' The same placeholder split by record type is repeated for the descending
                    ' unit and alpha-code keys so every row keeps the same column count.
                    If HZalSKZ = "ZAL61" Then
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    End If

                    If HZalSKZ = "ZAL62" Then
                        'ZahlungssatzEhtNr12
                        LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)

                        HSortAlphaFeldAbVorgabe = Trim(HZwAlphaCode)
                        SubSortAlphaFeldAb()
                        HZwAlphaCodeSortAb = HSortAlphaFeldAbAusgabe
                        LVItemAnzeige.SubItems.Add(HZwAlphaCodeSortAb)
                    End If
                    'ZahlungssatzEhtNr3,4
                    HFunAnz1 = 100 - HZalVKtoNr
                    ' Descending account key, for example account 12 gives 88.
                    LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

                    HSortAlphaFeldAbVorgabe = TVKtoKurz(HZalVKtoNr)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    ' The record number is the final column, index 30.
                    LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)

                    Z3 = Z3 + 1

                    HZwAlphaFeld = HZalText2
                    ' Non-empty second and third text lines get extra rows through
                    ' SubListViewAnzeigeAufbauText23, which reads HZalText2oder3; these rows are
                    ' not counted in Z3.
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                        HZalText2oder3 = HZalText2
                        SubListViewAnzeigeAufbauText23()
                    End If

                    HZwAlphaFeld = HZalText3
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                        HZalText2oder3 = HZalText3
                        SubListViewAnzeigeAufbauText23()
                    End If

                End If

' Records filtered out above jump here and go straight to the next record number.
Schleifenende220:

            Next

200:        LblJourAnzahl.Text = "Anzahl der Zahlungen = " & Z3.ToString

            ' For a numeric field, comparing with Nothing is a comparison with 0, so a zero count
            ' prints as "Keine".
            If HAnzahlVorVonDatum = Nothing Then
                HText1 = "Keine"
            Else
                HText1 = HAnzahlVorVonDatum.ToString
            End If
            HText1 = HText1 & " Zahlungen vor dem " & Microsoft.VisualBasic.Left(DTPJourVon.Value, 10)
            LblJourVorVonDatum.Text = HText1
            If HAnzahlNachBisDatum = Nothing Then
                HText1 = "Keine"
            Else
                HText1 = HAnzahlNachBisDatum.ToString
            End If
            HText1 = HText1 & " Zahlungen nach dem " & Microsoft.VisualBasic.Left(DTPJourBis.Value, 10)
            LblJourNachBisDatum.Text = HText1

230:        LVItemAnzeige = ListViewAnzeige.Items.Add(vbNullString)
            ' Carry-forward row: empty sort keys and only the opening balance in the amount
            ' column.
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(vbNullString)

            LVItemAnzeige.SubItems.Add("Vortrag EUR")

            LVItemAnzeige.SubItems.Add(vbNullString)

            HNumD = Hilf1
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            ' Thirteen empty cells fill columns 7 to 19, then columns 20 and 21 get the end marker
            ' and the rest stays empty up to the last column.
            For Z4 = 7 To 19
                LVItemAnzeige.SubItems.Add(vbNullString)
            Next
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)

            For Z4 = 22 To ListViewAnzeige.Columns.Count - 1
                LVItemAnzeige.SubItems.Add(vbNullString)
            Next

            'Leerzeile Vortragsposten und Kontostand

            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString)
            ' Balance row: item text and hidden key columns carry HZwSortEndeString, keeping it
            ' apart from the payment rows when sorted.
            With LVItemAnzeige
                .BackColor = Color.WhiteSmoke
                .ForeColor = Color.Black
            End With
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            LVItemAnzeige.SubItems.Add(vbNullString)

            LVItemAnzeige.SubItems.Add("Kontostand EUR")

            LVItemAnzeige.SubItems.Add(HZwSortEndeString)

            ' Closing balance equals opening balance plus the in-range total; for example 1000
            ' carried forward and 250 of in-range payments show 1250.
            HNumD = Hilf1 + Hilf4
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            LVItemAnzeige.SubItems.Add(HZwSortEndeString)

            HNumD = HSuMwStBetr
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            LVItemAnzeige.SubItems.Add(HZwSortEndeString)

            HNumD = HSuVStBetr
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            LVItemAnzeige.SubItems.Add(vbNullString)

            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            LVItemAnzeige.SubItems.Add(vbNullString)

            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            LVItemAnzeige.SubItems.Add(vbNullString)

            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            LVItemAnzeige.SubItems.Add(vbNullString)

            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            LVItemAnzeige.SubItems.Add(vbNullString)

            LVItemAnzeige.SubItems.Add(vbNullString)

            'ZahlungssatzAlphaCode
            For Z4 = 22 To ListViewAnzeige.Columns.Count - 1
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            Next

            ' Sortierauftrag aus :

            HSortSpalte = 0
            ' The initial sort is by the date key, with HSortSpalte reset to 0 just before; the
            ' arrow appended to the Datum header marks that column as sorted.
            ListViewAnzeige.ListViewItemSorter = _
                New CompareByColumnA()
            '              angehängt erinnerung HPfeilSortAuf

            ListViewAnzeige.Columns(1).Text = _
                ListViewAnzeige.Columns(1).Text & HPfeilSortAuf

500:        ListViewUSt.Columns.Clear()

            Z2 = 0

            ' The first VAT column is as wide as journal columns 0 to 5 together, so the VAT
            ' amounts line up under Betrag EUR and MwSt.
            For Z1 = 0 To 5
                Z2 = Z2 + ListViewAnzeige.Columns(Z1).Width
            Next

510:        ListViewUSt.Columns.Add("Umsatzsteuersummen", Z2, HorizontalAlignment.Left)

            ListViewUSt.Columns.Add("Netto EUR", ListViewAnzeige.Columns(6).Width, HorizontalAlignment.Right)

            ListViewUSt.Columns.Add("MwSt. ", ListViewAnzeige.Columns(8).Width, HorizontalAlignment.Right)

            ListViewUSt.Columns.Add("Brutto EUR", ListViewAnzeige.Columns(6).Width, HorizontalAlignment.Right)

            ListViewUSt.Items.Clear()

            ' Tax-free amounts are shown with zero VAT, so net equals gross.
            LVItemAnzeige = ListViewUSt.Items.Add("Miete + " & HTextBkOderNk2St & " + Hzg. steuerfrei")
            HNumD = HSuBruStFrei
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = 0
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuBruStFrei
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            LVItemAnzeige = ListViewUSt.Items.Add("Miete + " & HTextBkOderNk2St & " + Hzg. steuerpflichtig")
            ' Taxable net is gross minus VAT; for example 119 gross with 19 VAT gives 100 net.
            HNumD = HSuBruStPfli - HSuMwStBetr
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuMwStBetr
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuBruStPfli
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            LVItemAnzeige = ListViewUSt.Items.Add("Summe Miete + " & HTextBkOderNk2St & " + Heizung  ")

            With LVItemAnzeige
                .BackColor = Color.WhiteSmoke
                .ForeColor = Color.Black
            End With
            ' The total row adds both gross sums and subtracts only the taxable VAT.
            HNumD = HSuBruStFrei + HSuBruStPfli - HSuMwStBetr
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuMwStBetr
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuBruStFrei + HSuBruStPfli
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            LVItemAnzeige = ListViewUSt.Items.Add("Vorsteuer EUR")
            ' Input-tax gross is sign-flipped before display; for example HSuVStBru of -119 with
            ' 19 input tax shows 119 gross and 100 net.
            HNumD = HSuVStBru * -1 - HSuVStBetr
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuVStBetr
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuVStBru * -1
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            Cursor = Cursors.Default

            Exit Sub

        Catch ex As Exception

            ' Err.Erl gives the last numbered label reached before the failure, so it marks which
            ' step failed.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAnzeigeAufbau!" & vbCrLf & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            ' FileClose without arguments closes every open file, including the ZAL file if the
            ' error occurred between open and close; End then stops the whole program.
            FileClose()

            End

        End Try

    End Sub

End Class
