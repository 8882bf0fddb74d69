' Fills the form's list views and fonts from two sources: the EHT data file and the house list
' already shown in the Haus6Start window. SubListViewEhtNrFuellen reads every record of the EHT
' file, keeps those marked "EHT61", and builds visible columns plus hidden sort keys before
' attaching a column comparer. SubListViewObjNrFuellen copies the columns, rows and current
' selection of Haus6Start.ListViewObjNr, so it depends on that window having been filled first.
' All three routines share one error path: an error text with Err.Erl (the last numeric label
' passed), SubFehlermeldung, closing every open file, and ending the program.
Partial Friend Class H5PEinzM
    Inherits System.Windows.Forms.Form

    Private Sub SubListViewEhtNrFuellen()
        Try

            'Überschriften in ListViewEhtNr eintragen
78:         ListViewEhtNr.Columns.Clear()

            ' Column 0 has no header and holds the empty main item; columns with width 0 take the
            ' sort keys and record numbers added as subitems further down.
            ListViewEhtNr.Columns.Add(Nothing, H5PKonst.HW18)                                       'EHT Nummer-Sort1
            ListViewEhtNr.Columns.Add("Woh.", H5PKonst.HW75 - H5PKonst.HW9, HorizontalAlignment.Right)   'Wohnungsnummer 2-4
            ListViewEhtNr.Columns.Add("Alpha-Code", H5PKonst.HW111, HorizontalAlignment.Left)             'Alphanummerischer Code
            ListViewEhtNr.Columns.Add("Name", H5PKonst.HW300 + H5PKonst.HW6, HorizontalAlignment.Left) 'Name
            ListViewEhtNr.Columns.Add("Lage", H5PKonst.HW111 + H5PKonst.HW9, HorizontalAlignment.Left)    'Lage

            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'Index Ausgabe 1
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'Index Ausgabe 2
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'Index Ausgabe 3
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'Index Name
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'Index Lage
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'absteigend Sort1
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'absteigend Sort2

            ListViewEhtNr.Items.Clear()

            ' The comparer is removed before filling so that items are not re-sorted on every Add;
            ' it is attached again only after the loop.
            ListViewEhtNr.ListViewItemSorter = Nothing

            Me.Cursor = Cursors.WaitCursor

            'Anzahl ermitteln
            'EHT Datei öffnen
            'Datei EHT
            SubEht6Open()
            ' The record count is the file length divided by the record length, truncated by Int,
            ' e.g. 1000 bytes at 200 bytes per record give 5 records.
            HEhtSatzAnz = CInt(Int(FileLen(Haus6DatenLw & H5PKonst.HDatei36 & "EHT") / HEht6SatzLen))
            FileClose(H5PKonst.DNr6Eht)

            ' With zero records the routine leaves with only the headers set and no comparer
            ' attached.
            If HEhtSatzAnz = 0 Then
                Exit Sub           'Anzahl =0 >> Ausgang
            End If

            For IndEhtAnf = 1 To HEhtSatzAnz

                ' HEhtSatzNr carries the current record number into SubEht6GetH; the file is
                ' opened and closed again around each single read.
                HEhtSatzNr = IndEhtAnf

130:            SubEht6Open()
                SubEht6GetH()
                FileClose(H5PKonst.DNr6Eht)

                ' Records whose identifier is not "EHT61" get no row.
                If HEhtSKZ <> "EHT61" Then
                    GoTo NaechsteEht
                End If

170:            LVItemEhtNr = ListViewEhtNr.Items.Add(vbNullString)       'Neue Zeile   >>  Haupt-Item
                HFunAnz1 = H5PKonst.HEhtNr1
                HFunAnz2 = H5PKonst.HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))         '1. Sort
                LVItemEhtNr.SubItems.Add(Trim(H5PKonst.HEhtAlphaCode))              'Subitem 2 für Spalte 2
                LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))  'Subitem 3 für Spalte 4
                LVItemEhtNr.SubItems.Add(Trim(H5PKonst.HEhtLage))                   '

                ' Subtracting from 1000 and 100 reverses the order of the numbers, e.g. 5/3
                ' becomes 995/97 and 6/1 becomes 994/99, so an ascending sort on this key lists 6
                ' before 5.
                HFunAnz1 = 1000 - H5PKonst.HEhtNr1
                HFunAnz2 = 100 - H5PKonst.HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))         '3. Sort SubItem 3  absteigend

                'Sortierfelder
                HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtAlphaCode)
                SubSortAlphaFeldAb()            'H5PALLG2
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtName1) & Space(1) & Trim(H5PKonst.HEhtName2)
                SubSortAlphaFeldAb()            'H5PALLG2
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtLage)
                SubSortAlphaFeldAb()            'H5PALLG2
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                LVItemEhtNr.SubItems.Add(H5PKonst.HEhtNr1.ToString)
                LVItemEhtNr.SubItems.Add(H5PKonst.HEhtNr2.ToString)
                LVItemEhtNr.SubItems.Add(H5PKonst.HEhtSatzNr.ToString)

