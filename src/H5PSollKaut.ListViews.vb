' Runs the list views of the H5PSollKaut form: the object list ListViewObjNr, the unit list
' ListViewEhtNr and the list of earlier posting texts ListViewBuTexte. Selecting an object reads
' its header record and switches the menus to the E or M variant. It then checks that account
' master data with a code-33 entry exists, refills the unit list and selects its first row, which
' runs the unit handler that reads that unit's record. It also rebuilds ListViewBuTexte from the
' distinct texts of ZAL63/ZAL64 records. Column clicks on either list toggle an arrow suffix in
' the header and set HSortSpalte before a new CompareByColumnA is assigned. All handlers work
' through shared fields filled by the Sub...GetH routines, and any exception reports the last line
' label, closes all files and ends the program.
Partial Class H5PSollKaut
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sorts the object list by columns 1 to 3. Each column has two sort keys: one for the
    ''' ascending arrow state and one for the descending or no-arrow state. Each click flips the
    ''' arrow shown in the clicked header.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            ' Column 0 only carries the ► selection marker, so clicking it never sorts.
            If e.Column = 0 Then
                Exit Sub
            End If
            ' With more rows than HListViewObjNrMaxAnz, the list is enlarged to its full height
            ' and raised above overlapping controls while it is being sorted.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If
6:
            HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:
            ' This cut is only meaningful when the last character is a sort arrow. The no-arrow
            ' branches therefore append to the full HColTextGes instead.
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
8:
            HColZeichenRechts = Strings.Right(HColTextGes, 1)
10:
            ' Example: a column 1 header ending in HPfeilSortAuf gives sort key 6 and the header
            ' gets HPfeilSortAb. A second click gives sort key 1 and HPfeilSortAuf again. A header
            ' without an arrow also gives key 1 and gains HPfeilSortAuf.
            Select Case e.Column
                Case 1
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 6
                            ' The key is stored in HSortSpalte before the sorter is assigned,
                            ' because assigning ListViewItemSorter re-sorts the list at once.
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
                Case 2
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            ' Column 2 uses key 11 in the ascending-arrow state and key 19
                            ' otherwise. Column 3 uses 14 and 3.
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
                Case 3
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
                Case Else
                    Exit Sub
            End Select
20:
            ' Arrows are stripped from every header so that only one column shows one. The clicked
            ' header's new text was already computed from its old text, so stripping it here does
            ' not lose the new state.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                HSortSpalte1 = ListViewObjNr.Columns.Item(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns.Item(Z1).Text = HSortSpalte1
                End If
            Next Z1
110:
            ' Written last, so the clicked header keeps the arrow chosen above even though the
            ' loop just removed it.
            ListViewObjNr.Columns.Item(e.Column).Text = HColTextGes
        Catch ex6 As Exception
            ' Err.Erl returns the last numeric line label passed before the failure (for example
            ' 20 or 110), which locates the failing step.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.ColumnClick !" & vbNewLine &
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened with FileOpen. End then stops
            ' the whole program, so no handler continues with half-read record fields.
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Reacts to a new object selection. It reads the object header, prepares menus and the amount
    ''' field, loads the units and collects reusable posting texts. Each failed check shows a
    ''' message and stops processing for the object.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        Try
122:
            ' SelectedIndexChanged also fires when a row is deselected, which leaves SelectedItems
            ' empty; nothing is reloaded then.
            If ListViewObjNr.Items.Count = 0 Then
                Exit Sub
            End If
            If ListViewObjNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If
            ' Column 0 of each row shows ► only on the selected row, so the current object stays
            ' visible after focus moves.
            For Each LVItemObjNr In ListViewObjNr.Items
                'Buchungs-Marke löschen
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    'Buchungs-Marke in Spalte 1 aufzeigen
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next
            ' The dependent lists are cleared first so that a failed check below never leaves data
            ' from the previously chosen object.
            ListViewEhtNr.Items.Clear()
            ListViewAnzeige.Items.Clear()
            ListViewBuTexte.Items.Clear()
130:
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                H6ObjNr = LVItemObjNr.SubItems(1).Text
                ' The cell text is compared with 1 and 999 as a number. An out-of-range value
                ' stops processing before any file is opened.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", vbCritical, HProgBez)
                    Exit Sub
                End If
                'Adr-Werte für Gemeinden holen !
                SubObj6Open() 'H6Adresse holen!
                ' The header read fills, among others, HObjEM, which decides the menu layout
                ' below. The object file is closed right after the single read.
                SubObj6GetH()
                FileClose(DNr6Obj)
