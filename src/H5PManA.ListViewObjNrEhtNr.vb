' Handlers for the manual-allocation form: the object list and the unit list, menus that switch
' forms, a help popup, and hover colours. Picking an object loads its record, sets the billing
' period from its last statement, and refills the account list. Clicking a column header sorts by
' a column key that depends on the header's current arrow, then moves the arrow to that header.
' Changing the end date clears the unit list and calls SubManAGrundst. Any exception shows an
' error message, closes open files and ends the program.
Imports System.Windows.Forms

Partial Friend Class H5PManA
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each click on columns 1, 2, 3 or 8 cycles through three states, read from the header's last
    ''' character. With no arrow (Case Else), the whole header text is kept and an up arrow is
    ''' added. With an up arrow, the alternate key is used and the arrow becomes a down arrow. With
    ''' a down arrow, the primary key is used again with an up arrow. For column 1 that means keys
    ''' 1, then 6, then 1. Columns 0 and 4–7 leave sorting and headers unchanged.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            'alle nach oben, um erste Spalte ww zu holen
            If e.Column = 0 Then Exit Sub
            ' With more rows than HListViewObjNrMaxAnz, the list is made HListViewObjNrHoeheVoll
            ' tall and raised above neighbouring controls, so the sorted rows can be seen. This
            ' applies even if the column turns out not to be sortable.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

6:          HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = VB.Right(HColTextGes, 1)
            'Nicht sortierbare Spalten ausschließen
10:
            ' In every branch HSortSpalte is set before a new CompareByColumnA is assigned,
            ' because assigning ListViewItemSorter makes the ListView sort at once. Only in Case
            ' Else is the full text used, because cutting the last character there would remove a
            ' real letter of the header.
            If e.Column = 1 Then 'Nr.
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 6
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 1
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 1
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select

12:
            ElseIf e.Column = 2 Then 'EM
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 11
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 19
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 19
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            ElseIf e.Column = 3 Then   'JG
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 14
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 3
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 3
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            ElseIf e.Column = 8 Then   'VSt-Betrag
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 18
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 13
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 13
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select

            ElseIf e.Column = 4 Then   'möbl/unmöbl, Ausstattung
                Exit Sub
            ElseIf e.Column = 5 Then   'möbl/unmöbl, Ausstattung
                Exit Sub
            ElseIf e.Column = 6 Then   'Ort
                Exit Sub
            ElseIf e.Column = 7 Then   'Straße
                Exit Sub
            Else
                Exit Sub
            End If

20:
            ' Strips an arrow from every header, including the clicked one. HColTextGes was built
            ' before this loop, so writing it back afterwards leaves exactly one header with an
            ' arrow.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

110:        ListViewObjNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            ' Err.Erl is added so the message shows how far the routine got. FileClose with no
            ' arguments closes every file opened with FileOpen before End stops the whole
            ' application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.ColumnClick !" & vbNewLine _
           & "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' When the object selection changes, loads the chosen object and prepares everything that
    ''' depends on it: menus, billing period and account list. The unit and account lists are
    ''' cleared first, so stale rows never remain. This holds even if a later check exits early.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
120:
        Try
            'alle nach oben, um erste Spalte ww zu holen
            If ListViewObjNr.Items.Count = 0 Then
                Exit Sub
            End If
            If ListViewObjNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If
            'mark. in column-0 löschen
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

            'MSV-Liste auch mit leeren Sätzen löschen
            ListViewEhtNr.Items.Clear()
            ListViewVKtoNr.Items.Clear()

            ' With several selected rows, each pass overwrites the same menus, date pickers and
            ' account list, so the last row processed decides the final state.
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' CShort throws on non-numeric text, which goes to the Catch block and ends the
                ' program. Numbers outside 1–999 only show a message and stop here.
                H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
130:            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ' The object file is opened, read and closed right away. HObjEM and HObjlNKAbr are
                ' read straight after these calls.
                Call SubObj6Open()
                Call SubObj6GetH()
                FileClose(DNr6Obj)

140:            If HObjEM = "E" Then
                    MnuAusEinzE.Enabled = True
                    MnuAusEinzM.Enabled = False
                    MnuAusKonto.Text = HMnuAusKontoTextE
                    MnuAusVermo.Enabled = True
                End If
