' Handles sorting and selection for the form's two lists: the house list ListViewObjNr and the
' flat list ListViewEhtNr. Selecting a house reads its record, sets the menus, refills the flat
' list and selects its first row. That selection fires the flat handler, which reads the flat
' record and fills the tabs. A column click toggles a sort arrow at the end of the column title
' and stores the sort key in the shared field HSortSpalte before installing a CompareByColumnA
' sorter. Every handler reports errors the same way: it shows the last line label reached, closes
' all files and ends the program.
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

    Private Sub ListViewEhtNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
4:
        Try

            ' Column 0 only holds the "►" marker set in the selection handler, so clicks on it are
            ' ignored.
            If e.Column = 0 Then Exit Sub
            ' When the list holds more rows than HListViewEhtNrMaxAnz, it is stretched to its full
            ' height and brought to front before sorting.
            If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ListViewEhtNr.BringToFront()
            End If

            ' The last character of the title tells the current state: it is HPfeilSortAuf,
            ' HPfeilSortAb, or neither when the column was never sorted. HColTextOhneSortPfeil
            ' drops that last character, which only matters when it is an arrow.
            HColTextGes = ListViewEhtNr.Columns.Item(e.Column).Text
            HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)
            HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)

10:
            ' Each column toggles between two HSortSpalte values. For example, a first click on
            ' column 2 titled "Nr" has no arrow, so key 2 is used and the title becomes "Nr" plus
            ' HPfeilSortAuf. The next click sees HPfeilSortAuf, picks key 6 and ends the title
            ' with HPfeilSortAb. A third click returns to key 2.
            Select Case e.Column

                Case 1
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            ' HSortSpalte is set before the sorter is assigned, because assigning
                            ' ListViewItemSorter makes the ListView sort at once.
                            HSortSpalte = 5
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select

12:

                Case 2
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 2
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 2
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select

20:

                Case 3
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 7
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 3
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes + HPfeilSortAuf

                    End Select

30:

                Case 4
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 8
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            ' Column 4 differs from the others: its unsorted and HPfeilSortAb
                            ' states use key 9, not the column index, and the other direction uses
                            ' key 8.
                            HSortSpalte = 9
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 9
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes + HPfeilSortAuf

                    End Select

                ' Columns past 4 exit here, so their titles and the current order stay unchanged.
                Case Else
                    Exit Sub

            End Select

