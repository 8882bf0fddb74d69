' Builds the unit list for one billing run: it lays out the ListView columns, many of them hidden,
' then reads every unit record of the EHT data file and keeps the records of the current object
' whose tenancy overlaps the billing period. Each kept record becomes one row holding the clipped
' dates, inclusive day counts, person slots and hidden sort keys, while form-level totals collect
' person-days, percentage shares and meter readings. After the loop it checks that the days per
' unit number fill the billing period and reports empty allocations or implausible readings
' through SubAbr4FehlerAusgabe. It then builds TWohZalSatzNr, which maps each listed unit to the
' ZAL record numbers booked to it, and finally sorts the list by column 1. The billing-period
' globals (HAbrVonDatumString, HAbrBisDatumString, HObjAbrTT, TVerArt) are read throughout and
' must already be set.
Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The column layout fixes the SubItems indexes that later steps read back: 2 is the first unit
    ''' number, 3 the second, 8 and 9 the clipped from and to dates, and 10 the days. The column
    ''' definitions and the SubItems.Add calls must therefore stay in the same order.
    ''' </summary>
    Private Sub SubListViewEhtNrFuellen()
        Try
100:        ListViewEhtNr.Columns.Clear()
            ' Column 0 is unlabelled and each row's item text is left empty, so the visible data
            ' starts at column 1, which holds the ascending unit-number sort key.
            ListViewEhtNr.Columns.Add(Nothing, H5PKonst.HW18)
            ListViewEhtNr.Columns.Add("Woh.", H5PKonst.HW75 - H5PKonst.HW9, HorizontalAlignment.Center)
            ' Zero-width columns stay hidden but still hold values that later code reads by index,
            ' such as the raw unit numbers and the record number.
            ListViewEhtNr.Columns.Add("HEhtNr1", 0)
            ListViewEhtNr.Columns.Add("HEhtNr2", 0)
            ListViewEhtNr.Columns.Add("Alpha-Code", H5PKonst.HW90 + H5PKonst.HW9 + H5PKonst.HW6, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Name", H5PKonst.HW250, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Lage", H5PKonst.HW111, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("HEhtSatzNr", 0)
            ListViewEhtNr.Columns.Add("von", 90, HorizontalAlignment.Center)
            ListViewEhtNr.Columns.Add("bis", 90, HorizontalAlignment.Center)
            ListViewEhtNr.Columns.Add("Tage", H5PKonst.HW57, HorizontalAlignment.Right)
            ListViewEhtNr.Columns.Add("EhtPers1aTT", 0)
            ListViewEhtNr.Columns.Add("EhtPers1aAnz", 0)
            ListViewEhtNr.Columns.Add("EhtPers1bTT", 0)
            ListViewEhtNr.Columns.Add("EhtPers1bAnz", 0)
            ListViewEhtNr.Columns.Add("EhtPers1cTT", 0)
            ListViewEhtNr.Columns.Add("EhtPers1cAnz", 0)
            ListViewEhtNr.Columns.Add("EhtPers2aTT", 0)
            ListViewEhtNr.Columns.Add("EhtPers2aAnz", 0)
            ListViewEhtNr.Columns.Add("EhtPers2bTT", 0)
            ListViewEhtNr.Columns.Add("EhtPers2bAnz", 0)
            ListViewEhtNr.Columns.Add("EhtPers2cTT", 0)
            ListViewEhtNr.Columns.Add("EhtPers2cAnz", 0)
            ListViewEhtNr.Columns.Add("EhtPers3aTT", 0)
            ListViewEhtNr.Columns.Add("EhtPers3aAnz", 0)
            ListViewEhtNr.Columns.Add("EhtPers3bTT", 0)
            ListViewEhtNr.Columns.Add("EhtPers3bAnz", 0)
            ListViewEhtNr.Columns.Add("EhtPers3cTT", 0)
            ListViewEhtNr.Columns.Add("EhtPers3cAnz", 0)
            ListViewEhtNr.Columns.Add("Eht Ergebnis NK-Abr.", 0)
            ListViewEhtNr.Columns.Add("Eht Saldo KGS-Miete", 0)
            ListViewEhtNr.Columns.Add("Eht Anteil Ausgaben", 0)
            ListViewEhtNr.Columns.Add("Eht neue Vorauszahlg.", 0)
            ListViewEhtNr.Columns.Add("Eht Ergebnis Rücklage 1 Abr.", 0)
            ListViewEhtNr.Columns.Add("Eht Ergebnis Rücklage 2 Abr.", 0)
            ListViewEhtNr.Columns.Add("Eht Ergebnis Rücklage 3 Abr.", 0)
            ListViewEhtNr.Columns.Add("Eht Ergebnis Rücklage 4 Abr.", 0)
            ' These nine unlabelled, zero-width columns (37 to 45) receive the descending keys and
            ' the day and date keys added at the end of each row, so their count must match those
            ' SubItems.Add calls.
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ' Rows are cleared and the sorter is removed before filling, so adding items triggers
            ' no sorting and rows from an earlier call do not remain.
            ListViewEhtNr.Items.Clear()
            ListViewEhtNr.ListViewItemSorter = Nothing
            ' The loop below only ever adds to these form-level totals, so they are reset here;
            ' the checks after the loop read them again.
            HEhtSuPers1TT = 0
            HEhtSuPers2TT = 0
            HEhtSuPers3TT = 0
            HEhtSuZ1Anf = 0
            HEhtSuZ1End = 0
            HEhtSuZ2Anf = 0
            HEhtSuZ2End = 0
            HEhtSuZ3Anf = 0
            HEhtSuZ3End = 0
            HEhtSuZ4Anf = 0
            HEhtSuZ4End = 0
            HEhtSuZ5Anf = 0
            HEhtSuZ5End = 0
            HEhtSuZ123Anf = 0
            HEhtSuZ123End = 0
            HEhtSuZ234Anf = 0
            HEhtSuZ234End = 0
            HEhtSuZ345Anf = 0
            HEhtSuZ345End = 0
            HEhtSuProz1 = 0
            HEhtSuProz2 = 0

            ' The record count is the file length divided by the fixed record length, truncated,
            ' so a trailing partial record is not counted. With zero records the method returns
            ' with only the empty columns set up.
            H5PALLG2.SubEht6Open()
            HEhtSatzAnz =
                CInt(Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen))
            FileClose(DNr6Eht)
            If HEhtSatzAnz = 0 Then Exit Sub

            Cursor = System.Windows.Forms.Cursors.WaitCursor
            Dim HAnzHEhtPers1aAnz As Short = 0
            Dim HAnzHEhtPers1bAnz As Short = 0
            Dim HAnzHEhtPers1cAnz As Short = 0
            Dim HAnzHEhtPers2aAnz As Short = 0
            Dim HAnzHEhtPers2bAnz As Short = 0
            Dim HAnzHEhtPers2cAnz As Short = 0
            Dim HAnzHEhtPers3aAnz As Short = 0
            Dim HAnzHEhtPers3bAnz As Short = 0
            Dim HAnzHEhtPers3cAnz As Short = 0
            ' BeginUpdate suppresses repainting while the rows are added, and the matching
            ' EndUpdate follows the loop.
            ListViewEhtNr.BeginUpdate()
120:        For IndEhtAnf = 1 To HEhtSatzAnz
                ' The record number is set first, then the file is opened, read and closed again
                ' for each record, so no handle stays open between iterations.
                HEhtSatzNr = IndEhtAnf
                H5PALLG2.SubEht6Open()
                H5PALLG2.SubEht6GetH()
                FileClose(DNr6Eht)
                ' Only records marked EHT61 whose HEhtEM equals the current object's HObjEM are
                ' listed; all other records are skipped.
                If HEhtSKZ <> "EHT61" Then Continue For
                If HObjEM <> HEhtEM Then Continue For
                ' An empty or non-date tenancy start or end is replaced by the billing period's
                ' start or end, so an open-ended tenancy covers the whole period.
                If Not IsDate(HEhtVBeg) Then HWAbrVon = HAbrVonDatumString Else HWAbrVon = HEhtVBeg
                If Not IsDate(HEhtVEnd) Then HWAbrBis = HAbrBisDatumString Else HWAbrBis = HEhtVEnd
                ' The overlap test keeps a tenancy that starts no later than the period end and
                ' ends no earlier than the period start. Example: with a period from 01.01 to
                ' 31.12 and a tenancy from 01.07 with no end, the end becomes 31.12 and the record
                ' is kept.
                If CDate(HWAbrVon) <= CDate(HAbrBisDatumString) And CDate(HWAbrBis) >= CDate(HAbrVonDatumString) Then
                    HFunAnz1 = HEhtNr1
                    HFunAnz2 = HEhtNr2
                    ' FunAnzEhtNr12 builds the column 1 sort key from both unit numbers.
                    HZwStaEhtNr12SortAuf = H5PALLG2.FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                    ' Subtracting from 1000 and 100 reverses the order, so a larger unit number
                    ' gives a smaller key for descending sorts. For example, unit 5/2 is passed as
                    ' 995 and 98. This holds only while the first number stays below 1000 and the
                    ' second below 100.
                    HFunAnz1 = 1000 - HEhtNr1
                    HFunAnz2 = 100 - HEhtNr2
                    HZwStaEhtNr12SortAb = H5PALLG2.FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                    ' Each following SubItems.Add fills the next column in order, starting at
                    ' column 1.
                    LVItemEhtNr = ListViewEhtNr.Items.Add(CStr(Nothing))
                    LVItemEhtNr.SubItems.Add(HZwStaEhtNr12SortAuf)
                    LVItemEhtNr.SubItems.Add(HEhtNr1.ToString)
                    LVItemEhtNr.SubItems.Add(HEhtNr2.ToString)
                    LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                    LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
                    LVItemEhtNr.SubItems.Add(Trim(HEhtLage))
                    LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString)
                    ' The dates are clipped to the billing period only after the overlap test, so
                    ' the shown from and to dates and the day count stay inside the period.
                    If CDate(HWAbrVon) < CDate(HAbrVonDatumString) Then HWAbrVon = HAbrVonDatumString
                    LVItemEhtNr.SubItems.Add(HWAbrVon)
                    If CDate(HWAbrBis) > CDate(HAbrBisDatumString) Then HWAbrBis = HAbrBisDatumString
                    LVItemEhtNr.SubItems.Add(HWAbrBis)
                    ' Days are counted inclusively as one plus the day difference. In the example
                    ' above, 01.07 to 31.12 differs by 183 days, which gives 184.
                    HNumI = 1 + DateDiff(DateInterval.Day, CDate(HWAbrVon), CDate(HWAbrBis), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                    LVItemEhtNr.SubItems.Add(H5PALLG2.FunNumDru60(HNumI))
                    ' Each of the nine person slots (groups 1 to 3, variants a to c) repeats the
                    ' same steps: missing dates default to the period bounds, the overlap is
                    ' tested, the dates are clipped, the inclusive days are counted, and days
                    ' times persons are added to the group total.
                    If Not IsDate(HEhtPers1aBeg) Then HWAbrVon = HAbrVonDatumString Else HWAbrVon = HEhtPers1aBeg
                    If Not IsDate(HEhtPers1aEnd) Then HWAbrBis = HAbrBisDatumString Else HWAbrBis = HEhtPers1aEnd
                    ' A slot is used only when its person count is positive and its dates overlap
                    ' the period. VB's And does not short-circuit, so every date conversion runs
                    ' even when the count is zero.
                    If HEhtPers1aAnz > 0 And CDate(HWAbrVon) <= CDate(HAbrBisDatumString) And CDate(HWAbrBis) >= CDate(HAbrVonDatumString) Then
                        If CDate(HWAbrVon) < CDate(HAbrVonDatumString) Then HWAbrVon = HAbrVonDatumString
                        If CDate(HWAbrBis) > CDate(HAbrBisDatumString) Then HWAbrBis = HAbrBisDatumString
                        HAnzHEhtPers1aAnz = 1 + DateDiff(DateInterval.Day, CDate(HWAbrVon), CDate(HWAbrBis), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                        LVItemEhtNr.SubItems.Add(HAnzHEhtPers1aAnz.ToString)
                        ' The group total is counted in person-days: a slot with 184 days and 2
                        ' persons adds 368 to HEhtSuPers1TT.
                        HEhtSuPers1TT += (HAnzHEhtPers1aAnz * HEhtPers1aAnz)
                        LVItemEhtNr.SubItems.Add(HEhtPers1aAnz.ToString)
                    Else
                        ' An unused slot still adds two empty subitems, which keeps the position
                        ' of every later column fixed.
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                    End If
                    If Not IsDate(HEhtPers1bBeg) Then HWAbrVon = HAbrVonDatumString Else HWAbrVon = HEhtPers1bBeg
                    If Not IsDate(HEhtPers1bEnd) Then HWAbrBis = HAbrBisDatumString Else HWAbrBis = HEhtPers1bEnd
                    If HEhtPers1bAnz > 0 And CDate(HWAbrVon) <= CDate(HAbrBisDatumString) And CDate(HWAbrBis) >= CDate(HAbrVonDatumString) Then
                        If CDate(HWAbrVon) < CDate(HAbrVonDatumString) Then HWAbrVon = HAbrVonDatumString
                        If CDate(HWAbrBis) > CDate(HAbrBisDatumString) Then HWAbrBis = HAbrBisDatumString
                        HAnzHEhtPers1bAnz = 1 + DateDiff(DateInterval.Day, CDate(HWAbrVon), CDate(HWAbrBis), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                        LVItemEhtNr.SubItems.Add(HAnzHEhtPers1bAnz.ToString)
                        HEhtSuPers1TT += (HAnzHEhtPers1bAnz * HEhtPers1bAnz)
                        LVItemEhtNr.SubItems.Add(HEhtPers1bAnz.ToString)
                    Else
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                    End If
                    If Not IsDate(HEhtPers1cBeg) Then HWAbrVon = HAbrVonDatumString Else HWAbrVon = HEhtPers1cBeg
                    If Not IsDate(HEhtPers1cEnd) Then HWAbrBis = HAbrBisDatumString Else HWAbrBis = HEhtPers1cEnd
                    If HEhtPers1cAnz > 0 And CDate(HWAbrVon) <= CDate(HAbrBisDatumString) And CDate(HWAbrBis) >= CDate(HAbrVonDatumString) Then
                        If CDate(HWAbrVon) < CDate(HAbrVonDatumString) Then HWAbrVon = HAbrVonDatumString
                        If CDate(HWAbrBis) > CDate(HAbrBisDatumString) Then HWAbrBis = HAbrBisDatumString
                        HAnzHEhtPers1cAnz = 1 + DateDiff(DateInterval.Day, CDate(HWAbrVon), CDate(HWAbrBis), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                        LVItemEhtNr.SubItems.Add(HAnzHEhtPers1cAnz.ToString)
                        HEhtSuPers1TT += (HAnzHEhtPers1cAnz * HEhtPers1cAnz)
                        LVItemEhtNr.SubItems.Add(HEhtPers1cAnz.ToString)
                    Else
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                    End If
                    ' Group 2 slots add their person-days to HEhtSuPers2TT.
                    If Not IsDate(HEhtPers2aBeg) Then HWAbrVon = HAbrVonDatumString Else HWAbrVon = HEhtPers2aBeg
                    If Not IsDate(HEhtPers2aEnd) Then HWAbrBis = HAbrBisDatumString Else HWAbrBis = HEhtPers2aEnd
                    If HEhtPers2aAnz > 0 And CDate(HWAbrVon) <= CDate(HAbrBisDatumString) And CDate(HWAbrBis) >= CDate(HAbrVonDatumString) Then
                        If CDate(HWAbrVon) < CDate(HAbrVonDatumString) Then HWAbrVon = HAbrVonDatumString
                        If CDate(HWAbrBis) > CDate(HAbrBisDatumString) Then HWAbrBis = HAbrBisDatumString
                        HAnzHEhtPers2aAnz = 1 + DateDiff(DateInterval.Day, CDate(HWAbrVon), CDate(HWAbrBis), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                        LVItemEhtNr.SubItems.Add(HAnzHEhtPers2aAnz.ToString)
                        HEhtSuPers2TT += (HAnzHEhtPers2aAnz * HEhtPers2aAnz)
                        LVItemEhtNr.SubItems.Add(HEhtPers2aAnz.ToString)
                    Else
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                    End If
                    If Not IsDate(HEhtPers2bBeg) Then HWAbrVon = HAbrVonDatumString Else HWAbrVon = HEhtPers2bBeg
                    If Not IsDate(HEhtPers2bEnd) Then HWAbrBis = HAbrBisDatumString Else HWAbrBis = HEhtPers2bEnd
                    If HEhtPers2bAnz > 0 And CDate(HWAbrVon) <= CDate(HAbrBisDatumString) And CDate(HWAbrBis) >= CDate(HAbrVonDatumString) Then
                        If CDate(HWAbrVon) < CDate(HAbrVonDatumString) Then HWAbrVon = HAbrVonDatumString
                        If CDate(HWAbrBis) > CDate(HAbrBisDatumString) Then HWAbrBis = HAbrBisDatumString
                        HAnzHEhtPers2bAnz = 1 + DateDiff(DateInterval.Day, CDate(HWAbrVon), CDate(HWAbrBis), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                        LVItemEhtNr.SubItems.Add(HAnzHEhtPers2bAnz.ToString)
                        HEhtSuPers2TT += (HAnzHEhtPers2bAnz * HEhtPers2bAnz)
                        LVItemEhtNr.SubItems.Add(HEhtPers2bAnz.ToString)
                    Else
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                    End If
                    If Not IsDate(HEhtPers2cBeg) Then HWAbrVon = HAbrVonDatumString Else HWAbrVon = HEhtPers2cBeg
                    If Not IsDate(HEhtPers2cEnd) Then HWAbrBis = HAbrBisDatumString Else HWAbrBis = HEhtPers2cEnd
                    If HEhtPers2cAnz > 0 And CDate(HWAbrVon) <= CDate(HAbrBisDatumString) And CDate(HWAbrBis) >= CDate(HAbrVonDatumString) Then
                        If CDate(HWAbrVon) < CDate(HAbrVonDatumString) Then HWAbrVon = HAbrVonDatumString
                        If CDate(HWAbrBis) > CDate(HAbrBisDatumString) Then HWAbrBis = HAbrBisDatumString
                        HAnzHEhtPers2cAnz = 1 + DateDiff(DateInterval.Day, CDate(HWAbrVon), CDate(HWAbrBis), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                        LVItemEhtNr.SubItems.Add(HAnzHEhtPers2cAnz.ToString)
                        HEhtSuPers2TT += (HAnzHEhtPers2cAnz * HEhtPers2cAnz)
                        LVItemEhtNr.SubItems.Add(HEhtPers2cAnz.ToString)
                    Else
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                    End If
                    ' Group 3 slots add their person-days to HEhtSuPers3TT.
                    If Not IsDate(HEhtPers3aBeg) Then HWAbrVon = HAbrVonDatumString Else HWAbrVon = HEhtPers3aBeg
                    If Not IsDate(HEhtPers3aEnd) Then HWAbrBis = HAbrBisDatumString Else HWAbrBis = HEhtPers3aEnd
                    If HEhtPers3aAnz > 0 And CDate(HWAbrVon) <= CDate(HAbrBisDatumString) And CDate(HWAbrBis) >= CDate(HAbrVonDatumString) Then
                        If CDate(HWAbrVon) < CDate(HAbrVonDatumString) Then HWAbrVon = HAbrVonDatumString
                        If CDate(HWAbrBis) > CDate(HAbrBisDatumString) Then HWAbrBis = HAbrBisDatumString
                        HAnzHEhtPers3aAnz = 1 + DateDiff(DateInterval.Day, CDate(HWAbrVon), CDate(HWAbrBis), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                        LVItemEhtNr.SubItems.Add(HAnzHEhtPers3aAnz.ToString)
                        HEhtSuPers3TT += (HAnzHEhtPers3aAnz * HEhtPers3aAnz)
                        LVItemEhtNr.SubItems.Add(HEhtPers3aAnz.ToString)
                    Else
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                    End If
                    If Not IsDate(HEhtPers3bBeg) Then HWAbrVon = HAbrVonDatumString Else HWAbrVon = HEhtPers3bBeg
                    If Not IsDate(HEhtPers3bEnd) Then HWAbrBis = HAbrBisDatumString Else HWAbrBis = HEhtPers3bEnd
                    If HEhtPers3bAnz > 0 And CDate(HWAbrVon) <= CDate(HAbrBisDatumString) And CDate(HWAbrBis) >= CDate(HAbrVonDatumString) Then
                        If CDate(HWAbrVon) < CDate(HAbrVonDatumString) Then HWAbrVon = HAbrVonDatumString
                        If CDate(HWAbrBis) > CDate(HAbrBisDatumString) Then HWAbrBis = HAbrBisDatumString
                        HAnzHEhtPers3bAnz = 1 + DateDiff(DateInterval.Day, CDate(HWAbrVon), CDate(HWAbrBis), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                        LVItemEhtNr.SubItems.Add(HAnzHEhtPers3bAnz.ToString)
                        HEhtSuPers3TT += (HAnzHEhtPers3bAnz * HEhtPers3bAnz)
                        LVItemEhtNr.SubItems.Add(HEhtPers3bAnz.ToString)
                    Else
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                    End If
                    If Not IsDate(HEhtPers3cBeg) Then HWAbrVon = HAbrVonDatumString Else HWAbrVon = HEhtPers3cBeg
                    If Not IsDate(HEhtPers3cEnd) Then HWAbrBis = HAbrBisDatumString Else HWAbrBis = HEhtPers3cEnd
                    If HEhtPers3cAnz > 0 And CDate(HWAbrVon) <= CDate(HAbrBisDatumString) And CDate(HWAbrBis) >= CDate(HAbrVonDatumString) Then
                        If CDate(HWAbrVon) < CDate(HAbrVonDatumString) Then HWAbrVon = HAbrVonDatumString
                        If CDate(HWAbrBis) > CDate(HAbrBisDatumString) Then HWAbrBis = HAbrBisDatumString
                        HAnzHEhtPers3cAnz = 1 + DateDiff(DateInterval.Day, CDate(HWAbrVon), CDate(HWAbrBis), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                        LVItemEhtNr.SubItems.Add(HAnzHEhtPers3cAnz.ToString)
                        HEhtSuPers3TT += (HAnzHEhtPers3cAnz * HEhtPers3cAnz)
                        LVItemEhtNr.SubItems.Add(HEhtPers3cAnz.ToString)
                    Else
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                    End If
                    ' Eight empty subitems fill the result columns 29 to 36, which stay blank in
                    ' this method.
                    For Z2 = 29 To 36
                        LVItemEhtNr.SubItems.Add(CStr(Nothing))
                    Next Z2
                    ' From here on, the hidden columns 37 to 45 receive the descending unit key,
                    ' three descending text keys, a descending day key and ascending and
                    ' descending keys for both dates.
                    LVItemEhtNr.SubItems.Add(HZwStaEhtNr12SortAb)
                    ' SubSortAlphaFeldAb works through shared fields: the text goes into
                    ' HSortAlphaFeldAbVorgabe and the result is read from HSortAlphaFeldAbAusgabe,
                    ' so the input must be set before each call.
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    H5PALLG2.SubSortAlphaFeldAb()
                    LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    HSortAlphaFeldAbVorgabe = Trim(HEhtName1) & Space(1) & Trim(HEhtName2)
                    H5PALLG2.SubSortAlphaFeldAb()
                    LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                    H5PALLG2.SubSortAlphaFeldAb()
                    LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
150:                HWAbrVon = LVItemEhtNr.SubItems(8).Text
160:                HWAbrBis = LVItemEhtNr.SubItems(9).Text
                    ' The clipped dates are read back from columns 8 and 9 because the person-slot
                    ' steps above overwrote HWAbrVon and HWAbrBis.
                    Z1 = 1 + DateDiff(DateInterval.Day, CDate(HWAbrVon), CDate(HWAbrBis), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                    ' 1000 minus the days gives a descending day key: 184 days becomes 816.
                    HNumI = 1000 - Z1
                    LVItemEhtNr.SubItems.Add(H5PALLG2.FunNumDru60(HNumI))
                    ' For the ascending date key, the days from HDate1900 to the date are counted,
                    ' so later dates give larger numbers.
                    HNumI = CInt(DateDiff(DateInterval.Day, HDate1900, CDate(HWAbrVon), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
170:                HZwZalDatSortAuf = H5PALLG2.FunNumDru60(HNumI)
                    LVItemEhtNr.SubItems.Add(HZwZalDatSortAuf)
                    ' For the descending date key, the days from the date to HDate2100 are
                    ' counted, so later dates give smaller numbers. The same pair of keys is built
                    ' for the to date below.
                    HNumI = DateDiff(DateInterval.Day, CDate(HWAbrVon), HDate2100, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                    HZwZalDatSortAb = H5PALLG2.FunNumDru60(HNumI)
                    LVItemEhtNr.SubItems.Add(HZwZalDatSortAb)

                    HNumI = CInt(DateDiff(DateInterval.Day, HDate1900, CDate(HWAbrBis), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
180:                HZwZalDatSortAuf = H5PALLG2.FunNumDru60(HNumI)
                    LVItemEhtNr.SubItems.Add(HZwZalDatSortAuf)
                    HNumI = DateDiff(DateInterval.Day, CDate(HWAbrBis), HDate2100, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                    HZwZalDatSortAb = H5PALLG2.FunNumDru60(HNumI)
                    LVItemEhtNr.SubItems.Add(HZwZalDatSortAb)

                    ' A unit whose end reading is below its start reading is reported when flag 22
                    ' is set or flag 61 is set, since flag 61 later checks the combined sum of
                    ' meters 1 to 3. Meters 2 to 5 follow the same pattern with the flags of the
                    ' combined sums that include them.
                    If TVerArt(22) = 1 Or TVerArt(61) = 1 Then
                        If HEhtZ1End < HEhtZ1Anf Then
                            HFehlText = "Endstand " & HObjKBezZ1 & " für Wohnung " & CInt(HEhtNr1) & "/" & CInt(HEhtNr2) & Space(2) & HEhtAlphaCode & " berichtigen !"
                            SubAbr4FehlerAusgabe()
                        End If
                    End If
                    ' The readings are added to the totals whether or not a flag is set and
                    ' whether or not the check failed.
                    HEhtSuZ1Anf += HEhtZ1Anf
                    HEhtSuZ1End += HEhtZ1End

                    If TVerArt(23) = 1 Or TVerArt(61) = 1 Or TVerArt(62) = 1 Then
                        If HEhtZ2End < HEhtZ2Anf Then
                            HFehlText = "Endstand " & HObjKBezZ2 & " für Wohnung " & CInt(HEhtNr1) & "/" & CInt(HEhtNr2) & Space(2) & HEhtAlphaCode & " berichtigen !"
                            SubAbr4FehlerAusgabe()
                        End If
                    End If
                    HEhtSuZ2Anf += HEhtZ2Anf
                    HEhtSuZ2End += HEhtZ2End

                    If TVerArt(24) = 1 Or TVerArt(61) = 1 Or TVerArt(62) = 1 Or TVerArt(63) = 1 Then
                        If HEhtZ3End < HEhtZ3Anf Then
                            HFehlText = "Endstand " & HObjKBezZ3 & " für die Wohnung " & CInt(HEhtNr1) & "/" & CInt(HEhtNr2) & Space(2) & HEhtAlphaCode & " berichtigen !"
                            SubAbr4FehlerAusgabe()
                        End If
                    End If
                    HEhtSuZ3Anf += HEhtZ3Anf
                    HEhtSuZ3End += HEhtZ3End

                    If TVerArt(25) = 1 Or TVerArt(62) = 1 Or TVerArt(63) = 1 Then
                        If HEhtZ4End < HEhtZ4Anf Then
                            HFehlText = "Endstand " & HObjKBezZ4 & " für die Wohnung " & CInt(HEhtNr1) & "/" & CInt(HEhtNr2) & Space(2) & HEhtAlphaCode & " berichtigen !"
                            SubAbr4FehlerAusgabe()
                        End If
                    End If
                    HEhtSuZ4Anf += HEhtZ4Anf
                    HEhtSuZ4End += HEhtZ4End

                    If TVerArt(26) = 1 Or TVerArt(63) = 1 Then
                        If HEhtZ5End < HEhtZ5Anf Then
                            HFehlText = "Endstand " & HObjKBezZ5 & " für die Wohnung " & CInt(HEhtNr1) & "/" & CInt(HEhtNr2) & Space(2) & HEhtAlphaCode & " berichtigen !"
                            SubAbr4FehlerAusgabe()
                        End If
                    End If
                    HEhtSuZ5Anf += HEhtZ5Anf
                    HEhtSuZ5End += HEhtZ5End

                    ' The percentage shares are summed only so that the checks after the loop can
                    ' tell whether any listed unit has a nonzero value.
                    HEhtSuProz1 += HEhtProz1
                    HEhtSuProz2 += HEhtProz2
                End If
            Next IndEhtAnf
            ListViewEhtNr.EndUpdate()
            Cursor = System.Windows.Forms.Cursors.Default
            ' For each possible first unit number from 1 to 999, the days of all rows with that
            ' number are summed. A nonzero total that differs from the period length HObjAbrTT
            ' raises a warning. Example: two rows for unit 5 with 181 and 184 days give 365, which
            ' passes only for a 365-day period.
            For Z1 = 1 To 999
                Dim TotalAbrTT As Long = 0
450:            For Z2 = 0 To ListViewEhtNr.Items.Count - 1
452:                LVItemEhtNr = ListViewEhtNr.Items(Z2)
                    ' The column 2 text is parsed as Short and the column 10 text as Long; both
                    ' were written above from numeric values.
                    If Z1 = CType(LVItemEhtNr.SubItems(2).Text, Short) Then
454:                    TotalAbrTT += CType(LVItemEhtNr.SubItems(10).Text, Long)
                    End If
                Next Z2
                ' Numbers without rows give a total of 0 and raise no warning.
                If TotalAbrTT <> 0 And TotalAbrTT <> HObjAbrTT Then
                    MsgBox("Warnung ! Abrechnungen prüfen !" & ControlChars.CrLf _
                        & "Für alle Wohnungen der Nr. " & CStr(Z1) & " werden " & CStr(TotalAbrTT) & " Tage abgerechnet," & ControlChars.CrLf _
                        & "aber der Abrechnungszeitraum umfasst " & CStr(HObjAbrTT) & " Tage !", MsgBoxStyle.Exclamation, HProgBez)
                End If
            Next Z1

            ' Each flagged allocation whose total is still zero is reported. Flags 8 and 9 check
            ' the percentage sums and flags 5 to 7 check the person-day sums of groups 1 to 3,
            ' with HText1 appended to the flag's TVerText entry.
            HText1 = " in einem Haus6-Konto, jedoch fehlen Angaben in den Stammdaten / Wohnungen !"
            If TVerArt(8) = 1 Then
                If HEhtSuProz1 = 0 Then
                    HFehlText = Trim(TVerText(8)) & HText1
                    SubAbr4FehlerAusgabe()
                End If
            End If
            If TVerArt(9) = 1 Then
                If HEhtSuProz2 = 0 Then
                    HFehlText = Trim(TVerText(9)) & HText1
                    SubAbr4FehlerAusgabe()
                End If
            End If
            If TVerArt(5) = 1 Then
                If HEhtSuPers1TT = 0 Then
                    HFehlText = Trim(TVerText(5)) & HText1
                    SubAbr4FehlerAusgabe()
                End If
            End If
            If TVerArt(6) = 1 Then
                If HEhtSuPers2TT = 0 Then
                    HFehlText = Trim(TVerText(6)) & HText1
                    SubAbr4FehlerAusgabe()
                End If
            End If
            If TVerArt(7) = 1 Then
                If HEhtSuPers3TT = 0 Then
                    HFehlText = Trim(TVerText(7)) & HText1
                    SubAbr4FehlerAusgabe()
                End If
            End If
            ' HText1 is reused with a new text. For each flagged meter the total end reading must
            ' exceed the total start reading, so equal sums are reported as well.
            HText1 = " die Anfangs- und Endstände in allen Wohnungen vergleichen !"
            If TVerArt(22) = 1 Then
                If HEhtSuZ1End <= HEhtSuZ1Anf Then
                    HFehlText = "Bei " & HObjKBezZ1 & HText1
                    SubAbr4FehlerAusgabe()
                End If
            End If
            If TVerArt(23) = 1 Then
                If HEhtSuZ2End <= HEhtSuZ2Anf Then
                    HFehlText = "Bei " & HObjKBezZ2 & HText1
                    SubAbr4FehlerAusgabe()
                End If
            End If
            If TVerArt(24) = 1 Then
                If HEhtSuZ3End <= HEhtSuZ3Anf Then
                    HFehlText = "Bei " & HObjKBezZ3 & HText1
                    SubAbr4FehlerAusgabe()
                End If
            End If
            If TVerArt(25) = 1 Then
                If HEhtSuZ4End <= HEhtSuZ4Anf Then
                    HFehlText = "Bei " & HObjKBezZ4 & HText1
                    SubAbr4FehlerAusgabe()
                End If
            End If
            If TVerArt(26) = 1 Then
                If HEhtSuZ5End <= HEhtSuZ5Anf Then
                    HFehlText = "Bei " & HObjKBezZ5 & HText1
                    SubAbr4FehlerAusgabe()
                End If
            End If
            ' The combined sums of three consecutive meters are always computed but checked only
            ' when flags 61 to 63 are set.
            HEhtSuZ123Anf = HEhtSuZ1Anf + HEhtSuZ2Anf + HEhtSuZ3Anf
            HEhtSuZ123End = HEhtSuZ1End + HEhtSuZ2End + HEhtSuZ3End
            HEhtSuZ234Anf = HEhtSuZ2Anf + HEhtSuZ3Anf + HEhtSuZ4Anf
            HEhtSuZ234End = HEhtSuZ2End + HEhtSuZ3End + HEhtSuZ4End
            HEhtSuZ345Anf = HEhtSuZ3Anf + HEhtSuZ4Anf + HEhtSuZ5Anf
            HEhtSuZ345End = HEhtSuZ3End + HEhtSuZ4End + HEhtSuZ5End
            If TVerArt(61) = 1 Then
                If HEhtSuZ123End <= HEhtSuZ123Anf Then
                    HFehlText = "Bei " & HObjKBezZ123 & HText1
                    SubAbr4FehlerAusgabe()
                End If
            End If
            If TVerArt(62) = 1 Then
                If HEhtSuZ234End <= HEhtSuZ234Anf Then
                    HFehlText = "Bei " & HObjKBezZ234 & HText1
                    SubAbr4FehlerAusgabe()
                End If
            End If
            If TVerArt(63) = 1 Then
                If HEhtSuZ345End <= HEhtSuZ345Anf Then
                    HFehlText = "Bei " & HObjKBezZ345 & HText1
                    SubAbr4FehlerAusgabe()
                End If
            End If
            ' ReDim without Preserve discards earlier contents and zeroes the array, and the
            ' free-slot tests below depend on those zeros.
            ReDim TWohZalSatzNr(500, 1002)  ' pro Wohnung max. 1000 Rechnungen 
            ' Each row claims the first free row of TWohZalSatzNr and stores its two unit numbers
            ' in slots 1001 and 1002; row 0 and slot 0 stay unused. Rows are taken in insertion
            ' order because no sorter is set yet, and a unit beyond the 500th row finds no free
            ' row and is left out.
            For Z1 = 0 To ListViewEhtNr.Items.Count - 1
470:            LVItemEhtNr = ListViewEhtNr.Items(Z1)
480:            HText1 = LVItemEhtNr.SubItems(2).Text
                ' A non-numeric unit number ends the method, which skips the payment mapping and
                ' the final sort.
                If Not IsNumeric(HText1) Then
                    MsgBox("interner Fehler in Routine SubListViewEhtNrFuellen für HEhtNr1 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ZEhtNr1 = CType(HText1, Short)
490:            HText1 = LVItemEhtNr.SubItems(3).Text
                If Not IsNumeric(HText1) Then
                    MsgBox("interner Fehler in Routine SubListViewEhtNrFuellen für HEhtNr2!", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ZEhtNr2 = CType(HText1, Short)
                ' Two rows with the same unit numbers take two table rows, but the payment loop
                ' below stops at the first match, so only the first of them receives records.
                For Z2 = 1 To 500
                    If TWohZalSatzNr(Z2, 1001) = 0 Then
                        TWohZalSatzNr(Z2, 1001) = ZEhtNr1
                        TWohZalSatzNr(Z2, 1002) = ZEhtNr2
                        Exit For
                    End If
                Next Z2
            Next Z1
500:        Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' The ZAL file is scanned with the same open, read and close pattern per record. Its
            ' record count is the file length divided by HZal6SatzLen.
            H5PALLG2.SubZal6Open()
            IndZalEnd = CInt(Int(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen))
            FileClose(DNr6Zal)
            For IndZalAnf = 1 To IndZalEnd
                HZalSatzNr = IndZalAnf
                H5PALLG2.SubZal6Open()
                H5PALLG2.SubZal6GetH()
                FileClose(DNr6Zal)

                ' ZAL61 records outside the billing months are skipped. The others go to
                ' TAusR1234ZalSatzNr unless their account's processing type in TVKtoVer is 40, 48
                ' or 49, whose empty Case branches do nothing.
                If HZalSKZ = "ZAL61" Then
                    HZalAbMoDate = CDate(HZalAbMo)
520:                If HZalAbMoDate < HAbrVonAbMoDate Then Continue For
                    If HZalAbMoDate > HAbrBisAbMoDate Then Continue For
                    HVKtoVer = TVKtoVer(HZalVKtoNr)
                    Select Case HVKtoVer
                        Case 40
                        Case 48
                        Case 49
                        Case Else
                            ' The record number goes into the first zero slot of
                            ' TAusR1234ZalSatzNr, and setting Z2 to 1000 makes that the last pass
                            ' of the loop. When all 1000 slots are taken, the record is not
                            ' stored.
                            For Z2 = 1 To 1000
                                If TAusR1234ZalSatzNr(Z2) = 0 Then
                                    TAusR1234ZalSatzNr(Z2) = HZalSatzNr
                                    Z2 = 1000
                                End If
                            Next Z2
                    End Select
                End If
                ' ZAL62 and ZAL63 records in the billing months are attached to their unit. ZAL62
                ' records are checked against the account tables first; ZAL63 records skip those
                ' checks.
                If HZalSKZ = "ZAL62" Or HZalSKZ = "ZAL63" Then
                    HZalAbMoDate = CDate(HZalAbMo)
560:                If HZalAbMoDate < HAbrVonAbMoDate Then Continue For
                    If HZalAbMoDate > HAbrBisAbMoDate Then Continue For
                    If HZalSKZ = "ZAL62" Then
                        ' A ZAL62 account missing from TVKto51, or one whose processing type lies
                        ' outside 1 to KVerMax, stops the method after the cursor is restored. The
                        ' list then stays unsorted and the mapping incomplete.
                        If Not TVKto51(HZalVKtoNr) Then
                            MsgBox("Konto Nr. " & CInt(HZalVKtoNr) & " fehlt !" & ControlChars.CrLf _
                                   & "siehe Stammdaten/HAUS6-Konten bearbeiten!" & ControlChars.CrLf _
                                   & "keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                            Cursor = System.Windows.Forms.Cursors.Default
                            Exit Sub
                        End If
                        HVKtoVer = TVKtoVer(HZalVKtoNr)
                        If HVKtoVer < 1 Or HVKtoVer > KVerMax Then
                            MsgBox("Falsche Verarbeitungsart im HAUS6-Konto Nr. " & CInt(HZalVKtoNr) & ControlChars.CrLf _
                                   & "siehe Stammdaten/HAUS6-Konten bearbeiten!" & ControlChars.CrLf _
                                   & "keine weitere Verarbeitung möglich !", MsgBoxStyle.Exclamation, HProgBez)
                            Cursor = System.Windows.Forms.Cursors.Default
                            Exit Sub
                        End If
                        ' Only processing types 30, 31 and 32 pass. Any other type skips the
                        ' record, because Continue For applies to the enclosing record loop.
                        Select Case HVKtoVer
                            Case 32
                            Case 31
                            Case 30
                            Case Else
                                Continue For
                        End Select
                    End If
                    ' The record number is stored in the first free slot of the row whose stored
                    ' unit numbers match HZalEhtNr1 and HZalEhtNr2. A record whose unit is not
                    ' listed, or whose row already holds 1000 records, is not stored.
                    For Z1 = 1 To 500
                        If TWohZalSatzNr(Z1, 1001) = HZalEhtNr1 And TWohZalSatzNr(Z1, 1002) = HZalEhtNr2 Then
                            For Z2 = 1 To 1000
                                If TWohZalSatzNr(Z1, Z2) = 0 Then
                                    TWohZalSatzNr(Z1, Z2) = HZalSatzNr
                                    Exit For
                                End If
                            Next Z2
                            Exit For
                        End If
                    Next Z1
                End If
            Next IndZalAnf
            Cursor = System.Windows.Forms.Cursors.Default

600:        HSortSpalte = 1
            ' Setting ListViewItemSorter makes the ListView sort at once with the new comparer,
            ' after HSortSpalte has been set to 1. The columns are rebuilt at the start of each
            ' call, so the HPfeilSortAuf marker appended to the column 1 header is not added
            ' twice.
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
            ListViewEhtNr.Columns.Item(1).Text = ListViewEhtNr.Columns.Item(1).Text & HPfeilSortAuf
            Cursor = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            ' Err.Erl returns the most recent numeric label passed before the error, so the
            ' message shows which labelled block failed.
            HSubFehlerText1 = "Fehler in der Routine " & CStr(Me.Name) & ".SubListViewEhtNrFuellen !" & ControlChars.CrLf _
                            & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            ' FileClose without arguments closes every file opened with FileOpen, and End then
            ' terminates the whole application, so no exception reaches the caller.
            FileClose()
            End
        End Try
    End Sub
End Class
