' Lists the payment records of a fixed-length ZAL file for the selected bank account up to a
' chosen date, and counts the records for one HEhtNr1/HEhtNr2 pair by record code. Both methods
' walk the file one record at a time: HZalSatzNr is set, SubZal6Open and SubZal6GetH load that
' record into shared H-fields such as HZalSKZ, HZalBk and HZalDat, and the file is closed again
' before the next record. Beside each shown value, the listing adds ascending and descending
' sort-key texts for CompareByColumnA. Results and error texts are passed on through shared
' fields, since both methods are Subs.
Partial Friend Class H5PAltDatLoe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds ListViewAnzeige and leaves it empty when there are no bank accounts or none is
    ''' selected.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauAlteZahl()

10:     Try
            LblAnzahl.Text = Nothing

            ListViewAnzeige.Items.Clear()
            ' The sorter is removed before filling so that adding many items does not sort the
            ' list each time; it is assigned again at the end.
            ListViewAnzeige.ListViewItemSorter = Nothing

            If ListViewBanken.Items.Count = 0 Then
                Exit Sub
            End If

15:         If ListViewBanken.SelectedItems.Count = 0 Then
                MsgBox("Kein Bankkonto markiert !" + vbNewLine +
                "Ein Bankkonto anklicken!", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

            ' Each selected row overwrites HBK and the IBAN sort helper, so with several rows
            ' selected only the last one filters the records.
            HBK = 0

20:         For Each LVItemBanken In ListViewBanken.SelectedItems
                ' Column 1 of the bank row must hold a number, and a non-numeric value aborts the
                ' whole listing.
                HText1 = LVItemBanken.SubItems(1).Text
                If IsNumeric(HText1) = False Then
                    MsgBox("interner Fehler In der Routine SubListViewAnzeigeAufbauAlteZahl()")
                    Exit Sub
                End If
                HBK = CShort(HText1)

26:             Call SubBkAkt16Teil4()

                ' The IBAN helper is worked out once here and reused for every listed row, since
                ' all rows belong to the same account.
                HSortAlphaFeldAbVorgabe = HGewBkIBAN
                Call SubSortAlphaFeldAb()
                HZwIBANSortAb = HSortAlphaFeldAbAusgabe 'Sortierhilfe

            Next

            Call SubZal6Open()

            ' The record count is the file length divided by the record length, truncated by Int,
            ' so a trailing partial record is never read.
            IndZalEnd = CInt(Int(FileLen(Haus6DatenLw + HDatei36 + "ZAL") / HZal6SatzLen))
            FileClose(DNr6Zal)

            Me.Cursor = Cursors.WaitCursor

100:        For IndZalAnf = 1 To IndZalEnd

                ' HZalSatzNr must be set before SubZal6GetH reads that record, and records are
                ' numbered from 1.
                HZalSatzNr = IndZalAnf

                Call SubZal6Open()

                Call SubZal6GetH()
                ' The file is closed after each read, so every record costs one open and one
                ' close.
                FileClose(DNr6Zal)

                ' ZAL60, ZAL63 and ZAL64 records never appear in the list.
                If HZalSKZ = "ZAL60" Then 'Anfangsbestand
                    Continue For
                End If
                If HZalSKZ = "ZAL63" Then 'GuV
                    Continue For
                End If
                If HZalSKZ = "ZAL64" Then 'Gesperrt als Soll gebuchte Miete
                    Continue For
                End If

                'Filtern nach Bankkonto

                If HZalBk = HBk Then
                Else
                    ' VB names are case-insensitive, so HBk here is the same field as the HBK set
                    ' above.
                    Continue For
                End If

                HZalDatumDate = CDate(HZalDat)
                ' The picker value is turned into text, and its first 10 characters are parsed
                ' again as a date to drop the time part. Records dated exactly on the cutoff day
                ' are kept.
                HEingabeDatumBisDate = CDate(Strings.Left(DTPAlteZahl.Value, 10))

                If HZalDatumDate > HEingabeDatumBisDate Then
                    Continue For
                End If

                ' Sub-items are added strictly by position, and ZAL61 and ZAL62 records each add
                ' ten more after the shared ones, so their columns line up. Records with any other
                ' code get only the shared columns.
                LVItemAnzeige = ListViewAnzeige.Items.Add(HZalDat)

                '1. Sortierfeld = Datum
                HNumI = CInt(DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat)))
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))

                'Sortierfeld Alt-Zahlungen nach Datum absteigend sortieren
                'die ältesten Zahlungen zuerst

                HNumI = CInt(DateDiff(DateInterval.Day, CDate(HZalDat), HDate2100))
                ' A later date raises the day count from HDate1900 and lowers the count to
                ' HDate2100, which gives one key for each sort direction. The month keys below use
                ' the same scheme.
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))

                LVItemAnzeige.SubItems.Add(HZalAbMo)

                'Sortierfeld 1. Abrechnungsmonat alt zahlungen gewichtet

                HNumI = CInt(DateDiff(DateInterval.Month, HDate1900, CDate(HZalAbMo)))
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))

                'Sortierfeld Abrechnungsmonat alt Zahlungen nach Datum absteigend sortiert
                'die ältesten Zahlungen zuerst

                HNumI = CInt(DateDiff(DateInterval.Month, CDate(HZalAbMo), HDate2100))
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))

                LVItemAnzeige.SubItems.Add(HGewBkIBAN)
                LVItemAnzeige.SubItems.Add(HZwIBANSortAb)

                LVItemAnzeige.SubItems.Add(Trim(HZalText1) + Space(1) + Trim(HZalText2) + Space(1) + Trim(HZalText3))

                LVItemAnzeige.SubItems.Add(HZalText1)
                HSortAlphaFeldAbVorgabe = HZalText1
                Call SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                HFunAnz1 = HZalVKtoNr
                HText3 = FunAnz2N(HFunAnz1)
                LVItemAnzeige.SubItems.Add(HText3)

                LVItemAnzeige.SubItems.Add(HText3) 'HZwSortVKtoNr

                ' Descending key: account number 3 gives 100 - 3 = 97 and 10 gives 90, so the
                ' larger number gets the smaller key.
                HFunAnz1 = 100 - HZalVKtoNr
                LVItemAnzeige.SubItems.Add(FunAnz2N(HFunAnz1)) 'HZwSortVKtoNrAb

                'nur Buchungen des kündigenden Mieters

240:            If HZalSKZ = "ZAL61" Then

                    HNumD = HZalAus

                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                    HSortBetrAuf = HZalAus
                    Call SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    HSortBetrAb = HZalAus
                    Call SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    ' ZAL61 records carry no unit numbers or code, so both of those column groups
                    ' get an empty value plus HZwSortEndeString in their two key columns.
                    LVItemAnzeige.SubItems.Add(CStr(Nothing))
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)

                    LVItemAnzeige.SubItems.Add(CStr(Nothing))
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)

                    ' The record number is the last sub-item and ties the row back to its ZAL
                    ' record.
                    LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)

                End If

                'nur Buchungen mit einer speziellen Ehtnummer (Definitionsdatei 2)

300:            If HZalSKZ = "ZAL62" Then

                    '1. Sortierkriterium
                    HFunAnz1 = HZalEhtNr1
                    HFunAnz2 = HZalEhtNr2

                    HZwZalEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                    ' Descending key: numbers 5 and 2 become 995 and 98, which reverses the order
                    ' of the ascending key.
                    HFunAnz1 = 1000 - HZalEhtNr1
                    HFunAnz2 = 100 - HZalEhtNr2

                    HZwZalEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                    ' The amount shown for a ZAL62 record is the sum of all its separate posting
                    ' fields.
                    HNumD = HZalENK + HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4 +
                            HZalEHz +
                            HZalMKMiete + HZalMGSMiete +
                            HZalMNK + HZalMHz +
                            HZalAusl +
                            HZalKaut

                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                    HSortBetrAuf = HNumD
                    Call SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    HSortBetrAb = HNumD
                    Call SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf) 'hier Liste Ehtnr1, Ehtnr2
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)

                    '3. Sortierfeld Buchungsart, wie in der Tabelle TEhtBuArt definiert
                    '2 Verbindungsbogen mit Ehtnummer HZalEhtNr1 und Ehtnummer2 HZalEhtNr2 6/62
                    '6/60 Anfangsbestand
                    '6/61 Einzelmiete
                    '6/63 GuV
                    '6/64 als SOLL-Buchung gespeicherte monatl. Mietzahlung

                    HZwAlphaCode = Nothing

                    ' Looks up the code by exact text match against column 1 of ListViewEhtNr, and
                    ' the first match wins. With no match, HZwAlphaCode stays Nothing.
                    For Z5 = 0 To ListViewEhtNr.Items.Count - 1

370:                    LVItemEhtNr = ListViewEhtNr.Items(Z5)

380:                    If HZwZalEhtNr12SortAuf = LVItemEhtNr.SubItems(1).Text Then
                            HZwAlphaCode = LVItemEhtNr.SubItems(2).Text
                            Exit For
                        End If
                    Next

400:                LVItemAnzeige.SubItems.Add(HZwAlphaCode) '3. Sortierfeld
                    LVItemAnzeige.SubItems.Add(HZwAlphaCode) '3. Sortierfeld
                    HSortAlphaFeldAbVorgabe = HZwAlphaCode
                    Call SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)

                End If 'SKZ=ZAL62

            Next IndZalAnf

            ' Counts every listed record of every code.
            LblAnzahl.Text = " Anzahl der Zahlungen = " + CStr(ListViewAnzeige.Items.Count)

            If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("keine Zahlungen für das markierte Bankkonto gefunden !", MsgBoxStyle.Information, HProgBez)
            End If

            Me.Cursor = Cursors.Default

            ' HSortSpalte is set before the sorter is assigned, because assigning
            ' ListViewItemSorter sorts the list at once.
            HSortSpalte = 1
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA 'nach 1. Spalte sortieren

520:        For Z1 = 0 To ListViewAnzeige.Columns.Count - 1

530:            HText1 = ListViewAnzeige.Columns(Z1).Text

                ' Strips the sort arrow from every header, so afterwards only column 0 carries it.
                If Strings.Right(HText1, 1) = HPfeilSortAuf Then
                    HText1 = Strings.Left(HText1, Len(HText1) - 1)
                    ListViewAnzeige.Columns(Z1).Text = HText1
                End If

            Next Z1

            ListViewAnzeige.Columns(0).Text = ListViewAnzeige.Columns(0).Text + HPfeilSortAuf

        Catch ex As Exception

            ' Err.Erl returns the last numbered line label reached, for example 100 inside the
            ' record loop.
            HSubFehlerText1 = "Fehler In der Routine " + Me.Name + ".SubListViewAnzeigeAufbauAlteZahl !" + vbNewLine +
            "Fehlerzeile = " + CStr(Err.Erl)

            Call SubFehlermeldung()
            ' FileClose without arguments closes every open file, and End then stops the whole
            ' program.
            FileClose()

            End

        End Try
    End Sub


    ''' <summary>
    ''' Counts the ZAL62, ZAL63 and ZAL64 records whose numbers equal HEhtNr1 and HEhtNr2 into
    ''' ZZahl62, ZSoll63 and ZSoll64. If the ZAL file does not exist, all three stay 0.
    ''' </summary>
    Private Sub SubEhtLoeZalZaehlen()

10:     Try

            ZZahl62 = 0
            ZSoll63 = 0
            ZSoll64 = 0

            HFileInfoDaten = New System.IO.FileInfo(Haus6DatenLw + HDatei36 + "ZAL")

            If HFileInfoDaten.Exists = True Then

                ' CInt rounds the quotient to the nearest whole number instead of truncating it,
                ' and for a file made of whole records it gives the same count as Int.
                IndZalEnd = CInt(HFileInfoDaten.Length / HZal6SatzLen)

                For IndZalAnf = 1 To IndZalEnd

                    Call SubZal6Open()

                    HZalSatzNr = IndZalAnf
                    Call SubZal6GetH()

                    FileClose(DNr6Zal)

                    ' And does not short-circuit, so both comparisons are always evaluated.
                    ' Matching records with other codes are not counted.
                    If HEhtNr1 = HZalEhtNr1 And
                       HEhtNr2 = HZalEhtNr2 Then

                        If HZalSKZ = "ZAL62" Then
                            ZZahl62 = ZZahl62 + 1
                        End If
                        If HZalSKZ = "ZAL63" Then
                            ZSoll63 = ZSoll63 + 1
                        End If
                        If HZalSKZ = "ZAL64" Then
                            ZSoll64 = ZSoll64 + 1
                        End If

                    End If

                Next IndZalAnf

            End If

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".SubEhtLoeZalZaehlen !" + vbNewLine +
            "Fehlerzeile = " + CStr(Err.Erl)

            Call SubFehlermeldung()
            FileClose()

            End

        End Try

    End Sub

End Class
