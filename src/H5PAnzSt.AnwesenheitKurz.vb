' Builds an on-screen attendance list of condominium owners in ListViewAnzeige from the houses
' selected in ListViewObjNr. For each selected house it reads the object header to check the house
' number and that the object is a condominium, rebuilds the column layout, and then walks every
' record of the EHT file. For each current owner it adds three rows: name 1 with shares and a
' signature line, name 2, and an empty signature row. Hidden zero-width columns carry ascending
' and descending sort keys for CompareByColumnA. A final row shows the total of the chosen share
' type.
Partial Class H5PAnzSt
    Inherits System.Windows.Forms.Form

    Private Sub SubAnzStAnwesenheitKurz()

10:
        Try

            ' Nothing to show without a selected house, so the list and header are left untouched.
            If ListViewObjNr.Items.Count = 0 Then Exit Sub
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

            LblAnzStAnwesenheitOrtDatum.Visible = True
            TxtAnzStAnwesenheitOrtDatum.Visible = True
            GroupBoxEigentuemerGA15.Visible = True
            ButtonAnzStEigentuemerAnzNeu.Visible = True

            ' Marks the active report choice with the highlight colour taken from Haus6Start.
            RadioAnzStAnwesenheitKurz.BackColor = Haus6Start.LblColorEnter.BackColor

            ListViewAnzeige.Items.Clear()

            HTextUeb1 = "Anwesenheitsliste"
            LblAnzStUeb2.Text = HTextUeb1

            HDruBlattAnfObj = True
            ' The share total is reset once here and then added to for every listed owner of every
            ' selected house.
            HEhtSuGA = 0

            For Each LVItemObjNr In ListViewObjNr.SelectedItems

                H6ObjNr = LVItemObjNr.SubItems(1).Text

30:
40:
                ' Only house numbers 1 to 999 are accepted, so the descending key 1000 - HEhtNr1
                ' used further down cannot go below 1.
                If H6ObjNr < 1 Or H6ObjNr > 999 _
               Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

50:
                ' The object file is opened, its header is read and the file is closed again at
                ' once, so later code only uses the copied H-variables such as HObjEM and
                ' HObjGA1Kurz.
                SubObj6Open()
                SubObj6GetH()
                FileClose(DNr6Obj)

