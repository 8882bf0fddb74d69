' Handles the form where a house is picked and its list of entries is shown and sorted. Choosing a
' row in ListViewObjNr reads that house's record, enables menu entries by its E/M kind, loads its
' account data, sets both date pickers and fills ListViewAnzeige. A change of either date empties
' ListViewAnzeige again. A header click sets the shared HSortSpalte and then assigns a new
' CompareByColumnA, which reads HSortSpalte on every comparison, so the index must be set before
' the sorter. Each Try block reports errors through HSubFehlerText1 and SubFehlermeldung, closes
' all open files and ends the program with End.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PVorSt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hover colours are taken from labels on Haus6Start, so a colour changed there is picked up
    ''' here on the next enter or leave.
    ''' </summary>
    Private Sub ButtonVorStAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVorStAnzNeu.MouseEnter
        ButtonVorStAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonVorStAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVorStAnzNeu.MouseLeave
        ButtonVorStAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Any change of the end date empties ListViewAnzeige, so no entries stay shown for a range
    ''' they were not listed for. A change of DTPVorStDatumVon does not clear it.
    ''' </summary>
    Private Sub DTPVorStDatumBis_TextChanged(sender As Object, e As EventArgs) Handles DTPVorStDatumBis.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub

    ''' <summary>
    ''' A change of the start date empties ListViewAnzeige as well, just like a change of the end
    ''' date.
    ''' </summary>
    Private Sub DTPVorStDatumVon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPVorStDatumVon.TextChanged
        ' Löschen der ListViewAnzeige wenn sich das DatumVon oder DatumBis ändert
        ListViewAnzeige.Items.Clear()
    End Sub

    ''' <summary>
    ''' Help here is the program's own Help class, which on Windows passes the call to the Forms
    ''' member and under Mono shows its own popup, closing any popup still open and closing the new
    ''' one on the next key press or mouse click.
    ''' </summary>
    Private Sub LblVorStVonHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblVorStVonBisHilfe.Click
        'Hilfe zu Default-Von-Datum
        H5PKonst.Hilfe = "Die Voreinstellungen für den von-bis-Zeitraum können Sie ändern."
        ' The popup is placed 100 px right of and 20 px below the top-left corner of LblVorStVon,
        ' in screen coordinates.
        Help.ShowPopup(Me, H5PKonst.Hilfe, LblVorStVon.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblVorStVonHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblVorStVonBisHilfe.MouseEnter
        LblVorStVonBisHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblVorStVonHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblVorStVonBisHilfe.MouseLeave
        LblVorStVonBisHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewAnzeige_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick
        ' HColTextGes is read from the unchanged header before any header is rewritten. The last
        ' character is taken as a possible sort arrow, and HColTextOhneSortPfeil always drops one
        ' character, whether or not it is an arrow. The Case Else branches do not use that
        ' shortened text.
        Try 'Sicherung

6:          HColTextGes = ListViewAnzeige.Columns.Item(e.Column).Text

7:          HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)

8:          HColZeichenRechts = VB.Right(HColTextGes, 1)

            'Bestimmung Column und Sortierkriterium

10:         Select Case e.Column
                ' Column 1 traced: with no arrow, it sorts by subitem 0 and gets the up arrow.
                ' With the up arrow, it sorts by subitem 20 and gets the down arrow. With the down
                ' arrow, it goes back to subitem 0 and the up arrow. CompareByColumnA always sorts
                ' ascending, so the down-arrow state differs only by the subitem it compares.
                Case 1           'Spalte 1-----------------------
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 20
                            ' HSortSpalte is assigned in the line before, because the new comparer
                            ' reads that shared field for every pair it compares.
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        ' A header that has no arrow yet always starts in the up-arrow state,
                        ' whatever sort was active on another column.
                        Case Else
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:
                ' Same pattern for column 3: subitem 2 for the up-arrow state and subitem 21 for
                ' the down-arrow state.
                Case 3           'Spalte 3-----------------------
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 21
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 2
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 2
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' Column 4 does not use its own neighbour index: the up-arrow state compares
                ' subitem 19 and the down-arrow state subitem 22.
                Case 4           'Spalte 4-----------------------
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 22
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 19
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 19
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' Column 6 compares subitem 5 going up and subitem 23 going down.
                Case 6           'Spalte 6-----------------------
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 23
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 5
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 5
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' Column 10 compares subitem 9 going up and subitem 25 going down. Index 24 is not
                ' used by any column.
                Case 10          'Spalte 10----------------------
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 25
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 9
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 9
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select


                ' Column 12 compares subitem 11 going up and subitem 26 going down.
                Case 12           'Spalte 12----------------------
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 26
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 11
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 11
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' Column 14 compares subitem 13 going up and subitem 27 going down.
                Case 14           'Spalte 14----------------------
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 27
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 13
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 13
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' Column 16 compares subitem 15 going up and subitem 28 going down.
                Case 16           'Spalte 16----------------------
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 28
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 15
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 15
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' Column 18 compares subitem 17 going up and subitem 29 going down.
                Case 18           'Spalte 18----------------------
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 29
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 17
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 17
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' Clicks on any other column leave the headers, the sorter and HSortSpalte as they
                ' were.
                Case Else
                    Exit Sub
            End Select

            'Löschen verkniffener Sortier-Zeichen

20:         For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                ' Every header, including the clicked one, loses a trailing arrow here, so at most
                ' one header shows an arrow afterwards. The clicked header gets its new text only
                ' after this loop, otherwise the loop would strip its fresh arrow again.
                HSortSpalte1 = ListViewAnzeige.Columns.Item(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or _
                   HSortSpalte2 = HPfeilSortAb Then

                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewAnzeige.Columns.Item(Z1).Text = HSortSpalte1

                End If
            Next Z1

            'SortierZeichen anhängen

110:        ListViewAnzeige.Columns.Item(e.Column).Text = HColTextGes

            'SORT erfolgt automatisch beim Verlassen der Routine

        Catch ex As Exception
            ' Erl gives the last numbered label passed before the error, for example 20 while the
            ' headers are being stripped or 110 while the new header text is written.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                              & ".ListViewAnzeigeColumnClick !" _
                              & vbNewLine & "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            ' FileClose without arguments closes all files opened with FileOpen, and End stops the
            ' whole program, not just this form.
            FileClose()
            End

        End Try 'Sicherung


    End Sub

    ''' <summary>
    ''' SubVorStLoe is reached only by the Delete key while ListViewAnzeige has focus.
    ''' </summary>
    Private Sub ListViewAnzeige_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) _
    Handles ListViewAnzeige.KeyDown

        ' Only Delete triggers SubVorStLoe; all other keys keep their normal ListView handling.
        If e.KeyCode = Windows.Forms.Keys.Delete Then
            SubVorStLoe()
        End If

    End Sub

    Private Sub ListViewAnzeige_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' The list toggles between two heights. Only an exact match with HListViewObjNrHoeheVoll
    ''' counts as expanded, and any other height is treated as small.
    ''' </summary>
    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click
        ' Vergrößern der ListView oder Übernahme des selektierten Eintrags:
22:
        Try
            ' Collapsing records the first selected index in H5PKonst.HListViewObjNrIndex and
            ' scrolls that row into the small view. BringToFront keeps the list above the controls
            ' it overlaps.
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
                If ListViewObjNr.SelectedItems.Count > 0 Then
                    H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                    If H5PKonst.HListViewObjNrIndex >= 0 Then ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()  ' EnsureVisible = Sichtbar machen
                End If
                ListViewObjNr.BringToFront()
            Else
                ' The list grows only when it has more items than HListViewObjNrMaxAnz. With
                ' exactly that many, or fewer, a click changes nothing.
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()
                End If
            End If
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Click !" & System.Environment.NewLine & _
                    "Fehlerzeile = " & Erl()
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Leaving the list always returns it to the small height and stores the selected index, even
    ''' if it was never expanded, so H5PKonst.HListViewObjNrIndex follows the last selection when
    ''' focus moves on.
    ''' </summary>
    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave
        ' die Steuerelemente wird auf die Größe zurückgesetzt, die sie zum Programmstart hatten:
33:
        Try
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            If ListViewObjNr.SelectedItems.Count > 0 Then
                H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                If H5PKonst.HListViewObjNrIndex >= 0 Then ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()  ' EnsureVisible = Sichtbar machen
            End If
            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Leave !" & System.Environment.NewLine & _
                    "Fehlerzeile = " & Erl()
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Runs on every selection change. A change that leaves no row selected returns at once, so the
    ''' previous marks and list stay as they are.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        Try