NaechsteEht:

            Next IndEhtAnf

            '----------------------------------------------------------------------------
            '----------------------------------------------------------------------------
            HSortSpalte = 1
            ' Assigning ListViewItemSorter sorts the list at once, so HSortSpalte is set first to
            ' choose column 1, the number column.
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
            '----------------------------------------------------------------------------
            '----------------------------------------------------------------------------

            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & HPfeilSortAuf     'nachher positionieren
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Err.Erl reports the last numeric label reached, such as 78, 130 or 170, which
            ' narrows down where the loop failed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" &
                              vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()      'H5P2FUN2
            ' FileClose without arguments closes every open file, including the EHT file if a read
            ' failed while it was open.
            FileClose()
            End
        End Try
    End Sub

    Private Sub SubListViewObjNrFuellen()
        Try
70:         ListViewObjNr.Columns.Clear()                                                'Überschriften löschen
            ListViewObjNr.Items.Clear()                                                  'Inhalt löschen
            ListViewObjNr.ListViewItemSorter = Nothing

115:        For Z1 = 0 To My.Forms.Haus6Start.ListViewObjNr.Columns.Count - 1
                ' Header text, width and alignment are taken over one by one from the start
                ' window's list, so both lists have the same column layout.
                ListViewObjNr.Columns.Add(My.Forms.Haus6Start.ListViewObjNr.Columns(Z1).Text, My.Forms.Haus6Start.ListViewObjNr.Columns(Z1).Width, My.Forms.Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next
            ' Index 2 must exist here, so the start window's list needs at least three columns.
            ListViewObjNr.Columns(2).Width = H5PKonst.HW200 - H5PKonst.HW6

            ' From index 4 on, the copied columns stay in the items but are hidden with width 0.
            For Z1 = 4 To My.Forms.Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns(Z1).Width = 0                                      'Breite Null
            Next Z1

            If My.Forms.Haus6Start.ListViewObjNr.Items.Count = 0 Then      'das erste Object wird angelegt
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine &
                       "Nur Aufruf" & vbNewLine &
                       ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine &
                       ">Häuser bearbeiten<" & vbNewLine &
                       ">Haus erfassen< " & vbNewLine &
                       "möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

180:        For Z1 = 0 To My.Forms.Haus6Start.ListViewObjNr.Items.Count - 1
                ' Besides reading each source row, this also sets Haus6Start.LVItemObjNr, so after
                ' the loop it points to the last row.
                My.Forms.Haus6Start.LVItemObjNr = My.Forms.Haus6Start.ListViewObjNr.Items(Z1)
                HText1 = My.Forms.Haus6Start.LVItemObjNr.SubItems(0).Text       'aus H5PMenu

                LVItemObjNr = ListViewObjNr.Items.Add(HText1)                   'Neue Zeile   >>  Haupt-Item

                ' Every source item must have as many subitems as its list has columns, because
                ' SubItems(Z2) is read for each column index.
                For Z2 = 1 To My.Forms.Haus6Start.ListViewObjNr.Columns.Count - 1        'aus H5PMenu
                    HText1 = My.Forms.Haus6Start.LVItemObjNr.SubItems(Z2).Text
                    LVItemObjNr.SubItems.Add(HText1)                            'Subitem für Spalte Z2
                Next Z2
            Next Z1

            'markierten Eintrag finden und markieren
190:        For Z1 = 0 To My.Forms.Haus6Start.ListViewObjNr.Items.Count - 1
                ' Rows were copied in the same order, so index Z1 in this list is the same house
                ' as in the start window.
                If My.Forms.Haus6Start.ListViewObjNr.Items(Z1).Selected = True Then
                    ListViewObjNr.Items(Z1).Selected = True                     'markieren
                    Exit For
                End If
            Next Z1

            ' The first selected index becomes the marked house; with no selected row in the start
            ' window it is -1.
            If ListViewObjNr.SelectedIndices.Count > 0 Then
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
            Else
                HListViewObjNrIndex = -1
            End If

            'List schwenken, damit markierter Eintrag sichtbar
            If HListViewObjNrIndex >= 0 Then
                ' EnsureVisible scrolls the list so the marked house is in view.
                ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" &
                              vbNewLine & "Zeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()                             'H5PALLG2
            FileClose()
            End
        End Try

    End Sub

    Private Sub SubBsFelderAkt()
        Try

            'Font H5PMenu-Form überschreiben durch neuen Font aus Haus6Start-Form
56:         Me.LblEinzMUeb1.Font = My.Forms.Haus6Start.LblBsFontFelder.Font
            ' Each control is given the Font object from the start window's label, so a later font
            ' change there carries over only when this routine runs again.
            Me.ListViewObjNr.Font = My.Forms.Haus6Start.LblBsFontFelder.Font
            Me.ListViewEhtNr.Font = My.Forms.Haus6Start.LblBsFontFelder.Font
            Me.GroupEinzMAbrjVorjAlle.Font = My.Forms.Haus6Start.LblBsFontFelder.Font
            Me.GroupEinzMAlleEineEht.Font = My.Forms.Haus6Start.LblBsFontFelder.Font
            Me.GroupEinzMDatumAbMo.Font = My.Forms.Haus6Start.LblBsFontFelder.Font
            Me.ButtonAnzNeuDatum.Font = My.Forms.Haus6Start.LblBsFontFelder.Font
            Me.ButtonAnzNeuAbMo.Font = My.Forms.Haus6Start.LblBsFontFelder.Font
            Me.ListViewAnzeige.Font = My.Forms.Haus6Start.LblBsFontFelder.Font

        Catch ex As Exception
            ' Errors here take the same path as in the list routines and end the program after the
            ' message.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" &
                              vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()                             'H5PALLG2
            FileClose()
            End
        End Try
    End Sub

End Class
