Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PAltDatLoe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the bank list with exactly six rows, one per account slot, from the fields
    ''' HObjBkIBAN1 to HObjBkIBAN6 read earlier with the house record. Every slot gets a row, even
    ''' when its IBAN is blank. Each row carries six texts: index 0 empty, 1 the number, 2 the IBAN,
    ''' 3 empty, 4 the reversed number and 5 the IBAN sort key. ListViewBanken_ColumnClick sorts
    ''' descending by index 4 or 5.
    ''' </summary>
    Private Sub SubListViewBankenFuellen()
        '###############################################################################
        '   Subprogramm:    SubListViewBankenFuellen
        '   Beschreibung:   Routine zur Listview-Anzeige der Bankverbindungen
        '
        '   Parameter:      keine
        '
        '###############################################################################

120:    Try

            ' The columns are rebuilt on every call, so the header loses any arrow left by an
            ' earlier column click and gets a fresh one after the loop.
            ListViewBanken.Columns.Clear()
            ' Index 0 has no header; it is the narrow lead column of the row.
            ListViewBanken.Columns.Add(Nothing, HW18)
            ' This "Nr." header is index 1. It receives the ascending arrow after the loop.
            ListViewBanken.Columns.Add("Nr.", HW45, HorizontalAlignment.Right)
            ListViewBanken.Columns.Add("IBAN", HW176 + HW18, HorizontalAlignment.Left)
            ' These zero-width columns hold an empty value, the reversed number and the
            ' SubSortAlphaFeldAb result for each row.
            ListViewBanken.Columns.Add(Nothing, 0)
            ListViewBanken.Columns.Add(Nothing, 0)
            ListViewBanken.Columns.Add(Nothing, 0)
            ' Old rows are dropped here as well as in ListViewObjNr_SelectedIndexChanged, so
            ' calling this routine on its own never leaves duplicates.
            ListViewBanken.Items.Clear()
            ' No sorter is set, so rows keep loop order 1 to 6, which is ascending by number. The
            ' arrow added after the loop relies on that.
            ListViewBanken.ListViewItemSorter = Nothing

165:        For HNr As Short = 1 To 6

                ' The row's own text is subitem 0 and stays empty. The number and IBAN are added
                ' as further subitems in column order.
                LVItemBanken = ListViewBanken.Items.Add(CStr(Nothing))
                ' HFunAnz1 is the shared input of FunAnz3N and is set right before each call,
                ' since it is reused for the reversed number below.
                HFunAnz1 = HNr

                ' Subitem 1 holds FunAnz3N's text of the slot number 1 to 6.
                LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))

                ' Only the IBAN field differs between the six cases. A row with an empty IBAN
                ' still gets its number, its reversed number and a sort key built from an empty
                ' string.
                Select Case HNr

                    Case 1

170:                    LVItemBanken.SubItems.Add(Trim(HObjBkIBAN1))
172:                    LVItemBanken.SubItems.Add(CStr(Nothing))
                        ' This reversed number goes into a hidden column: account 1 gives 9 and
                        ' account 6 gives 4.
                        HFunAnz1 = 10 - HNr
                        ' Subitem 4 holds the reversed number, the key for a descending sort by
                        ' number. For example, slot 2 gives 10 - 2 = 8.
                        LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))
                        ' SubSortAlphaFeldAb reads HSortAlphaFeldAbVorgabe and leaves its result
                        ' in HSortAlphaFeldAbAusgabe, so the input must be set right before each
                        ' call.
                        HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN1)
                        SubSortAlphaFeldAb()
                        ' Subitem 5 is the key that ListViewBanken_ColumnClick uses when the IBAN
                        ' column is sorted descending, at index 2 + 3.
                        LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
180:

                    ' Cases 2 to 6 repeat case 1 step by step, so any change to the row layout
                    ' must be made in all six cases, or rows of different shapes result.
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

            ' ListViewBanken_ColumnClick reads the last character of this header. Because the
            ' header ends in the ascending arrow, the next click on "Nr." sorts descending by
            ' index 4.
            ListViewBanken.Columns(1).Text = ListViewBanken.Columns(1).Text & HPfeilSortAuf

        Catch excp As Exception
            ' Err.Erl reports the last numeric line label passed, such as 165 or 170, so the
            ' message can only locate the failure while those labels stay in the routine.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewBankenFuellen !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose without arguments closes every open file before End stops the program.
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Copies the start screen's house list into this form: column headers, widths, alignment, all
    ''' row texts and the first selected row. The form's list therefore mirrors
    ''' Haus6Start.ListViewObjNr at the time of the call. Later changes to either list are not
    ''' carried across.
    ''' </summary>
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

            ' Columns and rows are both cleared, so repeated calls rebuild the list instead of
            ' appending a second copy.
            ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ' A sorter left from an earlier header click is removed, so the rows stay in the start
            ' screen's order. The selection step below depends on that order.
            ListViewObjNr.ListViewItemSorter = Nothing

115:        For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1

                ' Headers, widths and alignment are copied from the start screen, including any
                ' sort arrow already in a header.
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)

            Next Z1
            ' Only the width of column 2 differs from the start screen; its header and alignment
            ' stay as copied.
            ListViewObjNr.Columns(2).Width = HW176 - HW3

18:         For Z1 = 4 To Haus6Start.ListViewObjNr.Columns.Count - 1

                ' Columns from index 4 on are hidden but kept, since the column click sets
                ' HSortSpalte to indices such as 6, 11, 14 and 19.
                ListViewObjNr.Columns(Z1).Width = 0

            Next Z1

            ' The check uses the start screen's row count because this form's list has no rows yet
            ' at this point.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then

                ' This message names the menu path that must be used first.
                MsgBox("Noch kein Haus gespeichert !" _
                    & vbNewLine & "Nur Aufruf" _
                    & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" _
                    & vbNewLine & ">Häuser bearbeiten<" _
                    & vbNewLine & ">Haus erfassen< " _
                    & vbNewLine & "möglich !", MsgBoxStyle.Information, HProgBez)
                ' With no building on the start screen, the list keeps its copied headers and no
                ' rows.
                Exit Sub

            End If

180:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1

                ' This overwrites the start screen's own LVItemObjNr field.
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items(Z1)
                ' SubItems(0) of a ListViewItem is the item's own text, so it goes into Items.Add,
                ' and only indices from 1 up are added as subitems.
                HText1 = Haus6Start.LVItemObjNr.SubItems(0).Text
                ' LVItemObjNr is this form's field for the new row.
                ' ListViewObjNr_SelectedIndexChanged reuses the same field as its loop variable.
                LVItemObjNr = ListViewObjNr.Items.Add(HText1)

                ' Each start-screen row is assumed to have one subitem per column.
                For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                    ' A start-screen row with fewer subitems than columns makes this index fail.
                    ' The Catch then reports it and ends the program.
                    HText1 = Haus6Start.LVItemObjNr.SubItems(Z2).Text
                    ' Texts are copied as they stand, hidden sort keys included, so the
                    ' ColumnClick handler here finds the same key columns as on the start screen.
                    LVItemObjNr.SubItems.Add(HText1)
                Next Z2

            Next Z1

190:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1

                ' Rows were copied in order, so the same index selects the same building. Only the
                ' first selected row is carried over.
                If Haus6Start.ListViewObjNr.Items(Z1).Selected = True Then
                    ' Once the list's handle exists, setting Selected raises
                    ' ListViewObjNr_SelectedIndexChanged. That handler reads the house and fills
                    ' the unit, bank and display lists.
                    ListViewObjNr.Items(Z1).Selected = True
                    Exit For
                End If

            Next Z1
            ' With no row selected on the start screen, nothing is selected here.
            ' HListViewObjNrIndex then keeps whatever value it held before.
            If ListViewObjNr.SelectedIndices.Count = 0 Then Exit Sub
            ' The index of the carried-over row is kept in HListViewObjNrIndex for use outside
            ' this routine.
            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
            If HListViewObjNrIndex >= 0 Then
                ' This scrolls the selected building into view.
                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
            End If

        Catch excp As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Reads the unit file record by record and lists the units whose HEhtEM matches the current
    ''' house's HObjEM, then sorts them ascending by unit number. Each row has ten texts: blank,
    ''' number, alpha code, name and location as visible columns, then the reversed number, three
    ''' sort keys and the record number as hidden ones. SubListViewAnzeigeAufbauAlteSoll looks up
    ''' alpha codes by matching column 1, and the Eht master-data menu reads the record number from
    ''' the last column.
    ''' </summary>
    Private Sub SubListViewEhtNrFuellen()
        '###############################################################################
        '   Subprogramm:    SubListViewEhtNrFuellen
        '   Beschreibung:   Routine zur Listview-Anzeige der aktiven EHT
        '
        '   Parameter:      keine
        '
        '###############################################################################

110:    Try

            ' The columns are rebuilt each time, so the arrow added at the end is the only one in
            ' any header.
            ListViewEhtNr.Columns.Clear()
            ListViewEhtNr.Columns.Add(Nothing, HW18)
            ListViewEhtNr.Columns.Add("Woh.", HW57 + HW6, HorizontalAlignment.Right)
            ListViewEhtNr.Columns.Add("Alpha-Code", HW105 - HW6, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Name", HW126 - HW3, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Lage", HW105 - HW9, HorizontalAlignment.Left)
            ' The five zero-width columns are indices 5 to 9. They hold the reversed number, the
            ' keys for alpha code, name and location, and the record number, in the order the
            ' subitems are added below.
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ' Rows are cleared before the file is read, so an empty or filtered-out file leaves an
            ' empty list, not stale rows.
            ListViewEhtNr.Items.Clear()
            ' The sorter is removed while rows are added. It is assigned again only after the
            ' loop, so the list is sorted once at the end rather than on every insert.
            ListViewEhtNr.ListViewItemSorter = Nothing

            ' The file is opened only around the length check and closed again at once, since the
            ' loop below opens it anew for each record.
            SubEht6Open()
            ' Each record is taken as 10000 bytes, so the count is the file length divided by
            ' 10000 and cut down by Int. For example, 25000 bytes gives 2 records, and a partial
            ' tail is never read.
            HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)
            FileClose(DNr6Eht)
            ' For an empty file the list keeps its headers only, with no sorter and no arrow.
            If HEhtSatzAnz = 0 Then
                Exit Sub
            End If

            ' Record numbers start at 1 and run to the computed count.
            For IndEhtAnf = 1 To HEhtSatzAnz
                ' The loop counter is copied into HEhtSatzNr, which selects the record for the
                ' read below and is later written into the row's last column.
                HEhtSatzNr = IndEhtAnf

130:            SubEht6Open()
                ' The file is opened and closed around each record, so DNr6Eht is already closed
                ' when Continue For skips a record.
                SubEht6GetH()
                ' Closing right after the read keeps no file handle open while the record's fields
                ' are checked and the row is built.
                FileClose(DNr6Eht)
                ' Only records whose identifier is "EHT61" and whose HEhtEM equals HObjEM are
                ' listed.
                If HEhtSKZ <> "EHT61" Then
                    ' Records with another identifier are skipped, whatever their other fields
                    ' hold.
                    Continue For
                End If

                ' A unit whose HEhtEM differs from the house's HObjEM is left out, so the list
                ' shows only units of the house's own type.
                If HEhtEM <> HObjEM Then
                    Continue For
                End If

170:            LVItemEhtNr = ListViewEhtNr.Items.Add(CStr(Nothing))
                ' FunAnzEhtNr12 takes its two numbers from the shared HFunAnz1 and HFunAnz2. Both
                ' are set before each call.
                HFunAnz1 = HEhtNr1
                HFunAnz2 = HEhtNr2
                ' The text in column 1 must match, character for character, the text
                ' SubListViewAnzeigeAufbauAlteSoll builds from a charge's unit numbers; otherwise
                ' that charge gets no alpha code.
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                ' The two name parts are joined with one space. When the second part is empty, the
                ' cell ends with a trailing space.
                LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
                LVItemEhtNr.SubItems.Add(Trim(HEhtLage))

                ' These reversed numbers serve as the descending sort key, so unit 12/3 becomes
                ' 988/97. They stay non-negative only while HEhtNr1 is at most 1000 and HEhtNr2 at
                ' most 100.
                HFunAnz1 = 1000 - HEhtNr1
                HFunAnz2 = 100 - HEhtNr2
                ' The reversed text goes into hidden column 5.
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                SubSortAlphaFeldAb()
                ' The alpha-code key fills hidden column 6.
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(HEhtName1) & Space(1) & Trim(HEhtName2)
                SubSortAlphaFeldAb()
                ' The name key is built from the same joined text shown in column 3 and fills
                ' column 7.
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                SubSortAlphaFeldAb()
                ' The location key fills column 8. All three keys use the shared
                ' HSortAlphaFeldAbVorgabe and HSortAlphaFeldAbAusgabe, so each result is stored
                ' before the next call.
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                ' The record number goes into the last hidden column so a row can be traced back
                ' to its record in the file.
                LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString)

            Next IndEhtAnf
            ' HSortSpalte is set before the sorter is assigned, because assigning
            ' ListViewItemSorter sorts the list at once.
            HSortSpalte = 1
            ' CompareByColumnA reads HSortSpalte each time it compares. Any later re-sort of this
            ' list therefore uses whatever HSortSpalte holds at that moment, which other lists'
            ' header clicks may have changed.
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
            ' The ascending arrow on "Woh." matches the sort just done by column 1.
            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & HPfeilSortAuf
            ' The early exit for an empty file skips this line. ListViewObjNr_SelectedIndexChanged
            ' resets the cursor itself after calling this routine.
            Me.Cursor = Cursors.Default

        Catch excp As Exception
            ' The numbered labels 110, 130 and 170 let Err.Erl tell apart the column setup, the
            ' file read and the row building.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Toggles the sort direction of the clicked header. The header text's last character tells the
    ''' current direction. Worked case for column 1: a header with no arrow sorts ascending by
    ''' column 1 and gets the up arrow; the next click finds the up arrow, sorts by hidden column 6
    ''' and shows the down arrow; the click after that returns to column 1.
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

            ' Column 0 is the blank lead column and is never sorted.
            If e.Column = 0 Then
                ' The lead column is left alone because it holds only the selection marker written
                ' by ListViewObjNr_SelectedIndexChanged.
                Exit Sub
            End If

            ' A list with more than HListViewObjNrMaxAnz entries is enlarged to
            ' HListViewObjNrHoeheVoll and brought to the front when a header is clicked.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ' The enlarged height stays until ListViewObjNr_Click or ListViewObjNr_Leave
                ' restores HListViewObjNrHoeheKlein.
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ' BringToFront keeps the enlarged list above neighbouring controls that it would
                ' otherwise overlap.
                ListViewObjNr.BringToFront()
            End If

