' Fills three list views on this form (bank connections, houses, and the EHT records of the
' current object) and re-sorts the house list when one of its headers is clicked. The bank list
' always gets six fixed rows from the fields HObjBkIBAN1 to HObjBkIBAN6. The house list copies its
' columns, rows and selection from Haus6Start.ListViewObjNr. The EHT list reads every record of
' the EHT file and keeps only those with key "EHT61" whose HEhtEM equals HObjEM. Helper routines
' exchange data through shared fields, so each input field must be set before its helper is
' called, and any exception shows a message, closes all files and ends the program.
Partial Friend Class H5PBuLoe
    Inherits System.Windows.Forms.Form

    Private Sub SubListViewBankenFuellen()
        '###############################################################################
        '   Subprogramm:    SubListViewBankenFuellen
        '   Beschreibung:   Routine zur Listview-Anzeige der Bankverbindungen
        '
        '   Parameter:      keine
        '
        '###############################################################################

120:    Try

            ' Layout: column 0 is a narrow blank column, 1 and 2 show number and IBAN, and 3 to 5
            ' have width 0, holding an empty value, a reversed number and a value derived from the
            ' IBAN.
            ListViewBanken.Columns.Clear()
            ListViewBanken.Columns.Add(Nothing, HW18)
            ListViewBanken.Columns.Add("Nr.", HW45, HorizontalAlignment.Right)
            ListViewBanken.Columns.Add("IBAN", HW176 + HW18, HorizontalAlignment.Left)
            ListViewBanken.Columns.Add(Nothing, 0)
            ListViewBanken.Columns.Add(Nothing, 0)
            ListViewBanken.Columns.Add(Nothing, 0)
            ListViewBanken.Items.Clear()
            ' With no sorter the rows keep the order in which they are added, 1 to 6.
            ListViewBanken.ListViewItemSorter = Nothing

165:        For HNr As Short = 1 To 6

                LVItemBanken = ListViewBanken.Items.Add(CStr(Nothing))
                ' HFunAnz1 is the shared input that FunAnz3N formats; it must be set before each
                ' call.
                HFunAnz1 = HNr

                LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))

                ' The six cases differ only in which IBAN field they read, and a row is added for
                ' every slot even when its IBAN is empty.
                Select Case HNr

                    Case 1

170:                    LVItemBanken.SubItems.Add(Trim(HObjBkIBAN1))
172:                    LVItemBanken.SubItems.Add(CStr(Nothing))
                        ' Reversed number for the hidden column 4: row 1 gets 9 and row 6 gets 4,
                        ' so an ascending sort on this column lists the rows in reverse order.
                        HFunAnz1 = 10 - HNr
                        LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))
                        ' SubSortAlphaFeldAb takes its input from HSortAlphaFeldAbVorgabe and
                        ' returns its result in HSortAlphaFeldAbAusgabe, so the input must be
                        ' assigned first and the output read right after the call.
                        HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN1)
                        SubSortAlphaFeldAb()
                        LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
180:

                    Case 2

                        LVItemBanken.SubItems.Add(Trim(HObjBkIBAN2))
                        LVItemBanken.SubItems.Add(CStr(Nothing))
                        HFunAnz1 = 10 - HNr
                        LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))
                        HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN2)
                        SubSortAlphaFeldAb()
                        LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
190:

                    Case 3

                        LVItemBanken.SubItems.Add(Trim(HObjBkIBAN3))
                        LVItemBanken.SubItems.Add(CStr(Nothing))
                        HFunAnz1 = 10 - HNr
                        LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))
                        HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN3)
                        SubSortAlphaFeldAb()
                        LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
200:

                    Case 4

                        LVItemBanken.SubItems.Add(Trim(HObjBkIBAN4))
                        LVItemBanken.SubItems.Add(CStr(Nothing))
                        HFunAnz1 = 10 - HNr
                        LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))
                        HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN4)
                        SubSortAlphaFeldAb()
                        LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
210:

                    Case 5

                        LVItemBanken.SubItems.Add(Trim(HObjBkIBAN5))
                        LVItemBanken.SubItems.Add(CStr(Nothing))
                        HFunAnz1 = 10 - HNr
                        LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))
                        HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN5)
                        SubSortAlphaFeldAb()
                        LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
