' Builds the payment evaluation list in ListViewAnzeige and lets the user delete payments from it.
' SubListViewAufbauStart recreates the columns, checks the chosen date or billing-month range and
' hands off to a builder. SubListViewAufbauAlleHaus reads each stored payment, filters it by that
' range and passes it to SubListViewAufbauEineBuchung, then adds a sum row. All routines share
' form-level fields (HZal*, HEingabe*, HSu*, HZw*, LVItemAnzeige), so the date or month range must
' be set before any row is built, and each payment record must be read before its row is added.
' SubAuslLoe deletes the selected payments and then rebuilds the whole list.
Partial Friend Class H5PAusl

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entry point for building the list: it always rebuilds the columns, and it fills rows only
    ''' when one range option and one scope option are checked and the range is in order.
    ''' </summary>
    Private Sub SubListViewAufbauStart()
        '======================================================================
        '23.01.2014 AP1 
40:
        Try
            '---------------------------
            If ListViewObjNr.Items.Count = 0 Then Exit Sub
            ' Columns are recreated on every call, so the sort arrow appended to the "Woh." header
            ' by SubListViewAufbauAlleHaus is reset each time instead of piling up.
            ListViewAnzeige.Columns.Clear()

            ' Zero-width column 0 holds each row's item text, which is the ascending date sort
            ' key, not a visible value.
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add("Woh.", HW75 - HW18, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Ab-Mo", HW75, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Text", HW150, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Betrag EUR", HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Vorst.", HW75, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Lohnant.", HW90, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Kto.", HW45, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("IBAN", HW200, HorizontalAlignment.Left)

            ' Twenty zero-width columns (11 to 30) hold hidden sort keys, a second IBAN and the
            ' record number, giving 31 columns in all; SubListViewAufbauEineBuchung and
            ' SubListViewAufbauSummenzeile must add exactly that many values per row.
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
            '--------------------------------

            ListViewAnzeige.Items.Clear()

            ' Without one range option and one scope option there is no filter to apply, so the
            ' list stays empty after the clear above.
            If RadioAuslAbMo.Checked = False And RadioAuslDatum.Checked = False Then Exit Sub
            If RadioAuslAlleHaus.Checked = False And RadioAuslEineEht.Checked = False Then Exit Sub


            'Datum von-bis prüfen - 15.02.2014

            If RadioAuslDatum.Checked Then
                RadioAuslDatum.BackColor = Haus6Start.LblColorEnter.BackColor
                RadioAuslAbMo.BackColor = Haus6Start.LblColorLeave.BackColor

                HEingabeDatumVonDate = DTPAuslDatumVon.Value
                HEingabeDatumBisDate = DTPAuslDatumBis.Value

                ' A reversed range would match no payment, so the user is warned and nothing is
                ' built.
                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    MsgBox("Buchungsdatum von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
            End If


            If RadioAuslAbMo.Checked Then
                RadioAuslDatum.BackColor = Haus6Start.LblColorLeave.BackColor
                RadioAuslAbMo.BackColor = Haus6Start.LblColorEnter.BackColor

                ' Mid works on the date's string form and takes seven characters from the fourth,
                ' so with a day-first form such as 15.03.2020 the result is 03.2020, only month
                ' and year. Both bounds are reduced to whole months this way.
                HEingabeAbMoVonDate = Mid(DTPAuslAbMoVon.Value, 4, 7)
                HEingabeAbMoBisDate = Mid(DTPAuslAbMoBis.Value, 4, 7)

                If HEingabeAbMoBisDate < HEingabeAbMoVonDate Then
                    MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
            End If

            If RadioAuslAlleHaus.Checked Then
                RadioAuslAlleHaus.BackColor = Haus6Start.LblColorEnter.BackColor
                RadioAuslEineEht.BackColor = Haus6Start.LblColorLeave.BackColor
                SubListViewAufbauAlleHaus()
            End If

            If RadioAuslEineEht.Checked Then
                RadioAuslAlleHaus.BackColor = Haus6Start.LblColorLeave.BackColor
                RadioAuslEineEht.BackColor = Haus6Start.LblColorEnter.BackColor
                SubListViewAufbauEinMieter()
            End If

        Catch ex As Exception
            ' Err.Erl gives the last numeric line label passed before the failure. After the
            ' message, FileClose closes every open file and End stops the whole application, so an
            ' error never returns to the caller.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAufbauStart !" & vbNewLine &
                              "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
    ''' <summary>
    ''' Deletes the selected payments after a confirmation, then rebuilds the list.
    ''' </summary>
    Private Sub SubAuslLoe()
        '12.08.2019 Z.2404     Z.2626    AP100 / 107 / 110 / 117 / 120 / 135 / 137 / 138 / 140 / 148 / 150
        Try
100:
            ' Only rows whose last column is numeric count as payments; that column holds the
            ' record number added last by SubListViewAufbauEineBuchung.
            Z4 = 0
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
107:
                HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                If IsNumeric(HText1) = True Then Z4 = Z4 + 1
            Next

            ' If no selected row carries a record number, nothing is deleted and the user is told
            ' to select the payment's date row.
            If Z4 = 0 Then
                MsgBox("keine Zahlung zum Löschen markiert !" & vbNewLine &
                       "Die Zahlung wird in der Datums-Zeile zum Löschen markiert !",
                       MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            '------------ dialog - sicher
            HText1 = Space(1) & CStr(Z4) & " Zahlungen löschen ?"

            If MsgBox(HText1, MsgBoxStyle.Question + MsgBoxStyle.YesNo, HProgBez) = MsgBoxResult.No Then
                Exit Sub
            End If
            '--------------

            Z2 = ListViewAnzeige.SelectedItems.Count
            ' Runs once per selected row. Each pass rescans from the top and stops at the first
            ' removal, because Remove shifts the indices of the rows below it. Selected rows
            ' without a number are skipped on every pass.
            For Z3 = 1 To Z2

110:
                For Z1 = 0 To ListViewAnzeige.Items.Count - 1
                    If ListViewAnzeige.Items(Z1).Selected Then
                        LVItemAnzeige = ListViewAnzeige.Items(Z1)

117:
                        HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text

120:
                        If IsNumeric(HText1) Then
                            HZalSatzNr = CInt(HText1)

135:
                            ' HZalSatzNr, set just above, selects the record that this call
                            ' deletes.
                            SubZAL61626364Loeschen()

137:
                            ListViewAnzeige.Items(Z1).Remove()
                            Exit For
                        Else
138:
                        End If
                    End If

140:
                Next Z1
            Next Z3

148:
            ' The list is rebuilt from scratch, which also recreates columns, totals and sorting.
            SubListViewAufbauStart()

150:
            Cursor = Cursors.Default
            '-----------------------------------------------------------------------------------
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAuslLoe !" & vbNewLine &
                              "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Lists the payments of all units that fall in the chosen range, followed by a sum row, sorted
    ''' by unit.
    ''' </summary>
    Private Sub SubListViewAufbauAlleHaus()
50:
        Try

            If ListViewObjNr.Items.Count = 0 Then Exit Sub

            ListViewAnzeige.Items.Clear()
            ' While a sorter is set, ListView sorts as items are added. Removing it keeps rows in
            ' insertion order during the build, and assigning the new sorter at the end sorts
            ' once.
            ListViewAnzeige.ListViewItemSorter = Nothing
            ' Totals are reset here and added to by SubListViewAufbauEineBuchung for each row, so
            ' the sum row covers only the rows listed in this build.
            HSuWohBetr = 0
            HSuWohVSt = 0
            HSuWohLohnanteile = 0
            Cursor = Cursors.WaitCursor

60:
            ' TWohZalSatzNr holds up to 1000 payment record numbers for each of 500 units. A zero
            ' in entry 1001 skips the unit's whole row, and a zero record number marks an empty
            ' slot.
            For IndWoh1 = 1 To 500

                If TWohZalSatzNr(IndWoh1, 1001) = 0 Then Continue For

100:
                For IndZal = 1 To 1000

                    HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                    If HZalSatzNr = 0 Then Continue For

                    ' The file is opened and closed for each record, and the HZal fields used
                    ' below come from this read.
                    SubZal6Open()
                    SubZal6GetH()
                    FileClose(DNr6Zal)

                    ' Records marked ZAL60 are never listed.
                    If HZalSKZ = "ZAL60" Then Continue For

                    HZalDatumDate = HZalDat
                    HZalAbMoDate = HZalAbMo

                    ' Both bounds are inclusive. For example, with the range 01.03 to 31.03, a
                    ' payment dated 31.03 is kept and one dated 01.04 is skipped.
                    If RadioAuslDatum.Checked Then
                        If HZalDatumDate < HEingabeDatumVonDate Then Continue For
                        If HZalDatumDate > HEingabeDatumBisDate Then Continue For
                    End If

                    ' The billing month is compared against month-only bounds, so any payment
                    ' whose month lies between them is kept.
                    If RadioAuslAbMo.Checked Then
                        If HZalAbMoDate < HEingabeAbMoVonDate Then Continue For
                        If HZalAbMoDate > HEingabeAbMoBisDate Then Continue For
                    End If

                    SubListViewAufbauEineBuchung()

                Next IndZal
            Next IndWoh1

250:
            SubListViewAufbauSummenzeile() '13.12.2020

            ' Column 11 is the hidden ascending unit key, so the initial order follows the "Woh."
            ' column, which receives the arrow.
            HSortSpalte = 11
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
            ListViewAnzeige.Columns(1).Text &= HPfeilSortAuf            '29.12.2020 Z.515

            Cursor = Cursors.Default
            Exit Sub
            '=================================

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAufbauAlleHaus !" & vbNewLine &
                 "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Adds one summary row with the three totals accumulated during the build.
    ''' </summary>
    Private Sub SubListViewAufbauSummenzeile()

        Try
            'LVItemSumme

10:
            ' HZwSortEndeString fills column 0 and every hidden column, so the sum row compares
            ' against that same string whichever sort key is used.
            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString)
            LVItemAnzeige.BackColor = Color.WhiteSmoke
            LVItemAnzeige.ForeColor = Color.Black

            ' Columns 1 to 4 stay blank so that "Summe EUR" falls under "Text" and the totals fall
            ' under "Betrag EUR", "Vorst." and "Lohnant.".
            For Z5 = 1 To 4
272:
                LVItemAnzeige.SubItems.Add("")
            Next Z5

40:
            LVItemAnzeige.SubItems.Add("Summe EUR")

            HNumD = HSuWohBetr
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            HNumD = HSuWohVSt
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            HNumD = HSuWohLohnanteile
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            LVItemAnzeige.SubItems.Add("")
            LVItemAnzeige.SubItems.Add("")


            ' Columns 11 to Columns.Count - 1 receive the marker, which completes the 31 values.
            For Z5 = 11 To ListViewAnzeige.Columns.Count - 1
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            Next Z5

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAufbauSummenzeile !" & vbNewLine &
                 "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Adds one row for the payment held in the HZal fields and adds its amounts to the running
    ''' totals.
    ''' </summary>
    Private Sub SubListViewAufbauEineBuchung()
120:


        Try

            HFunAnz1 = HZalEhtNr1
            HFunAnz2 = HZalEhtNr2
            HZwZalEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
            ' Inverting the unit numbers gives a descending key. For units 3 and 5, the first
            ' parts become 997 and 995, so the larger unit sorts first when the keys are compared
            ' in ascending order.
            HFunAnz1 = 1000 - HZalEhtNr1
            HFunAnz2 = 100 - HZalEhtNr2
            HZwZalEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
            '----------- sort Eh alpha
            For Z5 = 0 To ListViewEhtNr.Items.Count - 1

370:
                LVItemEhtNr = ListViewEhtNr.Items(Z5)

380:
                ' The alpha code is taken from the ListViewEhtNr row whose column 1 equals the
                ' ascending unit key.
                If HZwZalEhtNr12SortAuf = LVItemEhtNr.SubItems(1).Text Then
                    HZwAlphaCode = LVItemEhtNr.SubItems(2).Text
                    Exit For
                End If
            Next Z5

            '---------------------------------

            HSortAlphaFeldAbVorgabe = Trim(HZwAlphaCode)
            ' SubSortAlphaFeldAb takes its input and returns its result through shared fields, so
            ' each call needs its input set just before it.
            SubSortAlphaFeldAb()
            HZwAlphaCodeSortAb = HSortAlphaFeldAbAusgabe
            '--------------------------------

            HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
            ' The ascending date key is the number of days since HDate1900, formatted by
            ' FunNumDru60. The descending key at the next step counts days up to HDate2100, so a
            ' later date gives a smaller number.
            HZwZalDatSortAuf = FunNumDru60(HNumI)

            HNumI = DateDiff(DateInterval.Day, CDate(HZalDat), HDate2100)
            HZwZalDatSortAb = FunNumDru60(HNumI)

            ' The billing-month keys use month counts in the same way.
            HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HZalAbMo))
            HZwZalAbMoSortAuf = FunNumDru60(HNumI)


            HNumI = DateDiff(DateInterval.Month, CDate(HZalAbMo), HDate2100)
            HZwZalAbMoSortAb = FunNumDru60(HNumI)


