' Event handlers for the form's two ListViews and its end-date picker. Clicking a sortable header
' in ListViewObjNr or ListViewAnzeige stores a sort code in the shared field HSortSpalte and
' installs a new CompareByColumnA comparer. It also moves the trailing arrow character
' (HPfeilSortAuf or HPfeilSortAb) onto that header. Selecting houses in ListViewObjNr reads each
' house record, switches menu items by its HObjEM flag, loads its account master data, presets the
' date range and rebuilds ListViewAnzeige. The Delete key in ListViewAnzeige calls SubMwStLoe, and
' any change of the end date clears ListViewAnzeige; the three handlers with a Try block report
' errors, close all files and end the program.
Option Explicit On

Imports System.IO.Directory
Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PMwSt
    Inherits System.Windows.Forms.Form

    'Für ListView ObjNr-----------------------------------------------------------------------------

    Private Sub ListViewObjNr_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        ' The header text read next is cut with Left(text, Len - 1), so the clicked header must
        ' hold at least one character; an empty header makes Left raise, and the Catch then ends
        ' the program.
        Try 'Sicherung

            'Abbruch bei Klick auf Spalte 0
            If e.Column = 0 Then Exit Sub

            'Auflistungshöhe herstellen
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ' The list is enlarged to its full height only when it holds more items than
                ' HListViewObjNrMaxAnz, and it is brought in front of overlapping controls so the
                ' extra rows are visible.
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

            'Suchen, ob angeklickter Column schon die Sortierzeichen hat

6:          HColTextGes = ListViewObjNr.Columns.Item(e.Column).Text

7:          HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)

8:          HColZeichenRechts = VB.Right(HColTextGes, 1)

            'Bestimmung Column und Sortierkriterium

10:         Select Case e.Column
                ' Each sortable column toggles on its header's last character: an up arrow
                ' switches to the descending code and a down arrow, while a down arrow or no arrow
                ' gives the ascending code and an up arrow. Example for column 1: a plain header
                ' gets code 1 and an up arrow, and the next click finds that arrow and gets code 6
                ' and a down arrow.
                Case 1           'Spalte 1-----------------------
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            ' HSortSpalte is set before the comparer is assigned, because
                            ' assigning ListViewItemSorter makes the ListView sort, and the code
                            ' reaches CompareByColumnA only through this shared field.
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
                            ' With no arrow present the whole original text is kept, because the
                            ' last character is real header text and not a sort mark.
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:
                ' The sort codes are not tied to the column index: column 2 uses 19 ascending and
                ' 11 descending, so changing the columns means changing these pairs too.
                Case 2           'Spalte 2-----------------------
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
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
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                Case 3           'Spalte 3-----------------------
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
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
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select


                Case 5           'Spalte 5-----------------------
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 16
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 10
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 10
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                ' Unlisted columns leave before the arrow cleanup, so clicking them keeps the
                ' current sort and its arrow.
                Case Else
                    Exit Sub
            End Select

            'Löschen verkniffener Sortier-Zeichen