142:            If HObjEM = "M" Then
                    MnuAusEinzE.Enabled = False
                    MnuAusEinzM.Enabled = True
                    MnuAusKonto.Text = HMnuAusKontoTextM
                    MnuAusVermo.Enabled = False
                End If

                'Prüfen letzte Abrechnung: soll von + bis - Monat sein
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))
                DTPManAVon.Value = HDateHilfTTMMJJJJ
                DTPManAVon.Enabled = False
                'Abr.monat bis wird 1 Jahr später dargestellt 
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Month, 12, CDate(HObjlNKAbr))
                DTPManABis.Value = HDateHilfTTMMJJJJ

                'Datum Monat/Jahr einzeln
                HEingabeAbMoVonDate = CDate(Mid(DTPManAVon.Value, 4, 7))
                HEingabeAbMoBisDate = CDate(Mid(DTPManABis.Value, 4, 7))
                If HEingabeAbMoBisDate < HEingabeAbMoVonDate Then
                    MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If

                ' Without any account, the user is told, the cursor is reset and the input fields
                ' are cleared, so no values from an earlier object stay visible.
                Call SubListViewVKtoNrFuellen()
                If ListViewVKtoNr.Items.Count = 0 Then
                    MsgBox("kein Konto für " & HTextBkOderNkVoll & " mit manueller Aufteilung vorhanden !", MsgBoxStyle.Critical, HProgBez)
                    Me.Cursor = Cursors.Default
                    Call SubManAEingabefelderLoeschen()
                    Exit Sub
                End If

                ' The first account is selected only when none is selected, so the account list
                ' always has a current row after a successful pass.
                If ListViewVKtoNr.SelectedItems.Count = 0 Then
                    ListViewVKtoNr.Items(0).Selected = True
                End If
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndex" & vbNewLine _
           & "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
    ''' <summary>
    ''' Runs the same fill routine as SelectedIndexChanged. A mouse click that also changes the
    ''' selection can therefore fill the fields twice.
    ''' </summary>
    Private Sub ListViewEhtNr_Click(sender As Object, e As System.EventArgs) Handles ListViewEhtNr.Click
        SubManAEingabeFelderFuellen()
    End Sub
    ''' <summary>
    ''' Same three-state sorting as the object list, with its own keys: column 1 uses 10/11, column
    ''' 2 uses 6/12, column 3 uses 7/13, column 4 uses 8/14 and column 5 uses 9/15. The first key is
    ''' used with no arrow or a down arrow, the second with an up arrow. Column 0 and columns from 6
    ''' up leave sorting unchanged. This list is never resized.
    ''' </summary>
    Private Sub ListViewEhtNr_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
        Try

            'alle nach oben, um erste Spalte ww zu holen
            If e.Column = 0 Then Exit Sub

6:          HColTextGes = ListViewEhtNr.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = VB.Right(HColTextGes, 1)
            'Nicht sortierbare Spalten ausschließen
            If e.Column = 1 Then 'Konto-Text
                ' As in the object list, HSortSpalte is set before the new sorter is assigned,
                ' since the assignment sorts immediately. Case Else keeps the whole header text
                ' because it has no arrow to strip.
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 11
                        Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 10
                        Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 10
                        Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select

1220:
            ElseIf e.Column = 2 Then 'Konto-Anteil
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 12
                        Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 6
                        Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 6
                        Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
1230:
            ElseIf e.Column = 3 Then   'VSt-Anteil
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 13
                        Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 7
                        Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 7
                        Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
1240:
            ElseIf e.Column = 4 Then   'JG
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 14
                        Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 8
                        Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 8
                        Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
1250:
            ElseIf e.Column = 5 Then   'VSt-Betrag
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 15
                        Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 9
                        Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 9
                        Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            Else
                Exit Sub
            End If

