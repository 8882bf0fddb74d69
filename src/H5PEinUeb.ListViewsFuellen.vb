' Fills the form's list views for house objects, their units and their bank accounts, and lets the
' user re-sort the object list by clicking its headers. Selecting an object in ListViewObjNr
' drives the flow. It reads the object record, switches menus and print buttons by HObjEM, and
' sets the date range. It then rebuilds the unit list (only for "E"), the bank list and the
' display list. All routines pass data through shared form-level fields such as HObjEM, HEhtNr1,
' the HObjBkIBAN fields and HSortSpalte, so the object record must be read before the unit and
' bank lists are built. Every routine reports errors, closes all files and ends the program.
Partial Class H5PEinUeb
    Inherits System.Windows.Forms.Form

    ' Listview Objekt

    Private Sub SubListViewEhtNrFuellen() ' Einheiten als Liste anzeigen
        ' Builds ten columns: a marker column, four visible columns and five zero-width columns.
        ' It then adds one row per unit record of kind EHT61 whose HEhtEM equals the object's
        ' HObjEM. For "M" objects the list is only hidden.
        Try
100:        If HObjEM = "M" Then ' Mieter
                ListViewEhtNr.Visible = False
                Exit Sub
            End If
            ' Column order must match the SubItems added per row below: 0 marker, 1 unit number, 2
            ' alpha code, 3 name, 4 location, 5 to 8 derived values, 9 record number.
            ListViewEhtNr.Columns.Clear()
            ListViewEhtNr.Columns.Add(Nothing, HW18)
            ListViewEhtNr.Columns.Add("Woh.", HW75 - HW18, HorizontalAlignment.Right)
            ListViewEhtNr.Columns.Add("Alpha-Code", HW105 - HW6, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Name", HW111, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Lage", HW111, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)

            ListViewEhtNr.Items.Clear()
            ' The sorter is removed before filling, so rows are added in file order; a new sorter
            ' is assigned only after the loop.
            ListViewEhtNr.ListViewItemSorter = Nothing

            SubEht6Open()
            ' The record count is the file length divided by the fixed record length, truncated by
            ' Int. For example, 1050 bytes with a record length of 200 gives 5, and the partial
            ' tail is ignored.
            HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)
            FileClose(DNr6Eht)
            ' With no records the routine returns before the sorter and the header arrow are set,
            ' leaving an empty, unsorted list.
            If HEhtSatzAnz = 0 Then
                Exit Sub
            End If
            ' Each record is opened, read and closed on its own. HEhtSatzNr is set before
            ' SubEht6GetH runs and is also stored in the last column.
            For IndEhtAnf = 1 To HEhtSatzAnz
                HEhtSatzNr = IndEhtAnf
130:            SubEht6Open()
                SubEht6GetH()
                FileClose(DNr6Eht)
                ' Records of another kind, or whose HEhtEM differs from the object's HObjEM, are
                ' skipped via the Naechste label without adding a row.
                If HEhtSKZ <> "EHT61" Then ' Obj.-EinzDat.
                    GoTo Naechste
                End If
                If HEhtEM <> HObjEM Then
                    GoTo Naechste
                End If
170:            LVItemEhtNr = ListViewEhtNr.Items.Add(CStr(Nothing))

                ' FunAnzEhtNr12 takes its arguments from HFunAnz1 and HFunAnz2, which are reused
                ' below for the reversed numbers.
                HFunAnz1 = HEhtNr1
                HFunAnz2 = HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2)) ' Klasse und Nr.
                LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
                LVItemEhtNr.SubItems.Add(Trim(HEhtLage))
                ' Reversed copy of the unit number. For numbers under 1000 and 100, larger units
                ' give smaller values: 3/5 becomes 997/95 and 4/1 becomes 996/99. Ascending order
                ' on this column is therefore the reverse of column 1.
                HFunAnz1 = 1000 - HEhtNr1
                HFunAnz2 = 100 - HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2)) ' Klasse und Nr.
                ' SubSortAlphaFeldAb takes its input in HSortAlphaFeldAbVorgabe and returns it in
                ' HSortAlphaFeldAbAusgabe, so each set, call, read triple must stay in this order.
                HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(HEhtName1) & Space(1) & Trim(HEhtName2)
                SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString) ' Satz-Nr.
