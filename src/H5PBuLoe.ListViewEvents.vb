' Handles the list views of a form: choosing a house in ListViewObjNr loads that house's record,
' sets four menu entries by its type, fills the flat list and the bank list, sets a start date and
' rebuilds ListViewAnzeige, while header clicks re-sort the flat list and the display list. The
' selection handler keeps a fixed order: read and check the house number, open, read and close the
' record file, fill flats, fill banks, set the date, then build the display; a bad number or an
' empty flat or bank list stops the chain. Sorting writes the shared field HSortSpalte before a
' new CompareByColumnA is assigned, and keeps the direction as the last character of the header
' text, one of two arrow characters. The three handlers with a Try report errors through
' SubFehlermeldung, close all files and end the program.
Partial Friend Class H5PBuLoe
    Inherits System.Windows.Forms.Form

#Region "Modul- und Formvariablen"
#End Region
    ''' <summary>
    ''' The event also fires when a selection is removed, so the checks below return early; in that
    ''' case the marker column and the lower lists keep showing the previously chosen house.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged 'nur anklicken, so geht es nicht
        Try

5:
HGrundStart:
            'im CheckBoxClick mit selben Inhalt füllen()

            'GV 2014
            'Forderung:siehe Änderungsliste (alles ist auf 20 Einträge/Zeile eingestellt
10:         If ListViewObjNr.Items.Count = 0 Then Exit Sub 'kann immer nur 1 Objekt anzeigen

            ' Deselecting the last selected row raises this event as well; returning here avoids
            ' clearing lists that no new house would refill.
            If ListViewObjNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If
            '****************

            For Each LVItemObjNr In ListViewObjNr.Items
                ' Only selected rows get the marker in their first column and every other row's
                ' marker is cleared, so exactly the chosen house is flagged.
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing 'in der 1. Spalte das Kennzeichen eintragen ►
                Else
                    LVItemObjNr.SubItems(0).Text = "►"

                End If
            Next LVItemObjNr
            ' The three dependent lists are emptied before any loading, so if a later check exits
            ' early they stay empty instead of showing data of the previous house.
            ListViewEhtNr.Items.Clear()
            ListViewBanken.Items.Clear() 'damit die Bankzuordnung vom vorgehenden Haus weg ist
            ListViewAnzeige.Items.Clear()

20:         For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Column 1 holds the house number; CShort raises an error on text that is not a
                ' number, which the Catch turns into a message and program end.
                H5PKonst.H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
30:
40:             If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
                    ' A number outside 1 to 999 stops processing with nothing loaded; the lists
                    ' cleared above stay empty.
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
                'GV 2017
50:             SubObj6Open()
                ' The record file is closed right after the read, so no later step in this handler
                ' finds it open.
                SubObj6GetH()
                FileClose(H5PKonst.DNr6Obj)
                '2015
60:             If (H5PKonst.HObjEM = "E") Then
                    ' The E and M blocks set the same four menu entries to opposite states;
                    ' because they are tested separately, a value other than E or M matches
                    ' neither and the entries keep the state from the previously chosen house.
                    MnuAusEinzE.Enabled = True
                    MnuAusEinzM.Enabled = False
                    MnuAusKonto.Text = H5PKonst.HMnuAusKontoTextE
                    MnuAusVermo.Enabled = True
                End If
62:             If (H5PKonst.HObjEM = "M") Then
                    MnuAusEinzE.Enabled = False
                    MnuAusEinzM.Enabled = True
                    MnuAusKonto.Text = H5PKonst.HMnuAusKontoTextM
                    MnuAusVermo.Enabled = False
                End If

                '2018 Lupe
70:             Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

                'aufruf MietListView 'neu 5.17 von Basis übernommen'
74:             SubListViewEhtNrFuellen()    '28.2.2017
                '2018 Lupe kann weg
80:             If ListViewEhtNr.Items.Count > 0 Then
82:
                Else
84:                 MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" &
                          vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                    ' The wait cursor set before filling must be reset on this early exit,
                    ' otherwise it would stay on after the message.
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
90:             Me.Cursor = System.Windows.Forms.Cursors.Default


                '3.01.2019 von H5PAuBasis, ListViewAnzeige
                '-----------------------------------------

                SubListViewBankenFuellen()
                ' Without at least one bank entry the display is not built; the cursor was already
                ' reset before the bank list was filled, so this exit needs no reset.
                If ListViewBanken.Items.Count = 0 Then
                    MsgBox("Die IBAN-Nr. für die markierte Bank fehlt !" & vbCrLf _
                         & "siehe Stammdaten/Häuser bearbeiten!" & vbCrLf _
                         & "Programmabbruch !", MsgBoxStyle.Exclamation, HProgBez)
                    Exit Sub
                End If

                'von  FormLoad

                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Month, 1, CDate(H5PKonst.HObjlNKAbr))
                ' The start date is one month after the stored date; DateAdd keeps the day where
                ' it exists and otherwise takes the last day of the target month, so a 31st
                ' followed by a 30-day month becomes the 30th. CDate parses the stored text by the
                ' current culture.
                DTPAlleSollVon.Value = HDateHilfTTMMJJJJ
390:            Me.Cursor = System.Windows.Forms.Cursors.Default

                ' Reached only after the flat and bank lists proved non-empty and the start date
                ' was set, so the display is built last.
                SubListViewAnzeigeAufbauStart()
                'ListViewEhtNr.Refresh/.Invalidate beides nicht möglich

            Next LVItemObjNr

        Catch ex As Exception
            ' Err.Erl returns the last numeric label passed before the error, so the message
            ' points to the step in this handler where it failed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
            & ".ListViewObjNr.SelectedIndex!" & vbCrLf & _
            "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened with FileOpen, and End then
            ' stops the whole program at once, so no further handlers or form events run.
            FileClose()

            End
        End Try
    End Sub
    ''' <summary>
    ''' Column 0 is ignored; for columns 1 to 4 each click alternates the sort direction, shown by
    ''' an arrow at the end of the header.
    ''' </summary>
    Private Sub ListViewEhtNr_ColumnClick(sender As System.Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
4:
        Try
1:          If e.Column = 0 Then Exit Sub


            ' When the flat list holds more rows than HListViewObjNrMaxAnz, a sort click also sets
            ' it to its full height and brings it in front of neighbouring controls.
            If ListViewEhtNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ListViewEhtNr.BringToFront()
            End If

6:          HColTextGes = ListViewEhtNr.Columns(e.Column).Text
            ' The header is split into its text without the last character and that last
            ' character; the shortened text is used only when the last character is one of the two
            ' arrows, otherwise the full text gets an arrow appended.
            HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Microsoft.VisualBasic.Len(HColTextGes) - 1)
            HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)

10:         Select Case e.Column
                ' For columns 1 to 4 the key is the column index when the header shows no arrow or
                ' the descending arrow, and the index plus four when it shows the ascending arrow;
                ' for example, clicking column 2 while it ends in the ascending arrow sets
                ' HSortSpalte to 6 and switches the header to the descending arrow, and the next
                ' click sets 2 again.
                Case Is = 1
                    Select Case HColZeichenRechts


                        Case Is = HPfeilSortAuf
                            HSortSpalte = 5
                            ' HSortSpalte must be set before the new sorter is assigned, because
                            ' setting ListViewItemSorter sorts the list at once.
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb 'alter Inhalt (alter Pfeil) wird durch neuen ersetzt
                        Case Is = HPfeilSortAb
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            'dieser Case tritt ein, wenn noch kein Pfeil vorhanden ist (alle die nicht definierten Zeichen werden hier abgehandelt)
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:
                Case Is = 2
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb 'alter Inhalt (alter Pfeil) wird durch neuen ersetzt
                        Case Is = HPfeilSortAb
                            HSortSpalte = 2
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 2
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
20:
                Case Is = 3
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 7
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb 'alter Inhalt (alter Pfeil) wird durch neuen ersetzt
                        Case Is = HPfeilSortAb
                            HSortSpalte = 3
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
30:
                Case Is = 4
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 8
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb 'alter Inhalt (alter Pfeil) wird durch neuen ersetzt
                        Case Is = HPfeilSortAb
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                ' Any other column leaves both the header texts and the row order untouched.
                Case Else
                    Exit Sub
            End Select

            '****** kommt immer 
40:         For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                ' Arrows are removed from every header first and the clicked header is written
                ' afterwards; in the other order the new arrow would be stripped again.
                ' HColTextGes was taken before this loop, so the stripping does not affect it.
                HSortSpalte1 = ListViewEhtNr.Columns(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf _
                    Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Microsoft.VisualBasic.Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1
            ' After this only the clicked column carries an arrow.
            ListViewEhtNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                & ".ListViewEhtNr.ColumnClick !" & vbCrLf _
                & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()

            End
        End Try
    End Sub
    ''' <summary>
    ''' Only the change to checked rebuilds the display; unchecking raises the same event and is
    ''' ignored. sender is used late-bound, so it must expose a Checked property.
    ''' </summary>
    Private Sub RadioEineBank_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEineBank.CheckedChanged
        If sender.Checked = True Then
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub
    ''' <summary>
    ''' Only columns 0, 3, 6, 8, 11, 14, 17 and 20 react; a click on any other header exits without
    ''' changing order or arrows.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(sender As System.Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick
        'für Sortieren: Spaltenbreite bleibt immer gleich 

6:      HColTextGes = ListViewAnzeige.Columns(e.Column).Text
7:      HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Microsoft.VisualBasic.Len(HColTextGes) - 1)
8:      HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)

        Try