1600:
            ' Removes any arrow from all headers, so only the clicked header shows one once
            ' HColTextGes is written back.
            For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                HSortSpalte1 = ListViewEhtNr.Columns(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

1620:       ListViewEhtNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            ' Same error path as the object list: message with Err.Erl, all files closed, program
            ' ended.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.ColumnClick !" & vbNewLine _
           & "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The pointer position is kept in fields after the event, in control-relative coordinates.
    ''' </summary>
    Private Sub ListViewEhtNr_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ListViewEhtNr.MouseMove
        MouseBreiteX = e.X
        MouseHoeheY = e.Y
    End Sub
    ''' <summary>
    ''' Every selection change, including deselection, refills the input fields from the unit list.
    ''' </summary>
    Private Sub ListViewEhtNr_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
        SubManAEingabeFelderFuellen()
    End Sub

    ''' <summary>
    ''' Files are closed before this form closes, so the next form starts with no open file handles,
    ''' then H5PAbr1 is shown.
    ''' </summary>
    Private Sub MnuAbrAbr_Click(sender As System.Object, e As System.EventArgs) Handles MnuAbrAbr.Click
        FileClose()
        Me.Close()
        H5PAbr1.Show()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Reselecting the current program only shows a notice. The form stays as it is.
    ''' </summary>
    Private Sub MnuAbrManA_Click(sender As System.Object, e As System.EventArgs) Handles MnuAbrManA.Click
        MsgBox("Sie befinden sich bereits im Programm:" & vbNewLine _
             & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub

    ''' <summary>
    ''' Runs on every text change, even when the end month is set back to the same value. The unit
    ''' list is cleared before SubManAGrundst is called.
    ''' </summary>
    Private Sub DTPManABis_TextChanged(sender As Object, e As System.EventArgs) Handles DTPManABis.TextChanged
        ListViewEhtNr.Items.Clear()
        'auch ohne prüfung, dass geändert wird
        SubManAGrundst()
    End Sub


    ''' <summary>
    ''' Same switch as the statement menu, but shows H5PWPla1 after closing files and this form.
    ''' </summary>
    Private Sub MnuAbrWPla_Click(sender As System.Object, e As System.EventArgs) Handles MnuAbrWPla.Click
        FileClose()
        Me.Close()
        H5PWPla1.Show()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Hover colours are read from labels on Haus6Start, so every form uses the same colours.
    ''' </summary>
    Private Sub ButtonManASp_MouseEnter(sender As Object, e As System.EventArgs) Handles ButtonManASp.MouseEnter
        ButtonManASp.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonManASp_MouseLeave(sender As Object, e As System.EventArgs) Handles ButtonManASp.MouseLeave
        ButtonManASp.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ButtonManAAnzNeu_MouseEnter(sender As Object, e As System.EventArgs) Handles ButtonManAAnzNeu.MouseEnter
        ButtonManAAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonManAAnzNeu_MouseLeave(sender As Object, e As System.EventArgs) Handles ButtonManAAnzNeu.MouseLeave
        ButtonManAAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblManAVonHilfe_Click(sender As Object, e As System.EventArgs) Handles LblManAVonHilfe.Click
        ' The text explains why the start month is fixed: it is derived from the last statement
        ' stored in the object's master data.
        Hilfe = "Der von-Abrechnungsmonat wird fest vorgegeben und errechnet sich aus "
        Hilfe += vbNewLine & "der letzten Abrechnung in den Haus-Stammdaten, Register Allgemein."
        Hilfe += vbNewLine & "Der von-Abrechnungsmonat ist hier nicht änderbar."

        ' The popup is placed 100 pixels right and 20 down from the start picker's top-left
        ' corner, turned into screen coordinates.
        Help.ShowPopup(Me, Hilfe, DTPManAVon.PointToScreen(New Point(100, 20)))
    End Sub

    ''' <summary>
    ''' Each MouseEnter handler below applies the shared enter colour to its own control.
    ''' </summary>
    Private Sub LblManABereitsHilfe_MouseEnter(sender As Object, e As System.EventArgs) Handles LblManABereitsHilfe.MouseEnter
        LblManABereitsHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblManABisHilfe_MouseEnter(sender As Object, e As System.EventArgs) Handles LblManABisHilfe.MouseEnter
        LblManABisHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblManASpHilfe_MouseEnter(sender As Object, e As System.EventArgs) Handles LblManASpHilfe.MouseEnter
        LblManASpHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblManASuHilfe_MouseEnter(sender As Object, e As System.EventArgs) Handles LblManASuHilfe.MouseEnter
        LblManASuHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblManAVonHilfe_MouseEnter(sender As Object, e As System.EventArgs) Handles LblManAVonHilfe.MouseEnter
        LblManAVonHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtManAEhtAnteil_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtManAEhtAnteil.MouseEnter
        TxtManAEhtAnteil.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtManAEhtVStBetr_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtManAEhtVStBetr.MouseEnter
        TxtManAEhtVStBetr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Restores the shared leave colour for this help label once the pointer leaves it.
    ''' </summary>
    Private Sub LblManABereitsHilfe_MouseLeave(sender As Object, e As System.EventArgs) Handles LblManABereitsHilfe.MouseLeave
        LblManABereitsHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
End Class
