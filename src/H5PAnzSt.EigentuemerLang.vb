' Builds a multi-line owner listing for the house picked in ListViewObjNr, but only for houses
' whose header marks them as "E" (condominiums). The house header is read into shared H6/HObj
' fields, then the unit file is read record by record into shared HEht fields. Each unsold "EHT61"
' unit gets a main row, optional contact rows and a blank separator row. Every row of a unit
' carries identical hidden sort-key columns, and the sort helpers return their results through
' shared output fields. A final sum row totals the chosen share column, and the ListView is sorted
' by the ascending unit key once at the end.
Partial Friend Class H5PAnzSt
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Needs at least one selected entry in ListViewObjNr whose second column holds the house
    ''' number. For each selected entry it rebuilds the 15 columns and clears the rows again. Only
    ''' HEhtSuGA, reset once before the loop, carries values from one selected entry to the next; it
    ''' feeds the sum row after the loop.
    ''' </summary>
    Private Sub SubAnzStEigentuemerLang()

        Try

20:         If ListViewObjNr.Items.Count = 0 Then Exit Sub

            ' Both guards leave silently, before the radio colour, the display or any flag is
            ' touched.
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

            'Standard
            RadioAnzStEigentuemerLang.BackColor = Haus6Start.LblColorEnter.BackColor


            ' Rows are cleared here and again before records are read, so no rows from an earlier
            ' listing survive.
            ListViewAnzeige.Items.Clear()

            'Überschrift Seite
            HTextUeb1 = RadioAnzStEigentuemerLang.Text
            ' The heading text is taken from the radio button's caption, so renaming that button
            ' also renames the page heading.
            LblAnzStUeb2.Text = HTextUeb1

            ' Set before any row is built; nothing in this routine resets it.
            HDruBlattAnfObj = True 'Überschrift nachdruck

            'Datum auf False
            LblAnzStAnwesenheitOrtDatum.Visible = False
            ' This listing has no date, so the date label and field are hidden while the share
            ' selection group and rebuild button are shown.
            TxtAnzStAnwesenheitOrtDatum.Visible = False

            GroupBoxEigentuemerGA15.Visible = True

            ' The button is made visible here; what it does on click is handled elsewhere.
            ButtonAnzStEigentuemerAnzNeu.Visible = True

            ' Reset only once, outside the loop, so the sum accumulates over every selected entry
            ' processed in this call.
            HEhtSuGA = 0

            For Each LVItemObjNr In ListViewObjNr.SelectedItems

                ' CType to Int16 throws on non-numeric text or values outside the Int16 range;
                ' that ends in the Catch block below rather than in the range message.
                H6ObjNr = CType(LVItemObjNr.SubItems(1).Text, Int16)

40:             If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    ' Only 1 to 999 is accepted; 0 or 1000 shows this message and leaves the
                    ' routine without building a listing.
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

50:             SubObj6Open()

                ' The house number above is the only house-specific value set before this
                ' parameterless open/read pair, so it must be assigned first.
                SubObj6GetH()

                ' The house file handle is closed right away because the header fields needed
                ' later (type, share short names) are already copied into shared fields.
                FileClose(DNr6Obj)

                'Prüfung erste Haus Buchstabe = "E" Eigentumswohnungen

