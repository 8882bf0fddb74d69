Partial Friend Class H5PSaldogO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gives the screen fields the field font chosen in Haus6Start (menus keep theirs).
    ''' </summary>
    Private Sub SubBsFelderAkt()
        Try
55:         For Each MControl As Control In Controls
                ' Controls holds only the form's direct children; controls inside a container pick
                ' up the new font through the inherited Font property unless their own Font was
                ' set.
                If Not TypeOf MControl Is MenuStrip Then MControl.Font = Haus6Start.LblBsFontFelder.Font
            Next
        Catch ex As Exception
            ' Erl gives the last numeric label passed before the error, and 55 is the only label
            ' in this routine.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' Fills the hidden flat list of the marked house with its EHT61 records: Nr., name and lage,
    ''' then HEhtNr1 (column 5), HEhtNr2 (6) and the record number (last column).
    ''' </summary>
    Private Sub SubListViewEhtNrFuellen()
        Try
78:         ListViewEhtNr.Columns.Clear()
            ListViewEhtNr.Columns.Add(vbNullString, HW18)
            ListViewEhtNr.Columns.Add("Woh.", HW75 - HW9, HorizontalAlignment.Right)
            ListViewEhtNr.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Name", HW300 + HW6, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Lage", HW111 + HW9, HorizontalAlignment.Left)
            ' Columns 5 to 7 have width 0 and only carry data: the two flat numbers, which the
            ' ListViewObjNr handler reads from SubItems(5) and (6), and the record number, which
            ' SubListViewAnzeigeAufbauStart reads from the last column.
            ListViewEhtNr.Columns.Add(vbNullString, 0) : ListViewEhtNr.Columns.Add(vbNullString, 0) : ListViewEhtNr.Columns.Add(vbNullString, 0)
            ListViewEhtNr.Items.Clear()
            ' Assigning a sorter sorts the list at once, so it is removed here and set again after
            ' the loop, giving one sort instead of one per added row.
            ListViewEhtNr.ListViewItemSorter = Nothing
            SubEht6Open()
            HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)
            FileClose(DNr6Eht)
            For IndEhtAnf = 1 To HEhtSatzAnz
                HEhtSatzNr = IndEhtAnf
130:            SubEht6Open() : SubEht6GetH() : FileClose(DNr6Eht)
                ' Only records with the type key EHT61 become rows; the loop goes on with the next
                ' record number for all others.
                If HEhtSKZ <> "EHT61" Then Continue For
170:            LVItemEhtNr = ListViewEhtNr.Items.Add(vbNullString)
                HFunAnz1 = HEhtNr1 : HFunAnz2 = HEhtNr2
                ' The text from FunAnzEhtNr12 becomes column 1, which
                ' SubListViewAnzeigeAufbauStart passes on as the flat number of each balance row.
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                LVItemEhtNr.SubItems.Add(Trim$(HEhtAlphaCode))
                LVItemEhtNr.SubItems.Add(Trim$(HEhtName1) & Space(1) & Trim$(HEhtName2))
                LVItemEhtNr.SubItems.Add(Trim$(HEhtLage))
                LVItemEhtNr.SubItems.Add(HEhtNr1.ToString) : LVItemEhtNr.SubItems.Add(HEhtNr2.ToString)
                LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString)
            Next IndEhtAnf
            HSortSpalte = 1
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' One row per flat of the marked house (or only those in debit) with the balance of rent or
    ''' reserves, of the running costs and the whole balance, for the chosen period, and a total
    ''' row. Column 0 and the zero-width columns 2 and 7 to 14 are the sort keys that
    ''' ListViewAnzeige_ColumnClick uses; the last column holds the flat's record number.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauStart()
        Try
10:         If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            ' Without one of the three period options checked, nothing is built and the list keeps
            ' its state.
            If Not RadioSaldogOAlleVon.Checked And Not RadioSaldogONurMonat.Checked And Not RadioSaldogONurVortraegeVon.Checked Then Exit Sub
            ' The picker value is turned into text, and characters 4 to 10 of a TT.MM.JJJJ form
            ' are MM.JJJJ, so CDate yields the first day of that month and the day is dropped.
            If RadioSaldogOAlleVon.Checked Then HEingabeAbMoVonDate = CDate(Mid(DTPSaldogOAlleVon.Value, 4, 7)) : HEingabeAbMoBisDate = CDate(Mid(DTPSaldogOAlleBis.Value, 4, 7))
            If RadioSaldogONurVortraegeVon.Checked Then HEingabeAbMoVonDate = CDate(Mid(DTPSaldogONurVortraegeVon.Value, 4, 7)) : HEingabeAbMoBisDate = CDate(Mid(DTPSaldogONurVortraegeBis.Value, 4, 7))
            ' The single month is always read, but SubListViewAnzeigeSaldenRechnen uses it only
            ' when NurMonat is True.
            HEingabeAbMoDate = CDate(Mid(DTPSaldogONurMonat.Value, 4, 7))
            ' The check is skipped in month mode, which uses only HEingabeAbMoDate; an equal start
            ' and end month is allowed.
            If Not RadioSaldogONurMonat.Checked And HEingabeAbMoBisDate < HEingabeAbMoVonDate Then MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information, HProgBez) : Exit Sub