100:        Select Case e.Column
                ' For most columns here the key is the column index plus one, or plus two when the
                ' header ends in the ascending arrow; column 0 uses 1 and 2, column 11 uses 12 and
                ' 13.
                Case Is = 0 'Kontonummer
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 2
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb 'alter Inhalt (alter Pfeil) wird durch neuen ersetzt
                        Case Is = HPfeilSortAb
                            HSortSpalte = 1
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            'dieser Case tritt ein, wenn noch kein Pfeil vorhanden ist (alle die nicht definierten Zeichen werden hier abgehandelt)
                            HSortSpalte = 1
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
200:
                Case Is = 3 'Name1
                    'Spalte hinzugefügt, da sonst case-Einsprung nicht funk. (keine Reaktion), bei ListViewAnzeige_ColumnClick
                    '2008
210:                Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 5
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 4
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            'dieser Case tritt ein, wenn noch kein Pfeil vorhanden ist (alle die nicht definierten Zeichen werden hier abgehandelt)
                            HSortSpalte = 4
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
300:
                ' Unlike the other columns, the key here is the column index itself, 6, or 7 when
                ' the ascending arrow is shown.
                Case Is = 6 'Ehtnr
310:                Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 7
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 6
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 6
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
400:
                Case Is = 8
410:                Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 10
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb 'alter Inhalt (alter Pfeil) wird durch neuen ersetzt
                        Case Is = HPfeilSortAb
                            HSortSpalte = 9
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 9
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
500:
                Case Is = 11 'Soll