60:             If HObjEM <> "E" Then
                    ' HObjEM comes from the house header just read; any value other than "E" stops
                    ' the whole routine, also for later selected entries.
                    MsgBox("Der Aufruf " & RadioAnzStEigentuemerLang.Text & " gilt nur für Eigentumswohnungen!",
                           MsgBoxStyle.Critical, HProgBez)
                    ' Exiting here leaves the already cleared rows empty and the old columns in
                    ' place.
                    Exit Sub
                End If

                'Tabelle löschen
                ListViewAnzeige.Columns.Clear()

                'Spalten setzen
                ListViewAnzeige.Columns.Add(Nothing, 0)

                ' Layout: column 0 is a zero-width key column, columns 1 to 5 are visible, and
                ' nine more zero-width columns (6 to 14) are added below, giving 15 columns that
                ' match the 15 cells every row fills.
                ListViewAnzeige.Columns.Add("Woh.", HW75, HorizontalAlignment.Right)

                ListViewAnzeige.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)

                ListViewAnzeige.Columns.Add("Eigentümer", HW330, HorizontalAlignment.Left)

                ListViewAnzeige.Columns.Add("Lage", HW111, HorizontalAlignment.Left)

                'Soll GA ?
                If Not RadioAnzStEigentuemerGA1.Checked And Not RadioAnzStEigentuemerGA2.Checked _
                       And Not RadioAnzStEigentuemerGA3.Checked And Not RadioAnzStEigentuemerGA4.Checked _
                       And Not RadioAnzStEigentuemerGA5.Checked Then RadioAnzStEigentuemerGA1.Checked = True

                ' Exactly one share short name is chosen for the header. If several radios were
                ' checked, the last true test in this sequence decides the header.
                If RadioAnzStEigentuemerGA1.Checked Then HGA15Kurz = HObjGA1Kurz
                If RadioAnzStEigentuemerGA2.Checked Then HGA15Kurz = HObjGA2Kurz
                If RadioAnzStEigentuemerGA3.Checked Then HGA15Kurz = HObjGA3Kurz
                If RadioAnzStEigentuemerGA4.Checked Then HGA15Kurz = HObjGA4Kurz
                If RadioAnzStEigentuemerGA5.Checked Then HGA15Kurz = HObjGA5Kurz

                ' Column 5 is titled with the share short name from the house header and holds the
                ' chosen share per unit and the total in the sum row.
                ListViewAnzeige.Columns.Add(HGA15Kurz, HW111, HorizontalAlignment.Right)

                ' Columns 6 to 14 are zero width and only hold sort keys: descending unit key,
                ' then code, name and location each plain and descending, then the share ascending
                ' and descending.
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)


                ' The sorter is removed so that rows are not re-sorted while hundreds are being
                ' added; it is attached once at the end.
                ListViewAnzeige.Items.Clear()
                ListViewAnzeige.ListViewItemSorter = Nothing

                'Sätze
                SubEht6Open()
                'Satzanzahl ermitteln
                HEhtSatzAnz = CType(Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen), Int32)

                ' The record count above is the file length divided by the fixed record length
                ' HEht6SatzLen, truncated by Int. For example, a length of 2.5 records yields 2,
                ' so a trailing partial record is never read. The file is closed again because
                ' each record read below reopens it.
                FileClose(DNr6Eht)

                ' The wait cursor is only reset on the normal path at the end; the error path ends
                ' the program instead.
                Me.Cursor = Cursors.WaitCursor

                ListViewAnzeige.Items.Clear()

120:            For IndEhtAnf = 1 To HEhtSatzAnz

                    ' Records are numbered from 1. The record read below takes no argument, so the
                    ' record to fetch is handed over in this shared field.
                    HEhtSatzNr = IndEhtAnf

130:                SubEht6Open()

                    ' Every record is read with its own open/read/close cycle, so the unit file is
                    ' never left open between records or on Continue For.
                    SubEht6GetH()

                    ' The lines below skip any record that is not a main record "EHT61", is not of
                    ' type "E", or has a valid date in HEhtVEnd.
                    FileClose(DNr6Eht)

                    'HA-Satz oder GAV?
                    If HEhtSKZ <> "EHT61" Then Continue For   'GAV nicht drucken

                    'E oder M Hausart?
                    If HEhtEM <> "E" Then Continue For

                    'Wurde die Wohnung schon verkauft?
                    If IsDate(HEhtVEnd) Then Continue For

                    'Wohnung Nr aufsteigend
                    HFunAnz1 = HEhtNr1
                    ' FunAnzEhtNr12 combines both parts of the unit number into one key string
                    ' that is shown in column 1 and stored in column 0.
                    HFunAnz2 = HEhtNr2
                    HZwStaEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

160:                HFunAnz1 = 1000 - HEhtNr1
                    ' The descending key complements each part. For example, unit 3/2 becomes
                    ' (997, 98) and unit 5/1 becomes (995, 99), which reverses their order in the
                    ' first part.
                    HFunAnz2 = 100 - HEhtNr2
                    HZwStaEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                    'Hauptzeile
