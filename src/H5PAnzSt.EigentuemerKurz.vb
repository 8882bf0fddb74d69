' Lists the condominium units of the chosen house as three rows per unit: number, alpha code,
' owner and location on the first row, the second owner name on the second, and an empty third
' row. The object record is read first to confirm it is a condominium, then every record of the
' unit file is read one at a time, filtered, and turned into rows. Each row also carries hidden
' sort keys in zero-width columns. All values pass between this form and the helper routines
' through shared fields of H5PKonst.
Partial Class H5PAnzSt
    Inherits System.Windows.Forms.Form

#Region "Subs"

    ''' <summary>
    ''' Runs once for each selected house; any rejected check shows a message and leaves the list as
    ''' it stands at that moment.
    ''' </summary>
    Private Sub SubAnzStEigentuemerKurz()
        Try
20:         If ListViewObjNr.Items.Count = 0 Then Exit Sub
            ' Both guards return quietly, before any control is hidden or any column is rebuilt.
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
            ' Hides the inputs that belong to other display modes, so only this list is left on
            ' screen.
            LblAnzStAnwesenheitOrtDatum.Visible = False
            TxtAnzStAnwesenheitOrtDatum.Visible = False
            GroupBoxEigentuemerGA15.Visible = False
            ButtonAnzStEigentuemerAnzNeu.Visible = False
            ' Marks the active radio button with the colour taken from Haus6Start.
            RadioAnzStEigentuemerKurz.BackColor = Haus6Start.LblColorEnter.BackColor
            ListViewAnzeige.Items.Clear()
            ' The radio button's caption becomes the heading, so heading and choice cannot differ.
            H5PKonst.HTextUeb1 = RadioAnzStEigentuemerKurz.Text
            LblAnzStUeb2.Text = H5PKonst.HTextUeb1
            H5PKonst.HDruBlattAnfObj = True
            For Each LVItemObjNr In Me.ListViewObjNr.SelectedItems
                H5PKonst.H6ObjNr = LVItemObjNr.SubItems(1).Text
40:             If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
50:             H5PALLG2.SubObj6Open()
                H5PALLG2.SubObj6GetH()
                FileClose(H5PKonst.DNr6Obj)
60:             If H5PKonst.HObjEM <> "E" Then
                    MsgBox("Der Aufruf " + RadioAnzStEigentuemerKurz.Text +
                           " gilt nur für Eigentumswohnungen!", _
                           MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
                ' Column 0 has zero width and holds the ascending key as the item text. Columns 1
                ' to 4 are visible. Columns 5 to 11 are hidden sort keys, so each row has twelve
                ' values.
                ListViewAnzeige.Columns.Clear()
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add("Woh.", H5PKonst.HW75, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("Alpha-Code", H5PKonst.HW111, HorizontalAlignment.Left)
                ListViewAnzeige.Columns.Add("Eigentümer", H5PKonst.HW330, HorizontalAlignment.Left)
                ListViewAnzeige.Columns.Add("Lage", H5PKonst.HW126, HorizontalAlignment.Left)
                ' These seven zero-width columns line up with the seven hidden values added to
                ' every row below.
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Items.Clear()
                ' Removing the sorter keeps rows in insertion order while they are added, so a
                ' unit's three rows stay together until the final sort.
                ListViewAnzeige.ListViewItemSorter = Nothing
                H5PALLG2.SubEht6Open()
                ' The record count is the file length divided by the fixed record length, rounded
                ' down by Int. For example, 2,000 bytes with a record length of 200 gives 10
                ' records.
                H5PKonst.HEhtSatzAnz = Int(FileLen(H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & _
                                      "EHT") / HEht6SatzLen)
                FileClose(H5PKonst.DNr6Eht)
                ' An empty unit file leaves an empty list. The wait cursor has not been set yet,
                ' so nothing needs to be restored.
                If H5PKonst.HEhtSatzAnz = 0 Then
                    Exit Sub
                End If
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                ListViewAnzeige.Items.Clear()
                For H5PKonst.IndEhtAnf = 1 To H5PKonst.HEhtSatzAnz
                    ' The loop counter is copied into the shared record number before the open,
                    ' read and close calls, which pick it up from H5PKonst.
                    H5PKonst.HEhtSatzNr = H5PKonst.IndEhtAnf
130:                H5PALLG2.SubEht6Open()
                    H5PALLG2.SubEht6GetH()
                    FileClose(H5PKonst.DNr6Eht)
                    ' Only records with the tag EHT61 and the E marker are listed.
                    If H5PKonst.HEhtSKZ <> "EHT61" Then
                        Continue For
                    End If
                    If H5PKonst.HEhtEM <> "E" Then
                        Continue For
                    End If
                    ' A unit whose end field holds a valid date is skipped. Units with an empty
                    ' end field stay in the list.
                    If IsDate(H5PKonst.HEhtVEnd) Then
                        Continue For
                    End If
                    H5PKonst.HFunAnz1 = H5PKonst.HEhtNr1
                    H5PKonst.HFunAnz2 = H5PKonst.HEhtNr2
                    H5PKonst.HZwStaEhtNr12SortAuf = H5PALLG2.FunAnzEhtNr12(H5PKonst.HFunAnz1, _
                                                    H5PKonst.HFunAnz2)
                    ' Subtracting from 1000 and 100 reverses the order: numbers 12/3 become
                    ' 988/97, and 13/1 becomes 987/99, so sorting these keys in ascending order
                    ' lists the units in descending order.
                    H5PKonst.HFunAnz1 = 1000 - H5PKonst.HEhtNr1
                    H5PKonst.HFunAnz2 = 100 - H5PKonst.HEhtNr2
                    H5PKonst.HZwStaEhtNr12SortAb = H5PALLG2.FunAnzEhtNr12(H5PKonst.HFunAnz1, _
                                                   H5PKonst.HFunAnz2)
170:                LVItemAnzeige = ListViewAnzeige.Items.Add(H5PKonst.HZwStaEhtNr12SortAuf)
                    ' First row: the key is repeated in visible column 1, then alpha code, first
                    ' owner name and location.
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwStaEhtNr12SortAuf)
                    LVItemAnzeige.SubItems.Add(Trim(H5PKonst.HEhtAlphaCode))
                    LVItemAnzeige.SubItems.Add(Trim(H5PKonst.HEhtName1))
                    LVItemAnzeige.SubItems.Add(Trim(H5PKonst.HEhtLage))
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwStaEhtNr12SortAb)
                    LVItemAnzeige.SubItems.Add(Trim(H5PKonst.HEhtAlphaCode))
                    ' SubSortAlphaFeldAb takes its input from HSortAlphaFeldAbVorgabe and returns
                    ' its result in HSortAlphaFeldAbAusgabe, so each input must be set just before
                    ' the call.
                    H5PKonst.HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtAlphaCode)
                    H5PALLG2.SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)
                    LVItemAnzeige.SubItems.Add(Trim(H5PKonst.HEhtName1))
                    H5PKonst.HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtName1)
                    H5PALLG2.SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)
                    LVItemAnzeige.SubItems.Add(Trim(H5PKonst.HEhtLage))
                    H5PKonst.HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtLage)
                    H5PALLG2.SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)
