' Drives the object-number list on this form and the two date pickers that bound the journal
' range. Clicking the header of column 1, 2 or 3 picks a sort key, installs a CompareByColumnA
' sorter and moves a trailing arrow marker to that header. Column 0 only holds a selection marker.
' Selecting a row loads that object's data, sets menu items by its E/M kind, then fills the
' dependent lists in order and stops with a message at the first missing master data. Changing
' either date clears the displayed results, and errors in the list handlers report the last line
' label reached and end the program.
Partial Friend Class H5PJour
    Inherits System.Windows.Forms.Form

    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        'Sort ListViewItems when column header is clicked.
        Try
            ' Column 0 is the marker column filled by the selection handler, so it is never
            ' sorted.
            If e.Column = 0 Then
                Return 'Reine Anzeige Spalte, ohne Header
            End If
            ' A long list is shown at full height and brought in front of neighbouring controls so
            ' the sorted rows stay visible.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If
6:
            HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:
            ' The header text minus its last character is kept for the case where the last
            ' character is an arrow being replaced. If it is not an arrow, the full text is used
            ' instead: "Typ 02" gives "Typ 0" here, but Case Else appends the ascending arrow to
            ' "Typ 02".
            HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1) 'Merken, falls Sortierpfeil zu @, z.B. "Typ 02" fehlte
8:
            HColZeichenRechts = VB.Right(HColTextGes, 1)

10:
            ' Each column toggles between two sort keys stored in HSortSpalte. An ascending arrow
            ' switches to the descending key and a descending arrow. A header with no arrow starts
            ' ascending. Column 1 uses 1 ascending and 6 descending, column 2 uses 19 and 11, and
            ' column 3 uses 3 and 14.
            Select Case e.Column
                Case 1
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 6
                            ' Assigning ListViewItemSorter makes the ListView sort its items at
                            ' once. A new comparer instance is assigned on each click, so the
                            ' resort happens even when the sorter type is unchanged.
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:
                Case 2
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 11
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 19
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 19
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 3
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 14
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 3
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case Else
                    Return 'Sortierung anderer Spalten kann jetzt hier bearbeitet werden
            End Select


            'Bestehende Pfeiltasten in allen Spalten löschen
20:
            ' Arrows are stripped from every header, including the clicked one, before the new
            ' text is written. Doing it the other way round would remove the arrow just set.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1 'Loop through all of the columns.
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    'Die gesamte Spaltentext neu zuweisen
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1


110:
            ' Only the clicked header ends up with an arrow.
            ListViewObjNr.Columns(e.Column).Text = HColTextGes 'The column that was clicked

            Exit Sub
        Catch ex As Exception
            ' Err.Erl returns the last numeric line label passed before the failure, such as 20 or
            ' 110, and that is what locates the error. After the message, all open files are
            ' closed and End terminates the whole application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" & vbNewLine &
                            "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewObjNr_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        'URSPRUNG in Classic VB: private sub ListViewObj_Click()
7:
        Try
            ' The count and date labels are cleared first, so an empty list or selection leaves no
            ' stale values.
            LblJourAnzahl.Text = Nothing
            LblJourVorVonDatum.Text = Nothing
            LblJourNachBisDatum.Text = Nothing
10:
            If ListViewObjNr.Items.Count = 0 Then Exit Sub
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
            ' Sub-item 0 of the selected rows gets a "►" marker and all other rows are blanked, so
            ' only the current choice is marked.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next
            ' The dependent lists are cleared before refilling, so an early exit below leaves them
            ' empty, not showing another object's data.
            ListViewEhtNr.Items.Clear()
            ListViewAnzeige.Items.Clear()
            ListViewUSt.Items.Clear()
            ListViewBanken.Items.Clear()

20:
            For Each LVItemObjNr In Me.ListViewObjNr.SelectedItems

                ' The object number comes from the text in column 1 and is range-checked before
                ' any file is opened.
                H6ObjNr = LVItemObjNr.SubItems(1).Text
