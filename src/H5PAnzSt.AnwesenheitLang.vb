' Builds the long attendance list for owner flats in ListViewAnzeige. For each object selected in
' ListViewObjNr it checks the object number and the owner-flat flag, rebuilds the columns, then
' scans every record of the object's EHT file and adds four rows for each owner record that passes
' the filters (main data, second name, address, blank line). A totals row is added last. Data
' moves only through shared form fields: SubObj6GetH and SubEht6GetH fill the HObj… and HEht…
' values, and the sort helpers return their keys in HSortAlphaFeldAbAusgabe and
' HSortBetrAusgabeStr, so each result must be read before the next call. Every row also carries
' hidden key columns for re-sorting, the list is finally sorted through CompareByColumnA, and any
' exception reports the last passed line label and ends the program.
Imports System.Math

Partial Friend Class H5PAnzSt

    Inherits System.Windows.Forms.Form

#Region "  Deklarationen"
#End Region

    ' ---------------------------------------------------------------------------------------------
    ' -   ANWESENHEITSLISTE AUSDRUCKEN
    ' ---------------------------------------------------------------------------------------------
    Private Sub SubAnzStAnwesenheitLang()

        ' The numeric labels inside this block (10, 30, 40 … 300) feed Err.Erl in the handler, so
        ' moving or deleting them changes which position an error report names.
        Try

10:         If ListViewObjNr.Items.Count = 0 Then Return
            ' With no object list or no selection the routine returns before touching any control,
            ' so the previous display stays unchanged.
            If ListViewObjNr.SelectedItems.Count = 0 Then Return

            ' ------------------------------------------------------------
            LblAnzStAnwesenheitOrtDatum.Visible = True                      ' Eintrag Ort
            ' The place/date entry, the share-choice group and the execute button are made visible
            ' so the user can set the remaining options for this list.
            TxtAnzStAnwesenheitOrtDatum.Visible = True                      ' Eintrag Datum
            GroupBoxEigentuemerGA15.Visible = True                          ' Eintrag Versandart
            ButtonAnzStEigentuemerAnzNeu.Visible = True                     ' AusführenList
            ' The chosen report option gets the highlight colour taken from the start form's
            ' label, marking which list is currently shown.
            RadioAnzStAnwesenheitLang.BackColor = Haus6Start.LblColorEnter.BackColor

            ' Clearing here covers the case where the selected object fails a check below and the
            ' routine returns, so no rows from an earlier list remain.
            ListViewAnzeige.Items.Clear()                                   ' ListView loeschen

            HTextUeb1 = "Anwesenheitsliste"                                 ' Ueberschrift
            LblAnzStUeb2.Text = HTextUeb1                                   ' Eintrag Ueberschrift
            HDruBlattAnfObj = True                                          ' kein Seitenvorschub zu Anfang

            ' The two sums are reset once, before the selection loop, and only grow in the main
            ' row of each owner, so the totals row counts each owner once.
            HEhtSuGA = 0
            HEhtSuEHausgeld = 0
            HEhtEHausgeld = 0

            For Each LVItemObjNr In ListViewObjNr.SelectedItems             ' Daten aus SelectedItems lesen

                ' The object number is read from subitem 1 of the selected row; text that is not a
                ' number, or one outside the Int16 range, throws and reaches the handler, which
                ' ends the program.
                H6ObjNr = CType(LVItemObjNr.SubItems(1).Text, Int16)
30:
40:             If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    ' Any number outside 1 to 999 stops the routine with a message. Rows built for
                    ' earlier selected objects stay in the list, but the totals row is not added.
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Return
                End If

50:             SubObj6Open()                                               ' Objektdatei oeffnen
                ' The file is closed right after the header read, so every object value used
                ' below, such as HObjEM and the share names HObjGA1Kurz to HObjGA5Kurz, comes from
                ' the shared fields and not from the open file.
                SubObj6GetH()
                FileClose(DNr6Obj)                                          ' Objektdatei schliessen

