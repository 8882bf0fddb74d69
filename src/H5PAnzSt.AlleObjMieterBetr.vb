' Fills the ListViewAnzeige grid with one of two views. One is a list of all objects from
' ListViewObjNr. The other is a rent listing for the rented units of the selected objects, ending
' in a totals row. Each view reads records through the open/get/close helpers (SubObj6*,
' SubEht6*). These helpers are driven by form-level H variables: H6ObjNr or HEhtSatzNr must be set
' before the get call, and its results come back in fields such as HObjStr or HEhtMLKMiete. Every
' row also carries zero-width columns filled with reversed or reformatted keys, and
' CompareByColumnA uses them when sorting. Any failure shows a message, closes all files and ends
' the program.
Partial Friend Class H5PAnzSt
    Inherits Form

    Private Sub SubAnzStAlleObj()

120:    Try

            ' These controls belong to other views of this form, so they are hidden while the
            ' object list is shown.
            LblAnzStAnwesenheitOrtDatum.Visible = False
            TxtAnzStAnwesenheitOrtDatum.Visible = False
            GroupBoxEigentuemerGA15.Visible = False
            ButtonAnzStEigentuemerAnzNeu.Visible = False

            HTextUeb1 = RadioAnzStAlleObj.Text
            LblAnzStUeb2.Text = HTextUeb1
            ' The tenant view sets this flag to True, so each view leaves its own value for later
            ' use.
            HDruBlattAnfObj = False

            ' Listview initialisieren
            ListViewAnzeige.Columns.Clear()
