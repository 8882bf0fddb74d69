' Builds the month view of the account statement in ListViewKontoauszug for one unit and also
' holds the form's event handlers. The month routine searches TWohZalSatzNr for the slot whose
' keys match HEhtNr1/HEhtNr2 and reads each linked payment record into the shared HZal* fields.
' For each record whose Ab-Monat equals HEingabeAbMoDate, it appends one row and adds its amounts
' to HEhtSu1 to HEhtSu4. HEhtEM chooses which amount fields are used: "E" or "M". The remaining
' handlers clear ListViewAnzeige when a date picker changes, switch to other forms after closing
' all files, and swap control back colours on hover and focus loss using the colours of
' Haus6Start's two labels.
Partial Friend Class H5PMahn
    Inherits Form


    Private Sub SubListViewKontoauszugAufbauMonat()

        ' Any exception ends the program after the error report below. The numeric labels in this
        ' routine give Err.Erl its value, so the report names the last label reached; keep them in
        ' place when editing.
        Try
55:
            '------------------------------------------------------------------------------------
            '//                             Zahlungsüberwachung eigene Miete
            If HEhtEM = "E" Then

                ' All 500 slots are scanned with no early exit, so every slot whose keys match is
                ' processed, not only the first one.
                For IndWoh1 = 1 To 500
                    ' Columns 1001 and 1002 of a slot hold the two match keys, and columns 1 to
                    ' 1000 hold payment record numbers.
                    If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then
                        '-- Wohnung wurde gefunden
                        For IndZal = 1 To 1000
                            ' A zero entry is an empty column and is skipped. Non-zero entries do
                            ' not need to be contiguous, because every column is checked.
                            If TWohZalSatzNr(IndWoh1, IndZal) <> 0 Then
                                ' HZalSatzNr must be set before SubZal6GetH, which reads that
                                ' record into the HZal* fields. The file is opened and closed
                                ' around each single read, so no handle stays open between
                                ' records.
                                HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                                SubZal6Open()
                                SubZal6GetH() 'Zal-Satz lesen
                                FileClose(DNr6Zal)
                                ' TVKtoVer is indexed by the record's HZalVKtoNr, so that field
                                ' must be within the array's bounds. A value of 31 skips the
                                ' record completely: it gets no row and adds nothing to the sums.
                                HVKtoVer = TVKtoVer(HZalVKtoNr)
                                If HVKtoVer = 31 Then GoTo LblSub1710
                                ' CDate throws on text that is not a date, and the Catch then ends
                                ' the program. A match requires the exact same date as
                                ' HEingabeAbMoDate, time part included.
                                HZalAbMoDate = CDate(HZalAbMo)
                                If HZalAbMoDate = HEingabeAbMoDate Then
                                    '---- Druck
                                    '-
                                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                                    ' The first column is the day count from HDate1900 to the
                                    ' booking date, formatted by FunNumDru60, not the date text.
                                    ' For example, a booking 10 days after HDate1900 gives HNumI =
                                    ' 10. The readable date follows as a sub-item.
                                    LVItemKontoauszug = ListViewKontoauszug.Items.Add(FunNumDru60(HNumI)) 'Datum yyyymmdd
                                    LVItemKontoauszug.SubItems.Add(HZalDat) 'lesbares Buchungsdatum
                                    LVItemKontoauszug.SubItems.Add(HZalAbMo) 'Ab-Monat lesbar
                                    LVItemKontoauszug.SubItems.Add(HZalText1)
                                    ' The "|" cells split the row into groups. Every group must
                                    ' always add exactly two cells, so the columns stay aligned
                                    ' from row to row.
                                    LVItemKontoauszug.SubItems.Add("|")
                                    '-
                                    '//         Miete
                                    HEhtERueck1234 = HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4
                                    ' A zero total gives two empty cells in place of an amount.
                                    If HEhtERueck1234 = 0 Then
                                        LVItemKontoauszug.SubItems.Add(vbNullString)
                                        LVItemKontoauszug.SubItems.Add(vbNullString)
                                    Else
                                        ' For a record with HZalSKZ = "ZAL63", the sign of the
                                        ' total is reversed before the branch is chosen. Only the
                                        ' local sum is flipped here; the four record fields are
                                        ' left unchanged.
                                        If HZalSKZ = "ZAL63" Then HEhtERueck1234 = HEhtERueck1234 * -1
                                        ' A negative total is a payment. Its absolute value goes
                                        ' into the first cell and into HEhtSu1. For example, parts
                                        ' -100, 0, 0, 0 give a cell of 100 and HEhtSu1 += 100. The
                                        ' same parts on a ZAL63 record give +100 and land in the
                                        ' carry-over cell instead.
                                        If HEhtERueck1234 < 0 Then 'Zahlung
                                            HNumD = HEhtERueck1234 * -1
                                            LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                                            HEhtSu1 += HNumD
                                            LVItemKontoauszug.SubItems.Add(vbNullString)
                                        End If
                                        ' A positive total is a carry-over. It goes into the
                                        ' second cell and into HEhtSu2. This routine only adds to
                                        ' HEhtSu1 to HEhtSu4 and never resets them.
                                        If HEhtERueck1234 > 0 Then 'Vortrag
                                            LVItemKontoauszug.SubItems.Add(vbNullString)
                                            HNumD = HEhtERueck1234
                                            LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                                            HEhtSu2 += HNumD
                                        End If
                                    End If
                                    ' This separator closes the rent group. The next group covers
                                    ' HZalENK, HZalEHz and HZalAusl.
                                    LVItemKontoauszug.SubItems.Add("|")
                                    '-
                                    '//         NK HZ Ausl NK Mahn Inkasso
                                    If HZalENK + HZalEHz + HZalAusl = 0 Then
                                        LVItemKontoauszug.SubItems.Add(vbNullString)
                                        LVItemKontoauszug.SubItems.Add(vbNullString)
                                    Else
                                        ' For ZAL63, HZalENK and HZalEHz are negated in place in
                                        ' the shared fields, while HZalAusl keeps its sign. For
                                        ' example, ENK 50, EHz 20 and Ausl 10 become -50 - 20 + 10
                                        ' = -60, giving a payment cell of 60 and HEhtSu3 += 60.
                                        If HZalSKZ = "ZAL63" Then
                                            HZalENK *= -1
                                            HZalEHz *= -1
                                        End If
                                        ' The sum is computed again after the negation, so the
                                        ' zero test above and this test can see different totals.
                                        If HZalENK + HZalEHz + HZalAusl < 0 Then 'Zahlung
                                            HNumD = (HZalENK + HZalEHz + HZalAusl) * -1
                                            LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                                            HEhtSu3 += HNumD
                                            LVItemKontoauszug.SubItems.Add(vbNullString)
                                        End If
                                        If HZalENK + HZalEHz + HZalAusl > 0 Then 'Vortrag
                                            LVItemKontoauszug.SubItems.Add(vbNullString)
                                            HNumD = (HZalENK + HZalEHz + HZalAusl)
                                            LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                                            HEhtSu4 += HNumD
                                        End If
                                    End If
                                    LVItemKontoauszug.SubItems.Add("|")
                                    '-
                                    HBK = HZalBk
                                    ' HBK must be set before SubBkAkt16Teil4 runs, because the
                                    ' IBAN cell that follows is read from HGewBkIBAN after the
                                    ' call.
                                    SubBkAkt16Teil4()
                                    LVItemKontoauszug.SubItems.Add(HGewBkIBAN)
                                    '-
                                    If HZalVKtoNr > 0 Then
                                        ' A positive account number is formatted through HFunAnz1
                                        ' and FunAnz3N. Zero or a negative number gives an empty
                                        ' cell instead, so the column count is kept.
                                        HFunAnz1 = HZalVKtoNr
                                        LVItemKontoauszug.SubItems.Add(FunAnz3N(HFunAnz1))
                                    Else
                                        LVItemKontoauszug.SubItems.Add(vbNullString)
                                    End If
                                    '-
                                    LVItemKontoauszug.SubItems.Add(HZalSatzNr.ToString)
                                    ' Text2 and Text3 are checked one after the other through the
                                    ' shared HZwAlphaFeld. Each one that FunAlphaFeldPruefen
                                    ' accepts is handed to SubListViewKontoauszugAufbauText23 in
                                    ' HZalText2oder3, so both may be passed on for a single
                                    ' record.
                                    HZwAlphaFeld = HZalText2
                                    If FunAlphaFeldPruefen(HZwAlphaFeld) = True Then
                                        HZalText2oder3 = HZalText2
                                        SubListViewKontoauszugAufbauText23()
                                    End If
                                    HZwAlphaFeld = HZalText3
                                    If FunAlphaFeldPruefen(HZwAlphaFeld) = True Then
                                        HZalText2oder3 = HZalText3
                                        SubListViewKontoauszugAufbauText23()
                                    End If
                                End If
                            End If