6:          HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = VB.Right(HColTextGes, 1)

10:         Select Case e.Column

                ' Ascending sorts by this visible column and descending by hidden column 6. A
                ' header without an arrow starts ascending.
                Case 1          'Alpha-Code

                    ' The comparison uses the arrow characters themselves. A header that happens
                    ' to end in another character always falls to Case Else.
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 6
                            ' HSortSpalte is set before the comparer is assigned because the
                            ' assignment sorts at once.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            ' Here the whole header is kept, since it has no arrow; the text
                            ' without its last character would cut off a real letter.
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:

                ' Both directions use hidden columns here: 19 for ascending and 11 for descending.
                Case 2          'Ehten-Anzahl

                    ' The first click on this header sorts by column 19 and shows the up arrow; a
                    ' second click sorts by column 11 and shows the down arrow.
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

                ' Ascending uses visible column 3 and descending uses hidden column 14.
                Case 3          'Strasse

                    ' This header toggles between visible column 3 for ascending and hidden column
                    ' 14 for descending, in the same way as column 1.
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

                ' Other columns are not sortable, and their headers stay unchanged.
                Case Else

                    ' Leaving here also skips the arrow clean-up below, so the arrows on other
                    ' headers stay as they were.
                    Exit Sub

            End Select

20:         For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' This removes the arrow from every header, the clicked one included, so only the
                ' new text set below carries an arrow.
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                ' Only the last character is tested, so a header without an arrow is left
                ' unchanged.
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf _
                    Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

