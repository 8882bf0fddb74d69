' Sorts two ListViews on this form when a column header is clicked, and marks the sorted column
' with an arrow character at the end of its header text. Each handler reads the clicked header's
' last character to decide the next arrow state. It writes a sort column number into the shared
' H5PKonst.HSortSpalte and assigns a fresh CompareByColumnA as the list's ListViewItemSorter. It
' then strips any trailing arrow from every header and writes the clicked header back with its new
' arrow. All working values live in shared H5PKonst fields, so the steps must run in this order.
' Any exception is reported with Err.Erl and then ends the program.
Imports System.IO.FileStream
Imports System.Security.Permissions.FileIOPermissionAccess
Imports Microsoft.Win32
Imports System.Collections
Imports System.Collections.Generic
Imports System.Windows.Forms

Partial Friend Class H5PAltDatLoe
    Inherits System.Windows.Forms.Form

    'Spalten eines ListViews sortieren
    Private Sub ListViewEhtNr_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
        '============================================================
        ' Spalten eines ListViews sortieren
        'Grundsätzlich kann man dieses Problem sehr einfach und schnell gewinnbringend einsetzen, wenn man die 
        'Methode "Sort()" der ListView-Items-Collection benutzt. Jedoch erstellt man hierbei ein ganz einfaches
        'Programm, wo man mit der Maus auf eine ColumnHeader klickt und sofort haben alle Items eine Sortierung.
        'Wenn man aber weitere Aktionen einbauen will, muss man schon ein wenig mehr programmieren. 
        '1. Schritt: Ereignisprogrammierung MS ListView_columnClick 
        'Als nächstes behandeln wir hier mal die Subklasse: [ColumnClickEventArgs]
        'Es handelt sich um ein Mitglied der Klasse: [ListView-Klasse]

1:      Try
2:          If e.Column = 0 Then Exit Sub
            ' This runs on every click at columns 1 and above, even for columns the Select below
            ' ignores. Column 0 has already returned. Once the item count exceeds
            ' HListViewObjNrMaxAnz, the list is enlarged to its full height.
            If ListViewEhtNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ' The taller list can overlap neighbouring controls, so it is raised to the top of
                ' the z-order to stay visible.
                ListViewEhtNr.BringToFront()
            End If


            ' Nutzen Sie "e.Column" als Index in die ColumnHeader-Collection der ListView-Steuerelemente. 
            'Sie sortieren (rufen Sie die Sort-Methode im ListView-Element Collection) und ihre Information CompareByColumn,
            'wie das Interface IComparer in der ListView-ItemSorter-Eigenschaft.

6:          H5PKonst.HColTextGes = ListViewEhtNr.Columns(e.Column).Text
            ' One character is always cut off here, on the assumption that it is an arrow. The
            ' Case Else branches below ignore this value and append to the full text instead, so a
            ' header without an arrow keeps its last real character.
            H5PKonst.HColTextOhneSortPfeil = Strings.Left(H5PKonst.HColTextGes, Len(H5PKonst.HColTextGes) - 1)
            ' This single trailing character is the only state the handler uses to tell which
            ' arrow, if any, the column currently shows.
            H5PKonst.HColZeichenRechts = Strings.Right(H5PKonst.HColTextGes, 1)
10:         Select Case e.Column
                ' Each column maps to two sort numbers: its own index, and its index plus 4.
                ' Example for column 1, starting without an arrow: HSortSpalte = 1 and the Auf
                ' arrow is appended. The next click sees Auf, so HSortSpalte = 5 and the arrow
                ' becomes Ab. The click after that sees Ab and goes back to 1 with Auf.
                Case 1 '" Eht Nr."
                    Select Case H5PKonst.HColZeichenRechts
                        ' The header currently shows the Auf arrow, so this click switches to the
                        ' second sort number and the Ab arrow.
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 5
                            ' CompareByColumnA is built without arguments, so the shared
                            ' HSortSpalte written just above is the only value that differs
                            ' between clicks.
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                        ' The header shows Ab, so this click returns to the column's own index and
                        ' the Auf arrow.
                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                        ' There is no arrow yet, for example on the first click or after another
                        ' column was sorted. The text is kept whole and Auf is appended.
                        Case Else
                            H5PKonst.HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                    End Select '(Select Case HColZeichenRechts
