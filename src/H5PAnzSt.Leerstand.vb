' Builds a list of vacant rental units across every object listed in ListViewObjNr and shows it in
' ListViewAnzeige. For each object number, the object record is read and only objects with HObjEM
' "M" are kept. For those, the unit file is read one record at a time, and only EHT61 rental units
' flagged vacant and without a valid HEhtVEnd date are kept. Each kept unit becomes a row with
' five visible columns plus hidden sort-key columns, and the finished list is sorted by street.
' Any exception is reported, all files are closed, and the program ends.
Partial Friend Class H5PAnzSt
    Inherits System.Windows.Forms.Form

    Private Sub SubAnzStLeerstand()
        '=========================
100:    Try
            ' Hides the controls that only the attendance and owner views use.
            LblAnzStAnwesenheitOrtDatum.Visible = False
            TxtAnzStAnwesenheitOrtDatum.Visible = False
            GroupBoxEigentuemerGA15.Visible = False
            ButtonAnzStEigentuemerAnzNeu.Visible = False
            ' Marks the active choice using the entry colour taken from the label on Haus6Start.
            RadioAnzStLeerstand.BackColor = Haus6Start.LblColorEnter.BackColor
            ListViewAnzeige.Items.Clear()
            HTextUeb1 = RadioAnzStLeerstand.Text
            LblAnzStUeb2.Text = HTextUeb1
            HDruBlattAnfObj = False
            '--------------------------
130:        ListViewAnzeige.Columns.Clear()
            ' Column 0 has zero width because it holds the item text, the unit-number key passed
            ' to Items.Add.
            ListViewAnzeige.Columns.Add(Nothing, 0)  '0 -Nummer LV Anzeige
140:        ListViewAnzeige.Columns.Add("Straße ", HW210, HorizontalAlignment.Left) ' (Spaltenkopf, Spaltenbreite, Textausrichtung)
150:        ListViewAnzeige.Columns.Add("Woh. ", HW75, HorizontalAlignment.Right) ' (Spaltenkopf, Spaltenbreite, Textausrichtung)
            ListViewAnzeige.Columns.Add("Lage ", HW126, HorizontalAlignment.Left) ' (Spaltenkopf, Spaltenbreite, Textausrichtung)
160:        ListViewAnzeige.Columns.Add("QM-Fläche", HW90, HorizontalAlignment.Right) ' (Spaltenkopf, Spaltenbreite, Textausrichtung)
170:        ListViewAnzeige.Columns.Add("Leerstand ab ", HW111, HorizontalAlignment.Right) ' (Spaltenkopf, Spaltenbreite, Textausrichtung)
            ' These nine zero-width columns, indexes 6 to 14, take the hidden sort keys in the
            ' order they are added below. Index 6 is area ascending and 7 is the vacancy-start day
            ' count. Index 8 is the street and 9 the street descending. Index 10 is area
            ' descending and 11 the unit number descending. Index 12 is the days-to-2100 key, 13
            ' is Lage and 14 is Lage descending.
            ListViewAnzeige.Columns.Add(Nothing, 0) '0 - Sortierwert
            ListViewAnzeige.Columns.Add(Nothing, 0) '0 - Sortierwert
            ListViewAnzeige.Columns.Add(Nothing, 0) '0 - Sortierwert
            ListViewAnzeige.Columns.Add(Nothing, 0) '0 - Sortierwert
            ListViewAnzeige.Columns.Add(Nothing, 0) '0 - Sortierwert
            ListViewAnzeige.Columns.Add(Nothing, 0) '0 - Sortierwert
            ListViewAnzeige.Columns.Add(Nothing, 0) '0 - Sortierwert
            ListViewAnzeige.Columns.Add(Nothing, 0) '0 - Sortierwert
            ListViewAnzeige.Columns.Add(Nothing, 0) '0 - Sortierwert
            ' The sorter is removed before rows are added, so the list is not re-sorted on every
            ' insert; it is assigned again once filling is done.
            ListViewAnzeige.ListViewItemSorter = Nothing
            ListViewAnzeige.Items.Clear()
            '--------------------------
            'Kopfdaten - Update ----------------------------
            '-----------------------------------------------