110:        ListViewObjNr.Columns(e.Column).Text = HColTextGes

        Catch excp As Exception
            ' The labels 6 to 20 and 110 in this handler mark its steps for the Err.Erl value in
            ' the message.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Marks the chosen house, reads it and fills its flats and banks; the list of old data is
    ''' then built for the checked choice.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        ' The event also fires when a selection is removed. In that case SelectedItems is empty
        ' and the handler leaves all lists as they are.
        Try
10:         If ListViewObjNr.Items.Count = 0 Then Exit Sub
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
            ' The "►" marker goes into column 0 of the selected row, and every other row's marker
            ' is cleared, so only one row shows it.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next LVItemObjNr
            ' The dependent lists and the count label are cleared before the house is read, so a
            ' failed range check leaves them empty, not showing the previous house.
            ListViewEhtNr.Items.Clear()
            ListViewBanken.Items.Clear()
            ListViewAnzeige.Items.Clear()
            LblAnzahl.Text = Nothing
20:         For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Column 1 is read as the house number. Text that is not a number makes CShort
                ' throw, and the Catch then ends the program.
                H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
                ' Numbers outside 1 to 999 stop the handler with a message, before any file is
                ' opened.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
50:             SubObj6Open()
                ' The house record read here fills the HObj fields that the menus below and both
                ' fill routines use, such as HObjEM and HObjBkIBAN1 to HObjBkIBAN6.
                SubObj6GetH()
                FileClose(DNr6Obj)
                ' Items for single accounts "E" and "M" are enabled by HObjEM. A value other than
                ' "E" or "M" disables all three, and the account menu then gets the "M" text.
                MnuAusEinzE.Enabled = (HObjEM = "E")
                MnuAusEinzM.Enabled = (HObjEM = "M")
                MnuAusVermo.Enabled = (HObjEM = "E")
                MnuAusKonto.Text = If(HObjEM = "E", HMnuAusKontoTextE, HMnuAusKontoTextM)
70:             Me.Cursor = Cursors.WaitCursor
                ' The unit list is filled first because SubListViewAnzeigeAufbauAlteSoll later
                ' looks up alpha codes in it.
                SubListViewEhtNrFuellen()
                SubListViewBankenFuellen()
                Me.Cursor = Cursors.Default
                ' The first bank row is selected before the display list is built, so a payment
                ' view opens with bank slot 1 marked.
                If ListViewBanken.Items.Count > 0 Then ListViewBanken.Items(0).Selected = True
90:             SubListViewAnzeigeAufbauStart()
            Next LVItemObjNr
        Catch ex As Exception
            ' The message names the event, and the labels 10 to 90 show which step failed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndex!" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Lists every charge record (ZAL63, ZAL64) up to the settlement month chosen in DTPAlteSoll.
    ''' Each row is 24 texts: visible values plus hidden sort keys, and the record number last.
    ''' SubAltDatLoeLoe later deletes exactly these records by reading that last column, so the
    ''' number of subitems added here must match ListViewAnzeige's column count.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauAlteSoll()
        ' All charges (ZAL63, ZAL64) of the house up to the chosen settlement month.
        Try