12:
                ' The same three-state cycle as column 1, using the numbers 2 and 6.
                Case 2
                    Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 2
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                        Case Else
                            H5PKonst.HSortSpalte = 2
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                    End Select '(Select Case HColZeichen)
20:
                ' The same three-state cycle, using the numbers 3 and 7.
                Case 3
                    Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 7
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 3
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                        Case Else
                            H5PKonst.HSortSpalte = 3
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                    End Select '(  Select Case HColZeichen)
30:
                ' The same three-state cycle, using the numbers 4 and 8.
                Case 4
                    Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 8
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                        Case Else
                            H5PKonst.HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                    End Select '(  Select Case HColZeichen)
                ' Columns beyond 4 leave the sorter and the header arrows untouched. The height
                ' change above and the shared header fields set before the Select have already
                ' been applied by this point.
                Case Else
                    Exit Sub
            End Select '(Select Case e.Column
40:
            'Alle Pfeile wegmachen
            For H5PKonst.Z1 = 0 To (ListViewEhtNr.Columns.Count - 1)
                ' The shared Z1 serves as the loop counter. Every header, including the clicked
                ' one, loses one trailing arrow, so at most one column shows an arrow afterwards.
                H5PKonst.HSortSpalte1 = ListViewEhtNr.Columns.Item(H5PKonst.Z1).Text
                H5PKonst.HSortSpalte2 = Strings.Right(H5PKonst.HSortSpalte1, 1)
                ' Only the two arrow characters are removed. Other trailing characters, such as
                ' the "." in " Eht Nr.", are left as they are.
                If (H5PKonst.HSortSpalte2 = H5PKonst.HPfeilSortAuf) Or (H5PKonst.HSortSpalte2 = H5PKonst.HPfeilSortAb) Then
                    H5PKonst.HSortSpalte1 = Strings.Left(H5PKonst.HSortSpalte1, Len(H5PKonst.HSortSpalte1) - 1)
                    ListViewEhtNr.Columns.Item(H5PKonst.Z1).Text = H5PKonst.HSortSpalte1
                End If
            Next
            ' This must come after the cleanup loop. Written earlier, the loop would strip the
            ' arrow that was just added.
            ListViewEhtNr.Columns.Item(e.Column).Text = H5PKonst.HColTextGes

        Catch ex As Exception
            ' Err.Erl returns the most recent numeric line label reached before the error (1, 2,
            ' 6, 10 and so on). It therefore points to a labelled section, not to the exact
            ' statement.
            H5PKonst.HSubFehlerText1 = "Fehler In der Routine " & Me.Name & ".ListViewEhtNr.ColumnClick !" & ControlChars.CrLf &
                "Fehlerzeile = " & Err.Erl
            ' H5PALLG2.SubFehlermeldung receives the text through the shared HSubFehlerText1 field
            ' set just above, not as an argument.
            Call H5PALLG2.SubFehlermeldung()
            ' FileClose with no arguments closes every file opened through the VB FileOpen
            ' functions, and the End statement that follows terminates the whole application at
            ' once.
            FileClose()
            End
        End Try
    End Sub
    'Spalten eines ListViews sortieren
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick
        '============================================================
        ' Spalten eines ListViews sortieren

6:      H5PKonst.HColTextGes = ListViewAnzeige.Columns.Item(e.Column).Text
7:      H5PKonst.HColTextOhneSortPfeil = Strings.Left(H5PKonst.HColTextGes, Len(H5PKonst.HColTextGes) - 1)
8:      H5PKonst.HColZeichenRechts = Strings.Right(H5PKonst.HColTextGes, 1)
        Try