60:
                ' Attendance lists only make sense for condominium objects, marked "E". Any other
                ' object stops the whole routine.
                If HObjEM <> "E" Then
                    MsgBox("Der Aufruf " & RadioAnzStAnwesenheitKurz.Text & " gilt nur für Eigentumswohnungen!" _
                            , MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                ListViewAnzeige.Columns.Clear()

                ' Column 0 has zero width and is not shown. Each row stores its unit sort key
                ' there, and the sort at the end uses this column.
                ListViewAnzeige.Columns.Add(Nothing, 0)

                ListViewAnzeige.Columns.Add("Woh.", HW75, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
                ListViewAnzeige.Columns.Add("Eigentümer", HW300, HorizontalAlignment.Left)
                ListViewAnzeige.Columns.Add("Lage", HW111, HorizontalAlignment.Left)

                ' If no share type is chosen, the first one is checked, so exactly one share
                ' column value is added per owner row below.
                If RadioAnzStEigentuemerGA1.Checked = False And _
                   RadioAnzStEigentuemerGA2.Checked = False And _
                   RadioAnzStEigentuemerGA3.Checked = False And _
                   RadioAnzStEigentuemerGA4.Checked = False And _
                   RadioAnzStEigentuemerGA5.Checked = False _
                Then
                    RadioAnzStEigentuemerGA1.Checked = True
                End If

                If RadioAnzStEigentuemerGA1.Checked = True Then
                    HGA15Kurz = HObjGA1Kurz
                End If
                If RadioAnzStEigentuemerGA2.Checked = True Then
                    HGA15Kurz = HObjGA2Kurz
                End If
                If RadioAnzStEigentuemerGA3.Checked = True Then
                    HGA15Kurz = HObjGA3Kurz
                End If
                If RadioAnzStEigentuemerGA4.Checked = True Then
                    HGA15Kurz = HObjGA4Kurz
                End If
                If RadioAnzStEigentuemerGA5.Checked = True Then
                    HGA15Kurz = HObjGA5Kurz
                End If

                ' The share column header is the short name of the chosen share type from the
                ' object header.
                ListViewAnzeige.Columns.Add(HGA15Kurz, HW111, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("Unterschrift", HW150, HorizontalAlignment.Center)

                ' These nine hidden columns (7 to 15) receive copies and sort keys of alpha code,
                ' position, name and shares. The layout then has 16 columns in total.
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)

                ListViewAnzeige.Items.Clear()

                ' The sorter is removed while rows are added, so the ListView does not re-sort on
                ' every insert. It is set again after the total row.
                ListViewAnzeige.ListViewItemSorter = Nothing

100:
                ' Adds a first empty row with an empty key in column 0.
                LVItemAnzeige = ListViewAnzeige.Items.Add("")
                For Z2 = 0 To ListViewAnzeige.Columns.Count - 1
                    LVItemAnzeige.SubItems.Add("")
                Next

                'MA-Satz Nr holen
                SubEht6Open()
                ' Counts whole records: the file length divided by the record length, with any
                ' partial trailing record dropped. For example, 1,050 bytes with a record length
                ' of 100 gives 10 records.
                HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)
                FileClose(DNr6Eht)
                Cursor = Cursors.WaitCursor

                'JahresSaetze und Ausgabe
                For IndEhtAnf = 1 To HEhtSatzAnz

130:
                    ' The record number is set before each open and read. The file is closed after
                    ' every record.
                    HEhtSatzNr = IndEhtAnf
                    SubEht6Open()
                    SubEht6GetH()
                    FileClose(DNr6Eht)

                    ' Only EHT61 records of condominium units are kept, and only those with no
                    ' valid end date, meaning current owners.
                    If HEhtSKZ <> "EHT61" Then Continue For
                    If HEhtEM <> "E" Then Continue For
                    If IsDate(HEhtVEnd) = True Then Continue For

                    HFunAnz1 = HEhtNr1
                    HFunAnz2 = HEhtNr2
                    ' The ascending key is built from the unit's two number parts.
                    HZwStaEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                    'Sortierfeld absteigend 
                    HFunAnz1 = 1000 - HEhtNr1
                    ' The numbers are inverted to make a descending key. For example, HEhtNr1 = 12
                    ' and HEhtNr2 = 3 give 988 and 97, so higher unit numbers get lower keys.
                    HFunAnz2 = 100 - HEhtNr2

                    HZwStaEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

170:
                    LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))

                    ' Only the checked share type supplies the displayed value, the value used for
                    ' the share sort keys (HZwAnteile) and the amount added to the running total.
                    If RadioAnzStEigentuemerGA1.Checked = True Then
                        HNumD = HEhtGA1
                        LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))
                        HZwAnteile = HEhtGA1
                        HEhtSuGA = HEhtSuGA + HEhtGA1
                    End If
                    If RadioAnzStEigentuemerGA2.Checked = True Then
                        HNumD = HEhtGA2
                        LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))
                        HZwAnteile = HEhtGA2
                        HEhtSuGA = HEhtSuGA + HEhtGA2
                    End If
                    If RadioAnzStEigentuemerGA3.Checked = True Then
                        HNumD = HEhtGA3
                        LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))
                        HZwAnteile = HEhtGA3
                        HEhtSuGA = HEhtSuGA + HEhtGA3
                    End If
                    If RadioAnzStEigentuemerGA4.Checked = True Then
                        HNumD = HEhtGA4
                        LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))
                        HZwAnteile = HEhtGA4
                        HEhtSuGA = HEhtSuGA + HEhtGA4
                    End If
                    If RadioAnzStEigentuemerGA5.Checked = True Then
                        HNumD = HEhtGA5
                        LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))
                        HZwAnteile = HEhtGA5
                        HEhtSuGA = HEhtSuGA + HEhtGA5
                    End If

                    ' Seventeen underscores make the signature line in the Unterschrift column.
                    LVItemAnzeige.SubItems.Add(New String("_", 17))
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))

                    'sort
                    HSortBetrAuf = HZwAnteile
                    ' The share amount is turned into a sortable string in HSortBetrAusgabeStr and
                    ' stored in a hidden column. The same is done for the descending keys below.
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr) 'Sortfeld auf.

                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)

                    'sort
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe) 'Sortfeld ab

                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))

                    'sort
                    HSortAlphaFeldAbVorgabe = Trim(HEhtName1)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe) 'Sortfeld ab

                    'sort
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe) 'Sortfeld ab

                    'sort
                    HSortBetrAb = HZwAnteile
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr) 'Sortfeld ab

                    'zweite Zeile mit Name 2

                    LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                    ' The name-2 row leaves the visible fields empty except the owner name. Column
                    ' 0 and hidden columns 7 to 15 repeat the first row's values, so a sort on any
                    ' of them keeps an owner's rows together.
                    LVItemAnzeige.SubItems.Add("") 'Wohnungs Nr
                    LVItemAnzeige.SubItems.Add("") 'Alpha
                    LVItemAnzeige.SubItems.Add(Trim(HEhtName2))
                    LVItemAnzeige.SubItems.Add("") 'Lage
                    LVItemAnzeige.SubItems.Add("") 'Anteile
                    LVItemAnzeige.SubItems.Add("") 'Unterschrift
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))

                    'sort
                    HSortBetrAuf = HZwAnteile
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr) 'Sortfeld auf.

                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)

                    'sort
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe) 'Sortfeld ab

                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))

                    'sort
                    HSortAlphaFeldAbVorgabe = Trim(HEhtName1)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe) 'Sortfeld ab

                    'sort
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe) 'Sortfeld ab

                    'sort
                    HSortBetrAb = HZwAnteile
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr) 'Sortfeld ab

                    'dritte Zeile Unterschrift