100:
            'Abbruch bei leerem ListView
            If ListViewObjNr.Items.Count = 0 Then Exit Sub

            'Abbruch bei leerer Auswahl
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

            'Alle Inhalte der SubItems(0) löschen bzw. ID einsetzen
            For Each LVItemObjNr In ListViewObjNr.Items
                ' Subitem 0 acts as the marker column: only selected rows show the arrow, and all
                ' others are emptied.
                If Not LVItemObjNr.Selected Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

            ListViewAnzeige.Items.Clear()

            ' Each pass empties ListViewAnzeige before filling it, so when several rows are
            ' selected only the list of the last one remains.
            For Each LVItemObjNr In ListViewObjNr.SelectedItems

120:            H6ObjNr = LVItemObjNr.SubItems(1).Text

130:            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    ' An object number outside 1 to 999 stops the handler. The arrow marks stay
                    ' set and ListViewAnzeige stays empty.
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                ' SubObj6Open and SubObj6GetH run in this order, and the file DNr6Obj is closed
                ' right after, before the menus are set from the HObjEM value just read.
                SubObj6Open()

                SubObj6GetH()

                FileClose(DNr6Obj)

140:            'Einzeleigentum  ?
                ' Only "E" and "M" switch the menu entries. Any other HObjEM value leaves them as
                ' set for the previously chosen house.
                If HObjEM = "E" Then
                    ' nur Einzelen Mietzeiten
                    MnuAusEinzE.Enabled = True
                    MnuAusEinzM.Enabled = False
                    MnuAusKonto.Text = HMnuAusKontoTextE
                    MnuAusVermo.Enabled = True
                End If

142:            'Mieterhaus  ?
                If HObjEM = "M" Then
                    ' nur Haus - Mietzeiten
                    MnuAusEinzE.Enabled = False
                    MnuAusEinzM.Enabled = True
                    MnuAusKonto.Text = HMnuAusKontoTextM
                    MnuAusVermo.Enabled = False
                End If

                'VKtoT laden--------------------------------------------------------------------
200:            'VKTo von diesem Haus laden
                SubVKtoTLaden()

                ' Without loaded account data the handler stops before the dates are set, so the
                ' date pickers keep their old values and the list stays empty.
                If HTVKtoGeladen = False Then
                    ListViewAnzeige.Items.Clear()
                    MsgBox("Die Stammdaten für die HAUS6-Konten fehlen " & _
                           "In diesem Haus !" & vbNewLine & _
                           "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                ListViewAnzeige.Items.Clear()

                'DTPicker füllen für Mitwirkung des Hauertagesdatum
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))

                ' The start date is one day after HObjlNKAbr; a HObjlNKAbr on the 31st of a month
                ' gives the 1st of the next. Setting DTPVorStDatumBis raises its TextChanged
                ' handler, which clears ListViewAnzeige, so both dates are set before
                ' SubListViewAnzeigeAufbau fills the list.
                DTPVorStDatumVon.Value = HDateHilfTTMMJJJJ
                DTPVorStDatumBis.Value = HTagesDatumTTMMJJJJ

                ' Runs once both dates hold their new values, so the list is built for the range
                ' just set.
                SubListViewAnzeigeAufbau()

            Next