' Jump target for skipped records. It sits directly before Next, so a skip moves on to the next
' column of the same slot.
LblSub1710:
                        Next IndZal
                    End If
                Next IndWoh1
            End If

            '-------------------------------------------------------------------------------------
            '//                                  Zahlungsüberwachung ww
200:
            ' This second block is checked independently of "E". A value of HEhtEM other than "E"
            ' or "M" adds no rows at all. The lookup, file read, filters and row layout match the
            ' "E" block; only the amount fields differ.
            If HEhtEM = "M" Then
210:
                For IndWoh1 = 1 To 500
                    ' Uses the same key columns 1001 and 1002 and the same rule as above: every
                    ' matching slot is processed, not only the first.
                    If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then
                        '-- Wohnung wurde gefunden
                        For IndZal = 1 To 1000
                            If TWohZalSatzNr(IndWoh1, IndZal) <> 0 Then
                                ' Each record is opened, read into the HZal* fields and closed one
                                ' at a time, as in the "E" block.
                                HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                                SubZal6Open()
                                SubZal6GetH() 'Zal-Satz lesen
                                FileClose(DNr6Zal)
                                HVKtoVer = TVKtoVer(HZalVKtoNr)
                                ' A value of 31 jumps to LblSub1711. Labels cannot be shared
                                ' between the two blocks, which is why each block has its own
                                ' label.
                                If HVKtoVer = 31 Then GoTo LblSub1711
                                HZalAbMoDate = CDate(HZalAbMo)
                                If HZalAbMoDate = HEingabeAbMoDate Then
                                    '---- Druck
                                    '------------------------------------------------------