510:                Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 13
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb 'alter Inhalt (alter Pfeil) wird durch neuen ersetzt
                        Case Is = HPfeilSortAb
                            HSortSpalte = 12
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 12
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
600:
                Case Is = 14 'IstBs
610:                Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 16
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 15
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 15
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
700:
                Case Is = 17 'diff
710:                Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 19
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb 'alter Inhalt (alter Pfeil) wird durch neuen ersetzt
                        Case Is = HPfeilSortAb
                            HSortSpalte = 18
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 18
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
800:
                Case Is = 20 'diffU
810:                Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 22
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb 'alter Inhalt (alter Pfeil) wird durch neuen ersetzt
                        Case Is = HPfeilSortAb
                            HSortSpalte = 21
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 21
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                ' Other columns keep their header text because this exit comes before the arrow
                ' loop.
                Case Else
                    'andere Spalten
                    Exit Sub
            End Select

            '*******  für jeden Wechsel vorgeschrieben
1600:       For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                ' As in the flat list, arrows are stripped from all headers before the clicked
                ' header gets its new text, so only one column shows an arrow.
                HSortSpalte1 = ListViewAnzeige.Columns(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf _
                    Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Microsoft.VisualBasic.Len(HSortSpalte1) - 1)
                    ListViewAnzeige.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1
            'workaround 24.01.2019
            'Daurch nachträgliches Ändern des null-Wertes !
1620:       ListViewAnzeige.Columns(e.Column).Text = HColTextGes 'alter Text wird durch neuen Text mit Pfeil ersetzt nur für angeklickte Spalte

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                & ".ListViewAnzeigeColumnClick !" & vbCrLf _
                & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()

            End
        End Try
    End Sub

End Class
