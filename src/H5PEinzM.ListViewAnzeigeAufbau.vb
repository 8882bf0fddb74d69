' Builds the payment listing of this form. SubListViewAnzeigeAufbauStart recreates the 28 columns
' of ListViewAnzeige, checks that one option is chosen in each of the three radio groups (year,
' unit scope, date or accounting month), highlights the chosen options and then calls
' SubListViewAnzeigeAufbau. That routine walks the payment record numbers held in TWohZalSatzNr,
' reads each record into shared H5PKonst fields, filters it and adds one row with visible columns
' 1 to 9 and hidden sort-key columns 0 and 10 to 27, then appends a totals row. Nearly all working
' state passes through H5PKonst globals, so the order of set-then-call steps matters. The menu
' handlers close this form and open others, and three radio handlers rebuild the list when their
' option becomes checked.
Partial Friend Class H5PEinzM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the columns before any validation, so when a radio group has no selection the user
    ''' sees empty headers and no rows; only when all three groups have a checked option are they
    ''' colored and the rows built.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauStart()

        Try
30:
            ' Columns are rebuilt from scratch each time, which also drops any sort marker left on
            ' a header text by earlier sorting.
            ListViewAnzeige.Columns.Clear()
            ListViewAnzeige.Items.Clear()
            ' Column 0 has width 0: it receives the day count since HDate1900 as a hidden key for
            ' the Datum column, and it is the column selected for sorting at the end of
            ' SubListViewAnzeigeAufbau.
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Datum", H5PKonst.HW90, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Ab-Mo", H5PKonst.HW90, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Woh.", H5PKonst.HW57, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Alpha-Code", H5PKonst.HW111, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("IBAN", H5PKonst.HW210, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Miete EUR", H5PKonst.HW90, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Gar/St. EUR", H5PKonst.HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(H5PKonst.HTextBkOderNk2St & " EUR", H5PKonst.HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Kto.", H5PKonst.HW45, HorizontalAlignment.Right)
            ' Eighteen hidden columns, indices 10 to 27, receive the extra sort keys and raw
            ' values added per row; the subitem order in SubListViewAnzeigeAufbau must match this
            ' layout, and the totals row fills them by looping up to Columns.Count - 1.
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
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ' Each of the three groups needs one checked option; otherwise the method stops with
            ' only the empty headers in place.
            If RadioEinzMAbrj.Checked = False And RadioEinzMVorj.Checked = False _
                                             And RadioEinzMAbrjVorj.Checked = False Then
                Exit Sub
            End If
            If RadioEinzMAlleEht.Checked = False And RadioEinzMEineEht.Checked = False Then
                Exit Sub
            End If
            If RadioEinzMDatum.Checked = False And RadioEinzMAbMo.Checked = False Then
                Exit Sub
            End If
            ' The checked option in each group gets the LblColorEnter background from Haus6Start
            ' and the others LblColorLeave, so the active choices stand out.
            If RadioEinzMAbrj.Checked = True Then
                RadioEinzMAbrj.BackColor = Haus6Start.LblColorEnter.BackColor
                RadioEinzMVorj.BackColor = Haus6Start.LblColorLeave.BackColor
                RadioEinzMAbrjVorj.BackColor = Haus6Start.LblColorLeave.BackColor
            End If
            If RadioEinzMVorj.Checked = True Then
                RadioEinzMAbrj.BackColor = Haus6Start.LblColorLeave.BackColor
                RadioEinzMVorj.BackColor = Haus6Start.LblColorEnter.BackColor
                RadioEinzMAbrjVorj.BackColor = Haus6Start.LblColorLeave.BackColor
            End If
            'Neu : RadioEinzMAbrjVorj !
            If RadioEinzMAbrjVorj.Checked = True Then
                RadioEinzMAbrj.BackColor = Haus6Start.LblColorLeave.BackColor
                RadioEinzMVorj.BackColor = Haus6Start.LblColorLeave.BackColor
                RadioEinzMAbrjVorj.BackColor = Haus6Start.LblColorEnter.BackColor
            End If

            If RadioEinzMAlleEht.Checked = True Then
                RadioEinzMAlleEht.BackColor = Haus6Start.LblColorEnter.BackColor
                RadioEinzMEineEht.BackColor = Haus6Start.LblColorLeave.BackColor
            End If
            If RadioEinzMEineEht.Checked = True Then
                RadioEinzMEineEht.BackColor = Haus6Start.LblColorEnter.BackColor
                RadioEinzMAlleEht.BackColor = Haus6Start.LblColorLeave.BackColor
            End If
            If RadioEinzMDatum.Checked = True Then
                RadioEinzMDatum.BackColor = Haus6Start.LblColorEnter.BackColor
                RadioEinzMAbMo.BackColor = Haus6Start.LblColorLeave.BackColor
            End If
20:
            If RadioEinzMAbMo.Checked = True Then
                RadioEinzMAbMo.BackColor = Haus6Start.LblColorEnter.BackColor
                RadioEinzMDatum.BackColor = Haus6Start.LblColorLeave.BackColor
            End If
            SubListViewAnzeigeAufbau()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Err.Erl gives the last numeric label passed, such as 30 or 20, which locates the
            ' failing step; after the message all files are closed and End stops the whole
            ' application, not just this form.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbauStart !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Fills ListViewAnzeige from the payment records; it relies on the column layout created by
    ''' SubListViewAnzeigeAufbauStart and on the radio options already checked there.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbau()

        Try
            ' With no house in ListViewObjNr nothing is listed and the headers stay as built.
            If ListViewObjNr.Items.Count = 0 Then Exit Sub
10:

            If RadioEinzMDatum.Checked = True Then
                ' The picker values become the inclusive From/To bounds of the date filter below;
                ' a reversed range stops before any row is added.
                H5PKonst.HEingabeDatumVonDate = CDate(DTPEinzMDatumVon.Value)
                H5PKonst.HEingabeDatumBisDate = CDate(DTPEinzMDatumBis.Value)
                If H5PKonst.HEingabeDatumBisDate < H5PKonst.HEingabeDatumVonDate Then
                    MsgBox("Buchungsdatum von-bis prüfen !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                    Exit Sub
                End If
            End If

20:

            If RadioEinzMAbMo.Checked = True Then
                ' Mid takes the date's text from character 4 for 7 characters; with a day-first
                ' text such as 15.03.2024 that is 03.2024, so the day and any time part are
                ' dropped and CDate yields a month value to compare with each payment's HZalAbMo.
                H5PKonst.HEingabeAbMoVonDate = CDate(Mid(DTPEinzMAbMoVon.Value, 4, 7))
                H5PKonst.HEingabeAbMoBisDate = CDate(Mid(DTPEinzMAbMoBis.Value, 4, 7))
                If H5PKonst.HEingabeAbMoBisDate < H5PKonst.HEingabeAbMoVonDate Then
                    MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                    Exit Sub
                End If
            End If


            ' The totals map by column, not by name: H6EinzSumAlleEht sums the Miete column
            ' (HZalMKMiete), HZalGeold1Gesamt the Gar/St column (HZalMGSMiete) and
            ' H6EinzSumEineEht the third amount column (HZalMNK plus HZalMHz).
            Dim HZalGeold1Gesamt, H6EinzSumAlleEht, H6EinzSumEineEht As Decimal
            HZalGeold1Gesamt = 0
            H6EinzSumAlleEht = 0
            H6EinzSumEineEht = 0

            If RadioEinzMEineEht.Checked = True Then
30:
                If ListViewEhtNr.SelectedItems.Count = 0 Then
                    MsgBox("Keine Wohnung markiert!" & vbNewLine & "Eine Wohnung anklicken!", MsgBoxStyle.Information,
                           H5PKonst.HProgBez)
                    Exit Sub
                End If
                ' Columns 9 and 10 of the selected unit row give the two unit-number parts
                ' compared with each payment; if several rows are selected, the last one iterated
                ' wins.
                For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                    H5PKonst.ZEhtNr1 = CShort(LVItemEhtNr.SubItems(9).Text)
                    H5PKonst.ZEhtNr2 = CShort(LVItemEhtNr.SubItems(10).Text)
                Next
            End If
            ListViewAnzeige.Items.Clear()
            ' The sorter is removed while rows are added so the ListView does not re-sort on each
            ' insert; it is assigned again after the totals row.
            ListViewAnzeige.ListViewItemSorter = Nothing
            Me.Cursor = Cursors.WaitCursor
            'Lesen Zahlungen
40:
            ' TWohZalSatzNr is indexed by unit slot 1 to 500 and payment slot 1 to 1000, each
            ' payment cell holding a record number or 0 for empty; slots 1001 and 1002 are checked
            ' first, and a unit whose two values are both 0 is skipped without scanning its 1000
            ' payment slots.
            For H5PKonst.IndWoh1 = 1 To 500
50:

                If TWohZalSatzNr(H5PKonst.IndWoh1, 1001) = 0 And
                TWohZalSatzNr(H5PKonst.IndWoh1, 1002) = 0 Then
                    Continue For
                End If

60:

                For H5PKonst.IndZal = 1 To 1000
70:

                    If TWohZalSatzNr(H5PKonst.IndWoh1, H5PKonst.IndZal) = 0 Then
                        Continue For
                    End If
                    ' HZalSatzNr must be set before SubZal6Open and SubZal6GetH, after which the
                    ' HZal fields read below refer to that record; the file is closed again for
                    ' every record, so no handle stays open across iterations.
                    H5PKonst.HZalSatzNr = TWohZalSatzNr(H5PKonst.IndWoh1, H5PKonst.IndZal)
                    H5PALLG2.SubZal6Open()
                    H5PALLG2.SubZal6GetH()
                    FileClose(H5PKonst.DNr6Zal)

80:

                    ' Records with key ZAL60 never appear. The following filters are all skip
                    ' conditions: unit match in single-unit mode, then year via the account's
                    ' TVKtoVer value (32 for Abrj, 31 for Vorj, no check for AbrjVorj), then an
                    ' inclusive date or accounting-month range.
                    If H5PKonst.HZalSKZ = "ZAL60" Then Continue For
                    If RadioEinzMEineEht.Checked = True Then
                        'Note: EineEht, gewählte EhtNr mit gewählter Ehtnr vergleich
                        If H5PKonst.ZEhtNr1 <> H5PKonst.HZalEhtNr1 Or H5PKonst.ZEhtNr2 <> H5PKonst.HZalEhtNr2 Then Continue For
                    End If
                    H5PKonst.HVKtoVer = H5PKonst.TVKtoVer(H5PKonst.HZalVKtoNr)
                    If RadioEinzMAbrj.Checked = True And H5PKonst.HVKtoVer <> 32 Then Continue For
                    If RadioEinzMVorj.Checked = True And H5PKonst.HVKtoVer <> 31 Then Continue For
                    If RadioEinzMDatum.Checked = True Then
                        If CDate(H5PKonst.HZalDat) < H5PKonst.HEingabeDatumVonDate Then Continue For
                        If CDate(H5PKonst.HZalDat) > H5PKonst.HEingabeDatumBisDate Then Continue For
                    End If
                    If RadioEinzMAbMo.Checked = True Then
                        If CDate(H5PKonst.HZalAbMo) < H5PKonst.HEingabeAbMoVonDate Then Continue For
                        If CDate(H5PKonst.HZalAbMo) > H5PKonst.HEingabeAbMoBisDate Then Continue For
                    End If
                    H5PKonst.HFunAnz1 = H5PKonst.HZalEhtNr1
                    H5PKonst.HFunAnz2 = H5PKonst.HZalEhtNr2
                    ' Two unit keys: the ascending one from the actual numbers, and a descending
                    ' one from 1000 minus the first and 100 minus the second part, so unit 3/2 is
                    ' passed as 997/98 and higher units get lower keys.
                    H5PKonst.HZwZalEhtNr12SortAuf = H5PALLG2.FunAnzEhtNr12(H5PKonst.HFunAnz1, H5PKonst.HFunAnz2)
                    H5PKonst.HFunAnz1 = 1000 - H5PKonst.HZalEhtNr1
                    H5PKonst.HFunAnz2 = 100 - H5PKonst.HZalEhtNr2
                    H5PKonst.HZwZalEhtNr12SortAb = H5PALLG2.FunAnzEhtNr12(H5PKonst.HFunAnz1, H5PKonst.HFunAnz2)
                    H5PKonst.HBK = H5PKonst.HZalBk
26:
                    ' HBK is set just before SubBkAkt16Teil4 is called; HGewBkIBAN is then used
                    ' for the IBAN column and, converted by SubSortAlphaFeldAb, becomes
                    ' HZwIBANSortAb for hidden column 16.
                    H5PALLG2.SubBkAkt16Teil4()
                    H5PKonst.HSortAlphaFeldAbVorgabe = H5PKonst.HGewBkIBAN
                    H5PALLG2.SubSortAlphaFeldAb()
                    H5PKonst.HZwIBANSortAb = H5PKonst.HSortAlphaFeldAbAusgabe

90:

                    ' Column 0 key: days from HDate1900 to the payment date, so later payments get
                    ' larger numbers.
                    H5PKonst.HNumI = CInt(
                        DateDiff(DateInterval.Day, H5PKonst.HDate1900, CDate(H5PKonst.HZalDat)))
                    LVItemAnzeige = ListViewAnzeige.Items.Add(H5PALLG2.FunNumDru60(H5PKonst.HNumI))

240:

                    LVItemAnzeige.SubItems.Add(H5PKonst.HZalDat)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZalAbMo)

250:


280:

                    ' The Woh. column shows the ascending unit key itself, which is also what the
                    ' lookup below compares with column 1 of ListViewEhtNr.
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwZalEhtNr12SortAuf)


320:

                    ' Linear search of the unit list for the row whose column 1 equals this key;
                    ' its column 2 supplies the alpha code shown in column 4 and kept again in
                    ' column 25.
                    For H5PKonst.Z5 = 0 To ListViewEhtNr.Items.Count - 1
370:
                        LVItemEhtNr = ListViewEhtNr.Items.Item(H5PKonst.Z5)
380:
                        If H5PKonst.HZwZalEhtNr12SortAuf = LVItemEhtNr.SubItems(1).Text Then
                            H5PKonst.HZwAlphaCode = LVItemEhtNr.SubItems(2).Text
                            Exit For
                        End If
                    Next

400:

                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwAlphaCode)

428:

                    LVItemAnzeige.SubItems.Add(H5PKonst.HGewBkIBAN)

                    ' Each amount is formatted with FunNumDru72 for display and added to its
                    ' running total as the raw Decimal.
                    H5PKonst.HNumD = H5PKonst.HZalMKMiete
                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
                    H6EinzSumAlleEht = H6EinzSumAlleEht + H5PKonst.HNumD

                    H5PKonst.HNumD = H5PKonst.HZalMGSMiete
                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
                    HZalGeold1Gesamt = HZalGeold1Gesamt + H5PKonst.HNumD

                    H5PKonst.HNumD = H5PKonst.HZalMNK + H5PKonst.HZalMHz
                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
                    H6EinzSumEineEht = H6EinzSumEineEht + H5PKonst.HNumD

                    H5PKonst.HFunAnz1 = H5PKonst.HZalVKtoNr
                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunAnz2N(H5PKonst.HFunAnz1))
                    ' Hidden keys come in rising and falling pairs: days to HDate2100 fall as the
                    ' payment date rises, months from HDate1900 to HZalAbMo rise and months from
                    ' HZalAbMo to HDate2100 fall; an accounting month one month later gets a count
                    ' one higher in column 11 and one lower in column 12.
                    H5PKonst.HNumI = CInt(
                        DateDiff(DateInterval.Day, CDate(H5PKonst.HZalDat), H5PKonst.HDate2100))
                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru60(H5PKonst.HNumI))
                    H5PKonst.HNumI = CInt(
                        DateDiff(DateInterval.Month, H5PKonst.HDate1900, CDate(H5PKonst.HZalAbMo)))
                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru60(H5PKonst.HNumI))
                    H5PKonst.HNumI = CInt(
                        DateDiff(DateInterval.Month, CDate(H5PKonst.HZalAbMo), H5PKonst.HDate2100))
                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru60(H5PKonst.HNumI))
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwZalEhtNr12SortAuf)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwZalEhtNr12SortAb)
                    H5PKonst.HSortAlphaFeldAbVorgabe = H5PKonst.HZwAlphaCode
                    H5PALLG2.SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwIBANSortAb)
                    ' SubSortBetrAuf and SubSortBetrAb both leave their result in
                    ' HSortBetrAusgabeStr, so each result must be added before the next call
                    ' overwrites it; the pairs give ascending and descending keys for the three
                    ' amount columns in columns 17 to 22.
                    H5PKonst.HSortBetrAuf = H5PKonst.HZalMKMiete
                    H5PALLG2.SubSortBetrAuf(H5PKonst.HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)
                    H5PKonst.HSortBetrAb = H5PKonst.HZalMKMiete
                    H5PALLG2.SubSortBetrAb(H5PKonst.HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)
                    H5PKonst.HSortBetrAuf = H5PKonst.HZalMGSMiete
                    H5PALLG2.SubSortBetrAuf(H5PKonst.HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)
                    H5PKonst.HSortBetrAb = H5PKonst.HZalMGSMiete
                    H5PALLG2.SubSortBetrAb(H5PKonst.HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)
                    H5PKonst.HSortBetrAuf = H5PKonst.HZalMNK + H5PKonst.HZalMHz
                    H5PALLG2.SubSortBetrAuf(H5PKonst.HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)
                    H5PKonst.HSortBetrAb = H5PKonst.HZalMNK + H5PKonst.HZalMHz
                    H5PALLG2.SubSortBetrAb(H5PKonst.HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)
                    H5PKonst.HFunAnz1 = H5PKonst.HZalVKtoNr
                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunAnz2N(H5PKonst.HFunAnz1))
                    ' 100 minus the account number gives the falling key, so account 12 becomes
                    ' 88.
                    H5PKonst.HFunAnz1 = 100 - H5PKonst.HZalVKtoNr
                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunAnz2N(H5PKonst.HFunAnz1))
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwAlphaCode)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HGewBkIBAN)
564:
                    ' Column 27 keeps the payment's record number; it is the last of the 28
                    ' columns, so any new per-row value needs a matching new column in
                    ' SubListViewAnzeigeAufbauStart.
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZalSatzNr.ToString)
                Next
            Next

888:

            ' The totals row: its first cell and every hidden column 10 to 27 carry
            ' HZwSortEndeString, while columns 6 to 8 show the three running totals under the
            ' Miete, Gar/St and third amount headers.
            LVItemAnzeige = ListViewAnzeige.Items.Add(H5PKonst.HZwSortEndeString)
            LVItemAnzeige.BackColor = Color.WhiteSmoke
            LVItemAnzeige.ForeColor = Color.Black
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add("Summe EUR ")
            LVItemAnzeige.SubItems.Add(vbNullString)
            H5PKonst.HNumD = H6EinzSumAlleEht
            LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
            H5PKonst.HNumD = HZalGeold1Gesamt
            LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
            H5PKonst.HNumD = H6EinzSumEineEht
            LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
            LVItemAnzeige.SubItems.Add(vbNullString)

            For H5PKonst.Z3 = 10 To ListViewAnzeige.Columns.Count - 1
                LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
            Next

            ' HSortSpalte is set to 0, the hidden day-count column behind Datum, before the
            ' comparer is assigned; assigning a sorter makes the ListView sort at once, which is
            ' why the ascending marker goes on the Datum header.
            H5PKonst.HSortSpalte = 0
            ListViewAnzeige.ListViewItemSorter = New H5PEinzM.CompareByColumnA

520:

            ' Strips the HPfeilSortAuf marker from any header ending in it, so afterwards only the
            ' Datum header shows it.
            For H5PKonst.Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                H5PKonst.HText1 = ListViewAnzeige.Columns(H5PKonst.Z1).Text
540:
                If Strings.Right(H5PKonst.HText1, 1) = H5PKonst.HPfeilSortAuf Then
                    H5PKonst.HText1 = Strings.Left(H5PKonst.HText1, Len(H5PKonst.HText1) - 1)
                    ListViewAnzeige.Columns(H5PKonst.Z1).Text = H5PKonst.HText1
                End If
            Next
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text + H5PKonst.HPfeilSortAuf
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' On failure the partly filled list is emptied, then the same report and shutdown as
            ' in SubListViewAnzeigeAufbauStart follow.
            ListViewAnzeige.Items.Clear()
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbau !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


    ''' <summary>
    ''' FileClose without arguments closes every file opened with FileOpen before the form closes.
    ''' </summary>
    Public Sub MnuEinzMEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuEinzMEnde.Click
        'Aufgabe: Programm ordnungsgemäß verlassen.
        FileClose()
        Me.Close()
    End Sub

    Private Sub RadioEinzMAbMo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioEinzMAbMo.CheckedChanged
        ' CheckedChanged fires for the option losing the check as well as the one gaining it, so
        ' the rebuild runs only for the one now checked; Checked is read late-bound from the
        ' sender object.
        If eventSender.Checked = True Then
            SubListViewAnzeigeAufbauStart()
        End If

    End Sub

    Private Sub RadioEinzMAbrj_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioEinzMAbrj.CheckedChanged
        If eventSender.Checked = True Then
            SubListViewAnzeigeAufbauStart()
        End If

    End Sub

    Private Sub RadioEinzMDatum_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioEinzMDatum.CheckedChanged
        If eventSender.Checked = True Then
            SubListViewAnzeigeAufbauStart()
        End If

    End Sub

    ''' <summary>
    ''' Each of these menu handlers closes all files and this form first, then shows the target form
    ''' through its default instance.
    ''' </summary>
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        FileClose()
        Me.Close()
        H5PObj1.Show()
    End Sub

    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        FileClose()
        Me.Close()
        H5PVKto1.Show()
    End Sub

    Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click
        'Stammdaten Wohnungen
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox(
                "Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" &
                vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !",
                MsgBoxStyle.Critical, H5PKonst.HProgBez)
        Else
            FileClose()
            Me.Close()
            H5PEht1.Show()
        End If
    End Sub

    Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        H5PAnw.Show()

    End Sub
End Class
