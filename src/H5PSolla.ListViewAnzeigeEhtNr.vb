' Handles list, date and button events of the H5PSolla form. A click on a ListViewAnzeigeEhtNr
' header chooses a sort key in HSortSpalte, installs a new CompareByColumnA and moves a
' one-character arrow marker onto that header. Selecting rows loads the record whose number is in
' each row's last cell. Changing DTPSollaDatum empties that list until ButtonAnzeigeNeu refills
' it, and leaving the picker copies its month and year into DTPSollaAbMo. ListViewBuTexte entries
' are split across three text boxes; the remaining handlers show help popups or swap hover colours
' taken from Haus6Start. Every handler with a Try block reports a failure, closes all files and
' ends the program.
Partial Friend Class H5PSolla
    Inherits System.Windows.Forms.Form

#Region "SOLLASTELLUNG"

    ''' <summary>
    ''' Each header may end in one sort marker, HPfeilSortAuf or HPfeilSortAb. For each handled
    ''' column, a header with no marker or with HPfeilSortAb takes the lower HSortSpalte value and
    ''' receives HPfeilSortAuf. A header ending in HPfeilSortAuf takes the higher value and receives
    ''' HPfeilSortAb, so repeated clicks alternate between two keys.
    ''' </summary>
    Private Sub ListViewAnzeigeEhtNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeigeEhtNr.ColumnClick

        Try

            ' Clicks on the first column change neither the order nor any header text.
            If e.Column = 0 Then Exit Sub    'Erste Spalte = 0

6:          HColTextGes = ListViewAnzeigeEhtNr.Columns.Item(e.Column).Text
7:          HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)   'letztes Zeichen == Sortierkenner

100:        Select Case e.Column
                ' Worked example: if column 1's header ends in HPfeilSortAuf, HSortSpalte becomes
                ' 16 and the header becomes its text without the marker plus HPfeilSortAb. The
                ' next click finds HPfeilSortAb, sets HSortSpalte to 0 and puts HPfeilSortAuf
                ' back.
                Case 1
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 16
                            ' HSortSpalte is written before the comparer is assigned, because
                            ' assigning ListViewItemSorter makes the ListView sort at once.
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 0
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 0
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            ' This branch appends to the full text rather than
                            ' HColTextOhneSortPfeil, since a header without a marker would
                            ' otherwise lose its real last character.
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
200:

                ' The same pattern repeats for the other columns, with the pairs (first click,
                ' after HPfeilSortAuf): 3 gives 2/17, 4 gives 10/18, 5 gives 11/19, 6 gives 12/20,
                ' 7 gives 13/21, 8 gives 14/22 and 9 gives 15/23.
                Case 3
210:                Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 17
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 2
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 2
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
300:
                Case 4
310:                Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 18
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 10
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 10
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
400:
                Case 5
410:                Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 19
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 11
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 11
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
500:
                Case 6
510:                Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 20
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 12
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 12
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
600:
                Case 7
610:                Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 21
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 13
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 13
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
700:
                Case 8
710:                Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 22
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 14
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 14
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
800:
                Case 9
810:                Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 23
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 15
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 15
                            ListViewAnzeigeEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                ' Column 2 and any column past 9 leave here, before the marker cleanup, so
                ' whatever arrows are already shown stay as they are.
                Case Else
                    Exit Sub
            End Select

