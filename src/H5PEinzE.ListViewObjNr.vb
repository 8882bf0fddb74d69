' Handles the house list on the H5PEinzE form and everything that hangs off it. Clicking a column
' header cycles a sort arrow on that header and picks a key column in H5PKonst.HSortSpalte before
' a new CompareByColumnA sorter is assigned. Selecting a house checks its number, reads its master
' record, and sets the menus from HObjEM. It then fills TWohZalSatzNr with the payment record
' numbers of each unit and calls SubListViewAnzeigeAufbauStart. SubEinzLoe deletes marked
' payments, and changing any of the four date pickers clears ListViewAnzeige. All state flows
' through shared H5PKonst fields, even the loop counters, so each field must be set before the
' routine that uses it is called.
Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PEinzE
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Column 0 is never sorted, and only columns 1 to 3 react. When the list holds more than
	''' HListViewObjNrMaxAnz items, it is first set to its full height and brought to the front so
	''' the re-sorted rows are visible.
	''' </summary>
	Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            ' Column 0 only holds the "►" selection marker that SelectedIndexChanged writes, so
            ' there is nothing useful to sort by.
            If e.Column = 0 Then Exit Sub
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

6:          H5PKonst.HColTextGes = ListViewObjNr.Columns.Item(e.Column).Text
7:          H5PKonst.HColTextOhneSortPfeil = VB.Left(H5PKonst.HColTextGes, Len(H5PKonst.HColTextGes) - 1)
8:          H5PKonst.HColZeichenRechts = VB.Right(H5PKonst.HColTextGes, 1)

10:         Select Case e.Column
                ' The state is read from the last character of the header. With no arrow, the
                ' column sorts by key 1 and gets the ascending arrow. With the ascending arrow, it
                ' sorts by key 6 and gets the descending arrow. With the descending arrow, it goes
                ' back to key 1 with the ascending arrow. Descending order is therefore a
                ' different key column, not a reversed comparer.
                Case 1
                    Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 6
                            ' HSortSpalte is set on the line before, and the sorter gets no
                            ' arguments. A ListView sorts as soon as ListViewItemSorter is
                            ' assigned, so this order must stay.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                        ' No arrow is present, for example on the first click or after the loop
                        ' below stripped it. The full header text is kept and only the arrow is
                        ' appended; using HColTextOhneSortPfeil here would cut off a real
                        ' character.
                        Case Else
                            H5PKonst.HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                    End Select
12:
                ' Column 2 follows the same cycle with keys 19 and 11: no arrow gives 19
                ' ascending, ascending gives 11 descending, and descending gives 19 ascending.
                Case 2
                    Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 11
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                        Case Else
                            H5PKonst.HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                    End Select
                ' Column 3 follows the same cycle with keys 3 and 14: no arrow gives 3 ascending,
                ' ascending gives 14 descending, and descending gives 3 ascending.
                Case 3
                    Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 14
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                        Case Else
                            H5PKonst.HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                    End Select
                ' This exit comes before the arrow-stripping loop, so clicking a column above 3
                ' leaves all headers and the current order unchanged.
                Case Else
                    Exit Sub
            End Select

20:         For H5PKonst.Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Removes a trailing ascending or descending arrow from every header, including
                ' the clicked one, so at most one header shows an arrow. The new text for the
                ' clicked header is already held in HColTextGes and is written back after the
                ' loop.
                H5PKonst.HSortSpalte1 = ListViewObjNr.Columns.Item(H5PKonst.Z1).Text
                H5PKonst.HSortSpalte2 = VB.Right(H5PKonst.HSortSpalte1, 1)
                If H5PKonst.HSortSpalte2 = H5PKonst.HPfeilSortAuf Or H5PKonst.HSortSpalte2 = H5PKonst.HPfeilSortAb Then
                    H5PKonst.HSortSpalte1 = VB.Left(H5PKonst.HSortSpalte1, Len(H5PKonst.HSortSpalte1) - 1)
                    ListViewObjNr.Columns.Item(H5PKonst.Z1).Text = H5PKonst.HSortSpalte1
                End If
            Next H5PKonst.Z1

110:        ListViewObjNr.Columns.Item(e.Column).Text = H5PKonst.HColTextGes

        Catch ex As Exception
            ' Every Catch in this class works the same way: it builds the message with Err.Erl,
            ' shows it through SubFehlermeldung, closes all open file numbers with FileClose(),
            ' and stops the whole application with End.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
	End Sub
	''' <summary>
	''' This handler rebuilds all dependent data for the selected house: the menu state, the date
	''' ranges, the account tables, the unit list, and the per-unit payment index in TWohZalSatzNr.
	''' </summary>
	Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        Try
100:        If ListViewObjNr.Items.Count = 0 Then Exit Sub
            ' The event also fires when the selection is cleared. This exit then leaves the lists
            ' as they were.
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

            ' Column 0 becomes a visible marker: "►" on selected rows and empty on all others.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = vbNullString
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next LVItemObjNr

            ' Both dependent lists are cleared before any check, so any early exit below leaves
            ' them empty instead of showing another house's data.
            ListViewEhtNr.Items.Clear()
            ListViewAnzeige.Items.Clear()

            ' With several rows selected, the whole load runs again for each one, including the
            ' ReDim of TWohZalSatzNr and the display build.
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
120:            H5PKonst.H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
130:            If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
                    ' CShort runs before this range check. Non-numeric text therefore throws into
                    ' the Catch and ends the program, while a numeric value outside 1 to 999 only
                    ' shows this message.
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, H5PKonst.HProgBez)
                    Exit Sub
                End If
                ' File DNr6Obj is opened, read, and closed again right away. HObjEM and HObjlNKAbr
                ' are used only after SubObj6GetH has run.
                SubObj6Open()
                SubObj6GetH()
                FileClose(H5PKonst.DNr6Obj)
140:            If H5PKonst.HObjEM = "E" Then
                    ' "E" enables the EinzE menu and the Vermo menu and uses the E text for the
                    ' account menu. "M" does the opposite. Any other value changes no menu.
                    MnuAusEinzE.Enabled = True
                    MnuAusEinzM.Enabled = False
                    MnuAusKonto.Text = H5PKonst.HMnuAusKontoTextE
                    MnuAusVermo.Enabled = True
                End If
142:            If H5PKonst.HObjEM = "M" Then
                    MnuAusEinzE.Enabled = False
                    MnuAusEinzM.Enabled = True
                    MnuAusKonto.Text = H5PKonst.HMnuAusKontoTextM
                    MnuAusVermo.Enabled = False
                End If
                ' The menus are already switched at this point, so for an "M" house they match
                ' that house even though processing stops here.
                If H5PKonst.HObjEM <> "E" Then
                    MsgBox("Das Programm >" & MnuAusEinzE.Text & "< gilt nur für Eigentumswohnungen !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, H5PKonst.HProgBez) 'bei 05.2015
                    Exit Sub
                End If
                Cursor = System.Windows.Forms.Cursors.WaitCursor
                ' The period runs from the day after HObjlNKAbr to today. For example, an
                ' HObjlNKAbr of 31.12.2014 gives a start of 01.01.2015. Setting the pickers fires
                ' their TextChanged handlers, which clear ListViewAnzeige again.
                H5PKonst.HDateHilfTTMMJJJJ = DateAdd(Microsoft.VisualBasic.DateInterval.Day, 1, CDate(H5PKonst.HObjlNKAbr))
                DTPEinzEDatumVon.Value = H5PKonst.HDateHilfTTMMJJJJ
                DTPEinzEDatumBis.Value = CDate(H5PKonst.HTagesDatumTTMMJJJJ)
                DTPEinzEAbMoVon.Value = H5PKonst.HDateHilfTTMMJJJJ
                ' The rightmost 7 characters of a TTMMJJJJ date with separators are the month and
                ' year, e.g. "15.03.2015" becomes "03.2015". CDate reads this as a month and year
                ' only.
                DTPEinzEAbMoBis.Value = CDate(VB.Right(H5PKonst.HTagesDatumTTMMJJJJ, 7))
                ' Row layout: columns 1 to 1000 hold payment record numbers, and columns 1001 and
                ' 1002 hold the two unit-number parts. ReDim without Preserve sets every cell to
                ' 0, and the code below treats 0 as a free slot.
                ReDim TWohZalSatzNr(500, 1002) 'werden je Wohnung 1000 Zahlungssätze gelesen (VK 31,32)
145:            SubVKtoTLaden() 'HAUS6-Konten laden für jedes Konto in ein Array
                ' HTVKtoGeladen is only meaningful after SubVKtoTLaden has run. When it is False,
                ' the account tables TVKto51 and TVKtoVer used below cannot be relied on.
                If H5PKonst.HTVKtoGeladen = False Then
                    MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, H5PKonst.HProgBez)
                    Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                ListViewEhtNr.Items.Clear()
                SubListViewEhtNrFuellen()
                ' The True branch is empty on purpose; only the no-units case needs handling.
                If ListViewEhtNr.Items.Count > 0 Then
                Else
                    ListViewEhtNr.Items.Clear()
                    MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !" & vbCrLf & "keine Anzeige möglich !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, H5PKonst.HProgBez)
                    Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                ' Sub-items 9 and 10 of each unit row hold its two numeric unit-number parts. Each
                ' unit takes the first row of TWohZalSatzNr whose column 1001 is still 0. Units
                ' beyond 500 are not stored, and their payments are later ignored.
                For H5PKonst.Z1 = 0 To ListViewEhtNr.Items.Count - 1
170:                LVItemEhtNr = ListViewEhtNr.Items.Item(H5PKonst.Z1)
180:                H5PKonst.HText1 = LVItemEhtNr.SubItems(9).Text
                    ' A non-numeric part stops the load and resets the cursor. The arrays stay
                    ' partly filled.
                    If Not IsNumeric(H5PKonst.HText1) Then
                        MsgBox("interner Fehler in Routine SubListViewObjNr.SelecetedIndex für HEhtNr1 !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, H5PKonst.HProgBez)
                        Cursor = System.Windows.Forms.Cursors.Default
                        Exit Sub
                    Else
                        H5PKonst.ZEhtNr1 = CShort(H5PKonst.HText1)
                    End If
190:                H5PKonst.HText1 = LVItemEhtNr.SubItems(10).Text
                    If Not IsNumeric(H5PKonst.HText1) Then
                        MsgBox("interner Fehler in Routine SubListViewObjNr.SelecetedIndex für HEhtNr2!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, H5PKonst.HProgBez)
                        Cursor = System.Windows.Forms.Cursors.Default
                        Exit Sub
                    Else
                        H5PKonst.ZEhtNr2 = CShort(H5PKonst.HText1)
                    End If
                    For H5PKonst.Z2 = 1 To 500
                        If TWohZalSatzNr(H5PKonst.Z2, 1001) = 0 Then
                            TWohZalSatzNr(H5PKonst.Z2, 1001) = H5PKonst.ZEhtNr1
                            TWohZalSatzNr(H5PKonst.Z2, 1002) = H5PKonst.ZEhtNr2
                            Exit For
                        End If
                    Next H5PKonst.Z2
                Next H5PKonst.Z1
                ' Int truncates the record count, e.g. 12000 bytes with a record length of 120
                ' gives 100 records. A trailing partial record is never read.
                SubZal6Open()
                H5PKonst.IndZalEnd = Int(FileLen(H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & "ZAL") / H5PKonst.HZal6SatzLen)
                FileClose(H5PKonst.DNr6Zal)
                ' Records are read one at a time, numbered from 1. HZalSatzNr must be set before
                ' SubZal6GetH, and the file is closed after every record.
                For H5PKonst.IndZalAnf = 1 To H5PKonst.IndZalEnd
                    H5PKonst.HZalSatzNr = H5PKonst.IndZalAnf
                    SubZal6Open()
                    SubZal6GetH()
                    FileClose(H5PKonst.DNr6Zal)
                    ' Only records of kind ZAL62 take part; all others jump to Nxt_Satz.
                    If H5PKonst.HZalSKZ <> "ZAL62" Then GoTo Nxt_Satz
                    ' TVKto51 and TVKtoVer are indexed directly by the account number from the
                    ' payment. An unknown account stops the whole load, and an index outside the
                    ' arrays throws into the Catch.
                    If H5PKonst.TVKto51(H5PKonst.HZalVKtoNr) = False Then
                        MsgBox("Konto Nr. " & CStr(H5PKonst.HZalVKtoNr) & " aus Zahlungsdatei fehlt in den Haus6-Konten !" & vbCrLf & "siehe Stammdaten/HAUS6-Konten bearbeiten!" & vbCrLf & "keine Verabeitung möglich !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, H5PKonst.HProgBez)
                        Cursor = System.Windows.Forms.Cursors.Default
                        Exit Sub
                    End If
                    H5PKonst.HVKtoVer = H5PKonst.TVKtoVer(H5PKonst.HZalVKtoNr)
                    ' Only accounts with TVKtoVer 31 or 32 are indexed, which matches the note on
                    ' the ReDim above.
                    If H5PKonst.HVKtoVer <> 32 And H5PKonst.HVKtoVer <> 31 Then GoTo Nxt_Satz
                    ' The matching unit row must agree on both number parts. The record number
                    ' goes into its first zero cell. More than 1000 payments for one unit, or a
                    ' payment for a unit not in the table, is skipped without a message.
                    For H5PKonst.IndWoh1 = 1 To 500
                        If TWohZalSatzNr(H5PKonst.IndWoh1, 1001) = H5PKonst.HZalEhtNr1 And TWohZalSatzNr(H5PKonst.IndWoh1, 1002) = H5PKonst.HZalEhtNr2 Then
                            For H5PKonst.IndZal = 1 To 1000
                                If TWohZalSatzNr(H5PKonst.IndWoh1, H5PKonst.IndZal) = 0 Then
                                    TWohZalSatzNr(H5PKonst.IndWoh1, H5PKonst.IndZal) = H5PKonst.HZalSatzNr
                                    Exit For
                                End If
                            Next H5PKonst.IndZal
                            Exit For
                        End If
                    Next H5PKonst.IndWoh1
' Jump target for records that do not count, so the loop moves on to the next record number.
Nxt_Satz:
                Next H5PKonst.IndZalAnf
                Cursor = System.Windows.Forms.Cursors.Default
                ' The display is built only after the whole payment file has been scanned, so
                ' every unit's index is complete.
                SubListViewAnzeigeAufbauStart()
            Next LVItemObjNr

        Catch ex As Exception
            ' Same error path as the other handlers in this class: the message with Err.Erl, then
            ' SubFehlermeldung, FileClose() for all files, and End.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
	''' <summary>
	''' Any change to one of the four date pickers clears the result list, because its rows were
	''' computed for the old range.
	''' </summary>
	Private Sub DTPEinzEAbMoBis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPEinzEAbMoBis.TextChanged
		ListViewAnzeige.Items.Clear()
    End Sub
    Private Sub DTPEinzEAbMoVon_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPEinzEAbMoVon.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub
    Private Sub DTPEinzEDatumBis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPEinzEDatumBis.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub
    Private Sub DTPEinzEDatumVon_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPEinzEDatumVon.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub
    ''' <summary>
    ''' The popup is placed 100 pixels right and 20 down from the top-left corner of
    ''' RadioEinzEAbrjVorj, converted to screen coordinates.
    ''' </summary>
    Private Sub LblEinzEAbrjVorjHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzEAbrjVorjHilfe.Click
        H5PKonst.Hilfe = "Alle Einzahlungen der Woh.-Eigentümer für das Vorjahr und das Abrechnungsjahr."
        Help.ShowPopup(Me, H5PKonst.Hilfe, RadioEinzEAbrjVorj.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    ''' <summary>
    ''' Deletes the payments behind the selected display rows. Only rows whose last column holds a
    ''' numeric record number can be deleted.
    ''' </summary>
    Private Sub SubEinzLoe()
        Try
100:        H5PKonst.Z4 = 0
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
107:            H5PKonst.HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text 'im Feld ZalSatzNr wurden im Sub SubListviewAnzeigeAufbauStart zur Lösch.-Information ein XXXX gespeichert
                ' Z4 counts only deletable rows. It is used both for the empty case and for the
                ' number shown in the confirmation question.
                If IsNumeric(H5PKonst.HText1) Then H5PKonst.Z4 += 1
            Next LVItemAnzeige
            If H5PKonst.Z4 = 0 Then MsgBox("keine Zahlung zum Löschen markiert !" & vbCrLf & "Die Zahlung wird in der Datums-Zeile zum Löschen markiert !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, H5PKonst.HProgBez) : Exit Sub
            H5PKonst.HText1 = Space(1) & CStr(H5PKonst.Z4) & " Zahlungen löschen ?"
            If MsgBox(H5PKonst.HText1, MsgBoxStyle.Question + MsgBoxStyle.YesNo, H5PKonst.HProgBez) = MsgBoxResult.No Then Exit Sub
            ' The outer loop runs once per selected row, using the count taken before any removal.
            ' Each pass scans from the top, deletes the first still-selected numeric row, and
            ' breaks, because Remove shifts the indices. For example, 3 selected rows of which 2
            ' are numeric give 3 passes and 2 deletions.
            H5PKonst.Z2 = ListViewAnzeige.SelectedItems.Count
            For H5PKonst.Z3 = 1 To H5PKonst.Z2
110:            For H5PKonst.Z1 = 0 To ListViewAnzeige.Items.Count - 1
                    If ListViewAnzeige.Items.Item(H5PKonst.Z1).Selected Then
                        LVItemAnzeige = ListViewAnzeige.Items.Item(H5PKonst.Z1)
180:                    H5PKonst.HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                        If IsNumeric(H5PKonst.HText1) Then
                            H5PKonst.HZalSatzNr = CInt(H5PKonst.HText1)
                            ' SubZAL61626364Loeschen relies on HZalSatzNr having been set on the
                            ' line before it.
                            SubZAL61626364Loeschen()
                            ListViewAnzeige.Items.Item(H5PKonst.Z1).Remove()
                            Exit For
                        End If
                    End If
                Next H5PKonst.Z1
            Next H5PKonst.Z3
            ' The display is rebuilt after all deletions so that totals and rows reflect the
            ' removed payments.
            SubListViewAnzeigeAufbauStart()
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEinzLoe !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Menu entry and Delete key both call the same routine, so the confirmation question always
    ''' appears.
    ''' </summary>
    Private Sub MnuEinzELoe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuEinzELoe.Click
        SubEinzLoe()
    End Sub
    Private Sub ListViewAnzeige_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewAnzeige.KeyDown
        If e.KeyCode = Keys.Delete Then SubEinzLoe()
    End Sub
    ''' <summary>
    ''' All hover colours come from LblColorEnter and LblColorLeave on Haus6Start, so changing those
    ''' two labels restyles every control here.
    ''' </summary>
    Private Sub ButtonEinzEAnzNeuAbMo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeuAbMo.MouseEnter
        ButtonAnzNeuAbMo.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonEinzEAnzNeuAbMo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeuAbMo.MouseLeave
        ButtonAnzNeuAbMo.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ButtonEinzEAnzNeuDatum_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeuDatum.MouseEnter
        ButtonAnzNeuDatum.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonEinzEAnzNeuDatum_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeuDatum.MouseLeave
        ButtonAnzNeuDatum.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblEinzEAbMoBisHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzEAbMoBisHilfe.MouseEnter
        LblEinzEAbMoBisHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblEinzEAbrjHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzEAbrjHilfe.MouseEnter
        LblEinzEAbrjHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' This handler and the next one change LblEinzEAbrjVorjHilfe, whatever their names say.
    ''' </summary>
    Private Sub LblEinzEAlleHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzEAbrjVorjHilfe.MouseEnter
        LblEinzEAbrjVorjHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblEinzEAlleHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzEAbrjVorjHilfe.MouseLeave
        LblEinzEAbrjVorjHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblEinzEDatumBisHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzEDatumBisHilfe.MouseEnter
        LblEinzEDatumBisHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblEinzEVorjHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzEVorjHilfe.MouseEnter
        LblEinzEVorjHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblEinzEAbMoBisHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzEAbMoBisHilfe.MouseLeave
        LblEinzEAbMoBisHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblEinzEAbrjHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzEAbrjHilfe.MouseLeave
        LblEinzEAbrjHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblEinzEDatumBisHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzEDatumBisHilfe.MouseLeave
        LblEinzEDatumBisHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblEinzEVorjHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzEVorjHilfe.MouseLeave
        LblEinzEVorjHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Radio buttons lose their highlight both when focus leaves them and on MouseLeave. The
    ''' MouseLeave handlers follow further down.
    ''' </summary>
    Private Sub RadioEinzEAbMo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzEAbMo.Leave
        RadioEinzEAbMo.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioEinzEAbMo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzEAbMo.MouseEnter
        RadioEinzEAbMo.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioEinzEAbrJahr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzEAbrj.Leave
        RadioEinzEAbrj.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioEinzEAbrJahr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzEAbrj.MouseEnter
        RadioEinzEAbrj.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioEinzEAbrjVorj_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzEAbrjVorj.Leave
        RadioEinzEAbrjVorj.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioEinzEAbrjVorj_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzEAbrjVorj.MouseEnter
        RadioEinzEAbrjVorj.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioEinzEDatum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzEDatum.Leave
        RadioEinzEDatum.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioEinzEDatum_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzEDatum.MouseEnter
        RadioEinzEDatum.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioEinzEVorjahr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzEVorj.Leave
        RadioEinzEVorj.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioEinzEVorjahr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzEVorj.MouseEnter
        RadioEinzEVorj.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Together with the Leave handler above, this restores the normal colour however the pointer
    ''' or focus leaves.
    ''' </summary>
    Private Sub RadioEinzEAbMo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzEAbMo.MouseLeave
        RadioEinzEAbMo.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioEinzEAbrJahr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzEAbrj.MouseLeave
        RadioEinzEAbrj.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
End Class