100:        Select Case e.Column
                ' This list pairs each sortable column with the numbers column+1 and column+2, not
                ' column+4. Column 0 gives HSortSpalte 1 with Auf, then 2 with Ab. Only the
                ' columns listed here react to clicks.
                Case 0 '" Eht-Nr."
                    Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 2
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 1
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                        Case Else
                            H5PKonst.HSortSpalte = 1
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                    End Select '( Select Case HColZeichenRechts
200:
                ' Column 3 uses the numbers 4 and 5.
                Case 3 '"Ext-Text"
210:                Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 5
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 4
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                        Case Else
                            H5PKonst.HSortSpalte = 4
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                    End Select '( Select Case HColZeichenRechts
300:
                ' Column 6 breaks the +1/+2 pattern. It uses its own index 6 and then 7.
                Case 6 '"KDS"
310:                Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 7
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 6
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                        Case Else
                            H5PKonst.HSortSpalte = 6
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                    End Select '( Select Case HColZeichenRechts
400:
                ' Column 8 uses the numbers 9 and 10.
                Case 8 ' "Objekt-Bezeichnung"
410:                Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 10
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 9
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                        Case Else
                            H5PKonst.HSortSpalte = 9
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                    End Select '( Select Case HColZeichenRechts
500:
                ' Column 11 uses the numbers 12 and 13.
                Case 11 '"Name1"
510:                Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 13
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 12
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                        Case Else
                            H5PKonst.HSortSpalte = 12
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                    End Select '( Select Case HColZeichenRechts)
600:
                ' Column 14 uses the numbers 15 and 16.
                Case 14 '"Strasse"
610:                Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 16
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 15
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                        Case Else
                            H5PKonst.HSortSpalte = 15
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                    End Select '( Select Case HColZeichenRechts)
700:
                ' Column 17 uses the numbers 18 and 19.
                Case 17 ' "EinzDat"
710:                Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 19
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 18
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                        Case Else
                            H5PKonst.HSortSpalte = 18
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                    End Select '( Select Case HColZeichenRechts)
800:

                ' Column 20 uses the numbers 21 and 22.
                Case 20 '"Vormieter"
810:                Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf
                            H5PKonst.HSortSpalte = 22
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                        Case H5PKonst.HPfeilSortAb
                            H5PKonst.HSortSpalte = 21
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                        Case Else
                            H5PKonst.HSortSpalte = 21
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                    End Select '( Select Case HColZeichenRechts)

                ' Clicks on any other column leave the sorter and all header texts unchanged.
                Case Else
                    Exit Sub
            End Select '( Select Case E.Column
1600:
            'alle Pfeile wegmachen
            For H5PKonst.Z1 = 0 To (ListViewAnzeige.Columns.Count - 1)
                ' This is the same arrow cleanup as in the first handler. It reuses the shared Z1,
                ' HSortSpalte1 and HSortSpalte2 fields as scratch values.
                H5PKonst.HSortSpalte1 = ListViewAnzeige.Columns.Item(H5PKonst.Z1).Text
                H5PKonst.HSortSpalte2 = Strings.Right(H5PKonst.HSortSpalte1, 1)
                If (H5PKonst.HSortSpalte2 = H5PKonst.HPfeilSortAuf) Or (H5PKonst.HSortSpalte2 = H5PKonst.HPfeilSortAb) Then
                    H5PKonst.HSortSpalte1 = Strings.Left(H5PKonst.HSortSpalte1, Len(H5PKonst.HSortSpalte1) - 1)
                    ListViewAnzeige.Columns.Item(H5PKonst.Z1).Text = H5PKonst.HSortSpalte1
                End If
            Next
1620:       ListViewAnzeige.Columns.Item(e.Column).Text = H5PKonst.HColTextGes
        Catch ex As Exception
            ' The routine name in the message identifies this handler, and Err.Erl reports the
            ' last numeric label passed, such as 100 or 1600.
            H5PKonst.HSubFehlerText1 = "Fehler In der Routine " & Me.Name & ".ListViewAnzeigeColumnClick !" & ControlChars.CrLf &
                "Fehlerzeile = " & Err.Erl
            Call H5PALLG2.SubFehlermeldung()
            ' The error path ends the program after closing files, so no partially sorted state
            ' survives.
            FileClose()
            End
        End Try
    End Sub

End Class
