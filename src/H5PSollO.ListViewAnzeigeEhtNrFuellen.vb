Option Strict Off
Option Explicit On
Partial Friend Class H5PSollO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sorts the booking texts on column 0 and turns the arrow in its header.
    ''' </summary>
    Private Sub SubListViewBuTexteSORT()
        ' ListViewBuTexte_ColumnClick sets HMarkierteSpalte to 0 before calling this. A new
        ' CompareByColumnA is passed on every call.
        SubBuTexteSpalte0Sort(ListViewBuTexte, HMarkierteSpalte, New CompareByColumnA)
    End Sub

    ''' <summary>
    ''' Lists, for every house of the start window, a grey header row, the flats let (M) or owned
    ''' (E) on the posting date with their monthly amounts, and an empty row that ends the house's
    ''' page in the print. A total row for all houses closes the list. Column 1 holds the house
    ''' number and the last column the flat's record number, which ButtonSollOStart reads.
    ''' </summary>
    Private Sub SubListViewAnzeigeEhtNrFuellen()
        Dim LVITEM1 As ListViewItem
        ' The six amounts fill columns 4 to 9 in order: Hausgeld, Rücklagen, Kalt-Miete,
        ' Garage/St., the BK/NK column and, at index 5, their sum.
        Dim HBetr(5) As Decimal
        Try
100:        ListViewAnzeigeEhtNr.Clear()
            ' With no sorter, rows stay in the order they are added until a header click sets one
            ' again.
            ListViewAnzeigeEhtNr.ListViewItemSorter = Nothing
            ' The hidden column 0 holds the row's ascending key: the house number in three digits,
            ' then 0 for the header, 1 plus the flat number for a flat, or 2 for the end row.
            ' House 7 gives 0070, 0071… and 0072, so ascending text order keeps each house's rows
            ' together and in this order.
            ListViewAnzeigeEhtNr.Columns.Add(vbNullString, 0)
            ListViewAnzeigeEhtNr.Columns.Add("Haus", HW57, HorizontalAlignment.Right)
            ListViewAnzeigeEhtNr.Columns.Add("Name", HW165 + HW90, HorizontalAlignment.Left)
            ListViewAnzeigeEhtNr.Columns.Add("Woh.", HW57, HorizontalAlignment.Right)
            ListViewAnzeigeEhtNr.Columns.Add("Hausgeld", HW90, HorizontalAlignment.Right)
            ListViewAnzeigeEhtNr.Columns.Add("Rücklagen", HW90, HorizontalAlignment.Right)
            ListViewAnzeigeEhtNr.Columns.Add("Kalt-Miete", HW90, HorizontalAlignment.Right)
            ListViewAnzeigeEhtNr.Columns.Add("Garage/St.", HW90, HorizontalAlignment.Right)
            ListViewAnzeigeEhtNr.Columns.Add(HTextBkOderNk7St, HW90, HorizontalAlignment.Right)
            ListViewAnzeigeEhtNr.Columns.Add("Summe EUR", HW90, HorizontalAlignment.Right)
            ' 10 = alpha code, 11 = descending key of column 1 (see ColumnClick), 12 = record number
            ListViewAnzeigeEhtNr.Columns.Add(vbNullString, 0)
            ListViewAnzeigeEhtNr.Columns.Add(vbNullString, 0)
            ListViewAnzeigeEhtNr.Columns.Add(vbNullString, 0)

            ' The five totals are summed across all houses, so they are reset once here and not
            ' per house.
            HEhtSuENKaO = 0
            HEhtSuERueck1234aO = 0
            HEhtSuMKMieteaO = 0
            HEhtSuMGSMieteaO = 0
            HEhtSuMNKaO = 0
            ' In a dd.MM.yyyy culture the first ten characters hold only the date, so the time of
            ' day is dropped. A period that begins on the posting date then passes the check
            ' below.
            HEingabeDatumDate = CDate(Strings.Left(DTPSollODatum.Value, 10))
            ' In a dd.MM.yyyy culture, characters 4 to 10 give the month and year as MM.yyyy.
            HAbMoLfdMieteMMJJJJ = Mid(DTPSollOAbMo.Value, 4, 7)

110:        For Each LVITEM1 In Haus6Start.ListViewObjNr.Items
                ' Entries whose column 1 is not a house number from 1 to 999 add no rows at all.
                If Not IsNumeric(LVITEM1.SubItems(1).Text) Then Continue For
                H6ObjNr = CShort(LVITEM1.SubItems(1).Text)
                If H6ObjNr < 1 Or H6ObjNr > 999 Then Continue For
                ' The house file is read and closed before the flat file is opened for this house.
                SubObj6Open()
                SubObj6GetH()
                FileClose(DNr6Obj)
                HText2 = Format(H6ObjNr, "000")
                ' Column 11 uses 999 minus the house number, so house 7 gives 9920…9922 and house
                ' 1 gives 9980. The houses come out in reverse order, but each house still lists
                ' header, flats and end row in that order. The total row key 9999 sorts last under
                ' both keys, because 999 minus a house number of at least 1 is never above 998.
                HText3 = Format(999 - H6ObjNr, "000")

                LVItemAnzeigeEhtNr = ListViewAnzeigeEhtNr.Items.Add(HText2 & "0")
                LVItemAnzeigeEhtNr.BackColor = Color.LightGray
                LVItemAnzeigeEhtNr.SubItems.Add(CStr(H6ObjNr))
                LVItemAnzeigeEhtNr.SubItems.Add(Trim(HObjStr) & " " & Trim(HObjOrt))
                For Z1 = 3 To 10
                    LVItemAnzeigeEhtNr.SubItems.Add(vbNullString)
                Next
                LVItemAnzeigeEhtNr.SubItems.Add(HText3 & "0")
                LVItemAnzeigeEhtNr.SubItems.Add(vbNullString)

                SubEht6Open()
                ' Int drops a partial record. A 1,000-byte file with 300-byte records gives 3
                ' records.
                HEhtSatzAnz = CInt(Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen))
                FileClose(DNr6Eht)
120:            For IndEhtAnf = 1 To CShort(HEhtSatzAnz)
                    HEhtSatzNr = IndEhtAnf
                    ' HEhtSatzNr selects the record, and the file is opened and closed again for
                    ' every record.
                    SubEht6Open()
                    SubEht6GetH()
                    FileClose(DNr6Eht)
                    If HEhtSKZ <> "EHT61" Then Continue For
                    ' Only flats whose period (move-in/out or owner from/to) covers the posting
                    ' date.
                    If Not IsDate(HEhtVBeg) Then Continue For
                    If CDate(HEhtVBeg) > HEingabeDatumDate Then Continue For
                    ' A flat with no valid end date counts as open-ended. An end date equal to the
                    ' posting date is still included.
                    If IsDate(HEhtVEnd) Then
                        If CDate(HEhtVEnd) < HEingabeDatumDate Then Continue For
                    End If
                    ' Clearing the array leaves the rent columns at 0 for owners and the owner
                    ' columns at 0 for tenants. A row marked neither E nor M is still listed, with
                    ' all six amounts at 0.
                    Array.Clear(HBetr, 0, 6)
                    If HEhtEM = "E" Then
                        HBetr(0) = HEhtELNK + HEhtELHz
                        HBetr(1) = HEhtELRueck1 + HEhtELRueck2 + HEhtELRueck3 + HEhtELRueck4
                        HEhtSuENKaO = HEhtSuENKaO + HBetr(0)
                        HEhtSuERueck1234aO = HEhtSuERueck1234aO + HBetr(1)
                    ElseIf HEhtEM = "M" Then
                        ' SubEhtLfdMiete runs before the HEhtML amounts are read.
                        SubEhtLfdMiete()
                        HBetr(2) = HEhtMLKMiete
                        HBetr(3) = HEhtMLGSMiete
                        HBetr(4) = HEhtMLNK + HEhtMLHz
                        HEhtSuMKMieteaO = HEhtSuMKMieteaO + HBetr(2)
                        HEhtSuMGSMieteaO = HEhtSuMGSMieteaO + HBetr(3)
                        HEhtSuMNKaO = HEhtSuMNKaO + HBetr(4)
                    End If
                    HBetr(5) = HBetr(0) + HBetr(1) + HBetr(2) + HBetr(3) + HBetr(4)
                    HFunAnz1 = HEhtNr1
                    HFunAnz2 = HEhtNr2
                    ' The flat number is shown in column 3 and is also appended to both keys, so
                    ' flats within a house sort by its text.
                    HText1 = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                    LVItemAnzeigeEhtNr = ListViewAnzeigeEhtNr.Items.Add(HText2 & "1" & HText1)
                    LVItemAnzeigeEhtNr.SubItems.Add(CStr(H6ObjNr))
                    LVItemAnzeigeEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
                    LVItemAnzeigeEhtNr.SubItems.Add(HText1)
                    For Z1 = 0 To 5
                        HNumD = HBetr(Z1)
                        LVItemAnzeigeEhtNr.SubItems.Add(FunNumDru72(HNumD))
                    Next
                    LVItemAnzeigeEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                    LVItemAnzeigeEhtNr.SubItems.Add(HText3 & "1" & HText1)
                    ' The menu handlers read this value from the last column (Columns.Count − 1).
                    ' Header, end and total rows leave it empty, so IsNumeric rejects them with a
                    ' message.
                    LVItemAnzeigeEhtNr.SubItems.Add(HEhtSatzNr.ToString)
                Next

                ' The empty name column ends the house's page in PrintDocument1_PrintPage.
130:            LVItemAnzeigeEhtNr = ListViewAnzeigeEhtNr.Items.Add(HText2 & "2")
                For Z1 = 1 To 10
                    LVItemAnzeigeEhtNr.SubItems.Add(vbNullString)
                Next
                LVItemAnzeigeEhtNr.SubItems.Add(HText3 & "2")
                LVItemAnzeigeEhtNr.SubItems.Add(vbNullString)
            Next

140:        LVItemAnzeigeEhtNr = ListViewAnzeigeEhtNr.Items.Add("9999")
            LVItemAnzeigeEhtNr.BackColor = Color.LightGray
            LVItemAnzeigeEhtNr.SubItems.Add(vbNullString)
            LVItemAnzeigeEhtNr.SubItems.Add("Summe alle Häuser")
            LVItemAnzeigeEhtNr.SubItems.Add(vbNullString)
            LVItemAnzeigeEhtNr.SubItems.Add(FunNumDru72(HEhtSuENKaO))
            LVItemAnzeigeEhtNr.SubItems.Add(FunNumDru72(HEhtSuERueck1234aO))
            LVItemAnzeigeEhtNr.SubItems.Add(FunNumDru72(HEhtSuMKMieteaO))
            LVItemAnzeigeEhtNr.SubItems.Add(FunNumDru72(HEhtSuMGSMieteaO))
            LVItemAnzeigeEhtNr.SubItems.Add(FunNumDru72(HEhtSuMNKaO))
            HNumD = HEhtSuENKaO + HEhtSuERueck1234aO + HEhtSuMKMieteaO + HEhtSuMGSMieteaO + HEhtSuMNKaO
            LVItemAnzeigeEhtNr.SubItems.Add(FunNumDru72(HNumD))
            ' Column 1 stays empty, so the menu handlers refuse the total row as not a flat.
            LVItemAnzeigeEhtNr.SubItems.Add(vbNullString)
            LVItemAnzeigeEhtNr.SubItems.Add("9999")
            LVItemAnzeigeEhtNr.SubItems.Add(vbNullString)
        Catch ex As Exception
            ' Err.Erl reports the label 100, 110, 120, 130 or 140 last passed before the failure.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeEhtNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
