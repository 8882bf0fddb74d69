' Handles the house list ListViewObjNr and the tenant list ListViewEhtNr of the deposit form, plus
' one help label. Header clicks in either list cycle a sort arrow in the column header, put a code
' in the shared field HSortSpalte and attach a new CompareByColumnA. Selecting a house reads its
' owner record, loads the HAUS6 accounts, fills the tenant list and builds the table
' TWohZalSatzNr. That table links each tenant to the numbers of its payment records. Selecting a
' tenant reads its unit record and rebuilds the display through SubListViewAufbauStart. The
' handlers share state through form-level H-fields and record files that are opened and closed
' around each read, and any exception ends the application after a message.
Imports System.Math
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Strings
Imports Microsoft.VisualBasic.FileSystem
Imports VB = Microsoft.VisualBasic
Partial Class H5PKaut
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cycles the sort order of house columns 1 to 3. The header's last character gives the current
    ''' state. No arrow leads to the ascending arrow, the ascending arrow to the descending one, and
    ''' the descending arrow back to ascending. HSortSpalte is set before ListViewItemSorter is
    ''' assigned, because assigning a sorter makes the ListView sort at once.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            '----------------
            ' Routine stellt die Spaltenüberschrift der geklickten Spalte fest 
            ' und veranlaßt einen Sortiervorgang
            '----------------
            '----------------
            ' HörnchenSpalte = 0 und wird deshalb ignoriert
            If e.Column = 0 Then Exit Sub
            '----------------
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If
            '----------------
            ' Spaltennummer und Spaltentext der angeklickten Spalte ausfindig machen
6:
            HColTextGes = ListViewObjNr.Columns(e.Column).Text
            '----------------
            ' Pfeil entfernen
7:
            ' Both the text without its last character and that character are taken up front. A
            ' header without an arrow keeps its full text, because Case Else appends to
            ' HColTextGes and not to the shortened text.
            HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
            '----------------
8:
            HColZeichenRechts = VB.Right(HColTextGes, 1)
            '
10:
            ' Example for column 1: a header ending in HPfeilSortAuf gives HSortSpalte = 6 and
            ' switches to HPfeilSortAb. The next click gives 1 and HPfeilSortAuf again. Column 2
            ' uses 19 with the up arrow and 11 with the down arrow. Column 3 uses 3 and 14.
            Select Case e.Column   'Test auf Spaltennummer.
                Case 1
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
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
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:
                Case 2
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
                Case 3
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
                ' Column 0 has already returned above, and clicks on columns past 3 leave the
                ' headers and the sorter unchanged.
                Case Else
                    Exit Sub
            End Select

            '----------------
            ' alle Spaltenüberschriften auf HörnchenRec säubern
20:
            ' Removes a trailing arrow from every header, so that after the next step only the
            ' clicked column shows one. The clicked header's new text was built before this loop
            ' and overwrites its stripped form afterwards.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next
            '----------------
110:
            ListViewObjNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            ' Err.Erl returns the last numeric line label passed (6, 7, 8, 10, 12, 20 or 110), so
            ' the message narrows down where the failure happened.
            HSubFehlerText1 = "Fehler in der Routine " & Name &
                                      ".ListViewObjNrColumnClick !" & vbNewLine &
                                      "Fehlerzeile = " & Err.Erl.ToString
            SubFehlermeldung()
            ' FileClose without arguments closes all files opened with the VB file functions, and
            ' End then stops the whole application, so every error here terminates the program
            ' after the message.
            VB.FileSystem.FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Loads the selected house. It reads the owner record, sets the menus to match and loads the
    ''' accounts. It then fills the tenant list, collects the matching payment record numbers per
    ''' tenant in TWohZalSatzNr, and finally rebuilds the display.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged

        Try

24:
            '--------------------------
            ' bei Klick in ListviewObjNr den Pfeil anzeigen
            If ListViewObjNr.Items.Count = 0 Then Exit Sub
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
            '--------------------------

            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    ' The selected rows get the marker in column 0 and all other rows are blanked,
                    ' so only the current choice shows an arrow.
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

            ' Both dependent lists are emptied before anything is loaded, so any early exit below
            ' leaves them empty.
            ListViewEhtNr.Items.Clear()
            Me.ListViewAnzeige.Items.Clear()

            ' Each selected house redoes the ReDim and refills ListViewEhtNr. With several rows
            ' selected, the table and the list end up holding the data of the last house
            ' processed.
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                H6ObjNr = LVItemObjNr.SubItems(1).Text
                ' The house number is converted implicitly from the text of column 1. Values
                ' outside 1 to 999 stop the handler before any file is read.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                Else
                    '--------------------------
                    ' Haus6Eigentümer suchen
                    SubObj6Open()
                    SubObj6GetH()
                    ' The owner file is closed right after the read, so no handle stays open
                    ' between events.
                    VB.FileSystem.FileClose(DNr6Obj)

                    '--------------------------
                    ' Einstellig vorgeben
140:
                    ' HObjEM decides which menu set applies: "E" and "M" enable opposite entries
                    ' and switch the account menu text. Any other value leaves the menus as they
                    ' were.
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

                    ' ReDim without Preserve discards the old table and starts with all zeros, and
                    ' zero marks a free slot. Rows 1 to 500 hold one tenant each (row 0 is
                    ' unused). Columns 1 to 1000 hold payment record numbers, column 1001 the
                    ' HAUS6 number and column 1002 the FBS number.
                    ReDim TWohZalSatzNr(500, 1002)
                    SubVKtoTLaden()
                    ' SubVKtoTLaden reports success through HTVKtoGeladen. Without the accounts,
                    ' the checks against TVKto51 and TVKtoVer further down could not be made.
                    If HTVKtoGeladen = False Then
                        MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbNewLine &
                                        "Keine weitere Verarbeitung möglich !",
                                        MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If

                    ' The wait cursor is reset on every later exit path, both the message exits
                    ' and the normal end.
                    Cursor = System.Windows.Forms.Cursors.WaitCursor

                    ListViewEhtNr.Items.Clear()
                    SubListViewEhtNrFuellen()
                    ' An empty tenant list ends the handler here, so no payment records are
                    ' collected and the display is not rebuilt.
                    If ListViewEhtNr.Items.Count > 0 Then
                    Else
                        MsgBox("keine Mieter gespeichert !" & vbNewLine &
                                        "keine Anzeige möglich !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, HProgBez)
                        Cursor = System.Windows.Forms.Cursors.Default
                        Exit Sub
                    End If

                    '
                    ' Zahlungssatznummern jedem Haus-Mieter folgingerweise zuordnen
                    For Z1 = 0 To ListViewEhtNr.Items.Count - 1
170:
                        LVItemEhtNr = ListViewEhtNr.Items(Z1)
180:
                        ' Columns 9 and 10 of each tenant row hold the two numbers that identify
                        ' the tenant in the payment file. Both must be numeric.
                        HText1 = LVItemEhtNr.SubItems(9).Text
                        If IsNumeric(HText1) = False Then
                            MsgBox("interner Fehler in Routine SubListViewObjNr.SelectedIndex für HEhtNr1 !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
                            Cursor = System.Windows.Forms.Cursors.Default
                            Exit Sub
                        Else
                            ZEhtNr1 = HText1
                        End If
190:
                        HText1 = LVItemEhtNr.SubItems(10).Text
                        If IsNumeric(HText1) = False Then
                            MsgBox("interner Fehler in Routine SubListViewObjNr.SelectedIndex für HEhtNr2!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
                            Cursor = System.Windows.Forms.Cursors.Default
                            Exit Sub
                        Else
                            ZEhtNr2 = HText1
                        End If
                        ' Each tenant takes the first row whose column 1001 is still 0. Example:
                        ' with rows 1 and 2 filled, the third tenant goes to row 3. Tenants beyond
                        ' 500 get no row and their payments are not collected.
                        For Z2 = 1 To 500
                            If TWohZalSatzNr(Z2, 1001) = 0 Then
                                TWohZalSatzNr(Z2, 1001) = ZEhtNr1 ' HAUS6-Satznummer
                                TWohZalSatzNr(Z2, 1002) = ZEhtNr2 ' FBS-Satznummer
                                Exit For
                            End If
                        Next Z2
                    Next Z1

                    SubZal6Open()
                    ' Int truncates, so only whole records count. Example: 2050 bytes with a
                    ' record length of 100 gives 20 records, and the trailing partial record is
                    ' ignored.
                    IndZalEnd = Int(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen)
                    VB.FileSystem.FileClose(DNr6Zal)
                    '
                    For IndZalAnf = 1 To IndZalEnd
                        ' HZalSatzNr selects the 1-based record that SubZal6GetH reads. The file
                        ' is reopened and closed for every single record.
                        HZalSatzNr = IndZalAnf
                        '
                        SubZal6Open()
                        SubZal6GetH()
                        VB.FileSystem.FileClose(DNr6Zal)
                        '
                        If HZalSKZ = "ZAL60" Then Continue For
                        If HZalSKZ = "ZAL61" Then Continue For
                        If HZalSKZ = "ZAL63" Then Continue For
                        '
                        HFehlKz = True
                        If HZalSKZ = "ZAL62" Then
                            ' A ZAL62 record is kept only if its account exists in TVKto51 and
                            ' TVKtoVer for it is 33. A missing account shows this message once per
                            ' record, so several records on one account give several messages.
                            If TVKto51(HZalVKtoNr) = False Then
                                MsgBox("Konto Nr. " & HZalVKtoNr &
                                              " aus Zahlungsdatei fehlt in den Haus6-Konten !" & vbNewLine &
                                              "siehe Stammdaten/HAUS6-Konten bearbeiten!" & vbNewLine &
                                              "kein Kontoauszug für diesen Mieter möglich !",
                                              MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
                                HFehlKz = False
                            End If
                            HVKtoVer = TVKtoVer(HZalVKtoNr)
                            If HVKtoVer = 33 Then
                            Else
                                HFehlKz = False
                            End If
                        End If
                        '
                        If HFehlKz = True Then
                            ' The tenant must match both numbers, and the record number goes into
                            ' the first zero column from 1 to 1000. Example: the tenant in row 2
                            ' with records 5 and 9 gets TWohZalSatzNr(2,1) = 5 and (2,2) = 9.
                            ' Records beyond 1000 per tenant, or with no matching tenant, are
                            ' dropped.
                            For IndWoh1 = 1 To 500
                                If TWohZalSatzNr(IndWoh1, 1001) = HZalEhtNr1 And
                                       TWohZalSatzNr(IndWoh1, 1002) = HZalEhtNr2 Then
                                    For IndZal = 1 To 1000
                                        If TWohZalSatzNr(IndWoh1, IndZal) = 0 Then
                                            TWohZalSatzNr(IndWoh1, IndZal) = HZalSatzNr
                                            Exit For
                                        End If
                                    Next IndZal
                                    Exit For
                                End If
                            Next IndWoh1
                        End If
                    Next IndZalAnf
                End If
            Next
            '------------------
            Me.Cursor = System.Windows.Forms.Cursors.Default ' Bildschirm freigeben

            ' The display is rebuilt once after all selected houses. Every early exit above skips
            ' this step.
            SubListViewAufbauStart()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name &
                                      ".ListViewObjNr.SelectedIndexChanged !" & vbNewLine &
                                      "Fehlerzeile = " & Err.Erl.ToString
            SubFehlermeldung()
            VB.FileSystem.FileClose()
            End
        End Try


    End Sub

    ''' <summary>
    ''' Uses the same arrow cycle for tenant columns 1 to 4. The code given to a header ending in
    ''' HPfeilSortAuf is the column number plus 4. Example: column 2 alternates between 6 and 2.
    ''' </summary>
    Private Sub ListViewEhtNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
        Try

4:

            ' HörnchenSpalte = 0 und wird deshalb ignoriert
            If e.Column = 0 Then
                Exit Sub
            End If

            ' Enlarges the tenant list when it holds more than HListViewEhtNrMaxAnz rows.
            If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ListViewEhtNr.BringToFront()
            End If

            ' Spaltennummer und Spaltentext der angeklickten Spalte ausfindig machen
            HColTextGes = ListViewEhtNr.Columns(e.Column).Text

            ' Pfeil entfernen
            HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)

            HColZeichenRechts = VB.Right(HColTextGes, 1)

10:
            Select Case e.Column   'Test auf Spaltennummer.
                Case 1
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 5
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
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
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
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
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 7
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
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
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 8
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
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

            '----------------
            ' alle Spaltenüberschriften auf HörnchenRec säubern
40:
            ' Strips a trailing arrow from every header before the clicked one receives its new
            ' text, so only one arrow remains.
            For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                HSortSpalte1 = ListViewEhtNr.Columns(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1
            ListViewEhtNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            ' The reported line number comes from labels 4, 10, 12, 20, 30 or 40.
            HSubFehlerText1 = "Fehler in der Routine " & Name &
                                      ".ListViewEhtNr.ColumnClick !" & vbNewLine &
                                      "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            VB.FileSystem.FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Reads the unit record of the selected tenant row and, when single-unit display is active,
    ''' rebuilds the view.
    ''' </summary>
    Private Sub ListViewEhtNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
        Try

20:
            '--------------------------
            ' bei Klick in ListviewEhtNr den Pfeil anzeigen

            If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub

            For Each LVItemEhtNr In ListViewEhtNr.Items
                If LVItemEhtNr.Selected = False Then
                    LVItemEhtNr.SubItems(0).Text = Nothing
                Else
                    LVItemEhtNr.SubItems(0).Text = "►"
                End If
            Next
            '--------------------------
            ' Wenn keine Einheitennummer vorliegt verlassen
26:
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                ' Haus6-Einheitensatznummer feststellen
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(HText1) = False Then
                    MsgBox("interner Fehler in der Routine ListViewEhtNr_SelectedIndexChanged")
                    Exit Sub
                Else
55:
                    ' HEhtSatzNr selects the record that SubEht6GetH reads, and the unit file is
                    ' closed right after.
                    HEhtSatzNr = HText1
                    SubEht6Open()
                    SubEht6GetH()
                    VB.FileSystem.FileClose(DNr6Eht)
                    ' 
                    If RadioKautEineEht.Checked = False Then
                        RadioKautEineEht.Checked = True
                        Exit Sub
                    Else
                        SubListViewAufbauStart()
                    End If

                End If
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name &
                                      ".ListViewEhtNr.SelectedIndex !" & vbNewLine &
                                      "Fehlerzeile = " & Err.Erl.ToString
            SubFehlermeldung()
            VB.FileSystem.FileClose()
            End
        End Try
    End Sub

    Private Sub LblRadioHausHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblRadioHausHilfe.Click
        ' The popup appears at 400,20 pixels inside ListViewAnzeige, converted to screen
        ' coordinates because ShowPopup expects a screen position.
        Hilfe = "Hier werden alle gespeicherten Kautionen für das markierte Haus angezeigt."
        Help.ShowPopup(Me, Hilfe, ListViewAnzeige.PointToScreen(New Point(400, 20)))

    End Sub
End Class