10:         LblAnzahl.Text = Nothing
            ListViewAnzeige.Items.Clear()
            ListViewAnzeige.ListViewItemSorter = Nothing
            ' Without a selected house the list and label stay empty and no file is read.
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
            ' The picker's date is turned into text, and the seven characters from position 4 on
            ' are kept. With a two-digit day first, as in dd.MM.yyyy, that is month and year, and
            ' CDate reads it as the first day of that month.
            HEingabeAbMoDate = CDate(Mid(DTPAlteSoll.Value, 4, 7))
            SubZal6Open()
            ' The record count is the file length divided by HZal6SatzLen and cut down by Int, as
            ' for the unit file, so a partial tail record is never read.
            IndZalEnd = CInt(Int(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen))
            FileClose(DNr6Zal)
            Me.Cursor = Cursors.WaitCursor
100:        For IndZalAnf = 1 To IndZalEnd
                HZalSatzNr = IndZalAnf
                SubZal6Open()
                SubZal6GetH()
                FileClose(DNr6Zal)
                ' Only the two charge identifiers pass; payments and other records are skipped.
                If HZalSKZ <> "ZAL63" And HZalSKZ <> "ZAL64" Then Continue For
                ' Months after the chosen month are skipped, and the chosen month itself is
                ' included.
                If CDate(HZalAbMo) > HEingabeAbMoDate Then Continue For
                HFunAnz1 = HZalEhtNr1
                HFunAnz2 = HZalEhtNr2
                ' The ascending unit text is formatted exactly like column 1 of ListViewEhtNr, so
                ' the two can be compared as strings below.
                HZwZalEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                HFunAnz1 = 1000 - HZalEhtNr1
                HFunAnz2 = 100 - HZalEhtNr2
                ' The reversed unit numbers give the descending key, for example unit 12/3 becomes
                ' 988/97.
                HZwZalEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                ' HZwAlphaCode is reset for every record, so a charge whose unit is not in the
                ' unit list gets no alpha code instead of the previous record's.
                HZwAlphaCode = Nothing
                For Z5 = 0 To ListViewEhtNr.Items.Count - 1
                    LVItemEhtNr = ListViewEhtNr.Items(Z5)
                    ' The unit list holds only units of the house's type, so a charge for a unit
                    ' left out there gets no alpha code.
                    If HZwZalEhtNr12SortAuf = LVItemEhtNr.SubItems(1).Text Then
                        HZwAlphaCode = LVItemEhtNr.SubItems(2).Text
                        Exit For
                    End If
                Next Z5
200:            LVItemAnzeige = ListViewAnzeige.Items.Add(HZalDat)
                ' Days counted from HDate1900 give an ascending key for the date, and days up to
                ' HDate2100 give a descending one. A later date therefore yields a larger first
                ' key and a smaller second key.
                HNumI = CInt(DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat)))
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                HNumI = CInt(DateDiff(DateInterval.Day, CDate(HZalDat), HDate2100))
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                LVItemAnzeige.SubItems.Add(HZalAbMo)
                ' The same pair of keys is built from the settlement month, with DateDiff counting
                ' month boundaries.
                HNumI = CInt(DateDiff(DateInterval.Month, HDate1900, CDate(HZalAbMo)))
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                HNumI = CInt(DateDiff(DateInterval.Month, CDate(HZalAbMo), HDate2100))
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                LVItemAnzeige.SubItems.Add("Sollstellung")
                ' The fixed word "Sollstellung" gets its sort key, so this column can be sorted
                ' like the others.
                HSortAlphaFeldAbVorgabe = "Sollstellung"
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                ' Column 8 shows the three texts joined with single spaces. Column 9 holds the
                ' first text alone, and column 10 holds its key.
                LVItemAnzeige.SubItems.Add(Trim(HZalText1) & Space(1) & Trim(HZalText2) & Space(1) & Trim(HZalText3))
                LVItemAnzeige.SubItems.Add(HZalText1)
                HSortAlphaFeldAbVorgabe = HZalText1
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HFunAnz1 = HZalVKtoNr
                ' The account number appears twice, in columns 11 and 12; column 13 holds 100
                ' minus it, so account 7 gives 93.
                LVItemAnzeige.SubItems.Add(FunAnz2N(HFunAnz1))
                LVItemAnzeige.SubItems.Add(FunAnz2N(HFunAnz1))
                HFunAnz1 = 100 - HZalVKtoNr
                LVItemAnzeige.SubItems.Add(FunAnz2N(HFunAnz1))
                ' The amount shown is the sum of all the charge's amount fields.
                HNumD = HZalENK + HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4 + HZalEHz +
                        HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz + HZalAusl + HZalKaut
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HSortBetrAuf = HNumD
                ' SubSortBetrAuf and SubSortBetrAb both leave their result in HSortBetrAusgabeStr,
                ' so each result is added right after its own call.
                SubSortBetrAuf(HSortBetrAuf)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                HSortBetrAb = HNumD
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                ' The unit text fills columns 17 and 18, and the reversed text fills column 19.
                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)
                LVItemAnzeige.SubItems.Add(HZwAlphaCode)
                LVItemAnzeige.SubItems.Add(HZwAlphaCode)
                ' The alpha code is trimmed only for its key; columns 20 and 21 keep the text as
                ' found in the unit list.
                HSortAlphaFeldAbVorgabe = Trim(HZwAlphaCode)
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                ' The record number is the last subitem, which SubAltDatLoeLoe reads to find the
                ' record it deletes.
                LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)
            Next IndZalAnf
            Me.Cursor = Cursors.Default
            ' Column 0 shows the date as text, so it is sorted through the day count in column 1
            ' instead of by its own text.
            HSortSpalte = 1
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
            ' The header is not rebuilt here, so the arrow is appended to whatever text column 0
            ' already carries.
            ListViewAnzeige.Columns(0).Text = ListViewAnzeige.Columns(0).Text & HPfeilSortAuf
            ' The count is taken after the loop, so it shows only the charges that passed both
            ' filters.
            LblAnzahl.Text = " Anzahl der Sollstellungen = " & CStr(ListViewAnzeige.Items.Count)
            If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("keine Sollstellungen gefunden bis Abrechnungsmonat " & DTPAlteSoll.Text & " !", MsgBoxStyle.Information, HProgBez)
            End If
        Catch ex As Exception
            ' Labels 10, 100 and 200 tell whether the setup, the record read or the row building
            ' failed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbauAlteSoll !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every payment or charge in the list (all old data up to the chosen date) and
    ''' reports how many were deleted.
    ''' </summary>
    Private Sub SubAltDatLoeLoe()
        ' Works through every row of ListViewAnzeige, not just the marked ones. For each row it
        ' reads the record named in the last column, updates related data for some record types,
        ' then deletes the record.
        Try