1600:       For Z1 = 0 To ListViewAnzeigeEhtNr.Columns.Count - 1
                ' The trailing marker is stripped from every header, including the clicked one.
                ' The clicked header gets its new text only after the loop, so afterwards only
                ' that header carries a marker.
                HSortSpalte1 = ListViewAnzeigeEhtNr.Columns(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewAnzeigeEhtNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next
1620:       ListViewAnzeigeEhtNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            ' Err.Erl yields the last numeric label reached, so the labels in front of the blocks
            ' locate the failure. FileClose without arguments closes every file opened with
            ' FileOpen, and End stops the whole application.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewAnzeigeEhtNr.ColumnClick !" & vbNewLine & _
                                                          "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose() : End    'Alle Dateien schließen / Programm beenden
        End Try
    End Sub

    Private Sub LblListViewAnzeigeEhtNrHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeEhtNrHilfe.Click
        ' If HObjEM is neither "E" nor "M", Hilfe keeps the text from an earlier popup.
        If HObjEM = "E" Then
            Hilfe = "Hier sehen Sie alle Woh.-Eigentümer, für die eine Sollstellung vorgesehen ist."
            Hilfe = Hilfe & vbNewLine & "Mit der Sollstellung belasten Sie die Konten " & _
                                        "der Woh.-Eigentümer mit den monatlichen Beträgen für das Hausgeld."
        End If
        If HObjEM = "M" Then
            Hilfe = "Hier sehen Sie alle Mieter, für die eine Sollstellung vorgesehen ist."
            Hilfe = Hilfe & vbNewLine & "Mit der Sollstellung belasten Sie die Konten " & _
                                        "der Mieter mit den monatlichen Beträgen für Miete und " & HTextBkOderNkVoll & "."
        End If
        ' The popup point is an offset inside the list view converted to screen coordinates, so it
        ' follows the form wherever it is placed.
        Help.ShowPopup(Me, Hilfe, ListViewAnzeigeEhtNr.PointToScreen(New Point(500, 20)))
    End Sub

    Private Sub LblListViewObjNrHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewObjNrHilfe.Click
        ' The text is fixed and does not depend on HObjEM.
        Hilfe = "Hier markieren Sie ein Haus für die Sollstellung."
        Hilfe = Hilfe & vbNewLine & "Die Anzeige können Sie neu sortieren durch Klick auf die gewünschte Spalte."
        Help.ShowPopup(Me, Hilfe, ListViewObjNr.PointToScreen(New Point(700, 20)))
    End Sub

    Private Sub ListViewAnzeigeEhtNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeigeEhtNr.SelectedIndexChanged
        Try
100:        If ListViewAnzeigeEhtNr.Items.Count = 0 Then Exit Sub
            If ListViewAnzeigeEhtNr.SelectedItems.Count = 0 Then Exit Sub

            For Each LVItemAnzeigeEhtNr In ListViewAnzeigeEhtNr.SelectedItems
                ' The record number is read from the last column. Each item therefore needs as
                ' many subitems as there are columns; otherwise SubItems raises and the catch ends
                ' the program.
                HText1 = LVItemAnzeigeEhtNr.SubItems(ListViewAnzeigeEhtNr.Columns.Count - 1).Text
                ' A non-numeric cell is skipped without any message. For a numeric one, the open,
                ' read and close steps run once per selected row, so DNr6Eht is closed again
                ' before the next row or any other handler uses it.
                If IsNumeric(HText1) Then
                    HEhtSatzNr = CInt(HText1)
                    SubEht6Open()
                    SubEht6GetH()
                    FileClose(DNr6Eht)
                End If
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewAnzeigeEhtNr.SelectedIndex !" & vbNewLine & _
                                                         "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose() : End    'Alle Dateien schließen / Programm beenden
        End Try
    End Sub

    Private Sub DTPSollaDatum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPSollaDatum.Leave
        ' Value is converted to text implicitly. Under a dd.MM.yyyy short-date culture, the seven
        ' characters from position 4 are the month and year, and CDate turns them back into a
        ' date.
        DTPSollaAbMo.Value = CDate(Microsoft.VisualBasic.Mid(DTPSollaDatum.Value, 4, 7))
    End Sub

    Private Sub ButtonSollaAnzNeuEhtNr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonAnzeigeNeu.Click
        ' This is the only place here that rebuilds the list after DTPSollaDatum_TextChanged has
        ' emptied it.
        SubListViewAnzeigeEhtNrFuellen()
    End Sub

    Private Sub DTPSollaDatum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPSollaDatum.TextChanged
        ' Clear removes the columns as well as the items, so the header markers and the
        ' record-number column are gone until the list is refilled.
        ListViewAnzeigeEhtNr.Clear()
    End Sub


    Private Sub ButtonSollaAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzeigeNeu.MouseEnter
        ' Hover colours are read from labels on Haus6Start, so every button here uses the same
        ' enter and leave shades.
        ButtonAnzeigeNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonSollaAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzeigeNeu.MouseLeave
        ButtonAnzeigeNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonSollaStart_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSollaStart.MouseEnter
        ButtonSollaStart.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonSollaStart_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSollaStart.MouseLeave
        ButtonSollaStart.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblListViewAnzeigeEhtNrHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeEhtNrHilfe.MouseEnter
        LblListViewAnzeigeEhtNrHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblListViewObjNrHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewObjNrHilfe.MouseEnter
        LblListViewObjNrHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblSollaAbMoHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSollaAbMoHilfe.MouseEnter
        LblSollaAbMoHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblSollaDatumHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSollaDatumHilfe.MouseEnter
        LblSollaDatumHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollaText1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollaText1.Leave
        ' For the text boxes, both focus loss and MouseLeave restore the leave colour, while only
        ' MouseEnter sets the highlight.
        TxtSollaText1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtSollaText1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollaText1.MouseEnter
        TxtSollaText1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollaText2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollaText2.Leave
        TxtSollaText2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtSollaText2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollaText2.MouseEnter
        TxtSollaText2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollaText3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollaText3.Leave
        TxtSollaText3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtSollaText3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollaText3.MouseEnter
        TxtSollaText3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

#End Region    'SOLLASTELLUNG EIGENTÜMER/MIETER


    ''' <summary>
    ''' This and the handlers below restore the leave colour that the matching MouseEnter handlers
    ''' above replaced.
    ''' </summary>
    Private Sub LblListViewAnzeigeEhtNrHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeEhtNrHilfe.MouseLeave
        LblListViewAnzeigeEhtNrHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblListViewObjNrHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewObjNrHilfe.MouseLeave
        LblListViewObjNrHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblSollaAbMoHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSollaAbMoHilfe.MouseLeave
        LblSollaAbMoHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblSollaDatumHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSollaDatumHilfe.MouseLeave
        LblSollaDatumHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtSollaText1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollaText1.MouseLeave
        TxtSollaText1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtSollaText2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollaText2.MouseLeave
        TxtSollaText2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtSollaText3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollaText3.MouseLeave
        TxtSollaText3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewBuTexte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewBuTexte.SelectedIndexChanged
111:    Try

            If ListViewBuTexte.Items.Count = 0 Then
                Exit Sub
            End If
            If ListViewBuTexte.SelectedItems.Count = 0 Then
                Exit Sub
            End If


            For Each LVItemBuTexte In ListViewBuTexte.SelectedItems
                ' The first column's text is cut into 15-character slices: characters 1–15, 16–30
                ' and 31–45. Anything past 45 is not shown. Mid past the end returns an empty
                ' string, so a 20-character text fills box 1 with 15 characters, box 2 with 5 and
                ' leaves box 3 empty. With several rows selected, the last one processed fills the
                ' boxes.
                HText1 = LVItemBuTexte.SubItems(0).Text
                TxtSollaText1.Text = Microsoft.VisualBasic.Left(HText1, 15)
                TxtSollaText2.Text = Microsoft.VisualBasic.Mid(HText1, 16, 15)
                TxtSollaText3.Text = Microsoft.VisualBasic.Mid(HText1, 31, 15)
            Next


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewBuTexteSelectedIndex !" & vbNewLine & _
                                                         "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose() : End    'Alle Dateien schließen / Programm beenden
        End Try
    End Sub

    Private Sub ListViewBuTexte_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewBuTexte.ColumnClick
        'ListView-Einträge sortieren
122:    Try
            ' e.Column is not used, so every header click does the same thing. The list is
            ' enlarged to HListViewBuTexteHoeheVoll and brought in front of overlapping controls,
            ' and HMarkierteSpalte is reset to 0 before SubListViewBuTexteSORT runs.
            ListViewBuTexte.Height = HListViewBuTexteHoeheVoll
            ListViewBuTexte.BringToFront()
            HMarkierteSpalte = 0
            SubListViewBuTexteSORT()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewBuTexte.Column.Click !" & vbNewLine & _
                                                                 "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose() : End    'Alle Dateien schließen / Programm beenden
        End Try
    End Sub

End Class