40:
            'alle anderen Spalten aufsteigend setzen
            For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                HSortSpalte1 = ListViewEhtNr.Columns.Item(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns.Item(Z1).Text = HSortSpalte1
                End If
            Next

            ListViewEhtNr.Columns.Item(e.Column).Text = HColTextGes 'kompl.Spaltentitel

        Catch ex As Exception

            ' Err.Erl gives the last numeric line label passed before the error. For example, 10
            ' means the failure came after the label before the Select Case.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.ColumnClick !" & vbNewLine _
             & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()

            ' FileClose without arguments closes every file number opened with FileOpen, and End
            ' then terminates the whole application.
            FileClose()
            End

        End Try
    End Sub

    Private Sub ListViewEhtNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
10:
        Try

            ' An empty list, or a change that leaves nothing selected, does nothing. Deselecting
            ' therefore keeps the old markers and loaded data.
            If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub

            'Löschen alle Pfeil-Anzeigen
            For Each LVItemEhtNr In ListViewEhtNr.Items
                If LVItemEhtNr.Selected = False Then
                    ' Column 0 of each row is a marker: "►" for selected rows and empty for the
                    ' rest.
                    LVItemEhtNr.SubItems(0).Text = Nothing
                Else
                    LVItemEhtNr.SubItems(0).Text = "►"
                End If
            Next

20:
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems  'Enumerator

22:
                ' The last column is expected to hold the record number. A non-numeric value stops
                ' the handler without loading anything.
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(HText1) = False Then
                    MsgBox("interner Fehler in der Routine ListViewEhtNr.Selected")
                    Exit Sub
                End If

24:
                'HEhtSatzNr
                HEhtSatzNr = HText1

                ' Open, read and close must run in this order. DNr6Eht is closed right after the
                ' read, so no file stays open while the tabs are filled.
                SubEht6Open()
                SubEht6GetH()
                FileClose(DNr6Eht)

                'Aktualisierung HAUS Anzeigetext
                MnuAnzEhtKtoAuszug.Text = "Kontoauszug anzeigen für die Wohnung " & HEhtNr1 & "/" & HEhtNr2 & Space(2) & HEhtAlphaCode

30:
                ' AKTIVE TAB abfragen !!  und restliche nachladen 
                Select Case (TabControl.SelectedIndex)

                    ' Every branch fills all five tabs, from 4 down to 0, and then builds only the
                    ' visible tab. A SelectedIndex outside 0 to 4 fills nothing.
                    Case 0
                        SubEht1Tab4Fuellen()
                        SubEht1Tab3Fuellen()
                        SubEht1Tab2Fuellen()
                        SubEht1Tab1Fuellen()
                        SubEht1Tab0Fuellen()
                        SubEht1Tab0Aufbau()

                    Case 1
                        SubEht1Tab4Fuellen()
                        SubEht1Tab3Fuellen()
                        SubEht1Tab2Fuellen()
                        SubEht1Tab1Fuellen()
                        SubEht1Tab0Fuellen()
                        SubEht1Tab1Aufbau()

                    Case 2
                        SubEht1Tab4Fuellen()
                        SubEht1Tab3Fuellen()
                        SubEht1Tab2Fuellen()
                        SubEht1Tab1Fuellen()
                        SubEht1Tab0Fuellen()
                        SubEht1Tab2Aufbau()

                    Case 3
                        SubEht1Tab4Fuellen()
                        SubEht1Tab3Fuellen()
                        SubEht1Tab2Fuellen()
                        SubEht1Tab1Fuellen()
                        SubEht1Tab0Fuellen()
                        SubEht1Tab3Aufbau()

                    Case 4
                        SubEht1Tab4Fuellen()
                        SubEht1Tab3Fuellen()
                        SubEht1Tab2Fuellen()
                        SubEht1Tab1Fuellen()
                        SubEht1Tab0Fuellen()
                        SubEht1Tab4Aufbau()

                End Select

                'Makieren + Sichtbar machen
                If ListViewEhtNr.SelectedItems.Count > 0 Then
410:
                    ' The first selected index is scrolled into view, so the row stays visible
                    ' after a sort or refill.
                    HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                    If HListViewEhtNrIndex >= 0 Then
412:
                        ListViewEhtNr.Items.Item(HListViewEhtNrIndex).EnsureVisible()
                    End If
                End If

                ' With several rows selected, the body runs once per row. The record and tabs of
                ' the last selected row remain loaded.
                SubEht1Aend()

            Next

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNrSelectedIndex !" & vbNewLine _
             & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()

            FileClose()
            End

        End Try

    End Sub

    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try

            ' Same scheme as the flat list, with HListViewObjNrMaxAnz and HListViewObjNrHoeheVoll
            ' as limits. Only columns 1 to 3 are sortable.
            If e.Column = 0 Then Exit Sub
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

6:
            HColTextGes = ListViewObjNr.Columns.Item(e.Column).Text

7:
            HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)

8:
            HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)

10:
            Select Case e.Column

                Case 1

                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            ' Column 1 toggles between keys 1 and 6.
                            HSortSpalte = 6
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select

12:

                Case 2
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            ' Column 2 toggles between keys 19 and 11. Neither key equals the
                            ' column index.
                            HSortSpalte = 11
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select

                Case 3
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            ' Column 3 toggles between keys 3 and 14.
                            HSortSpalte = 14
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select

                Case Else
                    Exit Sub

            End Select
