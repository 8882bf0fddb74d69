' Toggles the sort order of ListViewAnwNr when its first or second column is chosen, and marks the
' active direction with an arrow character at the end of that column's header. The chosen column
' index comes in through HMarkierteSpalte. The routine sets HSortSpalte, installs a new
' CompareByColumnA sorter, strips old arrows from every header and writes the new arrow onto the
' chosen one. Any error shows a message and ends the program.
Partial Class H5PAnw
    Inherits System.Windows.Forms.Form

    Public WithEvents MnuAnwErf As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAnwLoe As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAnwEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip

    Private Sub SubListViewAnwNrSort()
        'Sortierroutine
        Try
            HColTextGes = ListViewAnwNr.Columns(HMarkierteSpalte).Text
            ' Always drops the last character as if it were an arrow; an empty header gives a
            ' length of -1, Strings.Left throws, and control goes to the Catch.
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
            HColZeichenRechts = Strings.Right(HColTextGes, 1)
10:             Select Case HMarkierteSpalte
                Case 1
                    Select Case HColZeichenRechts
                        ' An up arrow flips the state: HSortSpalte becomes 3 instead of 1 and the
                        ' header gets HPfeilSortAb.
                        Case HPfeilSortAuf  'Sortpfeil aufwaerts
                            HSortSpalte = 3
                            ' Assigning a sorter makes the ListView sort at once with it.
                            ListViewAnwNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb  'Sortpfeil abwaerts
                        Case HPfeilSortAb   'Sortpfeil abwaerts
                            HSortSpalte = 1
                            ListViewAnwNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf 'Sortpfeil aufwaerts
                        ' With no arrow yet the full header is kept, so a header "Nr" becomes "Nr"
                        ' followed by HPfeilSortAuf.
                        Case Else 'Sortpfeil aufwaerts
                            HSortSpalte = 1
                            ListViewAnwNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:
                Case 2
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf  'Sortpfeil aufwaerts
                            HSortSpalte = 4
                            ListViewAnwNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb  'Sortpfeil abwaerts
                        Case HPfeilSortAb   'Sortpfeil abwaerts
                            HSortSpalte = 2
                            ListViewAnwNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf 'Sortpfeil aufwaerts
                        Case Else 'Sortpfeil aufwaerts
                            HSortSpalte = 2
                            ListViewAnwNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                ' Leaves the headers and the current sorter untouched.
                Case Else   'andere Spalten sind vom Sort ausgeschlossen
                    Exit Sub
            End Select
20:             'loeschen der vorhandenen Sortpfeile
22:             For Z1 = 0 To ListViewAnwNr.Columns.Count - 1
                ' Old arrows are cleared from every header so that only the chosen column shows
                ' one afterwards.
                HSortSpalte1 = ListViewAnwNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If (HSortSpalte2 = HPfeilSortAuf) Or (HSortSpalte2 = HPfeilSortAb) Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewAnwNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next
            ' HColTextGes was built before the clearing loop, so it still carries its new arrow.
            ListViewAnwNr.Columns(HMarkierteSpalte).Text = HColTextGes
        Catch ex As Exception
            'Sub Fehlermeldung
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnwNrSort !" & vbNewLine &
                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose without arguments closes all files opened with FileOpen, then End stops
            ' the whole application.
            FileClose()
            End
        End Try
    End Sub

End Class
