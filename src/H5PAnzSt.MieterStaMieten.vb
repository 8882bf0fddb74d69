' Lists the rent periods of the still-active units of a house selected in ListViewObjNr, showing
' them in ListViewAnzeige with hidden sort-key columns beside the visible ones. The house record
' is read first and must be a rental house (HObjEM = "M"). Then every record of the unit file is
' read in turn by number, and only records with HEhtSKZ "EHT61" and no date in HEhtVEnd go on.
' Each of up to five rent slots whose start is a date becomes one row, and every accepted unit
' ends with a blank separator row. All data passes through shared H-fields that the Sub...Open/Get
' routines fill and this code reads right after, so each read must come before its fields are
' used. When the list is full it gets the CompareByColumnA sorter, and any error shows a message
' with the last line label and then stops the program.
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PAnzSt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments. It reads its input from the selection in ListViewObjNr and the shared
    ''' record fields, and it writes only to ListViewAnzeige, LblAnzStUeb2, the radio button colour
    ''' and shared fields. The numeric labels on some lines feed Err.Erl in the Catch block.
    ''' </summary>
    Private Sub SubAnzStMieterStaMieten()
        '********************************************************************
        '* Anzeige Vormals alle noch aktiven Wohnungen zum Haus je Eigentümer
        '********************************************************************
        Try
20:         If ListViewObjNr.Items.Count = 0 Then
                ' With an empty house list there is nothing to show, so the routine leaves before
                ' touching the display or any file.
                Exit Sub
            End If
            ' If no house is selected, the routine also ends quietly with no message.
            If ListViewObjNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            ' Marks the chosen display option with the same colour as Haus6Start.LblColorEnter.
            RadioAnzStMieterStaMieten.BackColor = Haus6Start.LblColorEnter.BackColor

            ' Rows and columns are both cleared before the house is checked, so a rejected house
            ' leaves an empty list rather than the previous display.
            ListViewAnzeige.Items.Clear()
            ListViewAnzeige.Columns.Clear()

            ' Runs once per selected house. Each pass rebuilds the columns and clears the rows
            ' again, and the unit count is declared with an initializer inside this loop, so it
            ' starts at zero for each house.
            For Each LVItemObjNr In ListViewObjNr.SelectedItems

                ' The house number comes from the second column of the selected row. Text that is
                ' not numeric fails in the range comparison and ends up in the Catch block.
                H6ObjNr = LVItemObjNr.SubItems(1).Text
40:             If H6ObjNr < 1 _
                Or H6ObjNr > 999 Then
                    ' A number outside 1 to 999 ends the whole routine after the message, not just
                    ' this house.
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

50:             Call SubObj6Open()
                ' The house record is read into shared fields such as HObjEM, and the file is
                ' closed at once, so no file stays open during the unit loop.
                Call SubObj6GetH()
                FileClose(DNr6Obj)
                ' Only a house whose HObjEM is "M" is listed. Any other value clears the rows and
                ' stops with a message that names the chosen option through the radio button text.
                If HObjEM <> "M" Then
                    ListViewAnzeige.Items.Clear()
                    MsgBox("Der Aufruf " & RadioAnzStMieterStaMieten.Text & " gilt nur für Mietshäuser!", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                ' The heading takes the radio button text, and the unit count is appended to it
                ' after the unit loop.
                HTextUeb1 = RadioAnzStMieterStaMieten.Text
                LblAnzStUeb2.Text = HTextUeb1
                HDruBlattAnfObj = True

                ' The layout has 21 columns in all. Column 0 is hidden and holds the item text
                ' (the ascending unit key), columns 1 to 7 are visible, and the 13 zero-width
                ' columns after them (8 to 20) hold sort keys only. Every row added below must
                ' supply exactly this many values in this order, item text plus 20 subitems, or
                ' the sort columns no longer line up.
                ListViewAnzeige.Columns.Clear()
                ListViewAnzeige.Columns.Add(vbNullString, 0)
                ListViewAnzeige.Columns.Add("Woh.", HW75, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("Alpha-Code ", HW111, HorizontalAlignment.Left)
                '                                            lsitenfeld ueberschrift
                ListViewAnzeige.Columns.Add("von-Monat ", HW90, HorizontalAlignment.Center)
                ''                                           lsitenfeld ueberschrift
                ListViewAnzeige.Columns.Add("bis-Monat ", HW90, HorizontalAlignment.Center)
                '                                            lsitenfeld ueberschrift
                ListViewAnzeige.Columns.Add("Kaltmiete EUR ", HW126, HorizontalAlignment.Right)
                ''                                           lsitenfeld ueberschrift   lsitenfeldtextnummicrosoft  
                ListViewAnzeige.Columns.Add("Garage EUR ", HW105, HorizontalAlignment.Right)
                ''                                           lsitenfeld ueberschrift   lsitenfeldtextnummicrosoft  
                ListViewAnzeige.Columns.Add("Stellplatz EUR ", HW126, HorizontalAlignment.Right)
                ' The hidden sort columns are arranged as follows. Column 8 holds the alpha-code,
                ' 9 and 10 hold months from HDate1900 for von and bis, and 11 to 13 hold ascending
                ' amount keys. Column 14 holds the descending unit key, 15 the descending
                ' alpha-code, 16 and 17 the months up to HDate2100, and 18 to 20 the descending
                ' amount keys.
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
                ' The sorter is removed while rows are added, so they go in in read order; it is
                ' set again after all houses are done.
                ListViewAnzeige.ListViewItemSorter = Nothing
                ListViewAnzeige.Items.Clear()

                '-----------------------------------------------------------------
100:            Dim wohn_Anzref As Int16 = 0
                ' The unit file is opened and closed around the length read, then reopened for
                ' each record inside the loop.
                Call SubEht6Open()
                ' The number of whole records is the file length divided by the record length,
                ' truncated by Int. For example, 2000 bytes with a record length of 400 give 5,
                ' and 2100 bytes still give 5 because a partial trailing record is dropped. An
                ' empty file gives 0, the loop does not run, and the heading shows Anzahl = 0.
                HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)

                FileClose(DNr6Eht)

                ' The wait cursor is reset on the normal path at the end and also in the Catch
                ' block.
                Cursor = Cursors.WaitCursor
                ' Record numbers start at 1, and every record is visited, including those that the
                ' filters then skip.
                For IndEhtAnf = 1 To HEhtSatzAnz

                    ' The loop index goes into the shared record number HEhtSatzNr before the read
                    ' that follows.
                    HEhtSatzNr = IndEhtAnf
130:                'oooooooooooooooooooooooooooooooooo
                    ' Each record gets its own open, read and close, so the file is not held open
                    ' between records. If a read fails, the file left open is closed by
                    ' FileClose() in the Catch block.
                    Call SubEht6Open()
                    Call SubEht6GetH()
                    FileClose(DNr6Eht)
                    'oooooooooooooooooooooooooooooooooo
                    If HEhtSKZ <> "EHT61" Then
                        GoTo SubEhtNext1
                    End If

                    ' A unit with a valid date in HEhtVEnd is skipped, so only units without one
                    ' are listed; a blank or unparsable value counts as no date.
                    If IsDate(HEhtVEnd) = True Then GoTo SubEhtNext1

                    ' FunAnzEhtNr12 builds the ascending unit key from the two unit number parts.
                    ' It becomes the item text, the visible "Woh." value and the key of the
                    ' separator row.
                    HFunAnz1 = HEhtNr1
                    HFunAnz2 = HEhtNr2
                    HZwStaEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                    ' For the descending key, the parts are complemented against 1000 and 100
                    ' before formatting, so larger numbers give smaller inputs. For example, parts
                    ' 5 and 3 give 995 and 97, while 6 and 3 give 994 and 97. The result goes into
                    ' hidden column 14 of every row of the unit.
                    HFunAnz1 = 1000 - HEhtNr1
                    HFunAnz2 = 100 - HEhtNr2
                    HZwStaEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                    'Autocode 07.08.2014

                    ' ------ Sortierung --------

170:                If IsDate(HEhtMMiete1Von) Then

                        ' Rent slot 1 adds a row only if HEhtMMiete1Von is a date. An empty or
                        ' invalid start leaves the slot out entirely, and its bis and amounts are
                        ' then ignored as well.
                        With ListViewAnzeige
                            ' Items.Add sets column 0 from the ascending unit key, so all rent
                            ' rows of a unit share that key; the SubItems.Add calls then fill
                            ' columns 1 onward in order.
                            LVItemAnzeige = .Items.Add(HZwStaEhtNr12SortAuf)

                            LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)
                            LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))

                            ' Von and bis are shown as stored, without reformatting; bis may be
                            ' blank for an open period.
                            LVItemAnzeige.SubItems.Add(HEhtMMiete1Von)
                            LVItemAnzeige.SubItems.Add(HEhtMMiete1Bis)
                            ' HNumD is the shared input for FunNumDru72 and is set anew before
                            ' each of the three amount columns.
                            HNumD = HEhtMKMiete1
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            HNumD = HEhtMGMiete1
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                            HNumD = HEhtMSMiete1
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                            ' From here on the values go into the hidden sort columns, starting
                            ' with column 8.
                            LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode)) 'SORTAlphacode
                            If IsDate(HEhtMMiete1Von) Then ' SORTAufVon 
                                ' DateDiff counts the month boundaries from HDate1900 and ignores
                                ' the day, so a start one month later gives a key one higher.
                                ' FunNumDru60 then formats the number for the sort column.
                                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HEhtMMiete1Von))
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                ' Where no date is present, the sort column gets HZwSortEndeString
                                ' instead of a month number.
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If
                            ' A period with no date in bis gets HZwSortEndeString in column 10.
                            If IsDate(HEhtMMiete1Bis) Then 'SORTAufBis
                                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HEhtMMiete1Bis))
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If
                            ' SubSortBetrAuf leaves its result in the shared HSortBetrAusgabeStr,
                            ' so each result must be added before the next call overwrites it.
                            ' This order fills columns 11, 12 and 13 with cold rent, garage and
                            ' parking.
                            HSortBetrAuf = HEhtMKMiete1
                            Call SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAuf = HEhtMGMiete1
                            Call SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAuf = HEhtMSMiete1
                            Call SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            ' Column 14 carries the descending unit key computed before the slots.
                            LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb) 'SordAlphaCode
                            ' Input and output of SubSortAlphaFeldAb pass through shared fields:
                            ' set HSortAlphaFeldAbVorgabe, make the call, then read
                            ' HSortAlphaFeldAbAusgabe for column 15.
                            HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                            '                                           sort alphafeld auf ab
                            'oooooooooooooooooooooooooooooooooooooooooooo
                            Call SubSortAlphaFeldAb()
                            'oooooooooooooooooooooooooooooooooooooooooooo
                            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                            If IsDate(HEhtMMiete1Von) Then 'SORTAbVon
                                ' The descending month key counts months from the date up to
                                ' HDate2100, so a start one month later gives a key one lower.
                                HNumI = DateDiff(DateInterval.Month, CDate(HEhtMMiete1Von), HDate2100)
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If
                            If IsDate(HEhtMMiete1Bis) Then 'SORTAbBis
                                HNumI = DateDiff(DateInterval.Month, CDate(HEhtMMiete1Bis), HDate2100)
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If

                            ' This follows the same pattern as the ascending amounts, going
                            ' through SubSortBetrAb into columns 18 to 20, and HSortBetrAusgabeStr
                            ' is again overwritten by each call.
                            HSortBetrAb = HEhtMKMiete1
                            Call SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAb = HEhtMGMiete1
                            Call SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAb = HEhtMSMiete1
                            Call SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            '=========================================================
                        End With

                    End If

200:                If IsDate(HEhtMMiete2Von) Then

                        ' Rent slot 2 builds a row with the same 21 values as slot 1, taken from
                        ' the ...2 fields. Any change to the column layout must be made in all
                        ' five slot blocks and in the separator row.
                        With ListViewAnzeige
                            LVItemAnzeige = .Items.Add(HZwStaEhtNr12SortAuf)
                            '                                          Sort Auf
                            LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)
                            '                                          List   Nr
                            LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                            '                                          Alpha Code
                            LVItemAnzeige.SubItems.Add(HEhtMMiete2Von)
                            LVItemAnzeige.SubItems.Add(HEhtMMiete2Bis) ' Ende StatusMonat
                            '-------------------------
                            HNumD = HEhtMKMiete2
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD)) 'Kaltmiete
                            HNumD = HEhtMGMiete2
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD)) 'Garage
                            HNumD = HEhtMSMiete2
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD)) 'Stellplatz
                            '-------------------------

                            ' für Sorts 
                            LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode)) 'SORTAlphacode
                            If IsDate(HEhtMMiete2Von) Then
                                ' Ascending month key for the slot 2 start, written to column 9.
                                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HEhtMMiete2Von))
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If
                            If IsDate(HEhtMMiete2Bis) Then
                                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HEhtMMiete2Bis))
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If

                            HSortBetrAuf = HEhtMKMiete2
                            Call SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAuf = HEhtMGMiete2
                            Call SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAuf = HEhtMSMiete2
                            Call SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            ' The descending unit key is the same value for every slot of the
                            ' unit.
                            LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb) 'SordAlphaCode
                            HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                            '                                           sort alphafeld auf ab aufruf
                            'oooooooooooooooooooooooooooooooooooooooooooo
                            Call SubSortAlphaFeldAb()
                            'oooooooooooooooooooooooooooooooooooooooooooo
                            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                            If IsDate(HEhtMMiete2Von) Then
                                HNumI = DateDiff(DateInterval.Month, CDate(HEhtMMiete2Von), HDate2100)
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If
                            If IsDate(HEhtMMiete2Bis) Then
                                HNumI = DateDiff(DateInterval.Month, CDate(HEhtMMiete2Bis), HDate2100)
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If

                            HSortBetrAb = HEhtMKMiete2
                            Call SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAb = HEhtMGMiete2
                            Call SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAb = HEhtMSMiete2
                            Call SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                        End With

                    End If

300:                If IsDate(HEhtMMiete3Von) Then

                        ' Rent slot 3 uses the ...3 fields and is skipped when HEhtMMiete3Von is
                        ' not a date. The slots are checked independently, so slot 3 still gives a
                        ' row when slot 2 is empty.
                        With ListViewAnzeige
                            LVItemAnzeige = .Items.Add(HZwStaEhtNr12SortAuf)
                            '                                          Sort Auf
                            LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)
                            '                                          List   Nr
                            LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                            '                                          Alpha Code
                            LVItemAnzeige.SubItems.Add(HEhtMMiete3Von)
                            LVItemAnzeige.SubItems.Add(HEhtMMiete3Bis) ' Ende StatusMonat
                            '-------------------------
                            HNumD = HEhtMKMiete3
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD)) 'Kaltmiete
                            HNumD = HEhtMGMiete3
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD)) 'Garage
                            HNumD = HEhtMSMiete3
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD)) 'Stellplatz
                            '-------------------------

                            ' für Sorts 
                            LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode)) 'SORTAlphacode
                            If IsDate(HEhtMMiete3Von) Then
                                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HEhtMMiete3Von))
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If
                            If IsDate(HEhtMMiete3Bis) Then
                                ' The bis of slot 3 gets a month key from HDate1900, or
                                ' HZwSortEndeString when it is blank.
                                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HEhtMMiete3Bis))
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If

                            HSortBetrAuf = HEhtMKMiete3
                            Call SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAuf = HEhtMGMiete3
                            Call SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAuf = HEhtMSMiete3
                            Call SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb) 'SordAlphaCode
                            HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                            '                                           sort alphafeld auf ab aufruf
                            'oooooooooooooooooooooooooooooooooooooooooooo
                            Call SubSortAlphaFeldAb()
                            'oooooooooooooooooooooooooooooooooooooooooooo
                            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                            If IsDate(HEhtMMiete3Von) Then
                                HNumI = DateDiff(DateInterval.Month, CDate(HEhtMMiete3Von), HDate2100)
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If
                            If IsDate(HEhtMMiete3Bis) Then
                                HNumI = DateDiff(DateInterval.Month, CDate(HEhtMMiete3Bis), HDate2100)
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If

                            HSortBetrAb = HEhtMKMiete3
                            Call SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAb = HEhtMGMiete3
                            Call SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAb = HEhtMSMiete3
                            Call SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                        End With

                    End If

400:                If IsDate(HEhtMMiete4Von) Then

                        ' Rent slot 4 uses the ...4 fields and is laid out like the other slots.
                        With ListViewAnzeige
                            LVItemAnzeige = .Items.Add(HZwStaEhtNr12SortAuf)
                            '                                          Sort Auf
                            LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)
                            '                                          List   Nr
                            LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                            '                                          Alpha Code
                            LVItemAnzeige.SubItems.Add(HEhtMMiete4Von)
                            LVItemAnzeige.SubItems.Add(HEhtMMiete4Bis) ' Ende StatusMonat
                            '-------------------------
                            HNumD = HEhtMKMiete4
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD)) 'Kaltmiete
                            HNumD = HEhtMGMiete4
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD)) 'Garage
                            HNumD = HEhtMSMiete4
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD)) 'Stellplatz
                            '-------------------------

                            ' für Sorts 
                            LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode)) 'SORTAlphacode
                            If IsDate(HEhtMMiete4Von) Then
                                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HEhtMMiete4Von))
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If
                            If IsDate(HEhtMMiete4Bis) Then
                                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HEhtMMiete4Bis))
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If

                            HSortBetrAuf = HEhtMKMiete4
                            Call SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAuf = HEhtMGMiete4
                            Call SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAuf = HEhtMSMiete4
                            Call SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb) 'SordAlphaCode
                            ' All slots use the same HEhtAlphaCode, so the rows of one unit share
                            ' columns 2, 8 and 15.
                            HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                            '                                           sort alphafeld auf ab aufruf
                            'oooooooooooooooooooooooooooooooooooooooooooo
                            Call SubSortAlphaFeldAb()
                            'oooooooooooooooooooooooooooooooooooooooooooo
                            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                            If IsDate(HEhtMMiete4Von) Then
                                HNumI = DateDiff(DateInterval.Month, CDate(HEhtMMiete4Von), HDate2100)
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If
                            If IsDate(HEhtMMiete4Bis) Then
                                HNumI = DateDiff(DateInterval.Month, CDate(HEhtMMiete4Bis), HDate2100)
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If

                            HSortBetrAb = HEhtMKMiete4
                            Call SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAb = HEhtMGMiete4
                            Call SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAb = HEhtMSMiete4
                            Call SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                        End With

                    End If

500:                If IsDate(HEhtMMiete5Von) Then

                        ' Rent slot 5 is the last slot, so a unit gets at most five rent rows plus
                        ' its separator row.
                        With ListViewAnzeige
                            LVItemAnzeige = .Items.Add(HZwStaEhtNr12SortAuf)
                            '                                          Sort Auf
                            LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)
                            '                                          List   Nr
                            LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                            '                                          Alpha Code
                            LVItemAnzeige.SubItems.Add(HEhtMMiete5Von)
                            LVItemAnzeige.SubItems.Add(HEhtMMiete5Bis) ' Ende StatusMonat
                            '-------------------------
                            HNumD = HEhtMKMiete5
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD)) 'Kaltmiete
                            HNumD = HEhtMGMiete5
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD)) 'Garage
                            HNumD = HEhtMSMiete5
                            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD)) 'Stellplatz
                            '-------------------------

                            ' für Sorts 
                            LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode)) 'SORTAlphacode
                            If IsDate(HEhtMMiete5Von) Then
                                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HEhtMMiete5Von))
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If
                            If IsDate(HEhtMMiete5Bis) Then
                                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HEhtMMiete5Bis))
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If

                            HSortBetrAuf = HEhtMKMiete5
                            Call SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAuf = HEhtMGMiete5
                            Call SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAuf = HEhtMSMiete5
                            Call SubSortBetrAuf(HSortBetrAuf)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb) 'SordAlphaCode
                            HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                            '                                           sort alphafeld auf ab aufruf
                            'oooooooooooooooooooooooooooooooooooooooooooo
                            Call SubSortAlphaFeldAb()
                            'oooooooooooooooooooooooooooooooooooooooooooo
                            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                            If IsDate(HEhtMMiete5Von) Then
                                ' Months from the slot 5 start up to HDate2100, written to column
                                ' 16.
                                HNumI = DateDiff(DateInterval.Month, CDate(HEhtMMiete5Von), HDate2100)
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If
                            If IsDate(HEhtMMiete5Bis) Then
                                HNumI = DateDiff(DateInterval.Month, CDate(HEhtMMiete5Bis), HDate2100)
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                            Else
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                            End If

                            HSortBetrAb = HEhtMKMiete5
                            Call SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAb = HEhtMGMiete5
                            Call SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                            HSortBetrAb = HEhtMSMiete5
                            Call SubSortBetrAb(HSortBetrAb)
                            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                        End With

                    End If

                    ' A separator row follows the rent rows of each listed unit. It is added even
                    ' if none of the five slots had a start date, and then the unit shows only
                    ' this blank row. Column 0 repeats the unit's ascending key, while the visible
                    ' columns stay empty.
                    LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                    '                                          Sort Auf
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    '                                          List   Nr
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    '                                          Alpha Code
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    '-------------------------
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    '----------------------   '---------------------

                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    ' The hidden ascending columns 8 to 13 get HZwSortEndeString instead of
                    ' values.
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)

                    ' Columns 14 and 15 repeat the unit's descending key and descending
                    ' alpha-code, so the separator shares these keys with the unit's rent rows.
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb) 'SordAlphaCode
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    'oooooooooooooooooooooooooooooooooooooooooooo
                    Call SubSortAlphaFeldAb()
                    'oooooooooooooooooooooooooooooooooooooooooooo
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    ' Columns 16 to 20 complete the 21 values of the row.
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    ' The count goes up once per listed unit, not per rent row, and filtered
                    ' records jump past this line to SubEhtNext1. As an Int16 it holds up to
                    ' 32767.
                    wohn_Anzref = wohn_Anzref + 1
' This is the target of the filter jumps; it sits just before Next, so the loop moves on to the
' next record.
SubEhtNext1:
                Next IndEhtAnf

                ' The count is appended to the heading set from HTextUeb1 for this house, giving,
                ' for example, the heading text followed by ",  Anzahl = 4".
                LblAnzStUeb2.Text = LblAnzStUeb2.Text & ",  Anzahl = " & wohn_Anzref
            Next

            '----------------------------
            '===========================
600:        HSortSpalte = 0
            ' Assigning ListViewItemSorter sorts the list at once, so HSortSpalte is already set
            ' to 0 before that sort starts; the rows are then ordered by CompareByColumnA.
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            ' The sort arrow HPfeilSortAuf is appended to the header of column 1, the visible
            ' unit-number column that mirrors hidden column 0.
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text & HPfeilSortAuf

            ' Restores the normal cursor after the list is filled and sorted.
            Cursor = Cursors.Default

        Catch ex As Exception
            ' The cursor is restored first, since the routine does not return after the message.
            Cursor = Cursors.Default
            ' Err.Erl holds the last numeric line label passed before the error, for example 300
            ' if it happened while slot 3 was being built, or 0 if no label was passed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAnzStMieterStaMieten !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            ' SubFehlermeldung reports the text placed in HSubFehlerText1 just before.
            SubFehlermeldung()
            ' FileClose with no arguments closes every file opened with FileOpen, including a
            ' house or unit file left open by a failed read. End on the next line then stops the
            ' whole program.
            FileClose()
            End
        End Try

    End Sub
End Class