180:        Cursor = Cursors.WaitCursor
            '-------------------------------------------------------------------------------------
            '--- Schleife ueber alle Objekte ---
            For Z4 = 0 To ListViewObjNr.Items.Count - 1
                '---------------------------------
                LVItemObjNr = ListViewObjNr.Items(Z4)
                '---------------------------------
                HText1 = LVItemObjNr.SubItems.Item(1).Text 'ObjNr
                ' A non-numeric object number aborts the whole display, and rows added for earlier
                ' objects stay in the list.
                If Not IsNumeric(HText1) Then
                    MsgBox("Fehler der ObjNr in Routine RadioAnzStAlleObjLeer")
                    Exit Sub
                End If
                ' H6ObjNr selects the object record read by the next call, and the object file is
                ' opened and closed again for each object.
                H6ObjNr = HText1 'Einlesen Objsatz Nr
                '=================
                '--- ObjektDaten ---
                SubObj6Open() 'oeffnen Obj-Datei
                SubObj6GetH() '1 Satz einlesen
                FileClose(DNr6Obj)
                '===================================
                'Sonderfall: Nur Miet-Objekte
                If HObjEM <> "M" Then
                    ' Objects whose HObjEM is not "M" add no rows, and their unit file is never
                    ' opened.
                    Continue For
                End If
                '===================================
                '-----------------------------
                'Oeffnen der Eht-Datei
                SubEht6Open()
                '----------------------------------
                '===================================
                '---------------------------------------------------
                'Schleife über alle Einheiten Beginn
                '---------------------------------------------------
                'Anzahl Einheiten ermitteln APR 22
                HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)
                ' The record count is the file size of the path built from Haus6DatenLw, HDatei36
                ' and "EHT", divided by HEht6SatzLen, with Int dropping any partial record. For
                ' example, 1000 bytes with a length of 200 gives 5 records. The file is closed
                ' because each record is read by reopening it.
                FileClose(DNr6Eht)
                ' Unit records are numbered from 1, so the loop runs from 1 to the count and does
                ' nothing when the count is 0.
                For IndEhtAnf = 1 To HEhtSatzAnz 'MOD H5.2L Ende
                    '-------------------------------------------
                    HEhtSatzNr = IndEhtAnf
                    ' HEhtSatzNr selects the record, and the file is opened, read and closed for
                    ' each unit.
                    SubEht6Open()
                    SubEht6GetH()
                    FileClose(DNr6Eht)
                    '----------------------------------
                    If HEhtSKZ = "EHT61" Then 'alle Einheiten
                        If HEhtEM = "M" Then 'nur Mietobjekte
                            If HEhtLeerJN = True Then 'nur leerstehende Einheiten
                                If IsDate(HEhtVEnd) Then ' auch Termin-Einh.
                                    ' A vacant unit that has a valid HEhtVEnd date is left out of
                                    ' the list.
                                    Continue For 'nächste Einh.
                                End If
                                '-----------------------------------------------
                                '--- Sortierschlüssel Einheitsnummer -----------
                                '-----------------------------------------------
190:                            HFunAnz1 = HEhtNr1 'Einheitsnummer 
                                HFunAnz2 = HEhtNr2 'Einheitsnummer 
                                ' The ascending unit key is shown in column 2 and also stored as
                                ' the item text in column 0.
                                HZwStaEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2) 'Einheitsnummer 
                                'hier Aufbereiten Sortierschlüssel Einheitsnummer
                                HFunAnz1 = 1000 - (HEhtNr1) 'Einheitsnummer 
                                ' The complement turns larger unit numbers into smaller inputs.
                                ' For example, unit 3/5 gives 997 and 95, so the key stored in
                                ' column 11 runs opposite to the shown number.
                                HFunAnz2 = 100 - (HEhtNr2) 'Einheitsnummer 
                                HZwStaEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2) 'Einheitsnummer 
                                '------------------------------------------------------------
                                '-----------------------
                                'Anzeige aufbereiten
                                '-----------------------