Naechste:
            Next
            ' Initial sort is on column 1. Assigning ListViewItemSorter sorts the items at once,
            ' so HSortSpalte is set first.
            HSortSpalte = 1
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & HPfeilSortAuf
            Me.Cursor = Cursors.Default


        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed before the error, which locates the
            ' failing step. After the message all open files are closed and End stops the whole
            ' program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen!" & vbNewLine _
              & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Only columns 1 to 3 react. The last character of a header holds the current arrow, and each
    ''' click alternates between two sort numbers per column.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            If e.Column = 0 Then
                Exit Sub
            End If
            ' When the list holds more than HListViewObjNrMaxAnz rows, it is enlarged to its full
            ' height and raised above other controls.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If
6:          HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = Strings.Right(HColTextGes, 1)
10:         Select Case e.Column
                ' A header ending in HPfeilSortAuf switches to the second sort number and gets
                ' HPfeilSortAb. A header ending in HPfeilSortAb, or with no arrow, returns to the
                ' first number with HPfeilSortAuf. For example, column 1 shown ascending sets
                ' HSortSpalte to 6.
                Case 1 ' Hausverwaltungsges.
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 6
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        ' A header without an arrow keeps its full text, because removing the last
                        ' character here would cut off part of its name.
                        Case Else
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:
                ' Street column: the first sort number is 19 and the second is 11.
                Case 2 ' Straße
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
                ' Object number column: the first sort number is 3 and the second is 14.
                Case 3 ' OBJ-Nr.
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
                ' Other columns leave the sort and all headers unchanged.
                Case Else
                    Exit Sub
            End Select

            ' Sortier-Pfeil in anderen Spalten-Überschriften entfernen
20:         For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Arrows are stripped from every header, including the clicked one. Its new text
                ' was already built in HColTextGes from the unstripped text, so afterwards only
                ' the clicked header ends with an arrow.
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next

            ' clicked Spalten-Überschrift mit Pfeil aufwerten
110:        ListViewObjNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" & vbNewLine _
              & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every selection change, including when the selection is cleared. In that case
    ''' SelectedItems is empty, nothing is rebuilt, and the dependent lists keep their content.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        Try
10:         If ListViewObjNr.Items.Count = 0 Then
                Exit Sub
            End If
            If ListViewObjNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            ' Subitem 0 is the marker column: selected rows get "►" and all others are blanked.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next
            ' Resett aller Listviews
            ListViewEhtNr.Items.Clear()
            ' The dependent lists are emptied before the object is loaded. If a check below stops
            ' processing, they stay empty instead of showing the previous object's data.
            ListViewAnzeige.Items.Clear()
            ListViewUSt.Items.Clear()
            ListViewBanken.Items.Clear()
20:         For Each LVItemObjNr In ListViewObjNr.SelectedItems
                H6ObjNr = LVItemObjNr.SubItems(1).Text
30:
40:             If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
50:             SubObj6Open()
                ' Everything below reads object fields such as HObjEM, HObjlNKAbr and HObjBkIBAN1
                ' to 6, so the object record is read first.
                SubObj6GetH()
                FileClose(DNr6Obj)
                ' "E" enables MnuAusEinzE and MnuAusVermo, and "M" enables MnuAusEinzM only. The
                ' MnuAusKonto caption follows the same marker, and any other value leaves the
                ' menus as they were.
                If HObjEM = "E" Then
                    MnuAusEinzE.Enabled = True
                    MnuAusEinzM.Enabled = False
                    MnuAusKonto.Text = HMnuAusKontoTextE
                    MnuAusVermo.Enabled = True
                End If
                If HObjEM = "M" Then
                    MnuAusEinzE.Enabled = False
                    MnuAusEinzM.Enabled = True
                    MnuAusKonto.Text = HMnuAusKontoTextM
                    MnuAusVermo.Enabled = False
                End If
                ' The period starts the day after HObjlNKAbr and ends today. If HObjlNKAbr is
                ' yesterday, both pickers show today.
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))
                DTPDatumVon.Value = HDateHilfTTMMJJJJ
                DTPDatumBis.Value = CDate(HTagesDatumTTMMJJJJ)

70:             Me.Cursor = Cursors.WaitCursor
                ' Without loaded account master data the handler stops here, and the lists cleared
                ' above remain empty.
                SubVKtoTLaden()
                If HTVKtoGeladen = False Then
                    MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbNewLine _
                     & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ' Only "E" objects show and fill the unit list. The first row after sorting is
                ' selected, and an empty list only produces a message.
                If HObjEM = "E" Then
                    DruckenStartHauseigentuemer.Enabled = True
                    DruckenStartHauseigentuemer.Text = "Druck für WEG-Gemeinschaft"
                    DruckenStartWoh.Enabled = True
                    ListViewEhtNr.Visible = True
74:                 SubListViewEhtNrFuellen() ' lade ListView ehtnr
80:                 If ListViewEhtNr.Items.Count > 0 Then
82:                     ListViewEhtNr.Items(0).Selected = True
                    Else
84:                     MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbNewLine _
                            & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Information, HProgBez)
88:
                    End If
                End If
                If HObjEM = "M" Then
                    DruckenStartHauseigentuemer.Enabled = True
                    DruckenStartHauseigentuemer.Text = "Druck für Hauseigentümer"
                    DruckenStartWoh.Enabled = False
                    ListViewEhtNr.Visible = False
                End If

90:             Me.Cursor = Cursors.Default
                Me.Cursor = Cursors.Default

                ' The bank list is built from the HObjBkIBAN fields read above. After
                ' SubBkBevBank16, HBkBevBank16 is used as an item index; because the bank rows
                ' stay in insertion order, index n is bank number n, valid from 0 to 6.
                SubListViewBankenFuellen() ' haus banken anzeigen
                If ListViewBanken.Items.Count = 0 Then
                    MsgBox("Die IBAN-Nr. für die markierte Bank fehlt !" & vbNewLine _
                        & "siehe Stammdaten/Häuser bearbeiten!" & vbNewLine & "Programmabbruch !", MsgBoxStyle.Exclamation, HProgBez)
                End If