220:
                                    '//         Buchungsdatum yyyymmdd
                                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                                    ' Same first column as above: the day count from HDate1900,
                                    ' formatted by FunNumDru60.
                                    LVItemKontoauszug = ListViewKontoauszug.Items.Add(FunNumDru60(HNumI)) 'Datum yyyymmdd
                                    LVItemKontoauszug.SubItems.Add(HZalDat) 'lesbares Buchungsdatum
                                    LVItemKontoauszug.SubItems.Add(HZalAbMo) 'Ab-Monat lesbar
                                    LVItemKontoauszug.SubItems.Add(HZalText1)
                                    LVItemKontoauszug.SubItems.Add("|")
                                    '
                                    If HZalMKMiete + HZalMGSMiete = 0 Then
                                        ' When the cold rent plus the GS rent is zero, two empty
                                        ' cells keep the group two columns wide.
                                        LVItemKontoauszug.SubItems.Add(vbNullString)
                                        LVItemKontoauszug.SubItems.Add(vbNullString)
                                    Else
250:
                                        '//         Kaltmiete + GS-Miete
                                        If HZalSKZ = "ZAL63" Then
                                            ' For ZAL63, both rent fields are negated in place in
                                            ' the shared record fields. For example, 400 and 50
                                            ' become -450, which is shown as a payment of 450 and
                                            ' added to HEhtSu1.
                                            HZalMKMiete *= -1
                                            HZalMGSMiete *= -1
                                        End If
                                        If HZalMKMiete + HZalMGSMiete < 0 Then 'Zahlung
                                            HNumD = (HZalMKMiete + HZalMGSMiete) * -1
                                            LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                                            HEhtSu1 += HNumD
                                            LVItemKontoauszug.SubItems.Add(vbNullString)
                                        End If
