' Fills the ListViewAnzeige list on the H5PBuLoe form with one row per payment record of the ZAL
' file, for every bank. Each record is read in turn through H5PALLG2 into shared H5PKonst fields,
' and records of type ZAL60, ZAL63 and ZAL64 are skipped. Beside each shown value the row holds
' ascending and descending sort-key columns. ZAL61 and ZAL62 records each add ten more columns, so
' both kinds of row end up with the same number of columns. After the loop, the row count is shown
' and the sorter is attached again, with the sort arrow moved to the first column.
Partial Class H5PBuLoe
    Inherits System.Windows.Forms.Form

    Private Sub SubListViewAnzeigeAufbauAlleBanken()
120:    Try
            ' Nothing is built when ListViewObjNr holds no items.
            If ListViewObjNr.Items.Count = 0 Then Exit Sub
            LblBuLoeAnzahl.Text = vbNullString
            ListViewAnzeige.Items.Clear()
            ' The sorter is removed so that adding rows does not re-sort the list each time. It is
            ' assigned again after the loop, which sorts the list once.
            ListViewAnzeige.ListViewItemSorter = Nothing
            For Each LVItemBanken In ListViewBanken.Items
                ' SubItems(0) is the item's own text, so each bank row's main caption is blanked.
                LVItemBanken.SubItems(0).Text = vbNullString
            Next
200:        H5PALLG2.SubZal6Open()
            ' The record count is the file length divided by the record length, truncated by Int.
            ' For example, 12000 bytes with a record length of 200 gives 60 records, and a partial
            ' record at the end is not counted.
            H5PKonst.IndZalEnd = CInt(Int(FileLen(H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & "ZAL") / H5PKonst.HZal6SatzLen))
            FileClose(H5PKonst.DNr6Zal)
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
220:        For H5PKonst.IndZalAnf = 1 To H5PKonst.IndZalEnd
                ' HZalSatzNr is set before the file is opened and read. The same value is written
                ' into each row's last column.
                H5PKonst.HZalSatzNr = H5PKonst.IndZalAnf
                H5PALLG2.SubZal6Open()
                H5PALLG2.SubZal6GetH()
                FileClose(H5PKonst.DNr6Zal)
                ' These three record types get no row, and their number does not appear in the
                ' list.
                If H5PKonst.HZalSKZ = "ZAL60" Then Continue For
                If H5PKonst.HZalSKZ = "ZAL63" Then Continue For
                If H5PKonst.HZalSKZ = "ZAL64" Then Continue For
                ' HGewBkIBAN is read right after the SubBkAkt16Teil4 call that follows, and HBK is
                ' set for that call.
                H5PKonst.HBK = H5PKonst.HZalBk
26:             H5PALLG2.SubBkAkt16Teil4()
                H5PKonst.HSortAlphaFeldAbVorgabe = H5PKonst.HGewBkIBAN
                H5PALLG2.SubSortAlphaFeldAb()
                H5PKonst.HZwIBANSortAb = H5PKonst.HSortAlphaFeldAbAusgabe
                LVItemAnzeige = ListViewAnzeige.Items.Add(H5PKonst.HZalDat)
                ' The day count since HDate1900 gives an ascending key for the date column. The
                ' count up to HDate2100, in the next step, gives the descending key.
                H5PKonst.HNumI = CInt(DateDiff(DateInterval.Day, H5PKonst.HDate1900, CDate(H5PKonst.HZalDat)))
                LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru60(H5PKonst.HNumI))
                H5PKonst.HNumI = CInt(DateDiff(DateInterval.Day, CDate(H5PKonst.HZalDat), H5PKonst.HDate2100))
                LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru60(H5PKonst.HNumI))
                LVItemAnzeige.SubItems.Add(H5PKonst.HZalAbMo)
                ' These are the same two keys as for the date, but counted in months for the
                ' HZalAbMo value.
                H5PKonst.HNumI = CInt(DateDiff(DateInterval.Month, H5PKonst.HDate1900, CDate(H5PKonst.HZalAbMo)))
                LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru60(H5PKonst.HNumI))
                H5PKonst.HNumI = CInt(DateDiff(DateInterval.Month, CDate(H5PKonst.HZalAbMo), H5PKonst.HDate2100))
                LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru60(H5PKonst.HNumI))
                LVItemAnzeige.SubItems.Add(H5PKonst.HGewBkIBAN)
                LVItemAnzeige.SubItems.Add(H5PKonst.HZwIBANSortAb)
                ' The three text parts are trimmed and joined with single spaces for the display
                ' column.
                LVItemAnzeige.SubItems.Add(Trim(H5PKonst.HZalText1) & Space(1) & Trim(H5PKonst.HZalText2) & Space(1) & Trim(H5PKonst.HZalText3))
                LVItemAnzeige.SubItems.Add(H5PKonst.HZalText1)
                H5PKonst.HSortAlphaFeldAbVorgabe = H5PKonst.HZalText1
                H5PALLG2.SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)
                H5PKonst.HFunAnz1 = H5PKonst.HZalVKtoNr
                LVItemAnzeige.SubItems.Add(H5PALLG2.FunAnz2N(H5PKonst.HFunAnz1))
                H5PKonst.HFunAnz1 = H5PKonst.HZalVKtoNr
                LVItemAnzeige.SubItems.Add(H5PALLG2.FunAnz2N(H5PKonst.HFunAnz1))
                ' Subtracting from 100 turns the number into a descending key; for example, 7
                ' becomes 93.
                H5PKonst.HFunAnz1 = 100 - H5PKonst.HZalVKtoNr
                LVItemAnzeige.SubItems.Add(H5PALLG2.FunAnz2N(H5PKonst.HFunAnz1))
