' Builds the rows of ListViewAnzeige from the fixed-length payment file, either for the one bank
' account selected in ListViewBanken or for all accounts within the billing-month range set by
' DTPAlleSollVon and DTPAlleSollBis. Both routines derive the record count from the file length,
' then for each record set HZalSatzNr, open the file, call SubZal6GetH, close it again and work on
' the shared HZal fields. Beside the visible values, each row gets hidden sort columns from
' SubSortAlphaFeldAb, SubSortBetrAuf, SubSortBetrAb, FunAnzEhtNr12 and date arithmetic, so that
' CompareByColumnA can sort both ways on text. Rows from ZAL61 and ZAL62 records, and every row of
' the all-accounts list, carry 23 sub-items ending with the record number. After the build the
' comparer is attached and the ascending arrow moves to the first header, while any exception
' reports the routine and Erl, closes all files and ends the program.
Partial Friend Class H5PBuLoe
    Inherits Form

    ''' <summary>
    ''' Needs ListViewBanken filled and one row selected; the account number read from that row's
    ''' second column decides which payment records become rows.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauEineBank()
        '***********************************************************
        '*** Liste der Bewegungen der ausgewählten Bank aufbauen ***
        '***********************************************************
10:     Try

            '****************************************************   
            '*** Löschen alle Anzeigen:
            LblBuLoeAnzahl.Text = Nothing
            ' Emptying the list and the count label first means every early exit below leaves an
            ' empty display rather than the rows of a previously chosen account.
            ListViewAnzeige.Items.Clear()
            '*****************************
            ListViewAnzeige.ListViewItemSorter = Nothing  'Sortierung nach Start lösen
            '***************************************************************************

15:         If ListViewBanken.Items.Count = 0 Then
                ' With no accounts listed the routine returns silently; only a list with accounts
                ' but no selection gets a message.
                Exit Sub
            End If
            '***********************************************************
            '*** Kein Bankkonto markiert:
            If ListViewBanken.SelectedItems.Count = 0 Then
                MsgBox("Kein Bankkonto markiert !" & vbCrLf & _
                       "Ein Bankkonto anklicken!", _
                       MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            '*********************************************

            HBK = 0  'Bankkonto == 0 => Name nicht markieren 
            'es kann nur ein Bankkonto markiert sein:
20:         For Each LVItemBanken In ListViewBanken.SelectedItems
                '***********************************
                HText1 = LVItemBanken.SubItems(1).Text
                '*** Feldart warum auch immer Text nicht Short 
                '*** wie das Feld HBK ist
                If Not IsNumeric(HText1) Then
                    ' The account column holds text, so a non-numeric value stops the build here
                    ' with the list still empty; a numeric value beyond the Short range fails in
                    ' the conversion below and ends the program through the Catch block.
                    MsgBox _
                        ("interner Fehler " & _
                        "in der Routine SubListViewAnzeigeAufbauEineBank()")
                    Exit Sub
                End If
                '*** Feld Bankkontonummer belegen
                HBK = CType(HText1, Short)
26:             SubBkAkt16Teil4()  'HGewBkIBAN
                '*** Vergleichszahl belegen:
                HSortAlphaFeldAbVorgabe = HGewBkIBAN
                ' SubSortAlphaFeldAb takes its input from HSortAlphaFeldAbVorgabe and leaves the
                ' result in HSortAlphaFeldAbAusgabe, which must be copied at once because every
                ' later call overwrites it.
                SubSortAlphaFeldAb()
                ' Computed once and reused for every row, since all rows of this list belong to
                ' the same account; with several rows selected the loop would keep the values of
                ' the last one.
                HZwIBANSortAb = HSortAlphaFeldAbAusgabe
            Next

            '***********************************************
            SubZal6Open()
            ' Int truncates the division, so a trailing partial record is not counted: with a
            ' record length of 100, a file of 1050 bytes gives 10 records.
            IndZalEnd = CInt(Int(FileLen(Haus6DatenLw & HDatei36 & _
                                         "ZAL") / HZal6SatzLen))
            FileClose(DNr6Zal)
            '***********************************************************************
            Me.Cursor = Cursors.WaitCursor

100:        For IndZalAnf = 1 To IndZalEnd
                ' Records are numbered from 1; HZalSatzNr has to be set before SubZal6GetH, and
                ' the tests below read the HZal fields as that call leaves them.
                HZalSatzNr = IndZalAnf   'Zeiger auf den 1. Satz
                SubZal6Open()
                SubZal6GetH()
                ' The file is closed after every single read, so a Continue For below never leaves
                ' it open.
                FileClose(DNr6Zal)
                '****************************************
                '*** Satz 60: Miethöhe oder ENK-Bankkonto
                If HZalSKZ = "ZAL60" Then Continue For
                '*****************************************
                '*** Satz 63: Adresse des Mieters/Vermieters
                If HZalSKZ = "ZAL63" Then Continue For
                '*****************************************
                '*** Satz 64: Steuernummer Mieter/Vermieter
                If HZalSKZ = "ZAL64" Then Continue For
                '*****************************************************************
                '*** Kein vom Bediener gewünschtes Bankkonto:
                If HZalBk <> HBK Then Continue For
                '*****************************************************************

                '************************************************************
                '*** Jetzt nur noch die Sätze der markierten Bank durchlaufen 
                LVItemAnzeige = _
                    ListViewAnzeige.Items.Add(HZalDat)
                '*******************************************************
                '*** aufsteigend sortbare Werte
                HNumI = _
                    CInt(DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat)))
                ' HNumI counts days from HDate1900 to the booking date, so later dates give larger
                ' numbers; FunNumDru60 turns the count into text that the comparer can sort.
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))  'Datum von
                '**************************************************
                HNumI = _
                    CInt(DateDiff(DateInterval.Day, CDate(HZalDat), HDate2100))
                ' Counting from the booking date up to HDate2100 reverses the order: a date ten
                ' days later than another gets a value ten lower here, so sorting this column
                ' ascending lists the newest bookings first.
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))  'Datum bis
                '*****************************************************************
                LVItemAnzeige.SubItems.Add(HZalAbMo)   'Abrechnungsmonat von
                '********************************************************
                HNumI = _
                    CInt(DateDiff(DateInterval.Month, _
                                  HDate1900, CType(HZalAbMo, Date)))
                ' The same idea in whole months for the billing month; HZalAbMo must convert to a
                ' Date, or the Catch block ends the program.
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))  'AbrMonat bis
                '**************************************************
                HNumI = _
                    CInt(DateDiff(DateInterval.Month, _
                                  CType(HZalAbMo, Date), HDate2100))
                ' Months remaining until HDate2100 give the descending key for the billing month.
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))  'AbrMonat bis
                '******************************************
                LVItemAnzeige.SubItems.Add(HGewBkIBAN)   'NR_BK wird markiert
                ' Both account columns carry the same values on every row of this list, taken from
                ' the selected account before the loop.
                LVItemAnzeige.SubItems.Add(HZwIBANSortAb)   'BkSort
                '*****************************************************************
                LVItemAnzeige.SubItems.Add _
                  (Trim(HZalText1) & Space(1) & _
                   Trim(HZalText2) & Space(1) & _
                   Trim(HZalText3))  'Mitteilungstext
                '**************************************************
                LVItemAnzeige.SubItems.Add(HZalText1) 'Alpa1Auf wird markiert
                '*** der alphabetische Suchbegriff alphabetisch auft. ***
                HSortAlphaFeldAbVorgabe = HZalText1
                ' The preceding column shows HZalText1 itself; this call derives its descending
                ' key, read from HSortAlphaFeldAbAusgabe straight afterwards.
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                '*****************************************************************
                '*** 5. Spalte: HZalVKtoNr1 Kontonummer oder EHT-Nr 
                HFunAnz1 = HZalVKtoNr   'Übergabefeld der Kontonummer
                ' FunAnz2N receives the account number through HFunAnz1, and its one result fills
                ' the next two columns.
                HText3 = FunAnz2N(HFunAnz1) 'Übergabefeld der Kontonummer
                LVItemAnzeige.SubItems.Add(HText3)  'VKtoVon 123456789.99
                LVItemAnzeige.SubItems.Add(HText3)  'VKtoBis 123456789.99
                ' Subtracting from 100 reverses the order: account numbers 3 and 5 become 97 and
                ' 95, so 5 sorts ahead of 3 in this column.
                HFunAnz1 = 100 - HZalVKtoNr   'Übergabefeld der Kontonummer
                LVItemAnzeige.SubItems.Add _
                                    (FunAnz2N(HFunAnz1)) 'VKtoBis 123456789.99
                '*****************************************************************
                '*** 6. Spalte: HZalAus Betrag Zahlung oder Rechnung
                '*** Satz 61: Zahlung oder Rechnung 
240:            If HZalSKZ = "ZAL61" Then
                    ' Records coded ZAL61 or ZAL62 get ten more sub-items in either branch, ending
                    ' with the record number, so the full row layout matches; a column added to
                    ' one branch has to be matched in the other and in
                    ' SubListViewAnzeigeAufbauAlleSoll.
                    HNumD = HZalAus  '*** wenn Zahlung == negativ 
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))  'Betrag
                    '******************************************************
                    '*** Aufbau der Vergleichsfelder für die Sortierung
                    '*** Sortierung nach aufsteigenden Feldern
                    HSortBetrAuf = HZalAus
                    ' SubSortBetrAuf and SubSortBetrAb both write HSortBetrAusgabeStr, so each
                    ' result is added before the next call replaces it.
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    '*** Sortierung nach abfallenden Beträgen
                    HSortBetrAb = HZalAus
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    '*****************************************************************
                    '*** 7. Spalte: 2. Betrag Kaution
                    LVItemAnzeige.SubItems.Add(CStr(Nothing))
                    '*** 'EHTNr-S aufsteigend alphanumerisch sortiert
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    '*** 'EHTNr-S absteigend alphanumerisch sortiert
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    '*****************************************************************
                    '*** 8. Spalte: EHT-Typ, Alphacode => leer
                    LVItemAnzeige.SubItems.Add(CStr(Nothing))
                    ' These slots hold the unit-type columns for ZAL62 rows; a payment row gets
                    ' empty text there and HZwSortEndeString in both sort slots.
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    '*****************************************************************
                    '*** Die Satznummer
                    LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)
                End If
                '*** Satz 62: Sollstellung 
300:            If HZalSKZ = "ZAL62" Then
                    '*** Aufbau 3. und 4. Spalte:
                    HFunAnz1 = HZalEhtNr1   '*** EHTNr1
                    ' FunAnzEhtNr12 combines the two unit numbers into one key; this ascending key
                    ' is also the text searched for in ListViewEhtNr below.
                    HFunAnz2 = HZalEhtNr2   '*** EHTNr2 
                    HZwZalEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                    '** Absteigende Sortierung:
                    HFunAnz1 = 1000 - HZalEhtNr1   '*** EHTNr1
                    ' The descending key subtracts from 1000 and 100: units 3 and 5 become 997 and
                    ' 995, so the higher unit sorts first.
                    HFunAnz2 = 100 - HZalEhtNr2   '*** EHTNr2 
                    HZwZalEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                    '*****************************************************************
                    '*** 5. Spalte: Betrag Sollstellung
                    '*****************************************************************
                    HNumD = HZalENK + HZalERueck1 + HZalERueck2 + HZalERueck3 + _
                        HZalERueck4 + HZalEHz + _
                        HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz + _
                        HZalAusl + HZalKaut   'negativ !
                    ' The sum of all twelve Soll components is the single amount shown for this
                    ' record, formatted by FunNumDru72.
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    '*****************************************************************
                    '*** Aufbau und Belegung der Vergleichsfelder für die Sortierung
                    '*****************************************************************
                    '*** Sortierung nach aufsteigenden Beträgen
                    HSortBetrAuf = HNumD
                    ' Same shared output field as in the ZAL61 branch: HSortBetrAusgabeStr is
                    ' copied after each call.
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    '*** Sortierung nach abfallenden Beträgen
                    HSortBetrAb = HNumD
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    '*****************************************************************
                    '*** 6. Spalte: 2. Betrag Kaution
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)   'EHTNr1SortAuf=HZwZalEhtNr12SortAufwird markiert
                    '*****************************************************************
                    '*** Einfügen NebenSpalte = Alphabetischer Suchbegriff
                    '*****************************************************************
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf) 'SortAuf
                    'EHTNr-S absteigend alphabetisch sortiert:
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)
                    '*****************************************************************
                    '*** alphabetischer Suchbegriff EHT-Typ
                    HZwAlphaCode = ""
                    ' Linear search of the second column of ListViewEhtNr for the ascending unit
                    ' key, taking the third column of the match; the reset to empty text above
                    ' keeps a record without a match from carrying the previous record's code.
                    For Z5 = 0 To ListViewEhtNr.Items.Count - 1
370:                    LVItemEhtNr = ListViewEhtNr.Items(Z5)
380:                    If HZwZalEhtNr12SortAuf = LVItemEhtNr.SubItems(1).Text Then
                            '*** der alphabetische Suchbegriff Alpha()
                            HZwAlphaCode = LVItemEhtNr.SubItems(2).Text
                            ' Stops at the first match, so duplicate keys in ListViewEhtNr resolve
                            ' to the upper row.
                            Exit For
                        End If
                    Next Z5
                    '*** Spalte 7: alphanumerischer Suchbegriff EHT-Typ
400:                LVItemAnzeige.SubItems.Add(HZwAlphaCode) 'EHTTypAuf sortbar
                    '*** Spalte 8: alphanum. Suchbegriff EHT-Typ wird markiert
                    LVItemAnzeige.SubItems.Add(HZwAlphaCode)
                    '*** Das muss auch hier an das Array übergeben werden: 
                    HSortAlphaFeldAbVorgabe = HZwAlphaCode
                    ' Descending key for the unit type; with no match in ListViewEhtNr it is built
                    ' from empty text.
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    '*****************************************************************
                    '*** Die Satznummer
                    LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)
                End If
            Next IndZalAnf

            ' The count is written even when it is zero; the message below only adds a notice.
            LblBuLoeAnzahl.Text = " Anzahl der Buchungen = " & _
                ListViewAnzeige.Items.Count

            If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("keine Zahlungen für das markierte Bankkonto gefunden !", _
                       MsgBoxStyle.Information, HProgBez)
            End If

            Me.Cursor = Cursors.Default
            '*******************************************************************
            '*** Das erste Mal wird die Spalte 0 aufsteigend sortiert:
            HSortSpalte = 1
            ' HSortSpalte is set before the comparer is attached, because assigning
            ' ListViewItemSorter makes the ListView sort at once; during the build the sorter
            ' stays Nothing, so rows are not compared while their sub-items are still being added.
            ListViewAnzeige.ListViewItemSorter = _
                New CompareByColumnA
            '*******************************************************************
            '*** Entfernen aller Pfeile aus der Kopfleiste:
520:        For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
530:            HText1 = ListViewAnzeige.Columns(Z1).Text
                ' Removes one trailing HPfeilSortAuf from each header, so after the append below
                ' only the first column shows it; headers without it are left as they are.
                If VB.Right(HText1, 1) = HPfeilSortAuf Then
                    HText1 = VB.Left(HText1, Len(HText1) - 1)
                    ListViewAnzeige.Columns(Z1).Text = HText1
                End If
            Next Z1
            '*** 1. Spalte: aufsteigendes Pfeil oben-Dreieck in die Kopfleiste 
            '*****************************************************************
            ListViewAnzeige.Columns(0).Text = _
                ListViewAnzeige.Columns(0).Text _
                & HPfeilSortAuf
            '*****************************************************************

        Catch ex As Exception
            ' The message names this routine and includes Erl, the last numeric label passed
            ' before the error.
            HSubFehlerText1 = "Fehler in der Routine " & _
                Me.Name & _
                ".SubListViewAnzeigeAufbauEineBank !" & vbCrLf & _
                "Fehlerzeile = " & CStr(Erl)
            SubFehlermeldung()
            ' FileClose without arguments closes every open file, including the payment file if
            ' the error came between open and close, before End stops the program.
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Lists, for all bank accounts, the payment records whose billing month lies in the range from
    ''' DTPAlleSollVon to DTPAlleSollBis, skipping those coded ZAL60, ZAL61 and ZAL62; it needs at
    ''' least one house in ListViewObjNr and a selected one.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauAlleSoll()
        '*******************************************************************
        '*** ListView aufbauen Sollstellungen für alle Banken 
        '*******************************************************************
10:     Try

            LblBuLoeAnzahl.Text = Nothing

            If ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                       "Nur Aufruf" & vbCrLf & _
                       ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                       ">Häuser bearbeiten<" & vbCrLf & _
                       ">Haus erfassen< " & vbCrLf & _
                       "möglich !", _
                       MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

50:         If ListViewObjNr.SelectedItems.Count = 0 Then
                ' With houses present but none selected, the routine returns without a message and
                ' without touching ListViewAnzeige.
                Exit Sub
            End If

            '*********************************************************
            '*** Bis-Monat < Von-Monat => Fehlermeldung 
130:        If CType(Mid(DTPAlleSollBis.Value, 4, 7), Date) < _
                    CType(Mid(DTPAlleSollVon.Value, 4, 7), Date) _
            Then
                ' Mid takes seven characters from the fourth, which for a date text in the form
                ' dd.MM.yyyy is MM.yyyy; converted back it becomes the first of that month, so
                ' only month and year are compared, and a Bis day earlier than the Von day in the
                ' same month still passes.
                MsgBox("Abrechnungsmonate von-bis prüfen !", _
                       MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

            ' The list is cleared only after the range check passes, so a rejected range leaves
            ' the previous rows visible.
            ListViewAnzeige.Items.Clear()
            ListViewAnzeige.ListViewItemSorter = Nothing  'Sortierung nach Start lösen

            For Each LVItemBanken In ListViewBanken.Items
                ' Empties the first column of every row in ListViewBanken before the build.
                LVItemBanken.SubItems(0).Text = Nothing
            Next LVItemBanken

160:        Me.Cursor = Cursors.WaitCursor

            SubZal6Open()
            ' The same count of whole records from the file length as in
            ' SubListViewAnzeigeAufbauEineBank.
            IndZalEnd = CInt(Int(FileLen(Haus6DatenLw & HDatei36 & _
                                         "ZAL") / HZal6SatzLen))
            FileClose(DNr6Zal)
            '*** Schleife über alle Zahlungssätze:
            For IndZalAnf = 1 To IndZalEnd
                HZalSatzNr = IndZalAnf   'Zeiger auf den 1. Satz
                SubZal6Open()
                SubZal6GetH()
                FileClose(DNr6Zal)
                '****************************************
                '*** Satz 60: Miethöhe oder ENK-Bankkonto
170:            If HZalSKZ = "ZAL60" Then Continue For
                '******************************************************
                '*** Satz 61: Zahlung oder Rechnung: 
                If HZalSKZ = "ZAL61" Then Continue For
                '************************************************
                '*** Satz 62: Sollstellung 
                If HZalSKZ = "ZAL62" Then Continue For
                '************************************************
                '*** kein Abrechnungsmonat in der Berichtsperiode 
                If CType(HZalAbMo, Date) < _
                    CType(Mid(DTPAlleSollVon.Value, 4, 7), Date) _
                Then Continue For
                ' Both bounds use the month slicing of the range check and compare with strict <
                ' and >, so records in the first and last month are included.
                If CType(HZalAbMo, Date) > _
                    CType(Mid(DTPAlleSollBis.Value, 4, 7), Date) _
                Then Continue For
                '*******************************************************************
                '*** EHT-Nummer und neue EHT-Nr holen und anzeigen:
                HFunAnz1 = HZalEhtNr1   '*** EHTNr1
                HFunAnz2 = HZalEhtNr2   '*** EHTNr2 
                ' Unit keys and the type lookup are made for every record that passes the filters,
                ' so each row fills the same columns.
                HZwZalEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                '** Absteigende Sortierung:
                HFunAnz1 = 1000 - HZalEhtNr1   '*** EHTNr1
                HFunAnz2 = 100 - HZalEhtNr2   '*** EHTNr2 
                HZwZalEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                '*****************************************************************
                '*** alphabetischer Suchbegriff EHT-Typ:
                HZwAlphaCode = ""
                ' The same first-match search as in SubListViewAnzeigeAufbauEineBank; without a
                ' match HZwAlphaCode stays empty text.
                For Z5 = 0 To ListViewEhtNr.Items.Count - 1
370:                LVItemEhtNr = ListViewEhtNr.Items(Z5)
380:                If HZwZalEhtNr12SortAuf = LVItemEhtNr.SubItems(1).Text Then
                        '*** der alphabetische Suchbegriff Alpha()
                        HZwAlphaCode = LVItemEhtNr.SubItems(2).Text
                        Exit For
                    End If
                Next Z5
                '*****************************************************************

400:            LVItemAnzeige = _
                    ListViewAnzeige.Items.Add(HZalDat)
                '*******************************************************
                '*** aufsteigend sortbare Werte
                HNumI = _
                    CInt(DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat)))
                ' Day counts from HDate1900 give ascending keys and counts to HDate2100 descending
                ' ones, as in the single-account list.
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))  'Datum von
                '**************************************************
                HNumI = _
                    CInt(DateDiff(DateInterval.Day, CDate(HZalDat), HDate2100))
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))  'Datum bis
                '*****************************************************************
                LVItemAnzeige.SubItems.Add(HZalAbMo)   'Abrechnungsmonat von
                '********************************************************
                HNumI = _
                    CInt(DateDiff(DateInterval.Month, _
                                  HDate1900, CType(HZalAbMo, Date)))
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))  'AbrMonat bis
                '**************************************************
                HNumI = _
                    CInt(DateDiff(DateInterval.Month, _
                                  CType(HZalAbMo, Date), HDate2100))
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))  'AbrMonat bis
                '******************************************
                LVItemAnzeige.SubItems.Add("Sollstellung")
                '***********************************************************
                '******************************************
                '*** der alphabetische Suchbegriff Alpha()
                HSortAlphaFeldAbVorgabe = "Sollstellung"
                ' The fixed text Sollstellung fills the columns that hold the account in the
                ' single-account list, with its descending key beside it, so both lists keep their
                ' sub-items in the same order.
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                '**************************
                LVItemAnzeige.SubItems.Add _
                    (Trim(HZalText1) & Space(1) & _
                    Trim(HZalText2) & Space(1) & _
                    Trim(HZalText3))  'Mitteilungstext
                LVItemAnzeige.SubItems.Add(HZalText1)  'Alpa1Auf wird markiert
                '*** der alphabetische Suchbegriff alphabetisch auft. ***
                HSortAlphaFeldAbVorgabe = HZalText1
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                '*****************************************************************
                '*** die leeren Spalten:
                LVItemAnzeige.SubItems.Add(CStr(Nothing))
                ' Three empty columns take the place of the account-number columns filled from
                ' HZalVKtoNr in the single-account list.
                LVItemAnzeige.SubItems.Add(CStr(Nothing))
                LVItemAnzeige.SubItems.Add(CStr(Nothing))
                '*****************************************************************
                '*** Betrag Sollstellung
                HNumD = HZalENK + HZalERueck1 + HZalERueck2 + HZalERueck3 + _
                    HZalERueck4 + HZalEHz + _
                    HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz + _
                    HZalAusl + HZalKaut   'negativ !
                ' The same sum of the twelve components as in SubListViewAnzeigeAufbauEineBank.
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD)) 'Betrag
                '*****************************************************************
                '*** Aufbau und Belegung der Vergleichsfelder für die Sortierung
                '*****************************************************************
                '*** Sortierung nach aufsteigenden Beträgen
                HSortBetrAuf = HNumD
                ' HSortBetrAusgabeStr is shared by both calls, so each result is added before the
                ' next call.
                SubSortBetrAuf(HSortBetrAuf)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                '*** Sortierung nach abfallenden Beträgen
                HSortBetrAb = HNumD
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                '**************************************************************
                '*** Sortierung nach aufsteigenden Vergleichs-Feldern
                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                ' The ascending unit key fills two adjacent columns, matching the ZAL62 layout of
                ' the single-account list.
                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                '*** 'EHTNr-S absteigend alphanumerisch sortiert
                '****************************************************
                '*** alphanumerischer Suchbegriff EHT-Typ
                '****************************************************
                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)
                '*** Spalte 1: alph. Suchbegriff, oberste
450:            LVItemAnzeige.SubItems.Add(HZwAlphaCode)
                '*** Spalte 1: alph. Suchbegriff müssen getrennt sortiert werden
                LVItemAnzeige.SubItems.Add(HZwAlphaCode)
                '*** Das muss auch hier an das Array übergeben werden: 
                HSortAlphaFeldAbVorgabe = HZwAlphaCode
                ' Descending key for the unit type, built from empty text when ListViewEhtNr had
                ' no match.
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                '*****************************************************************
                '*** Die Satznummer
                LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)
            Next IndZalAnf

            Me.Cursor = Cursors.Default

            '*******************************************************************
            '*** Das erste Mal wird die Spalte 0 aufsteigend sortiert:
            HSortSpalte = 1
            ' Attaching the comparer sorts the finished list at once, using the HSortSpalte just
            ' set.
            ListViewAnzeige.ListViewItemSorter = _
                New CompareByColumnA
            '*******************************************************************
            '*** Entfernen aller Pfeile aus der Kopfleiste:
520:        For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                ' The same header clean-up: one trailing HPfeilSortAuf is removed from each
                ' column, then appended to the first one only.
                HText1 = ListViewAnzeige.Columns(Z1).Text
                If VB.Right(HText1, 1) = HPfeilSortAuf Then
                    HText1 = VB.Left(HText1, Len(HText1) - 1)
                    ListViewAnzeige.Columns(Z1).Text = HText1
                End If
            Next Z1
            '*****************************************************************
            ListViewAnzeige.Columns(0).Text = _
                ListViewAnzeige.Columns(0).Text _
                & HPfeilSortAuf
            '*****************************************************************

            LblBuLoeAnzahl.Text = " Anzahl der Buchungen = " & _
                ListViewAnzeige.Items.Count

            ' Here the count is written after sorting; the notice names the chosen month range as
            ' the pickers show it.
            If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("keine Sollstellungen gefunden für die Abrechnungsmonate " & _
                       DTPAlleSollVon.Text & " bis " & _
                       DTPAlleSollBis.Text & " !", _
                       MsgBoxStyle.Information, HProgBez)
            End If
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' As in the other routine: routine name and Erl go to SubFehlermeldung, all files are
            ' closed and End stops the application.
            HSubFehlerText1 = "Fehler in der Routine " & _
                Me.Name & _
                ".SubListViewAnzeigeAufbauAlleSoll !" & vbCrLf & _
                "Fehlerzeile = " & CStr(Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


End Class