220:

                    Case 6

                        LVItemBanken.SubItems.Add(Trim(HObjBkIBAN6))
                        LVItemBanken.SubItems.Add(CStr(Nothing))
                        HFunAnz1 = 10 - HNr
                        LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))
                        HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN6)
                        SubSortAlphaFeldAb()
                        LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)

                End Select

            Next HNr

            ' The arrow on the "Nr." header marks the current order; header handlers read the last
            ' character of a header to find the sort state.
            ListViewBanken.Columns(1).Text = ListViewBanken.Columns(1).Text & HPfeilSortAuf

        Catch excp As Exception
            ' Err.Erl gives the numeric line label most recently passed, such as 120 or 165, to
            ' show where the error happened.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewBankenFuellen !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose with no argument closes every open file before the program ends.
            FileClose()
            End
        End Try

    End Sub

    Private Sub SubListViewObjNrFuellen()
        '###############################################################################
        '   Subprogramm:    SubListViewObjNrFuellen
        '   Beschreibung:   Routine zur Listview-Anzeige der Haus-Nr
        '   Datum:          
        '
        '   Parameter:      keine
        '
        '###############################################################################

100:    Try

            ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ListViewObjNr.ListViewItemSorter = Nothing

115:        For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1

                ' Header text is copied as it stands, so a sort arrow already shown on the source
                ' header is copied along with it.
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)

            Next Z1
            ' Column 2 is narrowed here, so the source list needs at least three columns or an
            ' exception ends the program.
            ListViewObjNr.Columns(2).Width = HW176 - HW3