140:        ListViewAnzeige.Columns.Add("", 0)
            ' Columns 1 to 4 are visible. The zero-width columns 0 and 5 to 8 hold only keys,
            ' filled in the same order as the SubItems below.
            ListViewAnzeige.Columns.Add("Nr.", HW57, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Straße", HW300, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("PLZ ", HW57, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Ort", HW330, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("", 0)
            ListViewAnzeige.Columns.Add("", 0)
            ListViewAnzeige.Columns.Add("", 0)
            ListViewAnzeige.Columns.Add("", 0)
            ListViewAnzeige.Items.Clear()
            ' The sorter is removed before rows are added, because a ListView with a sorter
            ' re-sorts on every insertion. It is set again after the loop.
            ListViewAnzeige.ListViewItemSorter = Nothing

            Me.Cursor = Cursors.WaitCursor

150:        For Z4 = 0 To ListViewObjNr.Items.Count - 1
                LVItemObjNr = ListViewObjNr.Items(Z4)
                HText1 = LVItemObjNr.SubItems(1).Text
                ' Rows whose number column is not numeric are skipped, so the Int16 conversion
                ' below cannot fail on text.
                If Not IsNumeric(HText1) Then Continue For
                H6ObjNr = CType(HText1, Int16)

                ' 6Obj
                SubObj6Open()
                SubObj6GetH()
                ' The file is closed right after each read so that DNr6Obj can be opened again in
                ' the next pass.
                FileClose(DNr6Obj)

                LVItemAnzeige = ListViewAnzeige.Items.Add("")
                HFunAnz1 = H6ObjNr
170:            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemAnzeige.SubItems.Add(Trim(HObjStr))
                LVItemAnzeige.SubItems.Add(Trim(HObjPLZ))
                LVItemAnzeige.SubItems.Add(Trim(HObjOrt))

                ' Gives a reversed key. For example, object 5 gives 995 and object 12 gives 988,
                ' so ascending order on this column lists objects from highest to lowest number.
                HFunAnz1 = 1000 - H6ObjNr
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

                ' SubSortAlphaFeldAb takes its input in HSortAlphaFeldAbVorgabe and returns it in
                ' HSortAlphaFeldAbAusgabe. Each field is therefore set, converted and added in
                ' turn.
                HSortAlphaFeldAbVorgabe = Trim(HObjStr)
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(HObjPLZ)
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(HObjOrt)
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
            Next

            ' Setting the sorter sorts the grid at once, using HSortSpalte as the direction flag,
            ' and the arrow marks column 1 as the sort column.
            HSortSpalte = 1
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text + HPfeilSortAuf
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Err.Erl names the last numbered point reached inside the Try, which tells where the
            ' failure happened.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAnzStAlleObj !" & vbNewLine & _
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose with no argument closes every file opened through FileOpen, including one
            ' left open by the failed step. End then stops the whole application.
            FileClose()
            End
        End Try
    End Sub

    Private Sub SubAnzStMieterBetr()
20:     Try
            ' Returns silently when there is nothing to show or nothing is selected.
            If ListViewObjNr.Items.Count = 0 Then Exit Sub
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

            ' Marks the radio button as active, using the highlight colour taken from Haus6Start.
            RadioAnzStMieterBetr.BackColor = Haus6Start.LblColorEnter.BackColor
            ListViewAnzeige.Items.Clear()
            ListViewAnzeige.Columns.Clear()

            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' The text is converted implicitly. A non-numeric entry raises an exception, which
                ' goes to the Catch block and ends the program.
                H6ObjNr = LVItemObjNr.SubItems(1).Text
40:             If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", vbCritical + vbOKOnly, HProgBez)
                    Exit Sub
                End If

                ' 6Obj
50:             SubObj6Open()
                SubObj6GetH()
                FileClose(DNr6Obj)

60:             If Not HObjEM = "M" Then
                    MsgBox("Der Aufruf " & RadioAnzStMieterBetr.Text & " gilt nur für Mietshäuser!",
                       vbCritical + vbOKOnly, HProgBez)
                    Exit Sub
                End If

                ' The totals are reset for every selected object.
                HEhtMKMiete = 0
                HEhtMGSMiete = 0
                HEhtMNK = 0
                HEhtSuMKMiete = 0
                HEhtSuMGSMiete = 0
                HEhtSuMNK = 0
                HEhtSuQM = 0
                HTextUeb1 = RadioAnzStMieterBetr.Text
                LblAnzStUeb2.Text = HTextUeb1
                HDruBlattAnfObj = True

                ' Listview initialisieren
                ListViewAnzeige.Columns.Clear()
                ListViewAnzeige.Columns.Add("", 0)
                ListViewAnzeige.Columns.Add("Woh.", HW75, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("Alpha-Code", HW140, HorizontalAlignment.Left)
                ListViewAnzeige.Columns.Add("Miete EUR", HW111, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("Gar/Stp.", HW105, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add(HTextBkOderNk7St, HW105, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("Summe EUR", HW111, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("QM-Fläche", HW111, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("QM-Miete", HW105, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("", 0)
                ListViewAnzeige.Columns.Add("", 0)
                ListViewAnzeige.Columns.Add("", 0)
                ListViewAnzeige.Columns.Add("", 0)
                ListViewAnzeige.Columns.Add("", 0)
                ListViewAnzeige.Columns.Add("", 0)
                ListViewAnzeige.Columns.Add("", 0)
                ListViewAnzeige.Columns.Add("", 0)
                ListViewAnzeige.Columns.Add("", 0)
                ListViewAnzeige.Columns.Add("", 0)
                ListViewAnzeige.Columns.Add("", 0)
                ListViewAnzeige.Columns.Add("", 0)
                ListViewAnzeige.Columns.Add("", 0)
                ListViewAnzeige.Columns.Add("", 0)
                ListViewAnzeige.Columns.Add("", 0)
                ListViewAnzeige.ListViewItemSorter = Nothing

                ' Eht ==========================================================================================
                ' 1 Satz je Eigentümer
                ' ==========================================================================================

                SubEht6Open()

                ' The record count is the file length divided by the record length, truncated. For
                ' example, 2,450 bytes with 245-byte records gives 10 records, and a partial
                ' trailing record is ignored.
                HEhtSatzAnz = CInt(Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen))
                FileClose(DNr6Eht)

                ' Dim with an initializer inside the For Each resets the counter for each selected
                ' object.
                Dim LoopAnzahl As Int16 = 0

                Me.Cursor = Cursors.WaitCursor
                For IndEhtAnf = 1 To HEhtSatzAnz

                    ' Records are read by number starting at 1, and SubEht6GetH uses HEhtSatzNr to
                    ' pick the record.
                    HEhtSatzNr = IndEhtAnf

130:                SubEht6Open()
                    SubEht6GetH()
                    FileClose(DNr6Eht)

                    ' A record is listed only if its type code is EHT61, its HEhtEm is "M", and
                    ' HEhtVEnd does not hold a valid date.
                    If HEhtSkz <> "EHT61" Then Continue For
                    If HEhtEm <> "M" Then Continue For           ' Miete
                    If IsDate(HEhtVEnd) Then Continue For      ' Vorbesitzer

                    ' sort nr12 znr12sortauf
                    ' --------------------------------------------------------------------------------
                    HFunAnz1 = HEhtNr1
                    HFunAnz2 = HEhtNr2
                    HZwStaEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                    ' sort nr12 zstaehtnr12sortab
                    ' --------------------------------------------------------------------------------
                    HFunAnz1 = 1000 - HEhtNr1
                    ' Reverses both parts of the unit number. For example, Nr1 3 and Nr2 2 become
                    ' 997 and 98, so ascending order on this key is descending unit order.
                    HFunAnz2 = 100 - HEhtNr2
                    HZwStaEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                    ' The ascending unit key is both the item text and column 1, so the first
                    ' visible column sorts by unit.
                    LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                    ' SubEhtLfdMiete receives the last seven characters of today's date string and
                    ' returns the current amounts in the HEhtML fields.
                    HAbMoLfdMieteMMJJJJ = Strings.Right(HTagesDatumTTMMJJJJ, 7)
                    SubEhtLfdMiete()  ' HEhtMLKMiete...

                    HEhtMKMiete = HEhtMLKMiete
                    HEhtSuMKMiete = HEhtSuMKMiete + HEhtMKMiete
                    HNumD = CDec(HEhtMKMiete)
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                    HEhtMGSMiete = HEhtMLGSMiete
                    HEhtSuMGSMiete = HEhtSuMGSMiete + HEhtMGSMiete
                    HNumD = CDec(HEhtMGSMiete)
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                    ' The third amount column combines HEhtMLNK and HEhtMLHz, and its total
                    ' follows the same rule.
                    HEhtMNK = HEhtMLNK + HEhtMLHz
                    HEhtSuMNK = HEhtSuMNK + HEhtMNK
                    HNumD = CDec(HEhtMNK)
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                    HNumD = CDec(HEhtMKMiete + HEhtMGSMiete + HEhtMNK)
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                    HNumD = CDec(HEhtQM)
                    HEhtSuQM = HEhtSuQM + HEhtQM
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                    ' Rent per square metre is shown only when both values are positive, which
                    ' also prevents division by zero. For example, 600 over 75 gives 8.00.
                    If HEhtMKMiete > 0 And HEhtQM > 0 Then
                        HNumD = CDec(HEhtMKMiete / HEhtQM)
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    Else
                        LVItemAnzeige.SubItems.Add("")
                    End If

                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))

                    ' SubSortBetrAuf and SubSortBetrAb return their text in HSortBetrAusgabeStr.
                    ' Each call must be followed by its Add before the next call overwrites the
                    ' result.
                    HSortBetrAuf = CDec(HEhtMLKMiete)
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAuf = CDec(HEhtMLGSMiete)
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAuf = CDec(HEhtMLNK + HEhtMLHz)
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAuf = CDec(HEhtMLKMiete + HEhtMLGSMiete + HEhtMLNK + HEhtMLHz)
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAuf = CDec(HEhtQM)
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    If HEhtMKMiete > 0 And HEhtQM > 0 Then
                        HSortBetrAuf = CDec(HEhtMKMiete / HEhtQM)
                        SubSortBetrAuf(HSortBetrAuf)
                        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    Else
                        LVItemAnzeige.SubItems.Add("")
                    End If

                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    HSortBetrAb = CDec(HEhtMLKMiete)
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = CDec(HEhtMLGSMiete)
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = CDec(HEhtMLNK + HEhtMLHz)
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = CDec(HEhtMLKMiete + HEhtMLGSMiete + HEhtMLNK + HEhtMLHz)
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = CDec(HEhtQM)
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    If HEhtMKMiete > 0 And HEhtQM > 0 Then
                        HSortBetrAb = CDec(HEhtMKMiete / HEhtQM)
                        SubSortBetrAb(HSortBetrAb)
                        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    Else
                        LVItemAnzeige.SubItems.Add("")
                    End If

                    LoopAnzahl = LoopAnzahl + 1
                Next

                ' Adds the number of rows listed for this object to the heading.
                LblAnzStUeb2.Text = LblAnzStUeb2.Text + ",  Anzahl = " & CStr(LoopAnzahl)
            Next

            ' Summenzeile ====================================================================================
            ' --------------------------------------------------------------------------------------------------

210:        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString)
            LVItemAnzeige.BackColor = Color.WhiteSmoke
            LVItemAnzeige.ForeColor = Color.Black
            LVItemAnzeige.SubItems.Add("")
            LVItemAnzeige.SubItems.Add("Summe EUR")
            HNumD = CDec(HEhtSuMKMiete)
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = CDec(HEhtSuMGSMiete)
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = CDec(HEhtSuMNK)
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            ' Hilfsspalte
            Hilf1 = HEhtSuMKMiete + HEhtSuMGSMiete + HEhtSuMNK
            HNumD = CDec(Hilf1)
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = CDec(HEhtSuQM)
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            ' The same positive check as on each row keeps the average from dividing by a zero
            ' area.
            If HEhtSuMKMiete > 0 And HEhtSuQM > 0 Then
                HNumD = CDec(HEhtSuMKMiete / HEhtSuQM)
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            Else
                LVItemAnzeige.SubItems.Add("")
            End If

            ' With 24 columns, this fills indices 9 to 23, which is exactly the hidden key columns
            ' set up above.
            Dim ListViewCou As Integer = ListViewAnzeige.Columns.Count - 1
            For Z2 = 9 To ListViewCou
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            Next

            ' Sortierung, absteigend, falls vorher
220:        HSortSpalte = 0  ' 0 = absteigend; 1 = aufsteigend

            ' Assigning a new comparer triggers an immediate sort, with the direction taken from
            ' HSortSpalte.
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text + HPfeilSortAuf
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Same handling as in the object list: the message includes Err.Erl, all files are
            ' closed and the program ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAnzStMieterBetr !" & vbNewLine & _
                "FehlerZeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