220:

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                              & ".ListViewObjNr.SelectedIndexChanged !" _
                              & vbNewLine & "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' The menu handlers that switch forms close all open files first, then this form, then show
    ''' the target form's default instance.
    ''' </summary>
    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        FileClose()
        Me.Close()
        H5PAbr1.Show()
    End Sub

    Private Sub MnuAbrWPla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbrWPla.Click
        'Aufruf der Abrechnung Wirtschaftsplan zum/zur Objekt/VE
        'Ausgabedateien schließen:
        FileClose()
        Me.Close()
        H5PWPla1.Show()
    End Sub

    ''' <summary>
    ''' SubBsBackColor changes the colour on Haus6Start, and this form then copies
    ''' Haus6Start.BackColor, so both end up with the same colour.
    ''' </summary>
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        'Aufruf der Sub aus Haus6Start damit die Farben aller Forms synchron gewechselt werden.
34:
        Try
            Haus6Start.SubBsBackColor()
            BackColor = Haus6Start.BackColor
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsBackColor !" & System.Environment.NewLine & _
                    "Fehlerzeile = " & Erl()
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        ' SubBsSchriftFelder() aufrufen und automatisch deren Inhalt übernehmen:
50:
        Try
            Haus6Start.SubBsSchriftFelder()
            ' SubBsFelderAkt applies the field font chosen in SubBsSchriftFelder to this form's
            ' controls.
            SubBsFelderAkt()
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontFelder !" & System.Environment.NewLine & _
                    "Fehlerzeile = " & Erl()
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        ' die Schrift der Menus wird durch SubBsSchriftMenus() verändert und automatisch übernommen:
40:
        Try
            Haus6Start.SubBsSchriftMenus()
            ' Both menu strips take the font from the label LblBsFontMenus on Haus6Start, where
            ' SubBsSchriftMenus leaves the chosen menu font.
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontMenus !" & System.Environment.NewLine & _
                    "Fehlerzeile = " & Erl()
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnzStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        'Datenübergabe an H5PObj1Anz:
        H5PKonst.HUebergabeObjNr = H5PKonst.H6ObjNr
        H5PKonst.HAufrufObj1Anz = "VorSt" ' kennzeichnet den Aufruf der H5PObj1Anz aus DIESEM Formular
        ' The form stays disabled while H5PObj1Anz is shown, and nothing in this handler enables
        ' it again. H6ObjNr is passed on through HUebergabeObjNr.
        Me.Enabled = False
        H5PObj1Anz.Show()
    End Sub

    Private Sub MnuAusEinzE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusEinzE.Click
        'Ausgabe Einzelnachweis Elemente
        'Ausgabedateien schließen:
        FileClose()
        Me.Close()
        H5PEinzE.Show()
    End Sub

    Private Sub MnuAusVermo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click
        'Ausgabe Vermögensübersicht
        ' Ausgabedateien schließen:
        FileClose()
        Me.Close()
        H5PVermo.Show()
    End Sub

    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchAltDatLoe.Click
        ' aufrufen des Formulars AltDatLoe:
        FileClose()
        Me.Close()
        H5PAltDatLoe.Show()
    End Sub

    ''' <summary>
    ''' Compares two ListView rows by the text of subitem HSortSpalte. It holds no state of its own,
    ''' so every instance sorts by whatever HSortSpalte holds at the moment of comparison.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
22:
            Try
                ' String.Compare compares texts, not numbers, so "10" sorts before "9". A row with
                ' no subitem at index HSortSpalte raises an exception here, and the handler below
                ' then ends the program.
                Return String.Compare(DirectCast(x, ListViewItem).SubItems(HSortSpalte).Text, DirectCast(y, ListViewItem).SubItems(HSortSpalte).Text)
            Catch ex As Exception
                HSubFehlerText1 = "Fehler in der Routine H5PVorSt.Sortierung Function Compare() !" &
                                        vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
                SubFehlermeldung()
                FileClose()
                End
            End Try
        End Function
    End Class
End Class