20:
            'alle anderen Spalten aufsteigend setzen
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                HSortSpalte1 = ListViewObjNr.Columns.Item(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns.Item(Z1).Text = HSortSpalte1
                End If
            Next
110:
            ListViewObjNr.Columns.Item(e.Column).Text = HColTextGes 'kompl.Spaltentitel

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.ColumnClick !" & vbNewLine _
             & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()

            FileClose()
            End

        End Try
    End Sub

    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        Try

66:
            ' An empty list or no selection leaves the flat list and menus untouched.
            If ListViewObjNr.Items.Count = 0 Then Exit Sub
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

            'Löschen alle Pfeil-Anzeigen
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

            ' The flat list is emptied before anything else. Flats of the previous house then stay
            ' hidden even if the checks below exit early.
            ListViewEhtNr.Items.Clear()

100:
            For Each LVItemObjNr In ListViewObjNr.SelectedItems  'Enumerator

                'die ausgewählte Objekt empfangen zur Bestimmung der Anzahl der zugehörigen Wohnungen:
                HText1 = LVItemObjNr.SubItems(1).Text
                ' Column 1 holds the house number. It is converted by assignment to H6ObjNr and
                ' must lie between 1 and 999, so "0" or "1000" is rejected with a message.
                If IsNumeric(HText1) = False Then
                    MsgBox("interner Fehler in der Routine ListViewObjNr_Selected, falsche ObjektNr.")
                    Exit Sub
                End If

120:
                H6ObjNr = HText1

130:
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                'Aktualisierung HAUS Anzeigetext
                MnuAnzStObj.Text = "Stammdaten für das Haus Nr. " & H6ObjNr.ToString & " anzeigen"

                ' The house record is read and its file closed before HObjEM is tested. That test
                ' relies on the value from this read.
                SubObj6Open()
                SubObj6GetH()
                FileClose(DNr6Obj)

140:
                ' Type "E" and type "M" switch the single-statement menus, the account text and
                ' the assets menu in opposite ways. Any other HObjEM value leaves the menus as
                ' they were.
                If HObjEM = "E" Then
                    'Aktualisierung der Text
                    MnuAusEinzE.Enabled = True
                    MnuAusEinzM.Enabled = False
                    MnuAusKonto.Text = HMnuAusKontoTextE
                    MnuAusVermo.Enabled = True
                End If
142:
                If HObjEM = "M" Then
                    'Aktualisierung der Text
                    MnuAusEinzE.Enabled = False
                    MnuAusEinzM.Enabled = True
                    MnuAusKonto.Text = HMnuAusKontoTextM
                    MnuAusVermo.Enabled = False
                End If

                'ANZEIGE M LISTVIEW
200:
                ' The wait cursor is reset only after the loop, so it stays on while the flat list
                ' is filled.
                Me.Cursor = Cursors.WaitCursor

                ListViewEhtNr.Items.Clear()

210:
                ' The flat list is refilled for the house just read.
                SubListViewEhtNrFuellen()

                If ListViewEhtNr.Items.Count > 0 Then

                    ' Selecting row 0 raises ListViewEhtNr.SelectedIndexChanged. That handler
                    ' loads the first flat and fills all tabs before tab 0 is shown.
                    ListViewEhtNr.Items.Item(0).Selected = True
                    'Dann Anzeige Tab 1
                    TabControl.SelectedIndex = 0
                Else

                    'keine Wohnung gespeichert
                    MsgBox("keine Wohnung gespeichert !" & vbNewLine & "nur Aufruf >" & MnuEht1Erf.Text & "< möglich !", MsgBoxStyle.Information, HProgBez)

                    'Aktualisierung HAUS Anzeigetext
                    MnuAnzEhtKtoAuszug.Text = Nothing
                    ' With no flats stored, the flat menu text is cleared and SubEht1Erf is called
                    ' directly.
                    SubEht1Erf()
                End If

            Next

            ' The default cursor is restored once every selected house has been processed. The
            ' last selected house determines the flat list shown.
            Me.Cursor = Cursors.Default

        Catch ex As Exception

            ' Same error path as the other handlers: a message with the label from Err.Erl, then
            ' every open file is closed and the program ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & vbNewLine _
             & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()

            FileClose()
            End

        End Try
    End Sub

End Class