18:         For Z1 = 4 To Haus6Start.ListViewObjNr.Columns.Count - 1

                ' Only columns 0 to 3 stay visible; the click handler points HSortSpalte at 1, 3,
                ' 6, 11, 14 or 19, which includes hidden columns.
                ListViewObjNr.Columns(Z1).Width = 0

            Next Z1

            ' With no houses the columns are built but no rows are added, and HListViewObjNrIndex
            ' is not updated.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then

                MsgBox("Noch kein Haus gespeichert !" _
                    & vbNewLine & "Nur Aufruf" _
                    & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" _
                    & vbNewLine & ">Häuser bearbeiten<" _
                    & vbNewLine & ">Haus erfassen< " _
                    & vbNewLine & "möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub

            End If

180:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1

                ' Haus6Start.LVItemObjNr is reused as a cursor over the source rows and is left
                ' pointing at the last row.
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items(Z1)
                HText1 = Haus6Start.LVItemObjNr.SubItems(0).Text
                LVItemObjNr = ListViewObjNr.Items.Add(HText1)

                ' Each source row must have one subitem per source column, otherwise the lookup
                ' fails.
                For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                    HText1 = Haus6Start.LVItemObjNr.SubItems(Z2).Text
                    LVItemObjNr.SubItems.Add(HText1)
                Next Z2

            Next Z1

190:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1

                ' Source and copy share indices because rows are copied in order with no sorter,
                ' so the first selected source row can be selected at the same index.
                If Haus6Start.ListViewObjNr.Items(Z1).Selected = True Then
                    ListViewObjNr.Items(Z1).Selected = True
                    Exit For
                End If

            Next Z1
            ' HListViewObjNrIndex is -1 when no row is selected, otherwise the index of the first
            ' selected row, which is then scrolled into view.
            HListViewObjNrIndex = -1
            If ListViewObjNr.SelectedIndices.Count > 0 Then
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
            End If
            If HListViewObjNrIndex >= 0 Then
                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
            End If

        Catch excp As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub SubListViewEhtNrFuellen()
        '###############################################################################
        '   Subprogramm:    SubListViewEhtNrFuellen
        '   Beschreibung:   Routine zur Listview-Anzeige der aktiven EHT
        '
        '   Parameter:      keine
        '
        '###############################################################################

110:    Try

            ' Columns 1 to 4 are visible; 5 to 9 have width 0 and hold a reversed number, three
            ' keys derived from alpha code, name and location, and the record number.
            ListViewEhtNr.Columns.Clear()
            ListViewEhtNr.Columns.Add(Nothing, HW18)
            ListViewEhtNr.Columns.Add("Woh.", HW57 + HW6, HorizontalAlignment.Right)
            ListViewEhtNr.Columns.Add("Alpha-Code", HW105 - HW6, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Name", HW126 - HW3, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Lage", HW105 - HW9, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Items.Clear()
            ListViewEhtNr.ListViewItemSorter = Nothing

            SubEht6Open()
            ' Record count is file length divided by record length, truncated by Int: 1000 bytes
            ' with 200-byte records give 5.
            HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)
            FileClose(DNr6Eht)
            ' On an empty file the list keeps only its headers, with no sorter, no arrow, and the
            ' cursor not reset.
            If HEhtSatzAnz = 0 Then
                Exit Sub
            End If

            For IndEhtAnf = 1 To HEhtSatzAnz
                HEhtSatzNr = IndEhtAnf

130:            SubEht6Open()
                ' The file is opened and closed again for every record; HEhtSatzNr, set just
                ' before, is also stored in the last hidden column.
                SubEht6GetH()
                FileClose(DNr6Eht)
                ' Records with another key, or belonging to another object than HObjEM, are
                ' skipped, so only matching records become rows.
                If HEhtSKZ <> "EHT61" Then
                    Continue For
                End If

                If HEhtEM <> HObjEM Then
                    Continue For
                End If

170:            LVItemEhtNr = ListViewEhtNr.Items.Add(CStr(Nothing))
                HFunAnz1 = HEhtNr1
                HFunAnz2 = HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
                LVItemEhtNr.SubItems.Add(Trim(HEhtLage))

                ' Reversed numbers: HEhtNr1 = 3 and HEhtNr2 = 12 give 997 and 88, so ascending
                ' order on this column puts higher numbers first.
                HFunAnz1 = 1000 - HEhtNr1
                HFunAnz2 = 100 - HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(HEhtName1) & Space(1) & Trim(HEhtName2)
                SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                ' Keeps each row's record number so the row can be matched to its place in the
                ' file.
                LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString)

            Next IndEhtAnf
            ' HSortSpalte must hold the column before the comparer is assigned, because assigning
            ' a sorter sorts the list at once; column 1 gets the ascending arrow.
            HSortSpalte = 1
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & HPfeilSortAuf
            Me.Cursor = Cursors.Default

        Catch excp As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Clicking header 1, 2 or 3 switches between two sort columns and flips that header's arrow;
    ''' other headers are ignored.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick

        '###############################################################################
        '   Subprogramm:    ListViewObjNr- ColumnClick
        '   Beschreibung:   Routine zur Sortierung durch Klick auf die Spaltenüberschrift
        '   
        '   Die Sortierungsrichtung je Spalte wird bei jedem Wechsel in die
        '   nächste Richtung umgestellt
        '
        '   Datum:          08.01.2006    Neuerstellung
        '
        '   Parameter       keine
        '
        '###############################################################################

        Try

            ' Column 0 is the blank column and never sorts.
            If e.Column = 0 Then
                Exit Sub
            End If

            ' When there are more rows than HListViewObjNrMaxAnz, the list is enlarged to its full
            ' height and drawn above overlapping controls; this happens before the column check,
            ' even for headers that do not sort.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

6:          HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = VB.Right(HColTextGes, 1)

10:         Select Case e.Column

                ' Trace: "Alpha-Code" with no arrow sorts by column 1 and gains an up arrow;
                ' clicking again sorts by column 6 and shows a down arrow; a third click goes back
                ' to column 1.
                Case 1          'Alpha-Code

                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 6
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        ' No arrow at the end, so the full text is kept and the arrow is appended,
                        ' rather than dropping the last character.
                        Case Else
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:

                ' The up arrow switches to column 11 with a down arrow; a down arrow or no arrow
                ' sorts by column 19 with an up arrow.
                Case 2          'Ehten-Anzahl

                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 11
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' The up arrow switches to column 14 with a down arrow; otherwise sorting is by
                ' column 3 with an up arrow.
                Case 3          'Strasse

                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 14
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                Case Else

                    Exit Sub

            End Select

20:         For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Removes any arrow from every header; the new text for the clicked header was
                ' computed beforehand, so only that header shows an arrow afterwards.
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf _
                    Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

110:        ListViewObjNr.Columns(e.Column).Text = HColTextGes

        Catch excp As Exception
            ' The routine name in this message differs from the handler's name, so search for the
            ' message text when tracing an error.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

End Class
