' Rebuilds the appointment list ListViewAnzeige, either for the houses selected in ListViewObjNr
' or for every house in it, depending on which of RadioTermigO and RadioTermiaO is checked. For
' each house the object number is read from subitem 1 and checked against 1 to 999. The house
' record is then loaded through SubObj6Open and SubObj6GetH, the file is closed again, and
' SubListViewAnzeigeAufbau appends that house's rows. These steps pass data through shared fields
' such as H6ObjNr, HObjEM and HTermiBisDate, so the record must be read before the build call. The
' sorter is detached while rows are added and attached again at the end.
Imports VB = Microsoft.VisualBasic

Partial Class H5PTermigO
    Inherits System.Windows.Forms.Form

    Private Sub SubListViewAnzeigeStart()
        ' ---------------------------------------------------------------------------------------------
        ' *** ListViewAnzeige initialisieren  ***
        ' ---------------------------------------------------------------------------------------------

        Try
30:         With ListViewAnzeige
                .Columns.Clear()
                ' Zero-width columns with no header hold data in each item that the user cannot
                ' see; only columns 1 to 5 are visible.
                .Columns.Add(Nothing, 0)                                                            ' Spalte 0 *** culSaldo *** Daten-Saldo ***
                .Columns.Add("Termin", HW105, HorizontalAlignment.Center)                           ' Spalte 1 *** culSalDat *** Datum ***
                .Columns.Add("Straße", HW240, HorizontalAlignment.Left)                             ' Spalte 2 *** culSalText *** Text ***
                .Columns.Add("Woh. ", HW75, HorizontalAlignment.Right)                              ' Spalte 3 *** culSalBetr *** Betrag ***
                .Columns.Add("Alpha-Code ", HW111, HorizontalAlignment.Left)                        ' Spalte 4 *** culBuBank *** Bank-Konto ***
                .Columns.Add("Bemerkung ", HW415, HorizontalAlignment.Left)                         ' Spalte 5 *** culBucode *** Bu-Code ***
                .Columns.Add(Nothing, 0)                                                            ' Spalte 6 *** culBuID *** Bu-ID ***
                .Columns.Add(Nothing, 0)                                                            ' Spalte 7 *** culBuObjEM *** ObjEM ***
                .Columns.Add(Nothing, 0)                                                            ' Spalte 8 *** culBuFNr *** Objekt-Nr ***
                .Columns.Add(Nothing, 0)                                                            ' Spalte 9 *** culBuSaldo *** Saldo ***
                .Columns.Add(Nothing, 0)                                                            ' Spalte 10 *** culBuBetrag *** Betrag ***
                .Columns.Add(Nothing, 0)                                                            ' Spalte 11 *** culBuDatum *** bu-datum ***
                .Columns.Add(Nothing, 0)                                                            ' Spalte 12 *** culBuDNr4 *** FiBu-Konto ***
                .Columns.Add(Nothing, 0)                                                            ' Spalte 13 *** culBuText *** Bu-Text ***
                .Columns.Add(Nothing, 0)                                                            ' Spalte 14 *** culBuFirstOb *** FirstOb ***

                .Items.Clear()
                ' Without a sorter the rows stay in insertion order while SubListViewAnzeigeAufbau
                ' adds them, instead of being sorted on every add.
                .ListViewItemSorter = Nothing
            End With

            ' If neither option is checked, the list is left empty with only its columns set up.
            If (RadioTermigO.Checked = False) And (RadioTermiaO.Checked = False) Then
                Exit Sub
            End If

            ' *** Haus markiert/angeklickt ***
            If RadioTermigO.Checked = True Then
                If ListViewObjNr.SelectedItems.Count = 0 Then
                    MsgBox("Kein Haus markiert !" & vbNewLine _
                         & "Ein Haus anklicken!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, HProgBez)
                    Exit Sub
                End If
                ' *** alle markierten Häuser ***
                For Each LVItemObjNr In ListViewObjNr.SelectedItems
                    ' *** ObjektNr aus ListView holen ***
                    H6ObjNr = LVItemObjNr.SubItems(1).Text
                    ' This check runs before the object file is opened, so an invalid number ends
                    ' the whole run without reading anything. Rows already added for earlier
                    ' houses stay in the list.
                    If H6ObjNr < 1 Or H6ObjNr > 999 Then
                        MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If

                    ' *** Objekt6-Datei öffnen und eine Satz Objekt eingeben ***
                    SubObj6Open()                                                                       ' *** 6-Objekt-Datei öffnen ***
                    SubObj6GetH()                                                                       ' *** Datensatz von Obj6-Datei holen ***
                    ' The file is closed right after its single record is read, so each pass of
                    ' the loop opens and closes it once.
                    FileClose(DNr6Obj)

140:                If HObjEM = "E" Then
                        ' The menu state follows HObjEM of the house just read. With several
                        ' houses selected, the last one whose value is E or M decides it, and any
                        ' other value leaves the menus unchanged.
                        MnuAusEinzE.Enabled = True
                        MnuAusEinzM.Enabled = False
                        MnuAusKonto.Text = HMnuAusKontoTextE
                        MnuAusVermo.Enabled = True
                    End If

142:                If HObjEM = "M" Then
                        MnuAusEinzE.Enabled = False
                        MnuAusEinzM.Enabled = True
                        MnuAusKonto.Text = HMnuAusKontoTextM
                        MnuAusVermo.Enabled = False
                    End If
                    ' The cut-off date comes from this mode's picker and is set again before each
                    ' build call.
                    HTermiBisDate = DTPTermigOBis.Value
                    SubListViewAnzeigeAufbau()

                    ' Items is not cleared between houses, so this count covers all rows collected
                    ' so far. The loop therefore stops here only if no house up to now has
                    ' produced a row.
                    If ListViewAnzeige.Items.Count = 0 Then
                        MsgBox("keine Termine gefunden !", MsgBoxStyle.Information, HProgBez)
                        Exit Sub
                    End If
                Next
            End If

            ' *** alle Häuser durchsuchen ***
            If RadioTermiaO.Checked = True Then
                ' In the all-houses mode the cut-off date comes from DTPTermiaOBis and is set once
                ' before the loop.
                HTermiBisDate = DTPTermiaOBis.Value
250:            For Z2 = 0 To ListViewObjNr.Items.Count - 1
                    LVItemObjNr = ListViewObjNr.Items(Z2)                                               ' *** aus ListViewObjNr holen ***
                    H6ObjNr = LVItemObjNr.SubItems(1).Text                                              ' *** ObjektNr aus ListViewObjNr holen ***
                    If H6ObjNr < 1 Or H6ObjNr > 999 Then
                        MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If

                    SubObj6Open()                                                                       ' *** 6-Objekt-Datei öffnen ***
                    SubObj6GetH()                                                                       ' *** Datensatz von Obj6-Datei holen ***
                    FileClose(DNr6Obj)

                    ' Unlike the selection mode, the menus are not changed here, and the empty
                    ' check waits until every house has been processed.
                    SubListViewAnzeigeAufbau()
                Next

                If ListViewAnzeige.Items.Count = 0 Then
                    MsgBox("keine Termine gefunden !", MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
            End If

320:        HSortSpalte = 0
            ' Assigning a sorter to a ListView sorts the collected rows right away.
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
            ' Columns.Clear at the start rebuilds the headers on each call, so appending the
            ' marker here never stacks it.
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text & HPfeilSortAuf
330:

        Catch ex As Exception
            ' Err.Erl returns the last numeric line label passed, so the message shows 30, 140,
            ' 142, 250, 320 or 330, or 0 if no label was reached, as a rough location.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAnzeigeStart !" & vbNewLine _
                              & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            ' Called without arguments, FileClose closes every file opened through the VB file
            ' functions, including DNr6Obj if the error struck while it was open, before End stops
            ' the program.
            FileClose()
            End
        End Try

    End Sub
End Class