60:             If HObjEM <> "E" Then
                    ' Only objects marked "E" get this list; any other flag stops the routine with
                    ' a message naming the clicked option.
                    MsgBox("Der Aufruf " & RadioAnzStAnwesenheitLang.Text & " gilt nur für Eigentumswohnungen!", MsgBoxStyle.Critical, HProgBez)
                    Return
                End If

                ' Columns are rebuilt for each object. Column 0 has width 0 and holds the
                ' ascending house/flat key that sorts the rows. Columns 1 to 7 are visible, and
                ' columns 8 to 19 have width 0 and hold alternative sort keys, giving 20 columns
                ' in all.
                ListViewAnzeige.Columns.Clear()                             ' Spalten einfügen
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add("Woh.", HW75, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
                ListViewAnzeige.Columns.Add("Eigentümer", HW300, HorizontalAlignment.Left)
                ListViewAnzeige.Columns.Add("Lage", HW111, HorizontalAlignment.Left)
                ListViewAnzeige.Columns.Add("Zahlungen EUR", HW126, HorizontalAlignment.Right)

                ' If none of the five share options is checked, the first one is forced, so the
                ' share column below always gets a heading and every owner row gets a share value.
                If Not RadioAnzStEigentuemerGA1.Checked _
                   And Not RadioAnzStEigentuemerGA2.Checked _
                   And Not RadioAnzStEigentuemerGA3.Checked _
                   And Not RadioAnzStEigentuemerGA4.Checked _
                   And Not RadioAnzStEigentuemerGA5.Checked Then

                    RadioAnzStEigentuemerGA1.Checked = True
                End If
                ' The heading of the share column is the short name of the checked share from the
                ' object header, e.g. HObjGA3Kurz when the third option is set.
                If RadioAnzStEigentuemerGA1.Checked Then HGA15Kurz = HObjGA1Kurz
                If RadioAnzStEigentuemerGA2.Checked Then HGA15Kurz = HObjGA2Kurz
                If RadioAnzStEigentuemerGA3.Checked Then HGA15Kurz = HObjGA3Kurz
                If RadioAnzStEigentuemerGA4.Checked Then HGA15Kurz = HObjGA4Kurz
                If RadioAnzStEigentuemerGA5.Checked Then HGA15Kurz = HObjGA5Kurz
                ListViewAnzeige.Columns.Add(HGA15Kurz, HW105, HorizontalAlignment.Right)

                ListViewAnzeige.Columns.Add("Unterschrift", HW150, HorizontalAlignment.Center)
                ListViewAnzeige.Columns.Add(Nothing, 0)                     ' 1 Sortschlüssel   Seite/Zeile
                ListViewAnzeige.Columns.Add(Nothing, 0)                     ' 2 Sortschlüssel   Alphacode
                ListViewAnzeige.Columns.Add(Nothing, 0)                     ' 3 Sortschlüssel   Name
                ListViewAnzeige.Columns.Add(Nothing, 0)                     ' 4 Sortschlüssel   Lage
                ListViewAnzeige.Columns.Add(Nothing, 0)                     ' 5 Sortschlüssel   Eigentuemerbetrag aufsteigend
                ListViewAnzeige.Columns.Add(Nothing, 0)                     ' 6 Sortschlüssel   Eigentuemerbetrag absteigend
                ListViewAnzeige.Columns.Add(Nothing, 0)                     ' 7 Sortschlüssel   Anteilsbetrag aufsteigend
                ListViewAnzeige.Columns.Add(Nothing, 0)                     ' 8 Sortschlüssel   Anteilsbetrag absteigend
                ListViewAnzeige.Columns.Add(Nothing, 0)                     ' 9 Sortschlüssel   leer
                ListViewAnzeige.Columns.Add(Nothing, 0)                     '10 Sortschlüssel   leer
                ListViewAnzeige.Columns.Add(Nothing, 0)                     '11 Sortschlüssel   leer
                ListViewAnzeige.Columns.Add(Nothing, 0)

                ListViewAnzeige.Items.Clear()
                ' Removing the comparer keeps rows in insertion order while the list is filled.
                ' The comparer is installed only after the last row, where setting it triggers a
                ' single sort.
                ListViewAnzeige.ListViewItemSorter = Nothing                ' Sortierung aufsteigend nach 1. Spalte

100:            LVItemAnzeige = ListViewAnzeige.Items.Add("")               ' leere Zeile
                ' Columns.Count is 20 here, so this adds 19 empty subitems and the spacer row
                ' fills every column. Its empty key in column 0 is its sort position among the
                ' other keys.
                For Z2 = 1 To ListViewAnzeige.Columns.Count - 1
                    LVItemAnzeige.SubItems.Add("")                          '
                Next Z2

                ' *********************************************************************************************
                ' 1. Vorlauf  Ermittlung der Anzahl von Eigentuemereinträgen beim ausgewählten Objekt:
                '             EhtSatzAnz
                ' *********************************************************************************************
                SubEht6Open()                                               ' Objektdatei oeffnen
                ' The record count is the file length divided by the record length, cut to a whole
                ' number. For example, 4096 bytes at 512 bytes per record give 8 records, and 1100
                ' bytes would give 2, dropping the incomplete tail.
                HEhtSatzAnz = CType(Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen), Int32)
                FileClose(DNr6Eht)

                ' The wait cursor stays until the sort at the end is done.
                Cursor = Cursors.WaitCursor
                ' Each record is read by number from 1 upward. The number is put into the shared
                ' HEhtSatzNr before the open/read/close sequence, and the file is closed again
                ' after each record.
                For IndEhtAnf = 1 To HEhtSatzAnz

