' Handles the account form's events for the house list, the account list, printing, help popups
' and navigation. Selecting a house in ListViewObjNr reads that house's header, sets the menus and
' the category combo by its type "E" or "M", and refills ListViewVKtoNr. Auto-selecting the first
' account then raises ListViewVKtoNr_SelectedIndexChanged, which loads that account. Clicking a
' ListViewObjNr column header sets the sort key HSortSpalte, sets a new sorter and toggles an
' arrow in the header. Every Catch builds a message with Err.Erl, which reports the nearest
' numeric label passed, such as 88 or 100, then shows it, closes all files and ends the program.
Imports System.Drawing.Printing
Imports System.Math

Partial Friend Class H5PVKto1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks the selected account rows, then loads the selected account through
    ''' SubVKto1LesenAnzeigen, which reports success in HSatzGefunden.
    ''' </summary>
    Private Sub ListViewVKtoNr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewVKtoNr.SelectedIndexChanged
        Try
88:
            ' The event also fires when the selection is cleared or the list is emptied; Exit Try
            ' then skips to End Sub and leaves the markers as they are.
            If ListViewVKtoNr.Items.Count = 0 Then Exit Try
            If ListViewVKtoNr.SelectedItems.Count = 0 Then Exit Try
            ' Column 0 is used only as a marker column: the selected row gets "►" and every other
            ' row is blanked, so at most the current selection shows the arrow.
            For Each LVItemVKtoNr In ListViewVKtoNr.Items
                If LVItemVKtoNr.Selected = False Then
                    LVItemVKtoNr.SubItems.Item(0).Text = Nothing
                Else
                    LVItemVKtoNr.SubItems.Item(0).Text = "►"
                End If
            Next
100:
            For Each LVItemVKtoNr In ListViewVKtoNr.SelectedItems
                ' Column 1 holds the account number; any text that fails IsNumeric is rejected by
                ' the Else branch below.
                HText1 = LVItemVKtoNr.SubItems.Item(1).Text
                If IsNumeric(HText1) Then
                    HVKtoNr = HText1
                    ' Account numbers run from 1 to 99; style 16 in MsgBox is the critical icon,
                    ' the same as vbCritical further down.
                    If HVKtoNr < 1 Or HVKtoNr > 99 Then
                        MsgBox("HAUS6-Konto-Nr. von 1 - 99 !", 16, HProgBez)
                        Exit Sub
                    End If
                    SubVKto1LesenAnzeigen()
                    If HSatzGefunden = True Then
                        ' Once an account has been read, its number box is locked so the loaded
                        ' key cannot be edited.
                        TxtVKto1Nr.Enabled = False
                    Else
                        MsgBox("HAUS6-Konto konnte nicht gelesen werden !", vbCritical, HProgBez)
                        Exit Sub
                    End If
                Else
                    MsgBox("falsche HAUS6-KontoNr. ", 16, HProgBez)
                    Exit Sub
                End If
            Next LVItemVKtoNr
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                              ".ListViewVKtoNr.SelectedIndexChanged !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose with no argument closes every file opened with FileOpen, so no handle
            ' stays open before End stops the program.
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Sorts the house list by the clicked column; the last character of the header shows the
    ''' state: no arrow, HPfeilSortAuf or HPfeilSortAb.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object,
                     ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            ' Column 0 is the marker column and cannot be sorted.
            If e.Column = 0 Then Exit Try
            ' With more rows than HListViewObjNrMaxAnz, the list is grown to full height and
            ' raised above other controls while the user sorts.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If
6:
            HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:
            ' Computed for every click but only used when the header already ends in an arrow,
            ' where it gives the header text without that arrow.
            HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)
8:
            HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)
10:
            ' Each column has one key for the first and ascending click and another for the
            ' descending click. Example for "Nr.": the first click sees "." (no arrow), sets
            ' HSortSpalte 1 and writes "Nr." & HPfeilSortAuf. The next click sees the up arrow,
            ' sets HSortSpalte 6 and writes "Nr." & HPfeilSortAb. A third click sees the down
            ' arrow and goes back to key 1.
            Select Case e.Column

                Case 1                                   'Nr.
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 6
                            ' HSortSpalte is set before the new sorter is assigned because
                            ' assigning ListViewItemSorter makes the ListView re-sort at once.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:
                Case 2                                   'Flaeche
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 11
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 3        'Strasse
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 14
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 4        'Strasseninfo
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 15
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 9
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 9
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 5        'Hausnr
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 16
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 10
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 10
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 7        'Postleitzahl
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 17
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 12
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 12
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 8                                   'Ort
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 18
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 13
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 13
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                ' Column 6 and any column above 8 leave the sort and the headers unchanged,
                ' although the height change above has already been made.
                Case Else
                    Exit Try
            End Select
20:
            ' Strips the arrow from every header, the clicked one included, so that after the next
            ' step only one header carries an arrow.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1 'alle Spaltenüberschriften
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text 'aufbereiten
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or
                    HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next
110:
            ' Writes the clicked header last, because the loop above has just removed its old
            ' arrow.
            ListViewObjNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                              ".ListViewObjNr.ColumnClick !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected house: it checks the number, reads the house header, adapts the menus and
    ''' the category combo to the house type, and refills the account list.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        Try