281:            If H5PKonst.HZalSKZ = "ZAL61" Then
                    H5PKonst.HNumD = H5PKonst.HZalAus
                    ' For ZAL61 the amount is HZalAus alone.
                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
                    H5PKonst.HSortBetrAuf = H5PKonst.HZalAus
                    H5PALLG2.SubSortBetrAuf(H5PKonst.HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)
                    H5PKonst.HSortBetrAb = H5PKonst.HZalAus
                    H5PALLG2.SubSortBetrAb(H5PKonst.HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)
                    ' ZAL61 rows have no unit number or alpha code, so these columns get blanks or
                    ' HZwSortEndeString. This keeps the columns in line with ZAL62 rows.
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZalSatzNr.ToString())
                End If
300:            If H5PKonst.HZalSKZ = "ZAL62" Then
                    H5PKonst.HFunAnz1 = H5PKonst.HZalEhtNr1
                    H5PKonst.HFunAnz2 = H5PKonst.HZalEhtNr2
                    H5PKonst.HZwZalEhtNr12SortAuf = H5PALLG2.FunAnzEhtNr12(H5PKonst.HFunAnz1, H5PKonst.HFunAnz2)
                    ' The inverted numbers give the descending unit key; for example, 12 and 3
                    ' become 988 and 97.
                    H5PKonst.HFunAnz1 = 1000 - H5PKonst.HZalEhtNr1
                    H5PKonst.HFunAnz2 = 100 - H5PKonst.HZalEhtNr2
                    H5PKonst.HZwZalEhtNr12SortAb = H5PALLG2.FunAnzEhtNr12(H5PKonst.HFunAnz1, H5PKonst.HFunAnz2)
                    ' For ZAL62 the amount shown is the sum of all twelve component fields.
                    H5PKonst.HNumD = H5PKonst.HZalENK + H5PKonst.HZalERueck1 + H5PKonst.HZalERueck2 + H5PKonst.HZalERueck3 + H5PKonst.HZalERueck4 + H5PKonst.HZalEHz + H5PKonst.HZalMKMiete + H5PKonst.HZalMGSMiete + H5PKonst.HZalMNK + H5PKonst.HZalMHz + H5PKonst.HZalAusl + H5PKonst.HZalKaut
                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
                    H5PKonst.HSortBetrAuf = H5PKonst.HNumD
                    H5PALLG2.SubSortBetrAuf(H5PKonst.HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)
                    H5PKonst.HSortBetrAb = H5PKonst.HNumD
                    H5PALLG2.SubSortBetrAb(H5PKonst.HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwZalEhtNr12SortAuf)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwZalEhtNr12SortAuf)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwZalEhtNr12SortAb)
                    ' The code is reset so that a unit with no match in ListViewEhtNr gets an
                    ' empty code rather than the previous record's code.
                    H5PKonst.HZwAlphaCode = vbNullString
                    For H5PKonst.Z5 = 0 To ListViewEhtNr.Items.Count - 1
370:                    LVItemEhtNr = ListViewEhtNr.Items(H5PKonst.Z5)
380:                    If H5PKonst.HZwZalEhtNr12SortAuf = LVItemEhtNr.SubItems(1).Text Then
                            H5PKonst.HZwAlphaCode = LVItemEhtNr.SubItems(2).Text
                            Exit For
                        End If
                    Next
400:                LVItemAnzeige.SubItems.Add(H5PKonst.HZwAlphaCode)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwAlphaCode)
                    H5PKonst.HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HZwAlphaCode)
                    H5PALLG2.SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZalSatzNr.ToString())
                End If
            Next
500:        LblBuLoeAnzahl.Text = " Anzahl der Buchungen = " & CStr(ListViewAnzeige.Items.Count)
            ' The count label is set before this message, so it reads zero when nothing was found.
            If ListViewAnzeige.Items.Count = 0 Then MsgBox("keine Zahlungen gefunden !", MsgBoxStyle.Information, H5PKonst.HProgBez)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            ' Assigning the sorter here sorts all rows at once.
            H5PKonst.HSortSpalte = 1
            ListViewAnzeige.ListViewItemSorter = New H5PBuLoe.CompareByColumnA()
520:        For H5PKonst.Z1 = 0 To ListViewAnzeige.Columns.Count - 1
530:            H5PKonst.HText1 = ListViewAnzeige.Columns(H5PKonst.Z1).Text
540:            If Strings.Right(H5PKonst.HText1, 1) = H5PKonst.HPfeilSortAuf Then
                    ' Every header loses a trailing arrow, so that only column 0 shows it
                    ' afterwards.
                    H5PKonst.HText1 = Strings.Left(H5PKonst.HText1, Len(H5PKonst.HText1) - 1)
                    ListViewAnzeige.Columns(H5PKonst.Z1).Text = H5PKonst.HText1
                End If
            Next
            ListViewAnzeige.Columns(0).Text = ListViewAnzeige.Columns(0).Text & H5PKonst.HPfeilSortAuf
        Catch ex As Exception
            ' Err.Erl gives the number of the last numbered label reached before the error.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbauAlleBanken!" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            ' FileClose with no arguments closes every open file. End then stops the whole program
            ' after the message.
            FileClose()
            End
        End Try
    End Sub
End Class