140:
                ' E enables MnuAusEinzE and MnuAusVermo, while M enables MnuAusEinzM and disables
                ' MnuAusVermo. Any other HObjEM value leaves the menus as they were.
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
                ' The amount field is reset to a formatted zero for every newly chosen object.
                HNumD = 0
                TxtSollKautBetr.Text = FunNumDru72(HNumD)
                ' SubVKtoTLaden fills TVKtoVer and reports success through HTVKtoGeladen. Without
                ' that table, the code-33 check below could not run.
                SubVKtoTLaden()
                If HTVKtoGeladen = False Then
                    MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbNewLine &
                            "Keine weitere Verarbeitung möglich !", vbCritical, HProgBez)
                    Exit Sub
                End If
                Z1 = 0

                ' Scans table entries 1 to 99 and counts those with code 33 in Z1. At least one is
                ' required before units are loaded.
                IndVKtoAnf = 1
                Do
                    HVKtoVer = TVKtoVer(IndVKtoAnf) 'VerbKz 33 = Kautionen !
                    If HVKtoVer = 33 Then Z1 = Z1 + 1
                    IndVKtoAnf = IndVKtoAnf + 1
                Loop Until IndVKtoAnf > 99
                If Z1 = 0 Then
                    MsgBox("kein Haus6-Konto für 'Kautionen' vorhanden !" & vbNewLine &
                            "Keine Verarbeitung möglich !", vbCritical, HProgBez)
                    Exit Sub
                End If
                ' The wait cursor covers the unit load. It is reset on the failure path too,
                ' because that path exits early.
                Me.Cursor = Cursors.WaitCursor ' Change cursor to the WaitCursor.
                ListViewEhtNr.Items.Clear()
                SubListViewEhtNrFuellen()
                If ListViewEhtNr.Items.Count > 0 Then
                    ' Setting Selected raises ListViewEhtNr.SelectedIndexChanged, which marks the
                    ' first unit and reads its record.
                    ListViewEhtNr.Items(0).Selected = True
                Else
                    MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbNewLine &
                            "Keine weitere Verarbeitung möglich !" & vbNewLine &
                            "keine Sollstellung möglich !", MsgBoxStyle.Information, HProgBez)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default ' Change cursor back to the default.
                Me.Cursor = Cursors.WaitCursor ' Change cursor to the WaitCursor.
                ListViewBuTexte.Columns.Clear()
                ' The visible header carries the HPfeilSortAb arrow. The second column has width 0
                ' and holds the sort key added per item below.
                ListViewBuTexte.Columns.Add("alte Buchungstexte übernehmen, Klick hier " & HPfeilSortAb, ListViewBuTexte.Width - HW24 + HW3, HorizontalAlignment.Left)
                ListViewBuTexte.Columns.Add(Nothing, 0)
                ListViewBuTexte.Items.Clear()
                ' With no sorter, texts stay in the order their records appear in the file.
                ListViewBuTexte.ListViewItemSorter = Nothing
300:
                SubZal6Open()
                ' The record count is the file length divided by the record length, cut to a whole
                ' number. For example, 10000 bytes with a record length of 128 give 78 records,
                ' and a partial trailing record is ignored.
                IndZalEnd = CInt(Int(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen))
                FileClose(DNr6Zal)