20:         ListViewAnzeige.ListViewItemSorter = Nothing
            ListViewAnzeige.Items.Clear() : ListViewAnzeige.Columns.Clear()
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Woh.", HW75, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Name", HW300, HorizontalAlignment.Left)
            ' Every type other than "E" is headed as rent.
            ListViewAnzeige.Columns.Add(If(HObjEM = "E", "Rücklagen EUR ", "Miete EUR "), HW111, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(HTextBkOderNk7St & " EUR ", HW111, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Saldo EUR ", HW111, HorizontalAlignment.Right)
            ' Nine zero-width columns, 7 to 15, so the list has 16 columns, matching the 16 texts
            ' each SubListViewAnzeigeZeile row adds.
            For Z1 = 7 To 15 : ListViewAnzeige.Columns.Add(vbNullString, 0) : Next
            HEhtSuSaldo1 = 0 : HEhtSuSaldo2 = 0
            Me.Cursor = Cursors.WaitCursor
30:         For Each LVItemEhtNr In ListViewEhtNr.Items
                HEhtSatzNr = CInt(LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text)
                SubEht6Open() : SubEht6GetH() : FileClose(DNr6Eht)
40:             If RadioSaldogONurVortraegeVon.Checked Then SubListViewAnzeigeAufbauNurVortraege() : Continue For
                SubListViewAnzeigeSaldenRechnen(RadioSaldogONurMonat.Checked)
                ' Su1 and Su3 hold debits as positive sums, so each balance is credit minus debit;
                ' for example +300 and -50 give Su2 = 300, Su1 = 50 and a balance of 250.
                HEhtSaldo1 = HEhtSu2 - HEhtSu1 : HEhtSaldo2 = HEhtSu4 - HEhtSu3
                ' Skipped flats are not added to the totals either, so the total row sums only the
                ' rows shown.
                If RadioSaldogONurMinEht.Checked And HEhtSaldo1 + HEhtSaldo2 >= 0 Then Continue For
                HEhtSuSaldo1 += HEhtSaldo1 : HEhtSuSaldo2 += HEhtSaldo2
50:             SubListViewAnzeigeZeile(LVItemEhtNr.SubItems(1).Text, Trim$(HEhtName1) & Space(1) & Trim$(HEhtName2), HEhtSaldo1, HEhtSaldo2, HEhtSatzNr.ToString)
            Next
60:         SubListViewAnzeigeZeile("Summe", vbNullString, HEhtSuSaldo1, HEhtSuSaldo2, vbNullString)
            LVItemAnzeige.BackColor = Color.WhiteSmoke
            ' The loop covers the zero-width key columns 0, 2 and 7 to 14 of the total row, so its
            ' sort keys are HZwSortEndeString rather than values from its sums.
            For Z1 = 0 To 14 : If ListViewAnzeige.Columns(Z1).Width = 0 Then LVItemAnzeige.SubItems(Z1).Text = HZwSortEndeString
            Next
            ' Sort code 0 orders by column 0, the flat number padded to 12 characters.
            HSortSpalte = 0 : ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbauStart !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' One balance row; a negative balance (in debit) shows with a minus sign.
    ''' </summary>
    Private Sub SubListViewAnzeigeZeile(ByVal EhtNr As String, ByVal Name As String, ByVal Saldo1 As Decimal, ByVal Saldo2 As Decimal, ByVal SatzNr As String)
        Dim MSaldo As Decimal = Saldo1 + Saldo2
        HSortAlphaFeldAbVorgabe = Name : SubSortAlphaFeldAb()
        ' The padding makes text order follow number order: "12" becomes ten spaces plus "12" and
        ' sorts before "100", since a space comes before a digit.
        LVItemAnzeige = ListViewAnzeige.Items.Add(EhtNr.PadLeft(12))
        LVItemAnzeige.SubItems.Add(EhtNr) : LVItemAnzeige.SubItems.Add(Name) : LVItemAnzeige.SubItems.Add(Name)
        LVItemAnzeige.SubItems.Add(FunNumDru72(Saldo1)) : LVItemAnzeige.SubItems.Add(FunNumDru72(Saldo2)) : LVItemAnzeige.SubItems.Add(FunNumDru72(MSaldo))
        ' Adding ten billion makes every amount positive with a fixed width, so the text sorts
        ' like the number: -50 gives 09999999950.00 and 300 gives 10000000300.00.
        For Each MBetrag As Decimal In {Saldo1, Saldo2, MSaldo} : LVItemAnzeige.SubItems.Add(Format(10000000000D + MBetrag, "00000000000.00")) : Next
        ' Subtracting from 1000 and 100 reverses the flat order for descending sorts. This reads
        ' HEhtNr1 and HEhtNr2 left by the last SubEht6GetH, not the EhtNr parameter.
        HFunAnz1 = 1000 - HEhtNr1 : HFunAnz2 = 100 - HEhtNr2
        LVItemAnzeige.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2).PadLeft(12)) : LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
        ' Subtracting reverses the order for descending sorts: 300 gives 09999999700.00 and -50
        ' gives 10000000050.00.
        For Each MBetrag As Decimal In {Saldo1, Saldo2, MSaldo} : LVItemAnzeige.SubItems.Add(Format(10000000000D - MBetrag, "00000000000.00")) : Next
        LVItemAnzeige.SubItems.Add(SatzNr)
    End Sub

    ''' <summary>
    ''' Sums HEhtSu1 to HEhtSu4 (debit/credit of rent or reserves, then of running costs) of the
    ''' current flat: the carry-forward and all bookings from HEingabeAbMoVonDate to
    ''' HEingabeAbMoBisDate, or only the bookings of the month HEingabeAbMoDate without those
    ''' against the carry-forward (account type 31).
    ''' </summary>
    Private Sub SubListViewAnzeigeSaldenRechnen(ByVal NurMonat As Boolean)
        Dim MBetrag1, MBetrag2 As Decimal
        HEhtSu1 = 0 : HEhtSu2 = 0 : HEhtSu3 = 0 : HEhtSu4 = 0
        ' The carry-forward comes from the flat record itself. It is skipped in month mode, and
        ' with a type other than "E" or "M" both amounts stay 0.
        If Not NurMonat And HEhtEM = "E" Then MBetrag1 = HEhtEVRueck1 + HEhtEVRueck2 + HEhtEVRueck3 + HEhtEVRueck4 : MBetrag2 = HEhtEVNK + HEhtEVHz
        If Not NurMonat And HEhtEM = "M" Then MBetrag1 = HEhtMVKGSMiete : MBetrag2 = HEhtMVNK + HEhtMVHz
        SubListViewAnzeigeSaldenAddieren(MBetrag1, MBetrag2)
        For IndWoh1 = 1 To 500
            ' TWohZalSatzNr was filled by the ListViewObjNr handler, with the flat's two numbers
            ' in columns 1001 and 1002 and its ZAL record numbers in columns 1 to 1000.
            If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then
                For IndZal = 1 To 1000
                    ' A 0 marks an unused slot, and the loop checks all 1000 slots of the row.
                    If TWohZalSatzNr(IndWoh1, IndZal) = 0 Then Continue For
                    HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                    SubZal6Open() : SubZal6GetH() : FileClose(DNr6Zal)
                    If HZalSKZ <> "ZAL62" And HZalSKZ <> "ZAL63" Then Continue For
                    HZalAbMoDate = CDate(HZalAbMo)
                    If NurMonat Then
                        HVKtoVer = TVKtoVer(HZalVKtoNr)
                        ' Type 31 bookings are left out in month mode, because the carry-forward
                        ' is not part of a single month's bookings.
                        If HVKtoVer = 31 Or HZalAbMoDate <> HEingabeAbMoDate Then Continue For
                    ElseIf HZalAbMoDate < HEingabeAbMoVonDate Or HZalAbMoDate > HEingabeAbMoBisDate Then
                        Continue For
                    End If
                    If HEhtEM = "E" Then MBetrag1 = HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4 : MBetrag2 = HZalENK + HZalEHz + HZalAusl
                    If HEhtEM = "M" Then MBetrag1 = HZalMKMiete + HZalMGSMiete : MBetrag2 = HZalMNK + HZalMHz + HZalAusl
                    ' ZAL63 amounts count with the opposite sign to ZAL62.
                    If HZalSKZ = "ZAL63" Then MBetrag1 = -MBetrag1 : MBetrag2 = -MBetrag2
                    SubListViewAnzeigeSaldenAddieren(MBetrag1, MBetrag2)
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sorts each amount into debit or credit. A negative amount is added to the debit sum as a
    ''' positive value, while zero or positive amounts go to credit, where zero changes nothing.
    ''' </summary>
    Private Sub SubListViewAnzeigeSaldenAddieren(ByVal Betrag1 As Decimal, ByVal Betrag2 As Decimal)
        If Betrag1 < 0 Then HEhtSu1 -= Betrag1 Else HEhtSu2 += Betrag1
        If Betrag2 < 0 Then HEhtSu3 -= Betrag2 Else HEhtSu4 += Betrag2
    End Sub

End Class