260:
                                        ' Positive totals are carry-overs and go into the second
                                        ' cell and HEhtSu2. Exactly one of the two branches runs
                                        ' for any non-zero total.
                                        If HZalMKMiete + HZalMGSMiete > 0 Then 'Vortrag
                                            LVItemKontoauszug.SubItems.Add(vbNullString)
                                            HNumD = HZalMKMiete + HZalMGSMiete
                                            LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                                            HEhtSu2 += HNumD
                                        End If
                                    End If
                                    LVItemKontoauszug.SubItems.Add("|")
                                    '//         F NK HZ AuslCin
270:
                                    ' In this block, HZalMNK and HZalMHz replace the E fields,
                                    ' while HZalAusl is shared with the "E" block.
                                    If HZalMNK + HZalMHz + HZalAusl = 0 Then
                                        LVItemKontoauszug.SubItems.Add(vbNullString)
                                        LVItemKontoauszug.SubItems.Add(vbNullString)
                                    Else
                                        ' As in the "E" block, HZalAusl is not negated for ZAL63,
                                        ' and the sum is computed again after the flip.
                                        If HZalSKZ = "ZAL63" Then
                                            HZalMNK *= -1
                                            HZalMHz *= -1
                                        End If
                                        If HZalMNK + HZalMHz + HZalAusl < 0 Then 'Zahlung
                                            HNumD = (HZalMNK + HZalMHz + HZalAusl) * -1
                                            LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                                            HEhtSu3 += HNumD
                                            LVItemKontoauszug.SubItems.Add(vbNullString)
                                        End If
                                        ' A positive total gives a carry-over cell and adds to
                                        ' HEhtSu4. For example, NK 30, Hz 0 and Ausl 0 without
                                        ' ZAL63 give a cell of 30 and HEhtSu4 += 30.
                                        If HZalMNK + HZalMHz + HZalAusl > 0 Then 'Vortrag
                                            LVItemKontoauszug.SubItems.Add(vbNullString)
                                            HNumD = (HZalMNK + HZalMHz + HZalAusl)
                                            LVItemKontoauszug.SubItems.Add(FunNumDru72(HNumD))
                                            HEhtSu4 += HNumD
                                        End If
                                    End If
                                    LVItemKontoauszug.SubItems.Add("|")
                                    '-
310:
                                    HBK = HZalBk
                                    ' HBK must be set first, because HGewBkIBAN is read right
                                    ' after this call.
                                    SubBkAkt16Teil4()
                                    LVItemKontoauszug.SubItems.Add(HGewBkIBAN)
                                    '-
                                    If HZalVKtoNr > 0 Then
                                        HFunAnz1 = HZalVKtoNr
                                        ' Same account cell as in the "E" block: a positive number
                                        ' goes through FunAnz3N, otherwise the cell is left empty.
                                        LVItemKontoauszug.SubItems.Add(FunAnz3N(HFunAnz1))
                                    Else
                                        LVItemKontoauszug.SubItems.Add(vbNullString)
                                    End If
                                    '-
320:
                                    ' The record number is placed in its own cell, after the IBAN
                                    ' and account number cells.
                                    LVItemKontoauszug.SubItems.Add(HZalSatzNr.ToString)
                                    HZwAlphaFeld = HZalText2
                                    ' Text2 and then Text3 are each checked and handed to
                                    ' SubListViewKontoauszugAufbauText23 through the shared
                                    ' HZalText2oder3, exactly as in the "E" block.
                                    If FunAlphaFeldPruefen(HZwAlphaFeld) = True Then
                                        HZalText2oder3 = HZalText2
                                        SubListViewKontoauszugAufbauText23()
                                    End If
                                    HZwAlphaFeld = HZalText3
                                    If FunAlphaFeldPruefen(HZwAlphaFeld) = True Then
                                        HZalText2oder3 = HZalText3
                                        SubListViewKontoauszugAufbauText23()
                                    End If
                                    '------------------------------------------------------
                                End If
                            End If
