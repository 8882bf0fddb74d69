' Shows the payment records of the selected object in ListViewAnzeige, filtered by year, by
' dwelling and by booking date or billing month, with a totals row at the end.
' SubListViewAnzeigeAufbauStart rebuilds the 34 columns, returns if any radio group has no choice,
' colours the chosen buttons and then calls SubListViewAnzeigeAufbau. That method walks the
' TWohZalSatzNr index table and reads each referenced record with SubZal6Open and SubZal6GetH,
' whose results arrive in shared H-fields such as HZalDat and HZalENK. It adds one row per record
' that passes the filters, with both display values and hidden sort keys, then installs
' CompareByColumnA to sort by date. Both methods rely on form-level variables, so each helper call
' must come before the field it fills is read.
Partial Class H5PEinzE
    Inherits System.Windows.Forms.Form


    Private Sub SubListViewAnzeigeAufbauStart()

        Try

5:
            ' Without a selected object nothing is rebuilt, and the grid keeps its old columns and
            ' rows.
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

30:
            ' Columns and rows are cleared first, so a later early exit in this method leaves an
            ' empty grid with fresh headers.
            ListViewAnzeige.Columns.Clear()
            ListViewAnzeige.Items.Clear()

            ' Column 0 has width 0 and holds the item text, which is a day-count key for date
            ' sorting, so visible data starts at column 1.
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Ab-Mo", HW75, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Woh.", HW57, HorizontalAlignment.Right)

            ListViewAnzeige.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("IBAN", HW200, HorizontalAlignment.Left)

            ' The amount header takes its caption from HTextBkOderNk2St, and this column shows ENK
            ' plus EHz per record.
            ListViewAnzeige.Columns.Add(HTextBkOderNk2St & " EUR", HW90, HorizontalAlignment.Right)

            ' The four refund captions come from object-level texts and are trimmed. Their columns
            ' 7 to 10 receive HZalERueck1 to HZalERueck4 in that order.
            ListViewAnzeige.Columns.Add((Trim(HObjRueckBez1)), HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add((Trim(HObjRueckBez2)), HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add((Trim(HObjRueckBez3)), HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add((Trim(HObjRueckBez4)), HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Kto.", HW45, HorizontalAlignment.Right)


            ' Together with the next 21 calls, this adds 22 zero-width columns, indices 12 to 33.
            ' Each row fills them with sort keys, and their count must match the 22 values added
            ' per row and the Z3 loop of the totals row.
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)

            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)

            ' Each of the three radio groups needs a checked button, otherwise the grid stays
            ' empty.
            If Not RadioEinzEAbrj.Checked And Not RadioEinzEVorj.Checked And Not RadioEinzEAbrjVorj.Checked Then
                Exit Sub
            End If

            If Not RadioEinzEAlleEht.Checked And Not RadioEinzEEineEht.Checked Then
                Exit Sub
            End If

            If Not RadioEinzEDatum.Checked And Not RadioEinzEAbMo.Checked Then
                Exit Sub
            End If

            ' The checked button of each group gets the enter colour of Haus6Start and the others
            ' get the leave colour.
            If RadioEinzEAbrj.Checked Then
                RadioEinzEAbrj.BackColor = Haus6Start.LblColorEnter.BackColor
                RadioEinzEVorj.BackColor = Haus6Start.LblColorLeave.BackColor
                RadioEinzEAbrjVorj.BackColor = Haus6Start.LblColorLeave.BackColor
            End If

            If RadioEinzEVorj.Checked Then
                RadioEinzEAbrj.BackColor = Haus6Start.LblColorLeave.BackColor
                RadioEinzEVorj.BackColor = Haus6Start.LblColorEnter.BackColor
                RadioEinzEAbrjVorj.BackColor = Haus6Start.LblColorLeave.BackColor
            End If

            If RadioEinzEAbrjVorj.Checked Then
                RadioEinzEAbrj.BackColor = Haus6Start.LblColorLeave.BackColor
                RadioEinzEVorj.BackColor = Haus6Start.LblColorLeave.BackColor
                RadioEinzEAbrjVorj.BackColor = Haus6Start.LblColorEnter.BackColor
            End If

            If RadioEinzEAlleEht.Checked Then
                RadioEinzEAlleEht.BackColor = Haus6Start.LblColorEnter.BackColor
                RadioEinzEEineEht.BackColor = Haus6Start.LblColorLeave.BackColor
            End If

            If RadioEinzEEineEht.Checked Then
                RadioEinzEEineEht.BackColor = Haus6Start.LblColorEnter.BackColor
                RadioEinzEAlleEht.BackColor = Haus6Start.LblColorLeave.BackColor
            End If

            If RadioEinzEDatum.Checked Then
                RadioEinzEDatum.BackColor = Haus6Start.LblColorEnter.BackColor
                RadioEinzEAbMo.BackColor = Haus6Start.LblColorLeave.BackColor
            End If

40:
            If RadioEinzEAbMo.Checked Then
                RadioEinzEAbMo.BackColor = Haus6Start.LblColorEnter.BackColor
                RadioEinzEDatum.BackColor = Haus6Start.LblColorLeave.BackColor
            End If

            ' Runs only after all three groups have a choice, so the filters below can rely on
            ' them.
            SubListViewAnzeigeAufbau()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Err.Erl gives the last numeric line label passed, such as 30 or 40. FileClose
            ' without arguments closes all open files, and End then ends the whole program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbauStart !" & vbNewLine &
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Fills ListViewAnzeige with the filtered payment records, in the column layout built by
    ''' SubListViewAnzeigeAufbauStart.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbau()

        ' Decimal locals start at 0 on each call, so the five running totals begin empty every
        ' time.
        Dim HNumDSumENK, HNumDSumRueck1, HNumDSumRueck2, HNumDSumRueck3, HNumDSumRueck4 As Decimal

        Try

4:
            If ListViewObjNr.Items.Count = 0 Then Exit Sub

            HNumDSumENK = 0

            If RadioEinzEDatum.Checked Then
                ' A booking-date range with its end before its start stops the build with a
                ' message before any row is added.
                HEingabeDatumVonDate = DTPEinzEDatumVon.Value
                HEingabeDatumBisDate = DTPEinzEDatumBis.Value
                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    MsgBox("Buchungsdatum von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
            End If

            If RadioEinzEAbMo.Checked Then
                ' For a date text of the form dd.MM.yyyy, characters 4 to 10 are MM.yyyy. The day
                ' is dropped, and CDate gives the first of that month, so whole months are
                ' compared.
                HEingabeAbMoVonDate = CDate(Mid(CStr(DTPEinzEAbMoVon.Value), 4, 7))
                HEingabeAbMoBisDate = CDate(Mid(CStr(DTPEinzEAbMoBis.Value), 4, 7))
                If HEingabeAbMoBisDate < HEingabeAbMoVonDate Then
                    MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
            End If

            If RadioEinzEEineEht.Checked Then
20:
                If ListViewEhtNr.SelectedItems.Count = 0 Then
                    MsgBox("Keine Wohnung markiert!" & vbNewLine & _
                            "Eine Wohnung anklicken!", MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If

30:
                ' Columns 9 and 10 of the selected dwelling item hold its two dwelling numbers.
                ' With several items selected, the last one's values remain.
                For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                    ZEhtNr1 = CShort(LVItemEhtNr.SubItems(9).Text)
                    ZEhtNr2 = CShort(LVItemEhtNr.SubItems(10).Text)
                Next
            End If

            ListViewAnzeige.Items.Clear()
            ' The sorter is removed while rows are added, so the comparer is not run during the
            ' bulk insert. Assigning it again at the end sorts once.
            ListViewAnzeige.ListViewItemSorter = Nothing
            Me.Cursor = Cursors.WaitCursor

            ' Row IndWoh1 of TWohZalSatzNr belongs to a dwelling. Entries 1 to 1000 hold record
            ' numbers, and 1001 and 1002 are checked to skip rows not in use.
            For IndWoh1 = 1 To 500

50:
                If TWohZalSatzNr(IndWoh1, 1001) = 0 And TWohZalSatzNr(IndWoh1, 1002) = 0 Then
                    'kein Fehler - Wohnung und Zwangskonto nicht angelegt'
                Else

                    For IndZal = 1 To 1000
                        ' A value of 0 marks an empty slot, and only non-zero entries are read as
                        ' record numbers.
                        If TWohZalSatzNr(IndWoh1, IndZal) = 0 Then
                            'kein Fehler - Zahlungssatzindex belegt'
                        Else
                            HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                            ' Each record is opened, read into the HZal fields and closed again,
                            ' so no file stays open between iterations or when an exception is
                            ' raised later.
                            SubZal6Open()
                            SubZal6GetH()
                            'kein Fehler - Zahlungssatznummer gebraucht'
                            FileClose(DNr6Zal)
                            ' Records with key ZAL60 are never listed.
                            If HZalSKZ = "ZAL60" Then Continue For
                            If RadioEinzEEineEht.Checked Then
                                ' In single-dwelling mode, both dwelling numbers must match the
                                ' pair taken from ListViewEhtNr.
                                If ZEhtNr1 <> HZalEhtNr1 Or _
                                ZEhtNr2 <> HZalEhtNr2 Then Continue For
                            End If
                            ' The account's version from TVKtoVer selects the year: 32 is kept for
                            ' RadioEinzEAbrj and 31 for RadioEinzEVorj. RadioEinzEAbrjVorj keeps
                            ' both because neither test applies.
                            HVKtoVer = TVKtoVer(HZalVKtoNr)
                            If RadioEinzEAbrj.Checked And HVKtoVer <> 32 Then Continue For
                            If RadioEinzEVorj.Checked And HVKtoVer <> 31 Then Continue For
                            If RadioEinzEDatum.Checked Then
                                ' Bounds are inclusive: a record dated exactly on the start or end
                                ' day is kept.
                                If CDate(HZalDat) < HEingabeDatumVonDate Then Continue For
                                If CDate(HZalDat) > HEingabeDatumBisDate Then Continue For
                            End If
                            If RadioEinzEAbMo.Checked Then
                                If CDate(HZalAbMo) < HEingabeAbMoVonDate Then Continue For
                                If CDate(HZalAbMo) > HEingabeAbMoBisDate Then Continue For
                            End If

                            HFunAnz1 = HZalEhtNr1
                            HFunAnz2 = HZalEhtNr2
                            HZwZalEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                            ' The descending dwelling key reverses both numbers, so a larger
                            ' number sorts first. For example, 3/5 becomes 997/95 and 4/5 becomes
                            ' 996/95, which puts 4/5 ahead in an ascending sort.
                            HFunAnz1 = 1000 - HZalEhtNr1
                            HFunAnz2 = 100 - HZalEhtNr2
                            HZwZalEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                            ' SubBkAkt16Teil4 works from HBK and leaves the IBAN in HGewBkIBAN,
                            ' which is read right after. SubSortAlphaFeldAb then turns it into a
                            ' descending sort string.
                            HBK = HZalBk
26:
                            SubBkAkt16Teil4()
                            HSortAlphaFeldAbVorgabe = HGewBkIBAN
                            SubSortAlphaFeldAb()
                            HZwIBANSortAb = HSortAlphaFeldAbAusgabe

90:
                            ' The day count since HDate1900 becomes the hidden column 0 text, so
                            ' an ascending text sort runs oldest date first.
                            HNumI = CInt(DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat)))
                            LVItemAnzeige = ListViewAnzeige.Items.Add(FunNumDru60(HNumI))

240:
                            LVItemAnzeige.SubItems.Add(HZalDat)
                            LVItemAnzeige.SubItems.Add(HZalAbMo)

250:

280:

                            LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)

                            ' Finds the alpha code by matching the display dwelling number against
                            ' column 1 of ListViewEhtNr. The first match wins.
                            For Z5 = 0 To ListViewEhtNr.Items.Count - 1
370:
                                LVItemEhtNr = ListViewEhtNr.Items(Z5)
380:
                                If (HZwZalEhtNr12SortAuf) = LVItemEhtNr.SubItems(1).Text Then
                                    HZwAlphaCode = LVItemEhtNr.SubItems(2).Text
                                    Exit For
                                End If
                            Next Z5

400:
                            LVItemAnzeige.SubItems.Add(HZwAlphaCode)

428:
                            LVItemAnzeige.SubItems.Add(HGewBkIBAN)

430:

                            ' Each shown amount is also added to its running total for the final
                            ' row.
                            HNumD = HZalENK + HZalEHz
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            HNumDSumENK = HNumDSumENK + HNumD
                            HNumD = HZalERueck1
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            HNumDSumRueck1 = HNumDSumRueck1 + HNumD
                            HNumD = HZalERueck2
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            HNumDSumRueck2 = HNumDSumRueck2 + HNumD
                            HNumD = HZalERueck3
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            HNumDSumRueck3 = HNumDSumRueck3 + HNumD
                            HNumD = HZalERueck4
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            HNumDSumRueck4 = HNumDSumRueck4 + HNumD

                            HFunAnz1 = HZalVKtoNr
                            ' Column 11 shows the account number, and the later copies in columns
                            ' 29 and 30 serve as sort keys.
                            LVItemAnzeige.SubItems.Add(FunAnz2N(HFunAnz1))

450:
                            ' Days until HDate2100 falls as the date rises, which gives a
                            ' descending date key. The next two values do the same for the billing
                            ' month in months.
                            HNumI = CInt(DateDiff(DateInterval.Day, CDate(HZalDat), HDate2100))
                            LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))

                            HNumI = CInt(DateDiff(DateInterval.Month, HDate1900, CDate(HZalAbMo)))
                            LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))

                            HNumI = CInt(DateDiff(DateInterval.Month, CDate(HZalAbMo), HDate2100))
                            LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))

                            LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                            LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)

                            ' Columns 17 and 18 hold descending forms of alpha code and IBAN, and
                            ' columns 31 and 32 repeat the plain values.
                            HSortAlphaFeldAbVorgabe = HZwAlphaCode
                            SubSortAlphaFeldAb()
                            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                            LVItemAnzeige.SubItems.Add(HZwIBANSortAb)

                            ' Each amount gets an ascending and a descending sort string in
                            ' columns 19 to 28. Both helpers write HSortBetrAusgabeStr, so each
                            ' result must be added before the next call overwrites it.
                            HSortBetrAuf = HZalENK + HZalEHz
                            SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAb = HZalENK + HZalEHz
                            SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAuf = HZalERueck1
                            SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAb = HZalERueck1
                            SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAuf = HZalERueck2
                            SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAb = HZalERueck2
                            SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAuf = HZalERueck3
                            SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAb = HZalERueck3
                            SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAuf = HZalERueck4
                            SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAb = HZalERueck4
                            SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                            HFunAnz1 = HZalVKtoNr
                            LVItemAnzeige.SubItems.Add(FunAnz2N(HFunAnz1))
                            ' 100 minus the account number gives the descending account key, for
                            ' example account 7 gives 93.
                            HFunAnz1 = 100 - HZalVKtoNr
                            LVItemAnzeige.SubItems.Add(FunAnz2N(HFunAnz1))

                            LVItemAnzeige.SubItems.Add(HZwAlphaCode)

                            LVItemAnzeige.SubItems.Add(HGewBkIBAN)

                            ' The record number in the last column, 33, links the row back to its
                            ' payment record.
                            LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString())

                        End If
                    Next IndZal
                End If
            Next IndWoh1

            ' The totals row uses HZwSortEndeString as its text and, through the Z3 loop, as every
            ' hidden key, so each sort column compares it by the same marker.
            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString)
            LVItemAnzeige.BackColor = Color.Gainsboro
            LVItemAnzeige.ForeColor = Color.Black
            LVItemAnzeige.SubItems.Add(CStr(Nothing))
            LVItemAnzeige.SubItems.Add(CStr(Nothing))
            LVItemAnzeige.SubItems.Add(CStr(Nothing))
            ' The label sits under Alpha-Code, and the five sums follow in columns 6 to 10,
            ' matching the row layout.
            LVItemAnzeige.SubItems.Add("Summe EUR ")
            LVItemAnzeige.SubItems.Add(CStr(Nothing))
            HNumD = HNumDSumENK
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HNumDSumRueck1
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HNumDSumRueck2
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HNumDSumRueck3
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HNumDSumRueck4
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            LVItemAnzeige.SubItems.Add(CStr(Nothing))

            ' Columns 12 up to Count minus 1, that is 12 to 33, each get the end marker. This
            ' completes all 34 values of the row.
            For Z3 = 12 To ListViewAnzeige.Columns.Count - 1
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            Next Z3

            ' Sort column 0 is the day-count key, and assigning the comparer sorts the list by
            ' booking date ascending.
            HSortSpalte = 0
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA

520:
            ' Removes a trailing sort arrow from any header, then marks the Datum header, so
            ' exactly one header shows the current sort.
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                HText1 = ListViewAnzeige.Columns(Z1).Text
540:
                If Microsoft.VisualBasic.Right(HText1, 1) = HPfeilSortAuf Then
                    HText1 = Microsoft.VisualBasic.Left(HText1, Len(HText1) - 1)
                    ListViewAnzeige.Columns(Z1).Text = HText1
                End If
            Next Z1
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text & HPfeilSortAuf

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' On failure the partly filled list is cleared before the error message, the closing
            ' of all files and the program end.
            ListViewAnzeige.Items.Clear()
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbau !" & vbNewLine &
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

End Class