165:                LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                    ' The row text (column 0) and column 1 both hold the ascending key, so the
                    ' visible unit number and the default sort key are the same string.
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)

                    ' Text fields are trimmed because the record fields come from fixed-length
                    ' records.
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))

                    ' Only the checked share adds a cell to column 5 and adds to the total.
                    ' HZwAnteile keeps the value so that the amount sort keys of this unit's later
                    ' rows use the same share.
                    If RadioAnzStEigentuemerGA1.Checked Then
                        HNumD = HEhtGA1
                        LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))

                        ' HEhtSuGA sums the shares of exactly the units that get a row, because
                        ' skipped records never reach this point.
                        HEhtSuGA = HEhtSuGA + HEhtGA1
                        HZwAnteile = HEhtGA1
                    End If

                    ' Same handling as the first share, for the second share field.
                    If RadioAnzStEigentuemerGA2.Checked Then
                        HNumD = HEhtGA2
                        LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))

                        HEhtSuGA = HEhtSuGA + HEhtGA2
                        HZwAnteile = HEhtGA2
                    End If

                    ' Same handling for the third share field.
                    If RadioAnzStEigentuemerGA3.Checked Then
                        HNumD = HEhtGA3
                        LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))

                        HEhtSuGA = HEhtSuGA + HEhtGA3
                        HZwAnteile = HEhtGA3
                    End If

                    ' Same handling for the fourth share field.
                    If RadioAnzStEigentuemerGA4.Checked Then
                        HNumD = HEhtGA4
                        LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))

                        HEhtSuGA = HEhtSuGA + HEhtGA4
                        HZwAnteile = HEhtGA4
                    End If

                    ' Same handling for the fifth share field.
                    If RadioAnzStEigentuemerGA5.Checked Then
                        HNumD = HEhtGA5
                        LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))

                        HEhtSuGA = HEhtSuGA + HEhtGA5
                        HZwAnteile = HEhtGA5
                    End If

                    ' Column 6 receives the descending unit key computed above.
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)

                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                    ' SubSortAlphaFeldAb takes its input only from HSortAlphaFeldAbVorgabe and
                    ' returns it in HSortAlphaFeldAbAusgabe. The input must be set before each
                    ' call, and the output must be read before the next call overwrites it.
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))
                    HSortAlphaFeldAbVorgabe = Trim(HEhtName1)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    ' Amounts follow the same pattern: the value is passed in, and the string
                    ' result comes back in the shared HSortBetrAusgabeStr, which the next call
                    ' overwrites. That is why each result is added right after its call.
                    HSortBetrAuf = HZwAnteile
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    HSortBetrAb = HZwAnteile
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    'Anrede 1
                    HZwAlphaFeld = Trim(HEhtName2)
                    ' The second name line appears only when FunAlphaFeldPruefen accepts the
                    ' trimmed field.
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then
170:                    LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                        ' Continuation rows leave columns 1, 2, 4 and 5 empty, so the unit number,
                        ' code, location and share print only on the main row; their text goes in
                        ' column 3.
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add(vbNullString)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtName2))
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        ' Columns 0 and 6 to 14 repeat the main row's keys, so every row of a unit
                        ' has the same values in all key columns.
                        LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))

                        HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtName1))
                        HSortAlphaFeldAbVorgabe = Trim(HEhtName1)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtLage))
                        HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                        HSortBetrAuf = HZwAnteile
                        SubSortBetrAuf(HSortBetrAuf)
                        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                        HSortBetrAb = HZwAnteile
                        SubSortBetrAb(HSortBetrAb)
                        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    End If

                    'PLZ und Ort
180:                LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                    ' The postcode and town row is added for every unit, even when both fields are
                    ' empty.
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)

                    ' Parts are joined with one space; with both fields empty the cell holds a
                    ' single space.
                    LVItemAnzeige.SubItems.Add(Trim(HEhtPLZ) & Space(1) & Trim(HEhtOrt))
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)

                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))
                    HSortAlphaFeldAbVorgabe = Trim(HEhtName1)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    HSortBetrAuf = HZwAnteile
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    HSortBetrAb = HZwAnteile
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    'Strasse und Hausnummer
190:                LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                    ' The street row is always added, like the postcode and town row.
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)

                    LVItemAnzeige.SubItems.Add(Trim(HEhtStr))
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)

                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))
                    HSortAlphaFeldAbVorgabe = Trim(HEhtName1)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    HSortBetrAuf = HZwAnteile
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    HSortBetrAb = HZwAnteile
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    'Telefon
                    Dim IndFeldBel As Int16
200:                IndFeldBel = 0

                    ' IndFeldBel counts the accepted phone fields. It is reset just above for
                    ' every record because a Dim without initializer inside a loop keeps its value
                    ' from the previous pass in VB.
                    HZwAlphaFeld = Trim(HEhtTele1)
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                        IndFeldBel = CType(IndFeldBel + 1, Int16)
                    End If

                    HZwAlphaFeld = Trim(HEhtTele2)
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                        IndFeldBel = CType(IndFeldBel + 1, Int16)

                    End If

                    ' One row holds both numbers. If only the second is filled the cell starts
                    ' with a space, for example "" & " " & "0123" gives " 0123".
                    If IndFeldBel > 0 Then
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add(vbNullString)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtTele1) & Space(1) & Trim(HEhtTele2))
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                        HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtName1))
                        HSortAlphaFeldAbVorgabe = Trim(HEhtName1)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtLage))
                        HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                        HSortBetrAuf = HZwAnteile
                        SubSortBetrAuf(HSortBetrAuf)
                        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                        HSortBetrAb = HZwAnteile
                        SubSortBetrAb(HSortBetrAb)
                        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    End If

                    'Handy