322:            SubBkBevBank16()
325:            ListViewBanken.Items(HBkBevBank16).Selected = True
390:            Me.Cursor = Cursors.Default

                ' The display list is rebuilt last, after the object, units and bank selection are
                ' in place.
                SubListViewAnzeigeAufbau()

            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & vbNewLine _
             & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Adds exactly seven rows: row 0 for all accounts and rows 1 to 6 for HObjBkIBAN1 to
    ''' HObjBkIBAN6, even when an IBAN is empty. The zero-width columns 3 to 5 hold an empty field,
    ''' 10 minus the row number, and the SubSortAlphaFeldAb form of the text.
    ''' </summary>
    Private Sub SubListViewBankenFuellen() ' Banken anzeigen
144:    Try
            ListViewBanken.Columns.Clear()
            ListViewBanken.Columns.Add(Nothing, HW18)
            ListViewBanken.Columns.Add("Nr.", HW45, HorizontalAlignment.Right)
            ListViewBanken.Columns.Add("IBAN", HW165 + HW3, HorizontalAlignment.Left)
            ListViewBanken.Columns.Add(Nothing, 0)
            ListViewBanken.Columns.Add(Nothing, 0)
            ListViewBanken.Columns.Add(Nothing, 0)

            ListViewBanken.Items.Clear()
            ' No sorter is set, so the rows stay in the order 0 to 6 and each item index equals
            ' its bank number.
            ListViewBanken.ListViewItemSorter = Nothing
            For BkNr As Short = 0 To 6
165:            LVItemBanken = ListViewBanken.Items.Add(CStr(Nothing))
                HFunAnz1 = BkNr
                LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1)) ' Nr.
                Select Case BkNr
                    Case 0
                        LVItemBanken.SubItems.Add("alle Bankkonten")
                        LVItemBanken.SubItems.Add(CStr(Nothing))
                        ' 10 - BkNr gives 10 for row 0 down to 4 for row 6, so this column runs
                        ' opposite to the Nr. column.
                        HFunAnz1 = 10 - BkNr
                        LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1)) ' Nr.
                        HSortAlphaFeldAbVorgabe = "alle Bankkonten"
                        SubSortAlphaFeldAb()
                        LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    Case 1
170:                    LVItemBanken.SubItems.Add(Trim(HObjBkIBAN1)) ' 1. IBAN_Nr.
172:                    LVItemBanken.SubItems.Add(CStr(Nothing))
                        HFunAnz1 = 10 - BkNr
                        LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1)) ' Nr.
                        HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN1)
                        SubSortAlphaFeldAb()
                        LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
180:
                    Case 2
                        LVItemBanken.SubItems.Add(Trim(HObjBkIBAN2)) ' 2. IBAN_Nr.
                        LVItemBanken.SubItems.Add(CStr(Nothing))
                        HFunAnz1 = 10 - BkNr
                        LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1)) ' Nr.
                        HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN2)
                        SubSortAlphaFeldAb()
                        LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
190:
                    Case 3
                        LVItemBanken.SubItems.Add(Trim(HObjBkIBAN3)) ' 3. IBAN_Nr.
                        LVItemBanken.SubItems.Add(CStr(Nothing))
                        HFunAnz1 = 10 - BkNr
                        LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1)) ' Nr.
                        HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN3)
                        SubSortAlphaFeldAb()
                        LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
200:
                    Case 4
                        LVItemBanken.SubItems.Add(Trim(HObjBkIBAN4)) ' 4. IBAN_Nr.
                        LVItemBanken.SubItems.Add(CStr(Nothing))
                        HFunAnz1 = 10 - BkNr
                        LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1)) ' Nr.
                        HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN4)
                        SubSortAlphaFeldAb()
                        LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
210:
                    Case 5
                        LVItemBanken.SubItems.Add(Trim(HObjBkIBAN5)) ' 5. IBAN_Nr.
                        LVItemBanken.SubItems.Add(CStr(Nothing))
                        HFunAnz1 = 10 - BkNr
                        LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1)) ' Nr.
                        HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN5)
                        SubSortAlphaFeldAb()
                        LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
220:
                    Case 6
                        LVItemBanken.SubItems.Add(Trim(HObjBkIBAN6)) ' 6. IBAN_Nr.
                        LVItemBanken.SubItems.Add(CStr(Nothing))
                        HFunAnz1 = 10 - BkNr
                        LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1)) ' Nr.
                        HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN6)
                        SubSortAlphaFeldAb()
                        LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
                End Select

            Next
            ' Only the arrow is added. With no sorter, the shown order comes from the loop, which
            ' already matches ascending bank numbers.
            ListViewBanken.Columns(1).Text = ListViewBanken.Columns(1).Text & HPfeilSortAuf

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewBankenFuellen !" & vbNewLine _
                          & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