176:
                    ' The third row is blank in every visible column and gives room to sign. It
                    ' carries the same hidden keys as the two rows before it.
                    LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                    LVItemAnzeige.SubItems.Add("") 'Wohnungs Nr
                    LVItemAnzeige.SubItems.Add("") 'Alpha
                    LVItemAnzeige.SubItems.Add("") 'Eigentümer
                    LVItemAnzeige.SubItems.Add("") 'Lage
                    LVItemAnzeige.SubItems.Add("") 'Anteile
                    LVItemAnzeige.SubItems.Add("") 'Unterschrift

                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))

                    'sort
                    HSortBetrAuf = HZwAnteile
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr) 'Sortfeld auf.

                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)

                    'sort
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe) 'Sortfeld ab

                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))

                    'sort
                    HSortAlphaFeldAbVorgabe = Trim(HEhtName1)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe) 'Sortfeld ab

                    'sort
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe) 'Sortfeld ab

                    'sort
                    HSortBetrAb = HZwAnteile
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr) 'Sortfeld ab

                Next


            Next

180:
            ' The total row puts HZwSortEndeString into column 0 and into every hidden column 7 to
            ' 15. The share sum goes under the share column, labelled in the Lage column.
            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString)
            LVItemAnzeige.BackColor = Color.WhiteSmoke
            LVItemAnzeige.ForeColor = Color.Black
            LVItemAnzeige.SubItems.Add("")
            LVItemAnzeige.SubItems.Add("")

            LVItemAnzeige.SubItems.Add("")
            LVItemAnzeige.SubItems.Add("Summe")
            HNumD = HEhtSuGA
            LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))
            LVItemAnzeige.SubItems.Add("")

            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            ' Fills columns 8 up to the last column, so the total row has as many cells as the
            ' layout has columns.
            For Z2 = 8 To ListViewAnzeige.Columns.Count - 1
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            Next

200:
            ' Sorts ascending by hidden column 0. The arrow is shown on the visible Woh. column
            ' because column 0 holds that column's key.
            HSortSpalte = 0
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text + HPfeilSortAuf

220:
            Cursor = Cursors.Default

        Catch exp As Exception
            ' Err.Erl gives the last numeric line label passed (10 to 220), which narrows down
            ' where the error happened.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAnzStAnwesenheitKurz !" & vbCrLf & _
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' Closes all open files, which matters if the error came between an open and its
            ' FileClose.
            FileClose()
            End
            Cursor = Cursors.Default

        End Try

    End Sub

End Class