175:                LVItemAnzeige = ListViewAnzeige.Items.Add(H5PKonst.HZwStaEhtNr12SortAuf)
                    ' Second row: only the owner column is filled, with the second name. The
                    ' hidden keys repeat the first row's values, including the first name, so all
                    ' three rows of a unit sort as one group.
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(Trim(H5PKonst.HEhtName2))
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwStaEhtNr12SortAb)
                    LVItemAnzeige.SubItems.Add(Trim(H5PKonst.HEhtAlphaCode))
                    H5PKonst.HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtAlphaCode)
                    H5PALLG2.SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)
                    LVItemAnzeige.SubItems.Add(Trim(H5PKonst.HEhtName1))
                    H5PKonst.HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtName1)
                    H5PALLG2.SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)
                    LVItemAnzeige.SubItems.Add(Trim(H5PKonst.HEhtLage))
                    H5PKonst.HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtLage)
                    H5PALLG2.SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)
176:                LVItemAnzeige = ListViewAnzeige.Items.Add(H5PKonst.HZwStaEhtNr12SortAuf)
                    ' Third row: all visible cells are empty, with the same hidden keys, which
                    ' puts a blank line between units.
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(H5PKonst.HZwStaEhtNr12SortAb)
                    LVItemAnzeige.SubItems.Add(Trim(H5PKonst.HEhtAlphaCode))
                    H5PKonst.HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtAlphaCode)
                    H5PALLG2.SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)
                    LVItemAnzeige.SubItems.Add(Trim(H5PKonst.HEhtName1))
                    H5PKonst.HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtName1)
                    H5PALLG2.SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)
                    LVItemAnzeige.SubItems.Add(Trim(H5PKonst.HEhtLage))
                    H5PKonst.HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtLage)
                    H5PALLG2.SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)
                Next H5PKonst.IndEhtAnf
            Next LVItemObjNr
180:        H5PKonst.HSortSpalte = 0
            ' The sort column is set to 0 before the comparer is attached, because attaching it
            ' triggers the sort.
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            ' The arrow is added to the number column's header to show the current sort direction.
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text + H5PKonst.HPfeilSortAuf
            Me.Cursor = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            ' Err.Erl gives the last numeric label reached, for example 130 if opening a unit
            ' record failed.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " + Me.Name + _
                ".SubAnzStEigentuemerKurz !" & Chr(13) & Chr(10) & "Fehlerzeile = " & _
                CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            ' FileClose with no arguments closes every open file before End stops the program.
            FileClose()
            End
        End Try
    End Sub

#End Region

End Class