130:                HEhtSatzNr = IndEhtAnf
                    SubEht6Open()                                           ' Objektdatei oeffnen
                    SubEht6GetH()
                    FileClose(DNr6Eht)

                    ' ----------------------------------------------- Eigentümer absuchen
                    If HEhtSKZ <> "EHT61" Then Continue For                 ' nur Eigentuemer
                    ' Three filters apply in turn: only records of kind EHT61, only owner entries
                    ' ("E"), and only records whose end field does not hold a valid date. Any
                    ' record that fails is skipped without adding a row.
                    If HEhtEM <> "E" Then Continue For                      ' Mieterdaten nicht erfassen
                    If IsDate(HEhtVEnd) Then Continue For                   ' von Auswertungen ausgenommen

                    ' ----------------------------------------------- StrVersanteil ermitteln
                    HFunAnz1 = HEhtNr1
                    HFunAnz2 = HEhtNr2
                    ' The ascending key is built from house number HEhtNr1 and flat number
                    ' HEhtNr2. The same key is used as row text and as visible column 1.
                    HZwStaEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                    ' Abtausch Wohnung Hausnummer  -->  Hausnummer kaufmännisch richtig
                    HFunAnz1 = 1000 - HEhtNr1
                    HFunAnz2 = 100 - HEhtNr2
                    ' Subtracting from 1000 and 100 turns the numeric order around: house 5
                    ' becomes 995 and house 6 becomes 994, so a higher house or flat number gets
                    ' the lower value in the descending key.
                    HZwStaEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                    ' ----------------------------------------------- Anzeige