10:         If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("Keine alten Daten zum Löschen angezeigt !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            ' The radio button only chooses the word used in the two messages. Which records are
            ' deleted depends solely on the rows currently shown.
            HText2 = If(RadioAlteSoll.Checked, " Sollstellungen", " Zahlungen")
            ' Answering No stops before any record is touched.
            If MsgBox(CStr(ListViewAnzeige.Items.Count) & HText2 & " löschen ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, HProgBez) = MsgBoxResult.No Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            ' Only rows that lead to a deletion are counted; rows without a numeric record number
            ' are skipped.
            HZalGeloescht = 0
100:        For Each LVItemAnzeige In ListViewAnzeige.Items
                ' The record number is taken from the last column, the one each display routine
                ' fills last.
                HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                If Not IsNumeric(HText1) Then Continue For
                HZalSatzNr = CInt(HText1)
                SubZal6Open()
                ' The record is read again from the file, so the updates below use the stored
                ' values, not the texts shown in the list.
                SubZal6GetH()
                FileClose(DNr6Zal)
                ' A ZAL62 record is passed to SubAltDatLoeKautionen only when TVKtoVer gives 33
                ' for its account number.
                If HZalSKZ = "ZAL62" AndAlso TVKtoVer(HZalVKtoNr) = 33 Then SubAltDatLoeKautionen()
                If HZalSKZ = "ZAL64" Then
                    ' For a ZAL64 charge the deposit amount is negated before the same routine is
                    ' called, so it is applied with the opposite sign to a ZAL62 payment.
                    HZalKaut = HZalKaut * -1
                    SubAltDatLoeKautionen()
                End If
                ' Payments are moved into their bank's opening balance before deletion, while the
                ' HZal fields still hold this record's values.
                If HZalSKZ = "ZAL61" Or HZalSKZ = "ZAL62" Then SubAltDatLoeBkAnf()
                ' Deletion comes last because the routines above read the fields of the record
                ' being deleted.
                SubZAL61626364Loeschen()
                HZalGeloescht = HZalGeloescht + 1
            Next
200:        If HZalGeloescht > 0 Then SubZalNeueH6DZALDatei()
            ' Once deletion ends, the cursor is reset, the count is reported and the list is
            ' rebuilt, so the deleted rows disappear from view.
            Me.Cursor = Cursors.Default
            MsgBox(CStr(HZalGeloescht) & HText2 & " gelöscht!", MsgBoxStyle.Information, HProgBez)
            SubListViewAnzeigeAufbauStart()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAltDatLoeLoe !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ' A deleted payment goes into the opening balance of its bank, so the current bank balances,
    ' formed from the opening balance and the payments, stay as the heading says.
    Private Sub SubAltDatLoeBkAnf()
        ' Hilf1 adds HZalAus to the same amount fields used for the charge total. For example, a
        ' payment with HZalENK 50 and HZalMKMiete 400 on bank 2 raises HObjBkAnf2 by 450.
        Hilf1 = HZalAus + HZalENK + HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4 +
            HZalEHz + HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz + HZalAusl + HZalKaut
        SubObj6Open()
        ' The house record is read fresh for each payment, so several deletions in a row add up in
        ' the stored balance.
        SubObj6GetH()
        ' A bank number outside 1 to 6 changes no balance, but the record is still written back
        ' unchanged.
        Select Case HZalBk
            Case 1 : HObjBkAnf1 = HObjBkAnf1 + Hilf1
            Case 2 : HObjBkAnf2 = HObjBkAnf2 + Hilf1
            Case 3 : HObjBkAnf3 = HObjBkAnf3 + Hilf1
            Case 4 : HObjBkAnf4 = HObjBkAnf4 + Hilf1
            Case 5 : HObjBkAnf5 = HObjBkAnf5 + Hilf1
            Case 6 : HObjBkAnf6 = HObjBkAnf6 + Hilf1
        End Select
        SubObj6PutH()
        ' The house file is closed after each write, just as the record routines do.
        FileClose(DNr6Obj)
    End Sub

    Private Sub ButtonAlteZahlLoe_Click(sender As Object, e As EventArgs) Handles ButtonAlteZahlLoe.Click, ButtonAlteSollLoe.Click
        ' Both delete buttons call one routine, which deletes whatever the list currently shows.
        SubAltDatLoeLoe()
    End Sub

    Private Sub ButtonAlteZahlAnzNeu_Click(sender As Object, e As EventArgs) Handles ButtonAlteZahlAnzNeu.Click
        ' Checking the radio button raises its CheckedChanged event, which rebuilds the list.
        ' Otherwise the list is rebuilt directly, so either way it is rebuilt once.
        If RadioAlteZahl.Checked = False Then RadioAlteZahl.Checked = True Else SubListViewAnzeigeAufbauStart()
    End Sub

    Private Sub ButtonAlteSollAnzNeu_Click(sender As Object, e As EventArgs) Handles ButtonAlteSollAnzNeu.Click
        If RadioAlteSoll.Checked = False Then RadioAlteSoll.Checked = True Else SubListViewAnzeigeAufbauStart()
    End Sub

    Private Sub RadioAlteZahl_CheckedChanged(sender As Object, e As EventArgs) Handles RadioAlteZahl.CheckedChanged, RadioAlteSoll.CheckedChanged
        ' CheckedChanged fires for the button that loses its check as well; only the newly checked
        ' one triggers the rebuild, so a switch builds the list once.
        If CType(sender, RadioButton).Checked = True Then SubListViewAnzeigeAufbauStart()
    End Sub

    Private Sub RadioEinHausLoe_CheckedChanged(sender As Object, e As EventArgs) Handles RadioEinHausLoe.CheckedChanged
        If RadioEinHausLoe.Checked = True Then
            ' The radio button acts as a one-shot button. It is unchecked after the routine, so it
            ' can be clicked again; the uncheck raises CheckedChanged once more, but then Checked
            ' is False and nothing runs.
            SubAltDatLoeEinHaus()
            RadioEinHausLoe.Checked = False
        End If
    End Sub

    Private Sub RadioEineEhtLoe_CheckedChanged(sender As Object, e As EventArgs) Handles RadioEineEhtLoe.CheckedChanged
        If RadioEineEhtLoe.Checked = True Then SubAltDatLoeEineEht()
    End Sub

    Private Sub Drucken_Click(sender As Object, e As EventArgs) Handles Drucken.Click
        Try
            PrintDialog1.Document = PrintDocument1
            If PrintDialog1.ShowDialog = DialogResult.OK Then
                ' The print counter is reset before each print run.
                HDruZ2 = 0
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler In der Routine " & Name & ".Drucken !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ' Ctrl+A in the list marks all entries.
    Private Sub ListViewAnzeige_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ListViewAnzeige.KeyPress
        If e.KeyChar = ChrW(1) Then
            For Each LVItemAnzeige In ListViewAnzeige.Items
                LVItemAnzeige.Selected = True
            Next
            ' Marking the key as handled keeps the list from processing Ctrl+A itself.
            e.Handled = True
        End If
    End Sub

    Private Sub ListViewObjNr_Click(sender As Object, e As EventArgs) Handles ListViewObjNr.Click
        ' A click on the enlarged list shrinks it and scrolls the selected house into view. A
        ' click on a small list enlarges it only when it holds more than HListViewObjNrMaxAnz
        ' houses.
        If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            If ListViewObjNr.SelectedIndices.Count > 0 Then ListViewObjNr.SelectedItems(0).EnsureVisible()
        ElseIf ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
            ListViewObjNr.Height = HListViewObjNrHoeheVoll
            ListViewObjNr.BringToFront()
        End If
    End Sub

    Private Sub ListViewEhtNr_Click(sender As Object, e As EventArgs) Handles ListViewEhtNr.Click
        ' This works the same way as for the house list, using the unit list's own heights and
        ' limit.
        If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            If ListViewEhtNr.SelectedIndices.Count > 0 Then ListViewEhtNr.SelectedItems(0).EnsureVisible()
        ElseIf ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
            ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
            ListViewEhtNr.BringToFront()
        End If
    End Sub

    Private Sub ListViewBanken_Click(sender As Object, e As EventArgs) Handles ListViewBanken.Click
        ' A click on the marked bank shows its old payments again.
        If ListViewBanken.SelectedItems.Count > 0 And RadioAlteZahl.Checked Then SubListViewAnzeigeAufbauStart()
    End Sub

    ' Columns 1 (number) and 2 (IBAN) sort up and down over the hidden keys 4 and 5.
    Private Sub ListViewBanken_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewBanken.ColumnClick
        Try
            ' Only the number and IBAN columns can be sorted; clicks on other columns are ignored.
            If e.Column <> 1 And e.Column <> 2 Then Exit Sub
            HColTextGes = ListViewBanken.Columns(e.Column).Text
            HColZeichenRechts = VB.Right(HColTextGes, 1)
            ' The header text without its arrow is kept aside, so the new arrow replaces the old
            ' one instead of being added after it.
            If HColZeichenRechts = HPfeilSortAuf Or HColZeichenRechts = HPfeilSortAb Then
                HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
            Else
                HColTextOhneSortPfeil = HColTextGes
            End If
            If HColZeichenRechts = HPfeilSortAuf Then
                ' An up arrow means the list is ascending, so this click sorts descending by the
                ' hidden key three columns to the right: 1 gives 4 and 2 gives 5.
                HSortSpalte = e.Column + 3
                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
            Else
                ' A down arrow or no arrow sorts ascending by the visible column itself.
                HSortSpalte = e.Column
                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
            End If
            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
            ' Arrows are cleared from both sortable headers, so only the clicked one shows the new
            ' direction.
            For Z1 = 1 To 2
                HText1 = ListViewBanken.Columns(Z1).Text
                If VB.Right(HText1, 1) = HPfeilSortAuf Or VB.Right(HText1, 1) = HPfeilSortAb Then
                    ListViewBanken.Columns(Z1).Text = VB.Left(HText1, Len(HText1) - 1)
                End If
            Next
            ListViewBanken.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewBanken.ColumnClick !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub SubAltDatLoeFarbeEnter(sender As Object, e As EventArgs) Handles ButtonAlteZahlAnzNeu.Enter, ButtonAlteZahlAnzNeu.MouseEnter,
            ListViewAnzeige.MouseEnter, ListViewBanken.Enter, ListViewBanken.MouseEnter, ListViewEhtNr.Enter, ListViewEhtNr.MouseEnter,
            ListViewObjNr.Enter, ListViewObjNr.MouseEnter, RadioAlteZahl.Enter, RadioAlteZahl.MouseEnter, RadioEinHausLoe.Enter,
            RadioEinHausLoe.MouseEnter, LblEinHausLoeHilfe.MouseEnter, LblEineEhtLoeHilfe.MouseEnter
        ' The highlight colour comes from a label on the start screen, so changing that label
        ' changes this form's highlight too.
        CType(sender, Control).BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub SubAltDatLoeFarbeLeave(sender As Object, e As EventArgs) Handles ButtonAlteZahlAnzNeu.Leave, ButtonAlteZahlAnzNeu.MouseLeave,
            ListViewAnzeige.MouseLeave, ListViewBanken.Leave, ListViewBanken.MouseLeave, ListViewEhtNr.MouseLeave, ListViewObjNr.MouseLeave,
            RadioAlteZahl.Leave, RadioAlteZahl.MouseLeave, RadioEinHausLoe.MouseLeave, LblEinHausLoeHilfe.MouseLeave,
            LblEineEhtLoeHilfe.MouseLeave, LblListViewAnzeigeHilfe.MouseLeave, LblAlteSollHilfe.Leave, LblAlteZahlHilfe.Leave
        ' The normal colour is likewise taken from the start screen's label.
        CType(sender, Control).BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewObjNr_Leave(sender As Object, e As EventArgs) Handles ListViewObjNr.Leave
        ' Leaving the list always returns it to the small height, whatever state it was in.
        ListViewObjNr.Height = HListViewObjNrHoeheKlein
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewEhtNr_Leave(sender As Object, e As EventArgs) Handles ListViewEhtNr.Leave
        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblAlteZahlHilfe_Click(sender As Object, e As EventArgs) Handles LblAlteZahlHilfe.Click
        Hilfe = "Angezeigt werden alle Zahlungen der markierten Bank bis zum gewählten Datum." & vbCrLf &
                "Mit >Löschen< werden alle angezeigten Zahlungen gelöscht."
        ' The popup opens 100 by 20 pixels from the top left of the date picker it explains.
        Help.ShowPopup(Me, Hilfe, DTPAlteZahl.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblAlteSollHilfe_Click(sender As Object, e As EventArgs) Handles LblAlteSollHilfe.Click
        Hilfe = "Angezeigt werden alle Sollstellungen des Hauses bis zum gewählten Abrechnungsmonat." & vbCrLf &
                "Mit >Löschen< werden alle angezeigten Sollstellungen gelöscht."
        Help.ShowPopup(Me, Hilfe, DTPAlteSoll.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblEineEhtLoeHilfe_Click(sender As Object, e As EventArgs) Handles LblEineEhtLoeHilfe.Click
        Hilfe = "Die markierte Wohnung wird mit ihren Stammdaten gelöscht." & vbCrLf &
                "Das ist nur möglich, wenn keine Zahlungen und Sollstellungen der Wohnung mehr vorhanden sind."
        Help.ShowPopup(Me, Hilfe, ListViewEhtNr.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub MnuAnsichtBsBackColor_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsBackColor.Click
        Haus6Start.SubBsBackColor()
        ' The start screen picks the new colour, and this form copies it afterwards.
        Me.BackColor = Haus6Start.BackColor
    End Sub
    Private Sub MnuAnsichtBsFontFelder_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontFelder.Click
        Haus6Start.SubBsSchriftFelder()
        ' SubBsFelderAkt applies the font the start screen has just chosen to this form's fields.
        SubBsFelderAkt()
    End Sub
    Private Sub MnuAnsichtBsFontMenus_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontMenus.Click
        Haus6Start.SubBsSchriftMenus()
        ' Both menu strips take the font from the start screen's label.
        MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
        MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
    End Sub

    Private Sub MnuAltDatLoeEnde_Click(sender As Object, e As EventArgs) Handles MnuAltDatLoeEnde.Click
        ' All open files are closed before the form closes, so no record file stays open.
        FileClose()
        Me.Close()
    End Sub

    Private Sub MnuAltDatLoeAnzJour_Click(sender As Object, e As EventArgs) Handles MnuAltDatLoeAnzJour.Click
        ' HBK must be a bank slot from 1 to 6 and a bank row must be marked, otherwise the journal
        ' is not opened.
        If HBK < 1 Or HBK > 6 Or ListViewBanken.SelectedItems.Count = 0 Then
            MsgBox("Kein Bankkonto markiert !" & vbCrLf & "Ein Bankonto anklicken !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        HUebergabeBk = HBK
        HAufrufJourAnz = "AltDat"
        ' This form is disabled while the journal is shown, and HAufrufJourAnz records which form
        ' called it.
        Me.Enabled = False
        H5PJourAnz.Show()
    End Sub

    Private Sub MnuAltDatLoeAnzEhtStamm_Click(sender As Object, e As EventArgs) Handles MnuAltDatLoeAnzEhtStamm.Click
        If ListViewEhtNr.SelectedItems.Count = 0 Then
            MsgBox("Keine Wohnung markiert !" & vbNewLine & "Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        ' The unit's record number comes from the last column of the unit list, and that record is
        ' read before the display form opens.
        HText1 = ListViewEhtNr.SelectedItems(0).SubItems(ListViewEhtNr.Columns.Count - 1).Text
        If Not IsNumeric(HText1) Then Exit Sub
        HEhtSatzNr = CInt(HText1)
        SubEht6Open()
        SubEht6GetH()
        FileClose(DNr6Eht)
        HAufrufEhtAnz = "AltDat"
        Me.Enabled = False
        H5PEhtAnz.Show()
    End Sub

    Private Sub MnuAltDatLoeAnzStObj_Click(sender As Object, e As EventArgs) Handles MnuAltDatLoeAnzStObj.Click
        If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
        ' The house number checked in ListViewObjNr_SelectedIndexChanged is handed over for
        ' display.
        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "AltDat"
        H5PObj1Anz.Show()
    End Sub

    Private Sub MnuKeinHaus_Click(sender As Object, e As EventArgs) Handles MnuAbr.Click, MnuAus.Click, MnuBuch.Click, MnuSich.Click
        ' These four top menus share one handler, which only warns when no house exists and does
        ' nothing otherwise.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        End If
    End Sub

    Private Sub MnuStObj_Click(sender As Object, e As EventArgs) Handles MnuStObj.Click
        ' Each of these menu items closes every open file, closes this form and then shows the
        ' chosen form.
        FileClose() : Me.Close() : H5PObj1.Show()
    End Sub
    Private Sub MnuStVKto_Click(sender As Object, e As EventArgs) Handles MnuStVKto.Click
        FileClose() : Me.Close() : H5PVKto1.Show()
    End Sub
    Private Sub MnuStEht_Click(sender As Object, e As EventArgs) Handles MnuStEht.Click
        FileClose() : Me.Close() : H5PEht1.Show()
    End Sub
    Private Sub MnuStAnw_Click(sender As Object, e As EventArgs) Handles MnuStAnw.Click
        FileClose() : Me.Close() : H5PAnw.Show()
    End Sub
    Private Sub MnuStAnz_Click(sender As Object, e As EventArgs) Handles MnuStAnz.Click
        FileClose() : Me.Close() : H5PAnzSt.Show()
    End Sub
    Private Sub MnuStWordgO_Click(sender As Object, e As EventArgs) Handles MnuStWordgO.Click
        FileClose() : Me.Close() : H5PWordgO.Show()
    End Sub
    Private Sub MnuStTermigO_Click(sender As Object, e As EventArgs) Handles MnuStTermigO.Click
        FileClose() : Me.Close() : H5PTermigO.Show()
    End Sub
    Private Sub MnuBuchSolla_Click(sender As Object, e As EventArgs) Handles MnuBuchSolla.Click
        FileClose() : Me.Close() : H5PSolla.Show()
    End Sub
    Private Sub MnuBuchSollO_Click(sender As Object, e As EventArgs) Handles MnuBuchSollO.Click
        FileClose() : Me.Close() : H5PSollO.Show()
    End Sub
    Private Sub MnuBuchSollm_Click(sender As Object, e As EventArgs) Handles MnuBuchSollm.Click
        FileClose() : Me.Close() : H5PSollm.Show()
    End Sub
    Private Sub MnuBuchSollKaut_Click(sender As Object, e As EventArgs) Handles MnuBuchSollKaut.Click
        FileClose() : Me.Close() : H5PSollKaut.Show()
    End Sub
    Private Sub MnuBuchZahl_Click(sender As Object, e As EventArgs) Handles MnuBuchZahl.Click
        FileClose() : Me.Close() : H5PZahl.Show()
    End Sub
    Private Sub MnuBuchLoe_Click(sender As Object, e As EventArgs) Handles MnuBuchLoe.Click
        FileClose() : Me.Close() : H5PBuLoe.Show()
    End Sub
    Private Sub MnuBuchAltDatLoe_Click(sender As Object, e As EventArgs) Handles MnuBuchAltDatLoe.Click
        ' This screen is already open; the list is built again.
        SubListViewAnzeigeAufbauStart()
    End Sub
    Private Sub MnuAusJour_Click(sender As Object, e As EventArgs) Handles MnuAusJour.Click
        FileClose() : Me.Close() : H5PJour.Show()
    End Sub
    Private Sub MnuAusEinzM_Click(sender As Object, e As EventArgs) Handles MnuAusEinzM.Click
        FileClose() : Me.Close() : H5PEinzM.Show()
    End Sub
    Private Sub MnuAusEinzE_Click(sender As Object, e As EventArgs) Handles MnuAusEinzE.Click
        FileClose() : Me.Close() : H5PEinzE.Show()
    End Sub
    Private Sub MnuAusAusl_Click(sender As Object, e As EventArgs) Handles MnuAusAusl.Click
        FileClose() : Me.Close() : H5PAusl.Show()
    End Sub
    Private Sub MnuAusKaut_Click(sender As Object, e As EventArgs) Handles MnuAusKaut.Click
        FileClose() : Me.Close() : H5PKaut.Show()
    End Sub
    Private Sub MnuAusObjAu_Click(sender As Object, e As EventArgs) Handles MnuAusObjAu.Click
        FileClose() : Me.Close() : H5PObjAu.Show()
    End Sub
    Private Sub MnuAusEinUeb_Click(sender As Object, e As EventArgs) Handles MnuAusEinUeb.Click
        FileClose() : Me.Close() : H5PEinUeb.Show()
    End Sub
    Private Sub MnuAusVorSt_Click(sender As Object, e As EventArgs) Handles MnuAusVorSt.Click
        FileClose() : Me.Close() : H5PVorSt.Show()
    End Sub
    Private Sub MnuAusMwSt_Click(sender As Object, e As EventArgs) Handles MnuAusMwSt.Click
        FileClose() : Me.Close() : H5PMwSt.Show()
    End Sub
    Private Sub MnuAusKonto_Click(sender As Object, e As EventArgs) Handles MnuAusKonto.Click
        FileClose() : Me.Close() : H5PKonto.Show()
    End Sub
    Private Sub MnuAusSaldogO_Click(sender As Object, e As EventArgs) Handles MnuAusSaldogO.Click
        FileClose() : Me.Close() : H5PSaldogO.Show()
    End Sub
    Private Sub MnuAusSaldoaO_Click(sender As Object, e As EventArgs) Handles MnuAusSaldoaO.Click
        FileClose() : Me.Close() : H5PSaldoaO.Show()
    End Sub
    Private Sub MnuAusMahn_Click(sender As Object, e As EventArgs) Handles MnuAusMahn.Click
        FileClose() : Me.Close() : H5PMahn.Show()
    End Sub
    Private Sub MnuAusVermo_Click(sender As Object, e As EventArgs) Handles MnuAusVermo.Click
        FileClose() : Me.Close() : H5PVermo.Show()
    End Sub
    Private Sub MnuAbrManA_Click(sender As Object, e As EventArgs) Handles MnuAbrManA.Click
        FileClose() : Me.Close() : H5PManA.Show()
    End Sub
    Private Sub MnuAbrAbr_Click(sender As Object, e As EventArgs) Handles MnuAbrAbr.Click
        FileClose() : Me.Close() : H5PAbr1.Show()
    End Sub
    Private Sub MnuAbrWPla_Click(sender As Object, e As EventArgs) Handles MnuAbrWPla.Click
        FileClose() : Me.Close() : H5PWPla1.Show()
    End Sub
    Private Sub MnuSichSich1_Click(sender As Object, e As EventArgs) Handles MnuSichSich1.Click
        FileClose() : Me.Close() : H5PSich1.Show()
    End Sub
    Private Sub MnuSichSich2_Click(sender As Object, e As EventArgs) Handles MnuSichSich2.Click
        FileClose() : Me.Close() : H5PSich2.Show()
    End Sub

    ''' <summary>
    ''' Used as the sorter by all four lists of this form. It keeps no state of its own and sorts by
    ''' whatever column the shared HSortSpalte names when a comparison runs, so HSortSpalte must
    ''' hold the right index before the comparer is assigned.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer
        ' Compares the texts of column HSortSpalte; the hidden key columns make this a date,
        ' amount or reverse order.
        Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            Try
                ' Texts are compared as strings, so a number column sorts numerically only when
                ' all its texts have the same width; "10" sorts before "9". An HSortSpalte beyond
                ' a row's subitems throws, and the Catch ends the program.
                Return [String].Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text,
                                        CType(y, ListViewItem).SubItems(HSortSpalte).Text)
            Catch ex As Exception
                HSubFehlerText1 = "Fehler in der Routine H5PAltDatLoe.Sortierung Function Compare() !" & vbCrLf & "Fehlerzeile = " & Err.Erl
                SubFehlermeldung()
                FileClose()
                End
            End Try
        End Function
    End Class

End Class