210:
            ' Column 0 holds the ascending date key, matching the zero-width first column.
            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwZalDatSortAuf)

230:
            LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)

240:
            LVItemAnzeige.SubItems.Add(HZwAlphaCode)

250:
            LVItemAnzeige.SubItems.Add(HZalDat)

260:
            LVItemAnzeige.SubItems.Add(HZalAbMo)
            LVItemAnzeige.SubItems.Add(HZalText1)

270:
            ' The displayed amount and the running total use the same value, so the sum row
            ' matches the listed rows.
            HNumD = HZalAusl
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HSuWohBetr = HSuWohBetr + HNumD

280:
            HNumD = HZalAusVSt
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HSuWohVSt = HSuWohVSt + HNumD

            ' The wage share shown is the sum of HZalArbeit2, HZalArbeit3 and HZalArbeit4.
            HNumD = HZalArbeit2 + HZalArbeit3 + HZalArbeit4
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HSuWohLohnanteile = HSuWohLohnanteile + HNumD

            HFunAnz1 = HZalVKtoNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

            '-----------------------------------------------------

            HBK = HZalBk
            ' SubBkAkt16Teil4 works from HBK and provides HGewBkIBAN for column 10.
            SubBkAkt16Teil4()
            ' After this visible IBAN, columns 11 to 18 hold ascending keys for unit, alpha code,
            ' billing month, text, amount, input tax, wage share and account.
            LVItemAnzeige.SubItems.Add(HGewBkIBAN)


            '-----------------------------------------------------
            LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
            LVItemAnzeige.SubItems.Add(HZwAlphaCode)
            LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAuf)
            LVItemAnzeige.SubItems.Add(HZalText1)

            HSortBetrAuf = HZalAusl
            ' SubSortBetrAuf leaves its result in HSortBetrAusgabeStr, which must be read before
            ' the next call overwrites it.
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

            HSortBetrAuf = HZalAusVSt
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

            HSortBetrAuf = HZalArbeit2 + HZalArbeit3 + HZalArbeit4
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