170:                LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                    ' Main owner row layout: 1 house/flat, 2 alpha code, 3 first name line, 4
                    ' location, 5 payments, 6 share, 7 signature line, then keys 8 to 18.
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)    ' Haus/Wohnung
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))     ' Alphacode
                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))         ' Name
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))          ' Lage
                    ' Zahlungen EUR
                    HNumD = HEhtELNK + HEhtELHz + HEhtELRueck1 + HEhtELRueck2 + HEhtELRueck3 + HEhtELRueck4
                    ' The payment figure is the sum of six owner amount fields (ELNK, ELHz and
                    ' four ELRueck values). It is shown in the FunNumDru72 format and kept in
                    ' HEhtEHausgeld as this owner's value for the amount sort keys.
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    HEhtSuEHausgeld = HEhtSuEHausgeld + HNumD
                    HEhtEHausgeld = HNumD

                    ' Anteile
                    If RadioAnzStEigentuemerGA1.Checked Then
                        ' Only the branch for the checked share option runs, adding column 6,
                        ' adding the share to HEhtSuGA and keeping it in HZwAnteile for the share
                        ' sort keys.
                        HNumD = HEhtGA1
                        LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))
                        HEhtSuGA = HEhtSuGA + HEhtGA1
                        HZwAnteile = HEhtGA1
                    End If
                    If RadioAnzStEigentuemerGA2.Checked Then
                        HNumD = HEhtGA2
                        LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))
                        HEhtSuGA = HEhtSuGA + HEhtGA2
                        HZwAnteile = HEhtGA2
                    End If
                    If RadioAnzStEigentuemerGA3.Checked Then
                        HNumD = HEhtGA3
                        LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))
                        HEhtSuGA = HEhtSuGA + HEhtGA3
                        HZwAnteile = HEhtGA3
                    End If
                    If RadioAnzStEigentuemerGA4.Checked Then
                        HNumD = HEhtGA4
                        LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))
                        HEhtSuGA = HEhtSuGA + HEhtGA4
                        HZwAnteile = HEhtGA4
                    End If
                    If RadioAnzStEigentuemerGA5.Checked Then
                        HNumD = HEhtGA5
                        LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))
                        HEhtSuGA = HEhtSuGA + HEhtGA5
                        HZwAnteile = HEhtGA5
                    End If

                    ' leerepalte Unterschrift
                    LVItemAnzeige.SubItems.Add(New String("_"c, 18))
                    ' From column 8 the row carries the hidden keys: descending house/flat, then
                    ' alpha code, name and location each in plain and inverted form, then payments
                    ' and share each through the ascending and descending helpers.
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)             ' Haus/Wohnung absteigend
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))             ' Alphacode
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)               ' Alphacode
                    ' SubSortAlphaFeldAb reads HSortAlphaFeldAbVorgabe and writes
                    ' HSortAlphaFeldAbAusgabe. The output must be added before the next input is
                    ' set, because each call overwrites it.
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)         ' Alphacode
                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))                 ' Name
                    HSortAlphaFeldAbVorgabe = Trim(HEhtName1)                   ' Name
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)         ' Name
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))                  ' Lage
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLage)                    ' Lage
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)         ' Lage
                    HSortBetrAuf = HEhtEHausgeld                                ' EigentuemerBetrag aufsteigend
                    ' SubSortBetrAuf and SubSortBetrAb both leave their result in
                    ' HSortBetrAusgabeStr, so each call's string is added right after that call.
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = HEhtEHausgeld                                 ' EigentuemerBetrag absteigend
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAuf = HZwAnteile                                   ' Anteile aufsteigend
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = HZwAnteile                                    ' Anteile absteigend
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    ' C.2: Eigentuemer2
174:                LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                    ' The second row of the owner leaves columns 1 and 2 and the amount columns
                    ' empty, so payments and shares appear only once for each owner. It repeats
                    ' the owner's keys so sorting on any key column moves it together with the
                    ' main row.
                    LVItemAnzeige.SubItems.Add("")
175:                LVItemAnzeige.SubItems.Add("")
                    ' Column 3 of this row shows the second name line of the same owner record.
                    LVItemAnzeige.SubItems.Add(Trim(HEhtName2))
                    LVItemAnzeige.SubItems.Add("")
                    LVItemAnzeige.SubItems.Add("")
                    LVItemAnzeige.SubItems.Add("")
                    LVItemAnzeige.SubItems.Add("")
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)         ' Haus/Wohnung absteigend
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))         ' Alphacode
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)           ' Alphacode
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)     ' Alphacode
                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))             ' Name
                    HSortAlphaFeldAbVorgabe = Trim(HEhtName1)               ' Name
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)     ' Name
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))              ' Lage
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLage)                ' Lage
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)     ' Lage
                    HSortBetrAuf = HEhtEHausgeld                            ' EigentuemerBetrag aufsteigend
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = HEhtEHausgeld                             ' EigentuemerBetrag absteigend
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAuf = HZwAnteile                               ' Anteile aufsteigend
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = HZwAnteile                                ' Anteile absteigend
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)


                    ' C.3: Adresse
