' Handles the list of Ehts and the radio buttons beside it, using variables shared across the form
' partials (the H… fields) to pass choices and record numbers between handlers. Checking a view
' radio button, or clicking the list, leads to SubListViewAnzeigeAufbauStart to rebuild the
' display. A header click picks a value for HSortSpalte, installs a new CompareByColumnA sorter
' and moves the up or down arrow to that header. Selecting rows marks them in column 0 and loads
' the Eht whose record number sits in the last column. Errors in the three list handlers are
' reported, all files are closed and the program ends.
Partial Class H5PEinzE
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------------
    ' - Datenerfassung für einzelne Ehts
    '---------------------------------------------------------------------
    Private Sub RadioEinzEAbrjVorj_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzEAbrjVorj.MouseLeave
        ' Mouse and focus leave restore the radio button's colour from a label on Haus6Start;
        ' MouseEnter takes its colour from a second label there, so both colours are set in one
        ' place.
        RadioEinzEAbrjVorj.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEinzEDatum_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzEDatum.MouseLeave
        RadioEinzEDatum.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEinzE_Vorjahr_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzEVorj.MouseLeave
        RadioEinzEVorj.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEinzEAbrjVorj_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzEAbrjVorj.CheckedChanged
        ' CheckedChanged also fires when a button loses its check; acting only on Checked = True
        ' means only the newly chosen view triggers a rebuild.
        If sender.Checked = True Then
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    Private Sub ListViewEhtNr_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
4:
        '---------------------------------------------------------------------------------------------------
        Try
            '---------------------------------------------------------------------------------------------
            ' In der Spalte 0 ist nix sortierbar!
            '---------------------------------------------------------------------------------------------
            If e.Column = 0 Then
                ' Column 0 holds only the "►" selection marker set in SelectedIndexChanged, so
                ' clicking it leaves sorting and headers unchanged.
                Exit Try
            End If
            '-------------------------------------------------
            ' Wenn es wieder auf volle Höhe geht, nach vorne!
            '-------------------------------------------------
            If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                ' The list is shown at full height only when it has more entries than
                ' HListViewEhtNrMaxAnz; BringToFront lets the taller list lie over neighbouring
                ' controls.
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ListViewEhtNr.BringToFront()
            End If

            '------------------------------------------------------
            ' Dieser Teil passiert in allen Spalten.  ( 1 - n)
            '-----
            HColTextGes = ListViewEhtNr.Columns(e.Column).Text
            ' The last character is assumed to be a sort arrow; when it is not, this trimmed text
            ' goes unused because Case Else appends to the full text. An empty header would give a
            ' negative length here, which ends in the Catch below.
            HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
            HColZeichenRechts = VB.Right(HColTextGes, 1)
            '-----------------------------------------------------------------------------------------
            ' Vergleiche , ob Sortierpfeil Auf oder Ab vorhanden, ob Sortierrichtung geändert werden muss
            ' Immer wenn die Überschrift angeklickt wird, wird die Sortier-
            ' richtung (links)  und das Sortier- Symbol (links und rechts) geändert.
            '-----------------------------------------------------------------------------------------
10:
            ' Columns 1 to 4 pair an up arrow with HSortSpalte = column and a down arrow with
            ' column + 4. Example: column 2 showing the up arrow gets HSortSpalte 6 and a down
            ' arrow; the next click gives 2 and an up arrow again. A header without an arrow
            ' always starts with the up arrow.
            Select Case e.Column
                Case 1
                    '-----------
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 5
                            ' Assigning ListViewItemSorter makes the ListView sort at once, so a
                            ' fresh comparer is assigned on every click even though its type never
                            ' changes.
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:
                Case 2
                    '-----------
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 2
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 2
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
20:
                Case 3
                    '-----------
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 7
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 3
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
30:
                Case 4
                    '-----------
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 8
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' Columns past 4 are not sortable; the handler leaves without touching the sorter
                ' or any header.
                Case Else
                    Exit Try

            End Select