30:
40:
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
50:
                ' The object file is opened, its header data is read, and the file is closed
                ' again. HObjEM then chooses the menu state. For "E" the single-E and Vermo items
                ' are enabled. For "M" the single-M item is enabled and the account menu text is
                ' swapped. Any other value leaves the menus unchanged.
                SubObj6Open()
                SubObj6GetH()
                FileClose(DNr6Obj)
                If HObjEM = "E" Then
                    MnuAusEinzE.Enabled = True
                    MnuAusEinzM.Enabled = False
                    MnuAusKonto.Text = HMnuAusKontoTextE
                    MnuAusVermo.Enabled = True
                End If
                If HObjEM = "M" Then
                    MnuAusEinzE.Enabled = False
                    MnuAusEinzM.Enabled = True
                    MnuAusKonto.Text = HMnuAusKontoTextM
                    MnuAusVermo.Enabled = False
                End If

70:
                Cursor = Cursors.WaitCursor

                'H6ObjNr ist bereits oben berechnet
74:
                ' The unit list must be non-empty before the account data and the banks are
                ' loaded. Each of the following steps depends on the one before it.
                SubListViewEhtNrFuellen()

80:
                If ListViewEhtNr.Items.Count = 0 Then
                    ListViewBanken.Items.Clear()
84:
                    MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbNewLine &
                               "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Information, HProgBez)
                    Cursor = Cursors.Default
                    Exit Sub
                End If

100:
                SubVKtoTLaden() 'Hier am Besten gleich für alle Häuser innerhalb Routine/ Sub laden
                ' HTVKtoGeladen is the success flag from the account load. On failure, both lists
                ' filled so far are cleared.
                If HTVKtoGeladen = False Then
                    ListViewBanken.Items.Clear()
                    ListViewEhtNr.Items.Clear()
                    MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbNewLine &
                           "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                SubListViewBankenFuellen()
                If ListViewBanken.Items.Count = 0 Then
                    MsgBox("Die IBAN-Nr. für die markierte Bank fehlt !" & vbNewLine &
                                   "siehe Stammdaten/Häuser bearbeiten!" & vbNewLine &
                                   "Programmabbruch !",
                                   MsgBoxStyle.Exclamation, HProgBez)
                    Cursor = Cursors.Default
                    Exit Sub
                End If

200:
                Cursor = Cursors.WaitCursor

                ' The two bank routines leave the preferred bank number in HBkBevBank16. A value
                ' of 0 means no preferred bank is marked.
                SubBkAkt16Teil1()
                SubBkBevBank16()
                If HBkBevBank16 = 0 Then
                    MsgBox("Die Kennzeichnung für die bevorzugte Bank fehlt !" & vbNewLine &
                                   "Die Bankdaten müssen vor der weiteren Verarbeitung erfasst sein, siehe Programm >Stammdaten / Häuser<",
                                   MsgBoxStyle.Exclamation, HProgBez)
                    MsgBox("Die IBAN-Nr. für die markierte Bank fehlt !",
                                   MsgBoxStyle.Exclamation, HProgBez)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                HBK = HBkBevBank16
                SubJourVonBisDatumAnzeigen()
                ' HBkBevBank16 is 1-based and the Items index is 0-based, so bank 1 selects row 0.
                ' Selecting the row raises the bank list's own selection handling.
                ListViewBanken.Items(HBkBevBank16 - 1).Selected = True
390:
                Cursor = Cursors.Default
            Next LVItemObjNr
        Catch ex As Exception
            ' As in the column-click handler, the last line label reached is reported and the
            ' program ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & vbNewLine &
                            "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub DTPJourBis_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPJourBis.TextChanged
        ' A new end date makes the shown journal rows and their count and range labels obsolete,
        ' so they are cleared until the next query.
        ListViewAnzeige.Items.Clear()
        LblJourAnzahl.Text = Nothing
        LblJourVorVonDatum.Text = Nothing
        LblJourNachBisDatum.Text = Nothing
    End Sub

    Private Sub DTPJourVon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPJourVon.TextChanged
        ' The same clearing applies when the start date changes.
        ListViewAnzeige.Items.Clear()
        LblJourAnzahl.Text = Nothing
        LblJourVorVonDatum.Text = Nothing
        LblJourNachBisDatum.Text = Nothing
    End Sub

End Class
