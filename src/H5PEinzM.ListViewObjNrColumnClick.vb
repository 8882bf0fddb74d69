' Builds and re-sorts the receipt listing on a Windows form: the print handler turns the selected
' period option into a heading and passes one page of ListViewAnzeige to a shared printing
' routine, and the object list sorts itself when a header is clicked. Header clicks keep their
' state only in the header text: a trailing arrow character shows the current direction, and the
' next click reads it to choose the sort key stored in HSortSpalte before a new comparer is
' installed. Any exception in these handlers reports the last numeric label passed via Err.Erl,
' closes open files and ends the program.
Partial Friend Class H5PEinzM
    Inherits System.Windows.Forms.Form

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
10:
            ' An empty list shows only a message and returns before any heading is built or
            ' drawing is done.
            If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            HTextUeb1 = Trim(LblEinzMUeb1.Text) + ", "
            If RadioEinzMVorj.Checked Then HTextUeb1 += "Vorjahr, "
            If RadioEinzMAbrj.Checked Then HTextUeb1 += "Abr-Jahr, "
            ' Each date is converted to text and cut to its first 10 characters; with a dd.MM.yyyy
            ' rendering, "15.03.2024 00:00:00" gives "15.03.2024".
            If RadioEinzMDatum.Checked Then HTextUeb1 += Strings.Left(DTPEinzMDatumVon.Value, 10) + " - " + Strings.Left(DTPEinzMDatumBis.Value, 10)
            ' With the same rendering, taking 7 characters from position 4 leaves month and year,
            ' e.g. "03.2024".
            If RadioEinzMAbMo.Checked Then HTextUeb1 += Mid(DTPEinzMAbMoVon.Value, 4, 7) + " - " + Mid(DTPEinzMAbMoBis.Value, 4, 7)

            SubDruListViewSeite(e, ListViewAnzeige, PrintDocument1, True)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " + Name + ".PrintDocument1.PrintPage !" + vbNewLine + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub LblEinzMAbrjHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzMAbrjHilfe.Click
        Hilfe = "Alle Einzahlungen, die mit einem HAUS6-Konto der Verarbeitungsart 'Zahlungen Abr-Jahr' verbucht wurden."
        ' The popup is placed 100 pixels right of and 20 pixels below the related option button's
        ' corner, converted to screen coordinates.
        Help.ShowPopup(Me, Hilfe, RadioEinzMAbrj.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblEinzMVorjHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzMVorjHilfe.Click
        Hilfe = "Alle Einzahlungen, die mit einem HAUS6-Konto der Verarbeitungsart 'Zahlungen Vorjahr' verbucht wurden."
        Help.ShowPopup(Me, Hilfe, RadioEinzMVorj.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub ButtonAnzNeuAbMo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeuAbMo.Click
        ' The button only selects its period option if that option is off; the list is rebuilt
        ' directly only when the option is already selected.
        If RadioEinzMAbMo.Checked = False Then
            RadioEinzMAbMo.Checked = True
        Else
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    Private Sub ButtonAnzNeuDatum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeuDatum.Click
        If RadioEinzMDatum.Checked = False Then
            RadioEinzMDatum.Checked = True
        Else
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    Private Sub MnuBuchSollKaut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
        ' Closes every file opened with FileOpen before this form is closed and the other form is
        ' shown.
        FileClose()
        Me.Close()
        H5PSollKaut.Show()
    End Sub

    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            ' Column 0 never sorts; columns above 3 leave through the Case Else below before any
            ' header text is changed.
            If e.Column = 0 Then
                Exit Sub
            End If

            ' Long lists are stretched to full height and raised above neighbouring controls so
            ' the sorted result is visible.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

6:
            HColTextGes = ListViewObjNr.Columns(e.Column).Text

7:
            ' The header text minus its last character is used only when that character is an
            ' arrow.
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)

8:
            HColZeichenRechts = Strings.Right(HColTextGes, 1)

10:
            ' The arrow on the clicked header picks the next key: for column 1, no arrow gives key
            ' 1 and adds the up arrow, up gives key 6 and the down arrow, down gives key 1 and the
            ' up arrow again. Columns 2 and 3 follow the same cycle with keys 19/11 and 3/14.
            Select Case e.Column
                Case 1
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 6    'H5PKonst
                            ' Assigning ListViewItemSorter makes the ListView sort at once, so
                            ' HSortSpalte must be set first.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1    'H5PKonst
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1    'H5PKonst
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select
12:
                Case 2
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 11   'H5PKonst.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 19    'H5PKonst.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                        Case Else
                            HSortSpalte = 19    'H5PKonst.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select

                Case 3
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 14   'H5PKonst.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 3    'H5PKonst
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3    'H5PKonst
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select
                Case Else
                    Exit Sub
            End Select

20:
            ' Removes the arrow from every header, the clicked one included, so only one column
            ' shows a direction afterwards.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

110:
            ' Writes the prepared text last, because the loop above has just stripped this
            ' header's old arrow.
            ListViewObjNr.Columns(e.Column).Text = HColTextGes

            ' end of Column-Click sorting
        Catch ex As Exception
            ' Err.Erl names the last label passed, e.g. 20 if the failure happened while clearing
            ' the header arrows.
            HSubFehlerText1 = "Fehler in der Routine " + Name + ".ListViewObjNrColumnClick !" + vbNewLine + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