40:
            ' Alle anderen Sortierpfeile löschen
            For Z1 = 0 To ListViewEhtNr.Columns.Count - 1 Step 1
                ' Strips the arrow from every header, including the clicked one, so only one
                ' column shows an arrow after the next line runs.
                HSortSpalte1 = ListViewEhtNr.Columns(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns.Item(Z1).Text = HSortSpalte1
                End If
            Next
            ' HColTextGes was built from the text read before stripping, so the new arrow replaces
            ' the old one rather than being added to it.
            ListViewEhtNr.Columns.Item(e.Column).Text = HColTextGes


        Catch ex As Exception
            ' Err.Erl gives the last numeric line label passed (4, 10, 12, 20, 30 or 40), which
            ' tells which block failed. FileClose with no argument closes every open file before
            ' End stops the program.
            HSubFehlerText1 = "Fehler in der Routine " & Name & _
             ".ListViewEhtNr.ColumnClick !" & vbNewLine & _
             "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub 'ListVSortColumn

    '-------------------------------------------------------------------


    Private Sub RadioEinzEEineEht_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzEEineEht.CheckedChanged
        If sender.Checked = True Then
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    Private Sub RadioEinzEAlleEht_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzEAlleEht.CheckedChanged
        If sender.Checked = True Then
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    Private Sub RadioEinzEAlleEht_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzEAlleEht.Leave
        RadioEinzEAlleEht.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEinzEEineEht_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzEEineEht.Leave
        RadioEinzEEineEht.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEinzEAlleEht_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzEAlleEht.MouseEnter
        RadioEinzEAlleEht.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzEEineEht_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzEEineEht.MouseEnter
        RadioEinzEEineEht.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzEAlleEht_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzEAlleEht.MouseLeave
        RadioEinzEAlleEht.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEinzEEineEht_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzEEineEht.MouseLeave
        RadioEinzEEineEht.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewEhtNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
        Try
            '-----------------------------------------------------------------------------------------------------
            ' Beim Aufbau der ListView kommt es zu einer ereignisgesteuerten Selected-Behandlung
            '-----------------------------------------------------------------------------------------------------
500:
            ' Filling the list raises this event, often with nothing yet selected; both checks let
            ' those calls pass without loading anything.
            If ListViewEhtNr.Items.Count = 0 Then
                Exit Try        ' Kein Sinn, wenn kein Item vorhanden ist !
            End If
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                Exit Try
            End If
            ' Markieren und setzen des SubItems
            For Each LVItemEhtNr In ListViewEhtNr.Items
                ' Clears the marker on every unselected row, so the "►" moves with the selection
                ' instead of piling up.
                If LVItemEhtNr.Selected = False Then
                    LVItemEhtNr.SubItems(0).Text = Nothing
                Else
                    LVItemEhtNr.SubItems(0).Text = "►"
                End If
            Next

            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems()
                ' The last column holds the Eht record number. HEhtSatzNr must be set before
                ' SubEht6Open and SubEht6GetH run, and only the file DNr6Eht is closed afterwards.
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(HText1) Then
                    HEhtSatzNr = HText1
                    ' With several rows selected, each one is loaded in turn, in the order of
                    ' SelectedItems.
                    SubEht6Open()
                    SubEht6GetH()
                    FileClose(DNr6Eht)
                Else
                    ' A non-numeric record number shows a critical message and leaves the whole
                    ' handler, so any further selected rows are not loaded.
                    MsgBox("interner Fehler in Routine " & Name & "SubListViewEhtNr.SelecetedIndex für HEhtNr1 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & _
            ".ListViewEhtNr.Selected !" & vbNewLine & _
            "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub     'SelectedIndexchanged


    Private Sub ListViewEhtNr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Click
12:
        '---------------------------------------------------------------------------------------------------
        Try
            '---------------------------------------------------------------------------------------------
            ' Wenn Höhe voll, runter setzen und in HListViewEhtNrIndex die Position merken
            ' Wenn Höhe reduziert, hoch setzen. Aber nur, wenn die Zahl der Einträge noch 
            ' unter ca. 10 ist. Sonst sind die Einträge zusammen nicht mehr darstellbar.
            '---------------------------------------------------------------------------------------------
            If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                ' Shrinking keeps the first selected index in HListViewEhtNrIndex and scrolls that
                ' row into the smaller view with EnsureVisible.
                ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                If ListViewEhtNr.SelectedIndices.Count > 0 Then
                    HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices.Item(0)
                    If HListViewEhtNrIndex >= 0 Then
                        ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                    End If
                End If
            Else
                ' A short list stays at the small height, since growing it would add nothing.
                If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                    ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                    ListViewEhtNr.BringToFront()
                End If
            End If

            '---------------------------------------------------------------------------------------------
            ' Die Anzeige der Listendaten neu füllen!
            ' Wenn View-Mode Einzeleht, mit Click aktivieren!!
            '---------------------------------------------------------------------------------------------
            If RadioEinzEEineEht.Checked = False Then
                ' Setting Checked raises RadioEinzEEineEht_CheckedChanged, which rebuilds the
                ' display; the Else calls the rebuild directly, so it runs once either way.
                RadioEinzEEineEht.Checked = True
            Else
                SubListViewAnzeigeAufbauStart()
            End If


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & _
            ".ListViewEhtNr.Click !" & vbNewLine & _
            "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub         'ListView 
End Class