90:
            If ListViewObjNr.Items.Count = 0 Then Exit Try
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Try
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems.Item(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems.Item(0).Text = "►"
                End If
            Next
            ' The account list is emptied before any house is checked, so it stays empty if the
            ' checks below fail.
            ListViewVKtoNr.Items.Clear()
100:
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
120:
                H6ObjNr = LVItemObjNr.SubItems.Item(1).Text
130:
                ' House numbers run from 1 to 999; the text in column 1 is compared as a number.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", vbCritical, HProgBez)
                    Exit Sub
                End If
                ' The house file is opened, its header is read and the file is closed again at
                ' once; the tests below rely on HObjEM as set by this read.
                SubObj6Open()
                SubObj6GetH()
                FileClose(DNr6Obj)
140:
                ' "E" enables the single-output menu for E, the asset menu and the E text for the
                ' account menu; "M" reverses these. Any other value leaves the menus as they were.
                If HObjEM = "E" Then
                    MnuAusEinzE.Enabled = True
                    MnuAusEinzM.Enabled = False
                    MnuAusKonto.Text = HMnuAusKontoTextE
                    MnuAusVermo.Enabled = True
                End If
142:
                If HObjEM = "M" Then
                    MnuAusEinzE.Enabled = False
                    MnuAusEinzM.Enabled = True
                    MnuAusKonto.Text = HMnuAusKontoTextM
                    MnuAusVermo.Enabled = False
                End If
                ' The account fields are cleared and SubVKtoTLaden runs before the combo is
                ' rebuilt from TVerText.
                SubVKto1BildschirmLoe()
                SubVKtoTLaden()
                CboVKto1Ver.Items.Clear()
                ' The combo position does not match the TVerText index. Entries 1-26 come first,
                ' so combo index 26 (zero-based) holds TVerText(61). The list then adds 27, 28, 40
                ' and 30-33, which makes 36 common entries.
                For Z1 = 1 To 26
                    CboVKto1Ver.Items.Add(TVerText(Z1))
                Next
150:
                CboVKto1Ver.Items.Add(TVerText(61))
                CboVKto1Ver.Items.Add(TVerText(62))
                CboVKto1Ver.Items.Add(TVerText(63))
                CboVKto1Ver.Items.Add(TVerText(27))
                CboVKto1Ver.Items.Add(TVerText(28))
                CboVKto1Ver.Items.Add(TVerText(40))
                For Z1 = 30 To 33
                    CboVKto1Ver.Items.Add(TVerText(Z1))
                Next
                ' An "E" house gets 12 more entries and then 48, 49 in all; an "M" house gets 48
                ' and then 49, 38 in all.
                If HObjEM = "E" Then
                    CboVKto1Ver.Items.Add(TVerText(41)) 'AB
                    CboVKto1Ver.Items.Add(TVerText(42)) 'EV
                    CboVKto1Ver.Items.Add(TVerText(51)) 'RD
                    CboVKto1Ver.Items.Add(TVerText(43)) 'BK
                    CboVKto1Ver.Items.Add(TVerText(44)) 'EK
                    CboVKto1Ver.Items.Add(TVerText(52)) 'TK
                    CboVKto1Ver.Items.Add(TVerText(45)) 'ST
                    CboVKto1Ver.Items.Add(TVerText(46)) 'GA
                    CboVKto1Ver.Items.Add(TVerText(53)) 'VA
                    CboVKto1Ver.Items.Add(TVerText(54)) 'SV
                    CboVKto1Ver.Items.Add(TVerText(55)) 'SH
                    CboVKto1Ver.Items.Add(TVerText(56)) 'HR
                End If
                CboVKto1Ver.Items.Add(TVerText(48)) 'VK
                If HObjEM = "M" Then CboVKto1Ver.Items.Add(TVerText(49)) 'MO (nur bei Miet-Konten)
                ' The E-specific panel and its help label are shown only for "E" houses.
                If HObjEM = "E" Then
                    PanVKto1EM.Visible = True
                    LblVKto1AusgabenTragenHilfe.Visible = True
                Else
                    PanVKto1EM.Visible = False
                    LblVKto1AusgabenTragenHilfe.Visible = False
                End If
                ' Selecting item 0 raises ListViewVKtoNr_SelectedIndexChanged, which reads and
                ' shows the first account. With no accounts, only the "no account" box is shown.
                SubListViewVKtoNrFuellen()
                If ListViewVKtoNr.Items.Count > 0 Then    'VKto gefunden
                    GroupBoxKeinKonto.Visible = False
                    ListViewVKtoNr.Items.Item(0).Selected = True
                Else                                      'keine VKto gefunden
                    GroupBoxKeinKonto.Visible = True
                End If
            Next LVItemObjNr
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                              ".ListViewObjNr.SelectedIndex !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub TxtVKto1Bem_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtVKto1Bem.Enter
        ' Trimmed on entry so stray spaces in the remark are removed before the user edits it.
        TxtVKto1Bem.Text = Trim(TxtVKto1Bem.Text)
    End Sub

    Private Sub Drucken_Click(sender As Object, e As EventArgs) Handles Drucken.Click
111:
        Try
            ' HDruKZ "KTO" is set before the dialog opens, and HDruZ2 is reset to 0 only when the
            ' user confirms with OK, right before Print.
            HDruKZ = "KTO"
            PrintDialog1.Document = PrintDocument1
            ' The dialog lets the user choose a selection, a page range or printing to a file.
            PrintDialog1.AllowSelection = True
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = True
            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                HDruZ2 = 0
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                                   ".MnuVKto1Drucken !" & vbNewLine &
                                   "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub Druckvorschau_Click(sender As Object, e As EventArgs) Handles Druckvorschau.Click
        HDruKZ = "KTO"
        PrintPreviewDialog1.Document = PrintDocument1
        ' The preview window is placed at 10,10 with the size held in HW900 and HH540; unlike
        ' printing, this handler has no Try, so its errors are not routed to SubFehlermeldung.
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
        If PrintPreviewDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            HDruZ2 = 0
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub Druckerschrift_Click(sender As Object, e As EventArgs) Handles Druckerschrift.Click
        Try
111:
            ' HComDia1 is set to "DS" before H5PComDia1 is shown, so the value is already in place
            ' when that form runs.
            HComDia1 = "DS"
            H5PComDia1.Show()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in H5PVKto1.DruckerSchrift" & vbNewLine &
                               "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub LblVKto1NrHilfe_Click(sender As Object, e As EventArgs) Handles LblVKto1NrHilfe.Click
        ' The help text is built line by line with blank and single line breaks.
        Hilfe = "Konto-Nr.: 1-99"
        Hilfe = Hilfe & vbCrLf & vbCrLf & "Alle Konten erhalten eine HAUS6-Konto-Nr. von 1 - 99"
        Hilfe = Hilfe & vbCrLf & "Es gibt keine festen Kontenplan."
        Hilfe = Hilfe & vbCrLf & "Beachten Sie dazu auch das Muster für einen Kontenplan."
        Hilfe = Hilfe & vbCrLf & "Das Muster könnnen Sie übernehmen, wenn noch keine HAUS6-Konten erfasst wurden."
        ' The popup appears 100 pixels right of and 20 pixels below the number box's top-left
        ' corner, converted to screen coordinates.
        Help.ShowPopup(Me, Hilfe, TxtVKto1Nr.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblVKto1BemHilfe_Click(sender As Object, e As EventArgs) Handles LblVKto1BemHilfe.Click
        Hilfe = "Hier ist Platz für eine kurze Bemerkung."
        ' Placed at the same offset from the remark box as the number help is from the number box.
        Help.ShowPopup(Me, Hilfe, TxtVKto1Bem.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub MnuStTermigO_Click(sender As Object, e As EventArgs) Handles MnuStTermigO.Click
        ' All open files are closed before the form closes.
        FileClose()
        Me.Close()
        ' If the close was cancelled and the form is still visible, the handler stops, so
        ' H5PTermigO opens only after this form has really closed.
        If Me.Visible Then Exit Sub
        H5PTermigO.Show()
    End Sub

    Private Sub ButtonVKto1Sp_MouseEnter(sender As Object, e As EventArgs) Handles ButtonVKto1Sp.MouseEnter
        ' The hover colours come from labels on Haus6Start, so the button matches the colours set
        ' there.
        ButtonVKto1Sp.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonVKto1Sp_MouseLeave(sender As Object, e As EventArgs) Handles ButtonVKto1Sp.MouseLeave
        ButtonVKto1Sp.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

End Class
