' Handles the dunning form's print preview, its three help popups, a menu switch to H5PSollKaut
' and header-click sorting of ListViewObjNr. Print preview works through each selected row of
' ListViewAnzeige in turn. The row's record number from the last column is set into HEhtSatzNr,
' then SubEht6Open, SubEht6GetH, SubDruAnschriftWohBilden and SubListViewKontoauszugAufbauStart
' run before PrintDocument1 is previewed. Sorting keeps its state in the header text itself, whose
' last character is an up or down arrow. The chosen key column is placed in the shared HSortSpalte
' before a new CompareByColumnA is assigned. Both larger handlers report any exception, close all
' files and end the program.
Imports System.Drawing.Printing

Partial Friend Class H5PMahn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens one preview dialog per selected row, one after another. Confirming a dialog with OK
    ''' prints that row before the next row is prepared.
    ''' </summary>
    Private Sub Druckvorschau_Click(sender As Object, e As EventArgs) Handles Druckvorschau.Click

        Try
24:         If ListViewAnzeige.Items.Count < 2 Then
                ' Fewer than two rows, an empty list included, stop here with a message and no
                ' preview.
                MsgBox(HMsgKeineEhtMahnung, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, HProgBez)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' With nothing selected the loop below would run zero times, so the user is told
            ' instead.
            If ListViewAnzeige.SelectedItems.Count = 0 Then
                MsgBox("Keine Mahnung markiert !" & vbCrLf &
                              " Eine Mahnung anklicken !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If

            ' The three contact lines go into the shared print fields only when the yes option is
            ' checked. Otherwise those fields are cleared, so values left from an earlier run are
            ' not carried over.
            If RadioMahnIhrAnsprechDruJ.Checked = True Then
                HDruIhrAnsprechJN = True
                HDruIhrAnsprechZ1 = TxtMahnIhrAnsprechZ1.Text
                HDruIhrAnsprechZ2 = TxtMahnIhrAnsprechZ2.Text
                HDruIhrAnsprechZ3 = TxtMahnIhrAnsprechZ3.Text
            Else
                HDruIhrAnsprechJN = False
                HDruIhrAnsprechZ1 = vbNullString
                HDruIhrAnsprechZ2 = vbNullString
                HDruIhrAnsprechZ3 = vbNullString
            End If

50:         For Each LVItemAnzeige In ListViewAnzeige.SelectedItems

170:            HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                ' Non-numeric text in the last column skips the row without a message. CInt rounds
                ' a decimal such as "12.5" to 12. A value beyond Integer range overflows into the
                ' Catch block.
                If IsNumeric(HText1) = True Then
                    HEhtSatzNr = CInt(HText1)
                    ' The order is kept as shown: HEhtSatzNr is set first, then DNr6Eht is opened,
                    ' read and closed. Only after that are the address and statement routines
                    ' called for the preview.
                    SubEht6Open()
                    SubEht6GetH()
                    FileClose(DNr6Eht)
                    SubDruAnschriftWohBilden()
                    SubListViewKontoauszugAufbauStart()
                    PrintPreviewDialog1.Document = PrintDocument1
                    ' For this top-level dialog the bounds are screen coordinates: top-left corner
                    ' at 10,10, width HW900, height HH540.
                    PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
                    If PrintPreviewDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' HDruZ2 is reset to 1 before each print of a confirmed preview.
                        HDruZ2 = 1
                        PrintDocument1.Print()
                    End If
                End If
            Next

        Catch ex As Exception
            ' Reports through SubFehlermeldung and closes every file opened with FileOpen. End
            ' then terminates the program instead of returning to the form.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Druckvorschau !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The popup appears 100 pixels right of and 20 below the date picker's top-left corner,
    ''' converted to screen coordinates. Its text is built in the shared Hilfe field.
    ''' </summary>
    Private Sub LblMahnNurVortraegeHilfeBis_Click(sender As Object, e As EventArgs) Handles LblMahnNurVortraegeAnzNeuHilfe.Click
        Hilfe = "Die Mahnung umfasst nur den Vortrag der letzten Abrechnung und die Zahlungen gegen den Vortrag."
        Hilfe += vbCrLf & "Der bis-Abrechnungsmonat ist hier änderbar, wenn diese Zeile markiert ist."
        Help.ShowPopup(Me, Hilfe, DTPMahnNurVortraegeBis.PointToScreen(New Point(100, 20)))
    End Sub
    ''' <summary>
    ''' Same placement, measured from DTPMahnNurMonat.
    ''' </summary>
    Private Sub LblMahnMonatAnzNeuHilfe_Click(sender As Object, e As EventArgs) Handles LblMahnNurMonatAnzNeuHilfe.Click
        Hilfe = "Die Mahnung gilt nur für einen einzigen Monat."
        Hilfe += vbCrLf & "Der Abrechnungsmonat ist hier änderbar, wenn diese Zeile markiert ist."
        Help.ShowPopup(Me, Hilfe, DTPMahnNurMonat.PointToScreen(New Point(100, 20)))
    End Sub
    ''' <summary>
    ''' Same placement, measured from DTPMahnAlleBis.
    ''' </summary>
    Private Sub LblMahnAlleAnzNeuHilfe_Click(sender As Object, e As EventArgs) Handles LblMahnAlleAnzNeuHilfe.Click
        Hilfe = "Der bis-Abrechnungsmonat kann von Ihnen verändert werden, wenn diese Zeile markiert ist."
        Help.ShowPopup(Me, Hilfe, DTPMahnAlleBis.PointToScreen(New Point(100, 20)))
    End Sub

    ''' <summary>
    ''' All open files are closed before this form closes and H5PSollKaut is shown.
    ''' </summary>
    Private Sub MnuBuchSollKaut_Click(sender As Object, e As EventArgs) Handles MnuBuchSollKaut.Click
        FileClose()
        Me.Close()
        H5PSollKaut.Show()
    End Sub

    ''' <summary>
    ''' Each header click switches that column between two sort keys and marks it with a trailing
    ''' arrow; other headers lose theirs. A header with empty text makes VB.Left receive length -1,
    ''' which throws and ends in the Catch block.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) _
    Handles ListViewObjNr.ColumnClick

        Try
            ' Column 0 never sorts and never changes the list height.
            If e.Column = 0 Then Exit Sub

            ' When items exceed HListViewObjNrMaxAnz, the list grows to HListViewObjNrHoeheVoll
            ' and is raised above overlapping controls. This also happens for columns that then
            ' leave without sorting.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

6:          HColTextGes = ListViewObjNr.Columns(e.Column).Text

7:          HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)

8:          HColZeichenRechts = VB.Right(HColTextGes, 1)

10:         Select Case e.Column
                ' Worked example for column 1: a header without an arrow sorts by key 1 and gains
                ' the up arrow. The next click finds the up arrow, sorts by key 6 and shows the
                ' down arrow. The click after that finds the down arrow and returns to key 1 with
                ' the up arrow.
                Case Is = 1

                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            ' HSortSpalte is set before the sorter is assigned, because assigning
                            ' ListViewItemSorter re-sorts the items at once.
                            HSortSpalte = 6
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:

                ' Column 2 switches between key 19, shown with the up arrow, and key 11, shown
                ' with the down arrow.
                Case Is = 2
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 11
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                ' Column 3 pairs key 3 with the up arrow and key 14 with the down arrow.
                Case Is = 3
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 14
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                ' Column 4 pairs key 9 with the up arrow and key 15 with the down arrow.
                Case Is = 4

                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 15
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 9
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 9
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' Column 5 pairs key 10 with the up arrow and key 16 with the down arrow.
                Case Is = 5

                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 16
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 10
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 10
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                ' Column 7 pairs key 12 with the up arrow and key 17 with the down arrow.
                Case Is = 7

                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 17
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 12
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 12
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' Column 8 pairs key 13 with the up arrow and key 18 with the down arrow.
                Case Is = 8

                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 18
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 13
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 13
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' Column 6 and any column past 8 leave here, with the sorter and all headers
                ' unchanged.
                Case Else
                    Exit Sub

            End Select

20:         For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Every header loses its trailing arrow, the clicked one included. The clicked
                ' header's new text is written only after this loop, so the loop cannot strip the
                ' fresh arrow.
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next
110:        ListViewObjNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            ' Same handling as in the preview: report, close all files, end the program.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNrColumnClick !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

End Class