180:                LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                    ' The address row puts postcode, town and street into column 3, joined by
                    ' single spaces after trimming each part.
                    LVItemAnzeige.SubItems.Add("")
                    LVItemAnzeige.SubItems.Add("")
                    LVItemAnzeige.SubItems.Add(Trim(HEhtPLZ) & Space(1) _
                                             & Trim(HEhtOrt) & Space(1) _
                                             & Trim(HEhtStr))
                    LVItemAnzeige.SubItems.Add("")
                    LVItemAnzeige.SubItems.Add("")
                    LVItemAnzeige.SubItems.Add("")
                    LVItemAnzeige.SubItems.Add("")
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)         ' Haus/Wohnung absteigend
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))         ' Alphacode
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)           ' Alphacode
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)     ' Alphacode
                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))             ' Name
                    HSortAlphaFeldAbVorgabe = Trim(HEhtName1)               ' Name
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)     ' Name
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))              ' Lage
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLage)                ' Lage
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)     ' Lage
                    HSortBetrAuf = HEhtEHausgeld                            ' EigentuemerBetrag aufsteigend
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = HEhtEHausgeld                             ' EigentuemerBetrag absteigend
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAuf = HZwAnteile                               ' Anteile aufsteigend
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = HZwAnteile                                ' Anteile absteigend
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    ' C.4: leere Zeile
                    LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                    ' The blank row ends the owner's block and keeps the same keys as the three
                    ' rows above, so the gap stays with this owner after re-sorting.
                    LVItemAnzeige.SubItems.Add("")          ' Seite
                    LVItemAnzeige.SubItems.Add("")          '
                    LVItemAnzeige.SubItems.Add("")
                    LVItemAnzeige.SubItems.Add("")
                    LVItemAnzeige.SubItems.Add("")
                    LVItemAnzeige.SubItems.Add("")
                    LVItemAnzeige.SubItems.Add("")
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)         ' Haus/Wohnung absteigend
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))                     ' Alphacode
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)           ' Alphacode
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)     ' Alphacode
                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))             ' Name
                    HSortAlphaFeldAbVorgabe = Trim(HEhtName1)               ' Name
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)     ' Name
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))              ' Lage
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLage)                ' Lage
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)     ' Lage
                    HSortBetrAuf = HEhtEHausgeld                            ' EigentuemerBetrag aufsteigend
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = HEhtEHausgeld                             ' EigentuemerBetrag absteigend
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAuf = HZwAnteile                               ' Anteile aufsteigend
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = HZwAnteile                                ' Anteile absteigend
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                Next

            Next LVItemObjNr

            ' Endesatz:
200:        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString)
            ' The totals row is shaded to set it apart from the owner rows.
            LVItemAnzeige.BackColor = Color.WhiteSmoke
            LVItemAnzeige.ForeColor = Color.Black
            LVItemAnzeige.SubItems.Add("")
            LVItemAnzeige.SubItems.Add("")
            LVItemAnzeige.SubItems.Add("")
            ' "Summe" sits in the location column, directly left of the two total figures.
            LVItemAnzeige.SubItems.Add("Summe")
            HNumD = HEhtSuEHausgeld
            ' The totals use the same number formats as the single rows: payments as FunNumDru72
            ' and shares as FunNumDru73.
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HEhtSuGA
            LVItemAnzeige.SubItems.Add(FunNumDru73(HNumD))
            LVItemAnzeige.SubItems.Add("")
            ' Column 7 is left empty, and columns 8 through 19 all get the end marker, so the
            ' totals row is compared by the same marker whichever hidden key is chosen for
            ' sorting.
            For Z2 = 8 To ListViewAnzeige.Columns.Count - 1
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            Next Z2

300:        HSortSpalte = 0
            ' HSortSpalte 0 selects the key column for the comparer, and assigning the comparer
            ' sorts the list at once.
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
            ' The arrow appended to the house/flat heading shows the current ascending sort.
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text & HPfeilSortAuf
            ' The cursor is reset only on this path. An error ends the program instead.
            Cursor = Cursors.Default


        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed before the error, e.g. 170 if the
            ' failure happened while the main row of an owner was being built.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAnzStAnwesenheitLang !" & vbNewLine _
                            & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose without arguments closes every file still open, such as the owner file
            ' left open by an error between its open and close calls. The program then ends.
            FileClose()
            End
        End Try

    End Sub

End Class