220:                IndFeldBel = 0

                    ' The mobile fields are counted the same way after the counter is reset to 0
                    ' just above.
                    HZwAlphaFeld = Trim(HEhtHandy1)
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                        IndFeldBel = CType(IndFeldBel + 1, Int16)
                    End If

                    HZwAlphaFeld = Trim(HEhtHandy2)
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                        IndFeldBel = CType(IndFeldBel + 1, Int16)
                    End If

                    ' As with the phone row, both mobile numbers share one cell with a single
                    ' space between them.
                    If IndFeldBel > 0 Then
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add(vbNullString)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtHandy1) & Space(1) & Trim(HEhtHandy2))
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                        HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtName1))
                        HSortAlphaFeldAbVorgabe = Trim(HEhtName1)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtLage))
                        HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                        HSortBetrAuf = HZwAnteile
                        SubSortBetrAuf(HSortBetrAuf)
                        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                        HSortBetrAb = HZwAnteile
                        SubSortBetrAb(HSortBetrAb)
                        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    End If

                    'email 1
240:                HZwAlphaFeld = Trim(HEhtEMail1)
                    ' Each email address gets its own row, only when FunAlphaFeldPruefen accepts
                    ' it.
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add(vbNullString)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtEMail1))
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                        HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtName1))
                        HSortAlphaFeldAbVorgabe = Trim(HEhtName1)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtLage))
                        HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                        HSortBetrAuf = HZwAnteile
                        SubSortBetrAuf(HSortBetrAuf)
                        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                        HSortBetrAb = HZwAnteile
                        SubSortBetrAb(HSortBetrAb)
                        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    End If

                    'email 2
250:                HZwAlphaFeld = Trim(HEhtEMail2)
                    ' The second address is checked independently of the first, so it can appear
                    ' without the first one.
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add(vbNullString)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtEMail2))
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add(vbNullString)
                        LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                        HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtName1))
                        HSortAlphaFeldAbVorgabe = Trim(HEhtName1)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                        LVItemAnzeige.SubItems.Add(Trim(HEhtLage))
                        HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                        HSortBetrAuf = HZwAnteile
                        SubSortBetrAuf(HSortBetrAuf)
                        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                        HSortBetrAb = HZwAnteile
                        SubSortBetrAb(HSortBetrAb)
                        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    End If

                    'Leerzeile als Satztrenner
300:                LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                    ' The separator row carries the same keys as the unit's other rows but has no
                    ' visible text in columns 1 to 5.
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)

                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)

                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))
                    HSortAlphaFeldAbVorgabe = Trim(HEhtName1)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    HSortBetrAuf = HZwAnteile
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    HSortBetrAb = HZwAnteile
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                Next

            Next

            'Summenzeile
400:        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString)
            ' The sum row uses HZwSortEndeString as its row text and in every hidden key column (6
            ' to 14), so where it lands after sorting depends only on that one value.
            LVItemAnzeige.BackColor = Color.WhiteSmoke
            LVItemAnzeige.ForeColor = Color.Black

            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(vbNullString)
            ' "Summe" sits under the location column, directly left of the total in the share
            ' column.
            LVItemAnzeige.SubItems.Add("Summe")

            HNumD = HEhtSuGA
            ' The total is formatted with the same FunNumDru73 used for the individual shares.
            LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))

            ' With 15 columns this loop runs for Z2 = 6 to 14 and adds the nine hidden key cells,
            ' keeping the sum row as wide as the unit rows.
            For Z2 = 6 To ListViewAnzeige.Columns.Count - 1
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            Next

            'Sortierung

            'Sortierung als Vorgabe Spalte 1 Wohnungsnummer aufsteigend

500:        HSortSpalte = 0

            ' HSortSpalte was set to 0 just above, the ascending unit key column. Assigning a
            ' sorter to ListViewItemSorter makes the ListView sort its items immediately.
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA

            'Kennzeichnung Spalte Sortierung
            ListViewAnzeige.Columns.Item(1).Text = ListViewAnzeige.Columns.Item(1).Text & HPfeilSortAuf

            ' The cursor is restored only here; the early Exit Sub paths and the error path do not
            ' reach this line.
            Me.Cursor = Cursors.Default

        Catch ex As Exception

            ' Err.Erl returns the last numeric line label reached before the error, such as 120
            ' inside the record loop or 165 at a unit's main row, and 0 if no label was reached
            ' yet.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                              & ".SubAnzStEigentuemerLang !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            ' SubFehlermeldung receives its text only through HSubFehlerText1, so that field must
            ' be filled first.
            SubFehlermeldung()

            ' FileClose without arguments closes every file opened with FileOpen. The End
            ' statement on the next line then stops the whole application, so no caller sees the
            ' exception.
            FileClose()
            End

        End Try

    End Sub


End Class