320:
                For IndZalAnf = 1 To IndZalEnd
                    ' HZalSatzNr must be set before SubZal6GetH reads the record. The file is
                    ' opened and closed again for every record.
                    HZalSatzNr = IndZalAnf
                    SubZal6Open()
                    SubZal6GetH()
                    FileClose(DNr6Zal)
                    ' Only records of kind ZAL63 or ZAL64 contribute posting texts. The three text
                    ' parts are joined into one candidate string.
                    If HZalSKZ = "ZAL63" Or HZalSKZ = "ZAL64" Then
                        HBuTextSp = True
                        HZwString1 = HZalText1 & HZalText2 & HZalText3
                        'Schon vorhanden ?
                        If Asc(Strings.Left(HZwString1, 1)) < 32 Then
                            HBuTextSp = False
                        Else
                            ' 45 spaces means all three text parts are blank, so the candidate is
                            ' skipped.
                            If HZwString1 = Space(45) Then
                                HBuTextSp = False
                            Else
                                ' The candidate is compared with every text already listed. An
                                ' exact match marks it as a duplicate and ends the search early.
                                For IndBuTexte = 0 To ListViewBuTexte.Items.Count - 1
                                    LVItemBuTexte = ListViewBuTexte.Items(IndBuTexte)
                                    HZwString2 = LVItemBuTexte.SubItems(0).Text
                                    If Asc(Strings.Left(HZwString2, 1)) < 32 Then
                                        HBuTextSp = False
                                    Else
                                        If HZwString2 = Space(45) Then
                                            HBuTextSp = False
                                        Else
                                            If HZwString1 = HZwString2 Then
                                                HBuTextSp = False
                                                Exit For
                                            End If
                                        End If
                                    End If
                                Next IndBuTexte
                                If HBuTextSp = False Then
                                    ' This Continue For continues the record loop over IndZalAnf,
                                    ' because the inner loop has already ended.
                                    Continue For
                                End If
                                'neu aufnehmen !
                                LVItemBuTexte = ListViewBuTexte.Items.Add(HZwString1)
                                ' SubSortAlphaFeldAb turns the text into HSortAlphaFeldAbAusgabe,
                                ' which is stored in the hidden second column.
                                HSortAlphaFeldAbVorgabe = HZwString1
                                SubSortAlphaFeldAb()
                                LVItemBuTexte.SubItems.Add(HSortAlphaFeldAbAusgabe)
                            End If
                        End If
                    End If
                Next IndZalAnf
                ' The cursor is reset once per processed object, after all of its posting records
                ' have been read.
                Me.Cursor = Cursors.Default ' Change cursor back to the default.
            Next
        Catch ex6 As Exception
            ' This message appends the Erl value directly, without the line break used in the
            ' other handlers.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" &
                Erl.ToString
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Sorts the unit list by columns 1 to 4 with the same arrow toggle as the object list.
    ''' </summary>
    Private Sub ListViewEhtNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
4:
        Try
            If e.Column = 0 Then
                Exit Sub
            End If
            If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ListViewEhtNr.BringToFront()
            End If
            HColTextGes = ListViewEhtNr.Columns(e.Column).Text
            'Spaltenname und Sortierpfeil aufteilen
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
            HColZeichenRechts = Strings.Right(HColTextGes, 1)
10:
            ' The ascending-arrow state always uses the column number plus 4. For example, column
            ' 2 with HPfeilSortAuf gives key 6, while the descending or no-arrow state gives key
            ' 2.
            Select Case e.Column
                Case 1
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 5
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:
                Case 2
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 2
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 2
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
20:
                Case 3
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 7
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 3
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
30:
                Case 4
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 8
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case Else
                    Exit Sub
            End Select
40:
            ' Clears arrows from all headers before the clicked header gets its new text, so only
            ' one column shows a sort direction.
            For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                HSortSpalte1 = ListViewEhtNr.Columns.Item(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns.Item(Z1).Text = HSortSpalte1
                End If
            Next Z1
            ListViewEhtNr.Columns.Item(e.Column).Text = HColTextGes
        Catch ex6 As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNrColumnClick !" & vbNewLine &
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Marks the selected unit, resets the amount and reads that unit's record, so later steps work
    ''' on the current unit.
    ''' </summary>
    Private Sub ListViewEhtNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
78:
        Try
            If ListViewEhtNr.Items.Count = 0 Then
                Exit Sub
            End If
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If
            For Each LVItemEhtNr In ListViewEhtNr.Items
                'Buchungs-Marke löschen
                If LVItemEhtNr.Selected = False Then
                    LVItemEhtNr.SubItems(0).Text = Nothing
                Else
                    'Buchungs-Marke in Spalte 1 aufzeigen
                    LVItemEhtNr.SubItems(0).Text = "►"
                End If
            Next
            ' The amount field is cleared on every unit change, so an amount entered for the
            ' previous unit is not carried over.
            HNumD = 0
            TxtSollKautBetr.Text = FunNumDru72(HNumD)
100:
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                ' The last column holds the unit's record number.
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text 'EinheitSatzNummer
                ' A non-numeric cell is skipped silently, and the previously read unit fields are
                ' kept.
                If IsNumeric(HText1) Then
                    HEhtSatzNr = CInt(HText1)
                    SubEht6Open()
                    SubEht6GetH()
                    FileClose(DNr6Eht)
                End If
            Next
        Catch ex6 As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.SelectedIndex !" & vbNewLine &
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub LblListViewEhtNrHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewEhtNrHilfe.Click
        Hilfe = "Hier markieren Sie einen Mieter für die Sollstellung."
        Hilfe = Hilfe & vbNewLine & "Die Anzeige können Sie neu sortieren durch Klick auf die gewünschte Spalte."
        ' The popup appears at offset (400, 20) inside ListViewEhtNr, converted to screen
        ' coordinates.
        Help.ShowPopup(Me, Hilfe, ListViewEhtNr.PointToScreen(New System.Drawing.Point(400, 20)))
    End Sub

    Private Sub ButtonSollKautSp_MouseEnter(sender As Object, e As EventArgs) Handles ButtonSollKautSp.MouseEnter
        ' The hover colours come from labels on the Haus6Start form, so changing those labels
        ' recolours this button as well.
        ButtonSollKautSp.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonSollKautSp_MouseLeave(sender As Object, e As EventArgs) Handles ButtonSollKautSp.MouseLeave
        ButtonSollKautSp.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
End Class
