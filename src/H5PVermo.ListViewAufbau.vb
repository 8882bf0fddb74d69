Partial Friend Class H5PVermo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Address block of the print: the house owners (HObjEigen...) on the left, the house on the
    ''' right.
    ''' </summary>
    Private Sub SubAnschriftHauseigentuemer()
        Try
233:        HDruAnschriftLi1 = Trim(HObjEigen1)
            HDruAnschriftLi2 = Trim(HObjEigen2)
            HDruAnschriftLi3 = Trim(HObjEigenStr)
            HZwAlphaFeld = HObjEigenLand
            ' The country code goes in front only when FunAlphaFeldPruefen accepts HObjEigenLand,
            ' which is first copied to HZwAlphaFeld. For example, Land D, PLZ 12345 and Ort X give
            ' "D-12345 X". Any other Land value gives "12345 X".
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then HDruAnschriftLi4 = Trim(HObjEigenLand) & "-" & HObjEigenPLZ & Space(1) & HObjEigenOrt Else HDruAnschriftLi4 = HObjEigenPLZ & Space(1) & HObjEigenOrt
            ' Trim removes the leading space that remains when the PLZ is empty.
            HDruAnschriftLi4 = Trim(HDruAnschriftLi4)
            ' CInt turns H6ObjNr into a whole number, so text such as 007 prints as "Haus Nr. 7".
            HDruAnschriftObjNrRe1 = "Haus Nr. " & CStr(CInt(H6ObjNr))
            HDruAnschriftObjStrRe2 = Trim(HObjStr)
            HDruAnschriftObjPLZOrtRe3 = Trim(HObjPLZ & Space(1) & HObjOrt)
            ' The fourth right-hand line is cleared so no value from an earlier print is left in
            ' it.
            HDruAnschriftEhtNr12LageRe4 = Nothing
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAnschriftHauseigentuemer !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' Gives the screen fields the field font chosen in Haus6Start (menus keep theirs).
    ''' </summary>
    Private Sub SubBsFelderAkt()
        Try
55:         For Each MControl As Control In Controls
                ' Only the form's direct children are visited. Controls inside a container get the
                ' font through that container, unless they set their own.
                If Not TypeOf MControl Is MenuStrip Then MControl.Font = Haus6Start.LblBsFontFelder.Font
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' Owners' flats of the marked house: Nr., alpha code, name, lage, then the descending sort
    ''' keys, HEhtNr1 (column 9), HEhtNr2 (10) and the record number (last column).
    ''' </summary>
    Private Sub SubListViewEhtNrFuellen()
        Try
78:         ListViewEhtNr.Columns.Clear()
            ListViewEhtNr.Columns.Add(vbNullString, HW18)
            ListViewEhtNr.Columns.Add("Woh.", HW75 - HW9, HorizontalAlignment.Right)
            ListViewEhtNr.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Name", HW300 + HW6, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Lage", HW111 + HW9, HorizontalAlignment.Left)
            ' Columns 5 to 11 have zero width and hold hidden sort keys, which gives 12 columns in
            ' all. ListViewEhtNr_ColumnClick sorts column n ascending by HSortSpalte n and
            ' descending by HSortSpalte n+4.
            For Z1 = 5 To 11 : ListViewEhtNr.Columns.Add(vbNullString, 0) : Next
            ListViewEhtNr.Items.Clear()
            ListViewEhtNr.ListViewItemSorter = Nothing
            SubEht6Open()
            ' The record count is the file length divided by the record length. Int drops any
            ' partial record: 2560 bytes at 256 bytes per record give 10 records.
            HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)
            FileClose(DNr6Eht)
            For IndEhtAnf = 1 To HEhtSatzAnz
                HEhtSatzNr = IndEhtAnf
130:            SubEht6Open() : SubEht6GetH() : FileClose(DNr6Eht)
                ' Only records marked EHT61 become rows; every other record in the file is
                ' skipped.
                If HEhtSKZ <> "EHT61" Then Continue For
170:            LVItemEhtNr = ListViewEhtNr.Items.Add(vbNullString)
                HFunAnz1 = HEhtNr1 : HFunAnz2 = HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                LVItemEhtNr.SubItems.Add(Trim$(HEhtAlphaCode))
                LVItemEhtNr.SubItems.Add(Trim$(HEhtName1) & Space(1) & Trim$(HEhtName2))
                LVItemEhtNr.SubItems.Add(Trim$(HEhtLage))
                ' Subtracting from 1000 and 100 reverses the order, so an ascending sort of column
                ' 5 lists flats by descending number. For example, flat 3 gives 997 and flat 12
                ' gives 988, so 12 comes first. This holds while HEhtNr1 is below 1000 and HEhtNr2
                ' below 100.
                HFunAnz1 = 1000 - HEhtNr1 : HFunAnz2 = 100 - HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                For Each MText As String In {Trim$(HEhtAlphaCode), Trim$(HEhtName1) & Space(1) & Trim$(HEhtName2), Trim$(HEhtLage)}
                    ' SubSortAlphaFeldAb reads HSortAlphaFeldAbVorgabe and returns its key in
                    ' HSortAlphaFeldAbAusgabe. The order of the three texts makes columns 6, 7 and
                    ' 8 the descending keys of columns 2, 3 and 4.
                    HSortAlphaFeldAbVorgabe = MText : SubSortAlphaFeldAb() : LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                Next
                LVItemEhtNr.SubItems.Add(HEhtNr1.ToString) : LVItemEhtNr.SubItems.Add(HEhtNr2.ToString)
                ' The record number must stay in the last column, because
                ' SubListViewAnzeigeAufbauStart and the menu handlers read it through
                ' Columns.Count - 1.
                LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString)
            Next IndEhtAnf
            ' The list first appears ascending by the flat column.
            HSortSpalte = 1
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' Balances of every owner from the last statement (carry-forward) up to DTPVermoDatumBis:
    ''' flats in arrears go to ListViewRueckstaende, flats in credit to ListViewGuthaben, each with
    ''' reserves, running costs and a total row.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauStart()
        Try
10:         SubListViewBankenFuellen()
            ' Without owner rows, the routine stops here, and the arrears and credit lists keep
            ' their previous content.
            If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            ' Mid takes the month and year from the date text in the form dd.MM.yyyy. CDate then
            ' turns that into the first day of that month. The period therefore starts on the
            ' first of the month after DTPVermoDatumVon.
            HEingabeAbMoVonDate = CDate(Mid(DateAdd(DateInterval.Month, 1, DTPVermoDatumVon.Value), 4, 7))
            HEingabeAbMoBisDate = CDate(Mid(DTPVermoDatumBis.Value, 4, 7))
            HEhtSuSaldoR14Rueckstaende = 0 : HEhtSuSaldoNKRueckstaende = 0 : HEhtSuSaldoR14Guthaben = 0 : HEhtSuSaldoNKGuthaben = 0
            For Each MListView As ListView In {ListViewRueckstaende, ListViewGuthaben}
                MListView.ListViewItemSorter = Nothing : MListView.Items.Clear() : MListView.Columns.Clear()
                MListView.Columns.Add(vbNullString, 0)
                MListView.Columns.Add("Woh.", HW75, HorizontalAlignment.Right)
                MListView.Columns.Add(vbNullString, 0)
                MListView.Columns.Add("Name", HW126, HorizontalAlignment.Left)
                MListView.Columns.Add("Rücklagen EUR ", HW90, HorizontalAlignment.Right)
                MListView.Columns.Add(HTextBkOderNk7St & " EUR ", HW90, HorizontalAlignment.Right)
                MListView.Columns.Add("Saldo EUR ", HW90, HorizontalAlignment.Right)
                ' Columns 0 to 15 give the 16 cells that SubListViewVermoZeile fills.
                For Z1 = 7 To 15 : MListView.Columns.Add(vbNullString, 0) : Next
            Next
20:         For Each LVItemEhtNr In ListViewEhtNr.Items
                HEhtSatzNr = CInt(LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text)
                SubEht6Open() : SubEht6GetH() : FileClose(DNr6Eht)
                ' MSaldo1 starts from the four carried-forward reserve amounts, and MSaldo2 from
                ' the carried-forward running and heating costs.
                Dim MSaldo1 As Decimal = HEhtEVRueck1 + HEhtEVRueck2 + HEhtEVRueck3 + HEhtEVRueck4
                Dim MSaldo2 As Decimal = HEhtEVNK + HEhtEVHz
                For IndWoh1 = 1 To 500
                    ' In TWohZalSatzNr, slots 1001 and 1002 of a row hold the flat number, and
                    ' slots 1 to 1000 hold its payment record numbers. A 0 marks an empty slot.
                    ' All 500 rows are searched for the matching flat.
                    If TWohZalSatzNr(IndWoh1, 1001) <> HEhtNr1 Or TWohZalSatzNr(IndWoh1, 1002) <> HEhtNr2 Then Continue For
                    For IndZal = 1 To 1000
                        If TWohZalSatzNr(IndWoh1, IndZal) = 0 Then Continue For
                        HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                        SubZal6Open() : SubZal6GetH() : FileClose(DNr6Zal)
                        ' Only ZAL62 and ZAL63 records count. ZAL63 amounts are subtracted.
                        If HZalSKZ <> "ZAL62" And HZalSKZ <> "ZAL63" Then Continue For
                        HZalAbMoDate = CDate(HZalAbMo)
                        If HZalAbMoDate < HEingabeAbMoVonDate Or HZalAbMoDate > HEingabeAbMoBisDate Then Continue For
                        Dim MVorzeichen As Integer = If(HZalSKZ = "ZAL63", -1, 1)
                        MSaldo1 += MVorzeichen * (HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4)
                        ' HZalAusl is always added with a plus sign. For example, a ZAL63 record
                        ' with NK 50, Hz 10 and Ausl 5 changes MSaldo2 by -55.
                        MSaldo2 += MVorzeichen * (HZalENK + HZalEHz) + HZalAusl
                    Next
                Next
30:             If MSaldo1 + MSaldo2 < 0 Then
                    HEhtSaldoR14Rueckstaende = MSaldo1 : HEhtSaldoNKRueckstaende = MSaldo2
                    HEhtSuSaldoR14Rueckstaende += MSaldo1 : HEhtSuSaldoNKRueckstaende += MSaldo2
                    SubListViewVermoZeile(ListViewRueckstaende, LVItemEhtNr.SubItems(1).Text, Trim$(HEhtName1) & Space(1) & Trim$(HEhtName2), MSaldo1, MSaldo2, HEhtSatzNr.ToString)
                ElseIf MSaldo1 + MSaldo2 > 0 Then
                    HEhtSaldoR14Guthaben = MSaldo1 : HEhtSaldoNKGuthaben = MSaldo2
                    HEhtSuSaldoR14Guthaben += MSaldo1 : HEhtSuSaldoNKGuthaben += MSaldo2
                    SubListViewVermoZeile(ListViewGuthaben, LVItemEhtNr.SubItems(1).Text, Trim$(HEhtName1) & Space(1) & Trim$(HEhtName2), MSaldo1, MSaldo2, HEhtSatzNr.ToString)
                End If
            Next
40:         SubListViewVermoZeile(ListViewRueckstaende, vbNullString, "Summe", HEhtSuSaldoR14Rueckstaende, HEhtSuSaldoNKRueckstaende, vbNullString)
            ' An empty record number marks these as total rows.
            SubListViewVermoZeile(ListViewGuthaben, vbNullString, "Summe", HEhtSuSaldoR14Guthaben, HEhtSuSaldoNKGuthaben, vbNullString)
            ' Column 0 holds the padded flat number, so both lists first sort by flat.
            HSortSpalte = 0
            ListViewRueckstaende.ListViewItemSorter = New CompareByColumnA() : ListViewGuthaben.ListViewItemSorter = New CompareByColumnA()
            Cursor = Cursors.Default
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbauStart !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' One row of 16 cells as ListViewRueckstaende_ColumnClick and ListViewGuthaben_ColumnClick
    ''' read them: 0 flat key, 1 flat, 2 name key, 3 name, 4 reserves, 5 running costs, 6 balance,
    ''' 7 to 9 ascending amount keys, 10 descending flat key, 11 descending name key, 12 to 14
    ''' descending amount keys, 15 record number. The total row (no record number) holds
    ''' HZwSortEndeString in every key, so it stays last in either order.
    ''' </summary>
    Private Sub SubListViewVermoZeile(ByVal MListView As ListView, ByVal EhtNr As String, ByVal Name As String, ByVal Saldo1 As Decimal, ByVal Saldo2 As Decimal, ByVal SatzNr As String)
        ' Only the total rows pass an empty SatzNr.
        Dim MSumme As Boolean = (SatzNr = vbNullString)
        ' Left-padding to 20 characters makes text order follow number order. A padded "7" has
        ' more leading spaces than "12", and spaces sort before digits, so 7 comes before 12.
        LVItemAnzeige = MListView.Items.Add(If(MSumme, HZwSortEndeString, EhtNr.PadLeft(20)))
        LVItemAnzeige.SubItems.Add(EhtNr) : LVItemAnzeige.SubItems.Add(If(MSumme, HZwSortEndeString, Name)) : LVItemAnzeige.SubItems.Add(Name)
        LVItemAnzeige.SubItems.Add(FunNumDru72(Saldo1)) : LVItemAnzeige.SubItems.Add(FunNumDru72(Saldo2)) : LVItemAnzeige.SubItems.Add(FunNumDru72(Saldo1 + Saldo2))
        ' SubSortBetrAuf leaves the ascending key in HSortBetrAusgabeStr. This fills cells 7 to 9.
        For Each MBetrag As Decimal In {Saldo1, Saldo2, Saldo1 + Saldo2}
            SubSortBetrAuf(MBetrag) : LVItemAnzeige.SubItems.Add(If(MSumme, HZwSortEndeString, HSortBetrAusgabeStr))
        Next
        ' The flat number comes from HEhtNr1 and HEhtNr2 as the last SubEht6GetH left them. The
        ' caller reads the record just before this call. On total rows this key is replaced by
        ' HZwSortEndeString.
        HFunAnz1 = 1000 - HEhtNr1 : HFunAnz2 = 100 - HEhtNr2
        LVItemAnzeige.SubItems.Add(If(MSumme, HZwSortEndeString, FunAnzEhtNr12(HFunAnz1, HFunAnz2)))
        HSortAlphaFeldAbVorgabe = Name : SubSortAlphaFeldAb()
        LVItemAnzeige.SubItems.Add(If(MSumme, HZwSortEndeString, HSortAlphaFeldAbAusgabe))
        For Each MBetrag As Decimal In {Saldo1, Saldo2, Saldo1 + Saldo2}
            ' SubSortBetrAb gives the descending keys for cells 12 to 14.
            SubSortBetrAb(MBetrag) : LVItemAnzeige.SubItems.Add(If(MSumme, HZwSortEndeString, HSortBetrAusgabeStr))
        Next
        LVItemAnzeige.SubItems.Add(SatzNr)
        ' The shaded background sets the total row apart from the flat rows.
        If MSumme Then LVItemAnzeige.BackColor = Color.WhiteSmoke
    End Sub

End Class