290:
            HFunAnz1 = HZalVKtoNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
            '------------------------------------------------
            LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)
            ' Columns 19 to 28 hold the descending keys, in the same order as the visible columns
            ' 1 to 10.
            LVItemAnzeige.SubItems.Add(HZwAlphaCodeSortAb)
            LVItemAnzeige.SubItems.Add(HZwZalDatSortAb)
            LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAb)


            HSortAlphaFeldAbVorgabe = HZalText1
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

            HSortBetrAb = HZalAusl
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

            HSortBetrAb = HZalAusVSt
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

            HSortBetrAb = HZalArbeit2 + HZalArbeit3 + HZalArbeit4
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

            ' The account number is inverted from 100, like the unit numbers, so that ascending
            ' comparison gives descending order.
            HFunAnz1 = 100 - HZalVKtoNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

            HSortAlphaFeldAbVorgabe = HGewBkIBAN
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
            '-----------------------------------------------------

            LVItemAnzeige.SubItems.Add(HGewBkIBAN)
            ' The record number goes last because SubAuslLoe reads it from column Columns.Count -
            ' 1 to find the payment to delete.
            LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)
            '------------ doppeltes Anzeigen
300:
            HZwAlphaFeld = HZalText2
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HZalText2oder3 = HZalText2
                SubListViewAufbauText23()
            End If
            '----------
            HZwAlphaFeld = HZalText3
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HZalText2oder3 = HZalText3
                SubListViewAufbauText23()
            End If
            Exit Sub
            '=================================

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAufbauEineBuchung !" & vbNewLine &
                 "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
End Class