' Jump target that continues with the next column of the current slot.
LblSub1711:
                        Next IndZal
                    End If
                Next IndWoh1
            End If

        Catch ex As Exception
            ' Err.Erl gives the last numeric label reached inside this routine, which tells the
            ' reader which section failed.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewKontoauszugAufbauMonat !" & vbNewLine &
                "Fehlerzeile = " & Err.Erl
            ' SubFehlermeldung reads the message from HSubFehlerText1, so that field is set just
            ' before the call.
            SubFehlermeldung()
            ' FileClose with no arguments closes every open file, including a payment file left
            ' open if the failure happened mid-read. End then stops the whole application.
            FileClose()
            End
        End Try
    End Sub

    Private Sub DTPMahnAlleBuchungenBis_TextChanged(sender As Object, e As EventArgs) Handles DTPMahnAlleBis.TextChanged
        ' Changing the end date clears the displayed list, so it must be rebuilt for the new range
        ' before it is shown again.
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub DTPMahnAlleBuchungenVon_TextChanged(sender As Object, e As EventArgs) Handles DTPMahnAlleVon.TextChanged
        ' The start date triggers the same clearing as the end date.
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub DTPMahnMonat_TextChanged(sender As Object, e As EventArgs) Handles DTPMahnNurMonat.TextChanged
        ' A change of month clears the list, so rows from the old month cannot remain on screen.
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub DTPMahnNurVortraegeBis_TextChanged(sender As Object, e As EventArgs) Handles DTPMahnNurVortraegeBis.TextChanged
        ' The "carry-overs only" range also clears ListViewAnzeige, for the same reason as the
        ' other pickers.
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub DTPMahnNurVortraegeVon_TextChanged(sender As Object, e As EventArgs) Handles DTPMahnNurVortraegeVon.TextChanged
        ' Changing the start of the carry-over range also clears the list.
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub MnuAusEinzE_Click(sender As Object, e As EventArgs) Handles MnuAusEinzE.Click
        ' All open files are closed before this form is closed and the other form is shown.
        FileClose()
        Close()
        H5PEinzE.Show()
    End Sub

    Private Sub MnuAbrWPla_Click(sender As Object, e As EventArgs) Handles MnuAbrWPla.Click
        ' The same sequence as above: close all files, close this form, then show H5PWPla1.
        FileClose()
        Close()
        H5PWPla1.Show()
    End Sub


    Private Sub ButtonMahnNurVortraegeAnzNeu_MouseEnter(sender As Object, e As EventArgs) Handles ButtonMahnNurVortraegeAnzNeu.MouseEnter
        ' Hover colours are read at run time from the back colours of Haus6Start's two labels, so
        ' changing those labels recolours every control here.
        ButtonMahnNurVortraegeAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonMahnNurVortraegeAnzNeu_MouseLeave(sender As Object, e As EventArgs) Handles ButtonMahnNurVortraegeAnzNeu.MouseLeave
        ' Leaving the button restores the colour from the LblColorLeave label.
        ButtonMahnNurVortraegeAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonMahnNurMonatAnzNeu_MouseEnter(sender As Object, e As EventArgs) Handles ButtonMahnNurMonatAnzNeu.MouseEnter
        ButtonMahnNurMonatAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonMahnNurMonatAnzNeu_MouseLeave(sender As Object, e As EventArgs) Handles ButtonMahnNurMonatAnzNeu.MouseLeave
        ButtonMahnNurMonatAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonMahnAlleAnzNeu_MouseEnter(sender As Object, e As EventArgs) Handles ButtonMahnAlleAnzNeu.MouseEnter
        ' Each button has an Enter and Leave pair of handlers; adding a new button needs both so
        ' its colour is reset.
        ButtonMahnAlleAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonMahnAlleAnzNeu_MouseLeave(sender As Object, e As EventArgs) Handles ButtonMahnAlleAnzNeu.MouseLeave
        ButtonMahnAlleAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    '######################################################################

    Private Sub LblMahnAlleAnzNeuHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblMahnAlleAnzNeuHilfe.MouseEnter
        ' The help labels get their Enter handlers in this group and their Leave handlers further
        ' down.
        LblMahnAlleAnzNeuHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblMahnMonatAnzNeuHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblMahnNurMonatAnzNeuHilfe.MouseEnter
        LblMahnNurMonatAnzNeuHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblMahnNurVortraegeAnzNeuHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblMahnNurVortraegeAnzNeuHilfe.MouseEnter
        LblMahnNurVortraegeAnzNeuHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' Leave is the focus-loss event, not a mouse event. The MouseEnter colour is therefore reset
    ''' both when focus moves away and, through the MouseLeave handlers lower down, when the pointer
    ''' leaves.
    ''' </summary>
    Private Sub RadioMahnAlleVon_Leave(sender As Object, e As EventArgs) Handles RadioMahnAlleVon.Leave
        RadioMahnAlleVon.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioMahnAlleVon_MouseEnter(sender As Object, e As EventArgs) Handles RadioMahnAlleVon.MouseEnter
        RadioMahnAlleVon.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioMahnIhrAnsprechDruJ_Leave(sender As Object, e As EventArgs) Handles RadioMahnIhrAnsprechDruJ.Leave
        ' The Ja/Nein radio pair for the contact-person print uses the same colour swap as the
        ' other radio buttons.
        RadioMahnIhrAnsprechDruJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioMahnIhrAnsprechDruJ_MouseEnter(sender As Object, e As EventArgs) Handles RadioMahnIhrAnsprechDruJ.MouseEnter
        RadioMahnIhrAnsprechDruJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioMahnIhrAnsprechDruN_Leave(sender As Object, e As EventArgs) Handles RadioMahnIhrAnsprechDruN.Leave
        RadioMahnIhrAnsprechDruN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioMahnIhrAnsprechDruN_MouseEnter(sender As Object, e As EventArgs) Handles RadioMahnIhrAnsprechDruN.MouseEnter
        RadioMahnIhrAnsprechDruN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' Handler names and control names differ here, as with RadioMahnMonat; the Handles clause
    ''' decides which control is wired.
    ''' </summary>
    Private Sub RadioMahnNurMonat_Leave(sender As Object, e As EventArgs) Handles RadioMahnNurMonat.Leave
        RadioMahnNurMonat.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioMahnMonat_MouseEnter(sender As Object, e As EventArgs) Handles RadioMahnNurMonat.MouseEnter
        RadioMahnNurMonat.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioMahnNurVortraegeVon_Leave(sender As Object, e As EventArgs) Handles RadioMahnNurVortraegeVon.Leave
        RadioMahnNurVortraegeVon.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioMahnNurVortraegeVon_MouseEnter(sender As Object, e As EventArgs) Handles RadioMahnNurVortraegeVon.MouseEnter
        RadioMahnNurVortraegeVon.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub TxtMahnIhrAnsprechZ1_Leave(sender As Object, e As EventArgs) Handles TxtMahnIhrAnsprechZ1.Leave
        ' The three contact-person text boxes and the text boxes Z1 to Z5 follow the same pattern
        ' of Leave and MouseEnter handlers.
        TxtMahnIhrAnsprechZ1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtMahnIhrAnsprechZ1_MouseEnter(sender As Object, e As EventArgs) Handles TxtMahnIhrAnsprechZ1.MouseEnter
        TxtMahnIhrAnsprechZ1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtMahnIhrAnsprechZ2_Leave(sender As Object, e As EventArgs) Handles TxtMahnIhrAnsprechZ2.Leave
        TxtMahnIhrAnsprechZ2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtMahnIhrAnsprechZ2_MouseEnter(sender As Object, e As EventArgs) Handles TxtMahnIhrAnsprechZ2.MouseEnter
        TxtMahnIhrAnsprechZ2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtMahnIhrAnsprechZ3_Leave(sender As Object, e As EventArgs) Handles TxtMahnIhrAnsprechZ3.Leave
        TxtMahnIhrAnsprechZ3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtMahnIhrAnsprechZ3_MouseEnter(sender As Object, e As EventArgs) Handles TxtMahnIhrAnsprechZ3.MouseEnter
        TxtMahnIhrAnsprechZ3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub TxtMahnMahnUeb_Leave(sender As Object, e As EventArgs) Handles TxtMahnMahnUeb.Leave
        ' The reminder heading box is coloured the same way as the text lines.
        TxtMahnMahnUeb.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtMahnMahnUeb_MouseEnter(sender As Object, e As EventArgs) Handles TxtMahnMahnUeb.MouseEnter
        TxtMahnMahnUeb.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub TxtMahnZ1_Leave(sender As Object, e As EventArgs) Handles TxtMahnZ1.Leave
        TxtMahnZ1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtMahnZ1_MouseEnter(sender As Object, e As EventArgs) Handles TxtMahnZ1.MouseEnter
        TxtMahnZ1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub TxtMahnZ2_Leave(sender As Object, e As EventArgs) Handles TxtMahnZ2.Leave
        TxtMahnZ2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtMahnZ2_MouseEnter(sender As Object, e As EventArgs) Handles TxtMahnZ2.MouseEnter
        TxtMahnZ2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub TxtMahnZ3_Leave(sender As Object, e As EventArgs) Handles TxtMahnZ3.Leave
        TxtMahnZ3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtMahnZ3_MouseEnter(sender As Object, e As EventArgs) Handles TxtMahnZ3.MouseEnter
        TxtMahnZ3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub TxtMahnZ4_Leave(sender As Object, e As EventArgs) Handles TxtMahnZ4.Leave
        TxtMahnZ4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtMahnZ4_MouseEnter(sender As Object, e As EventArgs) Handles TxtMahnZ4.MouseEnter
        TxtMahnZ4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub TxtMahnZ5_Leave(sender As Object, e As EventArgs) Handles TxtMahnZ5.Leave
        ' This is the last text box in the Z series; each box is wired separately.
        TxtMahnZ5.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtMahnZ5_MouseEnter(sender As Object, e As EventArgs) Handles TxtMahnZ5.MouseEnter
        TxtMahnZ5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    '################################################

    Private Sub LblMahnAlleAnzNeuHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblMahnAlleAnzNeuHilfe.MouseLeave
        ' From here on come the MouseLeave partners of the help labels and radio buttons whose
        ' MouseEnter handlers appear above.
        LblMahnAlleAnzNeuHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblMahnMonatAnzNeuHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblMahnNurMonatAnzNeuHilfe.MouseLeave
        LblMahnNurMonatAnzNeuHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblMahnNurVortraegeAnzNeuHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblMahnNurVortraegeAnzNeuHilfe.MouseLeave
        LblMahnNurVortraegeAnzNeuHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioMahnAlleVon_MouseLeave(sender As Object, e As EventArgs) Handles RadioMahnAlleVon.MouseLeave
        ' Together with the focus Leave handler above, this resets the radio button's colour when
        ' the pointer leaves it.
        RadioMahnAlleVon.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioMahnIhrAnsprechDruJ_MouseLeave(sender As Object, e As EventArgs) Handles RadioMahnIhrAnsprechDruJ.MouseLeave
        RadioMahnIhrAnsprechDruJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioMahnIhrAnsprechDruN_MouseLeave(sender As Object, e As EventArgs) Handles RadioMahnIhrAnsprechDruN.MouseLeave
        RadioMahnIhrAnsprechDruN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioMahnMonat_MouseLeave(sender As Object, e As EventArgs) Handles RadioMahnNurMonat.MouseLeave
        ' This handler is wired to RadioMahnNurMonat despite its name.
        RadioMahnNurMonat.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioMahnNurVortraegeVon_MouseLeave(sender As Object, e As EventArgs) Handles RadioMahnNurVortraegeVon.MouseLeave
        ' This is the last MouseLeave partner; every MouseEnter handler in this class now has a
        ' reset handler.
        RadioMahnNurVortraegeVon.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

End Class