200:                            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)  '0  - Wohnung 
                                LVItemAnzeige.SubItems.Add(HObjStr) '1  - LT Straße
                                LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf) '2  - LT Wohnung
                                LVItemAnzeige.SubItems.Add(Trim(HEhtLage)) '3 LT Lage
                                '------------------
                                HNumD = HEhtQM 'Übergabe Doppelte Nummer
                                ' The area is passed through HNumD and formatted for display; the
                                ' raw HEhtQM is used for the sort keys.
                                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD)) '4  Fläche 
                                LVItemAnzeige.SubItems.Add(HEhtVBeg) '5  Dat. Leerstand ab
                                HSortBetrAuf = HEhtQM 'Aufruf Sortierung Betrag aufsteigend ---MOD H5.2N
                                ' The result comes back in the shared HSortBetrAusgabeStr, so it
                                ' must be read before SubSortBetrAb overwrites it further down.
                                SubSortBetrAuf(HSortBetrAuf) 'Rückgabe als HSortBetrAusgabeStr
                                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr) 'Sortierwert Fläche aufsteigend
                                '--------------
                                'Sortierschlüssel Leerstand ab ===============================
210:                            HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HEhtVBeg))
                                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI)) 'sortierung "leerstand ab" 
                                '==============================================================
                                LVItemAnzeige.SubItems.Add(HObjStr) 'Strasse
                                ' SubSortAlphaFeldAb takes its input from HSortAlphaFeldAbVorgabe
                                ' and returns HSortAlphaFeldAbAusgabe. Each value is added right
                                ' after the call, because the Lage key reuses both fields.
                                HSortAlphaFeldAbVorgabe = Trim(HObjStr)
                                SubSortAlphaFeldAb()
                                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                                '--------------
                                'Sortierschlüssel Fläche ================================================ MOD H5.2N Fläche LV
                                HSortBetrAb = HEhtQM 'Aufruf Sortierung Betrag absteigend ---MOD H5.2N+
                                SubSortBetrAb(HSortBetrAb) 'Rückgabe als HSortBetrAusgabeStr
                                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr) 'Sortierwert Fläche
                                '--------------
                                'Sortierschlüssel Wohnung ================================================ siehe oben
                                LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb) 'Sortierwert Wohnung
                                '--------------
                                'Sortierschlüssel Rest-Vertragsdauer ================================================
220:                            If IsDate(HEhtVBeg) Then
                                    ' Days from the start date to HDate2100 shrink as the date
                                    ' gets later, so this key orders rows opposite to column 7.
                                    HNumI = DateDiff(DateInterval.Day, CDate(HEhtVBeg), HDate2100)
                                    LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI)) 'Sortierwert Vertragsdauer 
                                Else  '=============================================================
                                    ' A unit whose start is not a date gets the shared
                                    ' HZwSortEndeString instead of a day count.
                                    LVItemAnzeige.SubItems.Add(HZwSortEndeString) 'Sortierwert VBeg (=alter Vertrag)
                                End If
                                LVItemAnzeige.SubItems.Add(Trim(HEhtLage)) 'Lage
                                HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                                SubSortAlphaFeldAb()
                                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                                '------------------------------------------------------------------------------------------------------
                            End If
                        End If
                    End If
                Next
                '============================
                '-----------------------------------------------
                'Schleife über alle Einheiten Ende
                '-----------------------------------------------
            Next 'Nächstes Objekt
            '=========================================================================
            '=========================
            Cursor = Cursors.Default
            '--------------
            'Test auf leere Liste -------------------- MOD H5.3
            '======================
            If ListViewAnzeige.Items.Count = 0 Then
                ' An empty result shows a message and leaves without assigning a sorter; the
                ' cursor has already been reset above.
                MsgBox("keine Leerstände gefunden !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            '==============================
            '---------------------------------------------------------------------
            'Sortieren nach Straße
            '---------------------------------------------------------------------
            HSortSpalte = 1 '1 - Straße
            ' Assigning ListViewItemSorter sorts the items at once, so HSortSpalte is set
            ' beforehand. The arrow added to the street header marks that column as sorted
            ' ascending.
            ListViewAnzeige.ListViewItemSorter = New H5PAnzSt.CompareByColumnA()
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text + HPfeilSortAuf
            '----------------------------------------------------------------------
1220:       Cursor = Cursors.Default
            '-------------------------------------------------------------------------------------
        Catch ex As Exception
            ' Erl() returns the last numbered label reached before the error, which is why the
            ' statements carry labels 100 to 1220. After the message, FileClose() closes every
            ' open file and End stops the whole program.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAnzStLeerstand !" & vbNewLine &
                               "Fehlerzeile = " & Erl()
            '=====================================================
            SubFehlermeldung()
            '=============================================================
            FileClose()
            '------------
            End
            '------------
        End Try
    End Sub

End Class