20:         For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Every header, the clicked one included, loses one trailing arrow here; the
                ' clicked header's new text was computed from its old text beforehand, so nothing
                ' is lost.
                HSortSpalte1 = ListViewObjNr.Columns.Item(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or _
                   HSortSpalte2 = HPfeilSortAb Then

                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns.Item(Z1).Text = HSortSpalte1

                End If
            Next Z1

            'SortierZeichen anhängen

110:        ListViewObjNr.Columns.Item(e.Column).Text = HColTextGes

            'SORT erfolgt automatisch beim Verlassen der Routine

        Catch ex As Exception
            ' Err().Erl returns the last numeric line label passed before the error, such as 6, 10
            ' or 20 in this routine, which places the failure inside the handler.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                              & ".ListViewObjNrColumnClick !" _
                              & vbNewLine & "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened through the VB file functions,
            ' so no record file stays open when End stops the program.
            FileClose()
            End

        End Try 'Sicherung

    End Sub

    ''' <summary>
    ''' Runs for each selection change; it marks the selection, then loads and displays the data of
    ''' every selected house in turn.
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
                ' SubItems(0) is column 0, which the column-click handler excludes from sorting,
                ' and it serves only as a visible selection marker here.
                If Not LVItemObjNr.Selected Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

            ' The display is cleared before any house is processed, so an early exit below leaves
            ' it empty rather than showing rows of a previous house.
            ListViewAnzeige.Items.Clear()

            For Each LVItemObjNr In ListViewObjNr.SelectedItems

120:            H6ObjNr = LVItemObjNr.SubItems(1).Text

130:            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    ' H6ObjNr is compared as a number, so the text in SubItems(1) must convert;
                    ' non-numeric text raises and ends the program through the Catch, while 0 or
                    ' 1000 only shows this message and stops processing.
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                ' Open, read and close must stay in this order: SubObj6GetH reads the record that
                ' SubObj6Open made available under DNr6Obj, and the file is closed right after the
                ' read.
                SubObj6Open()

                SubObj6GetH()

                FileClose(DNr6Obj)

140:            'Einzeleigentum  ?
                ' HObjEM comes from the record just read; "E" and "M" set the menus in opposite
                ' ways, and any other value leaves the menus as the previous house set them.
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
                ' SubVKtoTLaden reports success only through HTVKtoGeladen, which must be checked
                ' before anything uses the loaded accounts.
                SubVKtoTLaden()

                If HTVKtoGeladen = False Then
                    ' Processing stops here for the whole selection, so houses selected after this
                    ' one are not loaded.
                    ListViewAnzeige.Items.Clear()
                    MsgBox("Die Stammdaten für die HAUS6-Konten fehlen " & _
                           "In diesem Haus !" & vbNewLine & _
                           "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                ListViewAnzeige.Items.Clear()

                'DTPicker füllen für Mitwirkung des Hauertagesdatum
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))

                ' The start date is one day after HObjlNKAbr, which is converted with CDate and
                ' must hold a valid date; the end date is HTagesDatumTTMMJJJJ.
                DTPMwStDatumVon.Value = HDateHilfTTMMJJJJ
                ' If setting the value raises TextChanged, DTPMwStDatumBis_TextChanged clears
                ' ListViewAnzeige, so the build has to come after both dates are set.
                DTPMwStDatumBis.Value = HTagesDatumTTMMJJJJ

                ' SubListViewAnzeigeAufbau builds the rows from the house, accounts and date range
                ' loaded above.
                SubListViewAnzeigeAufbau()

            Next

220:

        Catch ex As Exception
            ' The same report and shutdown as in the column-click handler, with Err().Erl naming
            ' the labels 100 to 220 of this routine.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                              & ".ListViewObjNr.SelectedIndexChanged !" _
                              & vbNewLine & "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub
    '-----------------------ENDE ListView2-----------------------------------------------------

    'Für ListView Anzeige
    Private Sub ListViewAnzeige_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick
        ' Unlike ListViewObjNr, column 0 is not rejected first; it is handled like every other
        ' unlisted column by the Case Else exit.
        Try 'Sicherung

6:          HColTextGes = ListViewAnzeige.Columns.Item(e.Column).Text

7:          HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)

8:          HColZeichenRechts = VB.Right(HColTextGes, 1)

            'Bestimmung Column und Sortierkriterium

10:         Select Case e.Column
                ' Same arrow toggle as in ListViewObjNr; here the ascending code is the column
                ' index minus one (column 1 gives 0, column 8 gives 7), except column 4, which
                ' gives 19.
                Case 1           'Spalte 1-----------------------
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            ' The descending codes of this list run from 20 to 29, with 25 unused,
                            ' and CompareByColumnA receives them only through HSortSpalte.
                            HSortSpalte = 20
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:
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

                ' Column 4 shares its ascending code 19 with the descending code of column 2 in
                ' ListViewObjNr; both lists set the same shared field.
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

                Case 8           'Spalte 8-----------------------
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 24
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 7
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 7
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select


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

                ' Columns 0, 2, 5, 7, 9 to 11, 13, 15, 17 and above are not sortable and leave
                ' without changing any header.
                Case Else
                    Exit Sub
            End Select

            'Löschen verkniffener Sortier-Zeichen

20:         For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                ' Removes one trailing arrow from each header so that after this click only the
                ' clicked column shows an arrow.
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
            ' Error report and shutdown as in the other handlers; FileClose closes all open files
            ' before End.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                              & ".ListViewAnzeigeColumnClick !" _
                              & vbNewLine & "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try 'Sicherung


    End Sub

    Private Sub ListViewAnzeige_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) _
    Handles ListViewAnzeige.KeyDown

        ' Only the Delete key acts; SubMwStLoe works from the current state of ListViewAnzeige and
        ' its selection.
        If e.KeyCode = Windows.Forms.Keys.Delete Then
            SubMwStLoe()
        End If

    End Sub


    Private Sub DTPMwStDatumBis_TextChanged(sender As Object, e As EventArgs) Handles DTPMwStDatumBis.TextChanged
        ' Any change of the end date, typed or set in code, discards the displayed rows, so the
        ' list never shows data built for a different date range.
        ListViewAnzeige.Items.Clear()
    End Sub

End Class
