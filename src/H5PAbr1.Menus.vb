' Menu handlers on a billing form that switch to other program forms, help popups for the
' billing-month pickers, and a house list copied from the start form with sortable columns. Each
' menu switch follows the same order: close any files opened with FileOpen, close this form, then
' show the target form. Shared values pass through H5PKonst (help text, error text, selected list
' index) and through fields of this form such as HSortSpalte and the arrow markers. Both list
' routines catch any exception, show it through SubFehlermeldung with the last numeric label
' reached, close files and end the whole program.
Option Strict Off
Option Explicit On
Partial Friend Class H5PAbr1
    Inherits System.Windows.Forms.Form

    '
    '##ModelId=3B1ED4030353


    '
    '##ModelId=3B1ED4030365

    '*
    Private Sub MnuBuchSolla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click
        ' FileClose without arguments closes every file opened with FileOpen, so no file handle
        ' stays open once this form is gone; the same order is repeated in each switching handler
        ' below.
        FileClose()
        Me.Close()
        H5PSolla.Show()
    End Sub
     '*
    Private Sub MnuBuchSollO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click
        FileClose()
        Me.Close()
        H5PSollO.Show()
    End Sub
    '*
    Public Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
        FileClose()
        Me.Close()
        H5PSollm.Show()
    End Sub

    '*
    Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Me.Close()
        H5PZahl.Show()
    End Sub

    '*
    Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Me.Close()
        H5PBuLoe.Show()
    End Sub

    '*
    Public Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
        FileClose()
        Me.Close()
        H5PJour.Show()
    End Sub

    '*
    Public Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click
        FileClose()
        Me.Close()
        H5PEinzM.Show()
    End Sub

    '*
    Public Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click
        FileClose()
        Me.Close()
        H5PAusl.Show()
    End Sub


    '*
    Public Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click
        FileClose()
        Me.Close()
        H5PKaut.Show()
    End Sub


    '*
    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Me.Close()
        H5PObjAu.Show()
    End Sub


    '*
    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Me.Close()
        H5PEinUeb.Show()
    End Sub

    '*
    Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Me.Close()
        H5PVorSt.Show()
    End Sub

    '*
    Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click
        FileClose()
        Me.Close()
        H5PMwSt.Show()
    End Sub

    '*
    Public Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
        FileClose()
        Me.Close()
        H5PKonto.Show()
    End Sub

    '*
    Public Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click
        FileClose()
        Me.Close()
        H5PSaldogO.Show()
    End Sub

    '*
    Public Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click
        FileClose()
        Me.Close()
        H5PSaldoaO.Show()
    End Sub

    '*
    Public Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
        FileClose()
        Me.Close()
        H5PMahn.Show()
    End Sub

    '*
    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Me.Close()
        H5PManA.Show()
    End Sub

    '*
    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        ' This menu entry points at the program already running, so it only shows an information
        ' box and does not close or switch forms.
        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & H5PKonst.HProgBez, MsgBoxStyle.Information, H5PKonst.HProgBez)
    End Sub

    '*
    Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        FileClose()
        Me.Close()
        H5PSich1.Show()
    End Sub

    '*
    Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Me.Close()
        H5PSich2.Show()
    End Sub

    '*

#Region "AbrechnungDE1"
    '================================
    Private Sub LblAbr1BisHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblAbr1BisHilfe.Click
        ' The help text is built in the shared H5PKonst.Hilfe field and then shown as a popup
        ' placed 100 pixels right and 20 pixels down from the top-left corner of the date picker,
        ' in screen coordinates.
        H5PKonst.Hilfe = "Der bis-Abrechnungsmonat kann von Ihnen verändert werden."
        H5PKonst.Hilfe &= vbCrLf & "Sie können jede beliebige Anzahl von Monaten abrechnen."
        Help.ShowPopup(Me, H5PKonst.Hilfe, DTPAbr1Bis.PointToScreen(New Point(100, 20)))
    End Sub
    '* 
    Private Sub LblAbr1VonHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblAbr1VonHilfe.Click
        ' Same popup pattern as the bis-month help, anchored to the von-month picker instead.
        H5PKonst.Hilfe = "Der von-Abrechnungsmonat wird fest vorgegeben und richtet sich nach der letzten Abrechnung in den Haus-Stammdaten, Register Allgemein."
        H5PKonst.Hilfe &= vbCrLf & "Der von-Abrechnungsmonat ist hier nicht änderbar."
        Help.ShowPopup(Me, H5PKonst.Hilfe, DTPAbr1Von.PointToScreen(New Point(100, 20)))
    End Sub

#End Region

#Region "Menüleisten"
    '=========================
    Private Sub MnuBuchSollKaut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
        ' Uses the same close-files, close-form, show-target order as the other menu switches.
        FileClose()
        Me.Close()
        H5PSollKaut.Show()
    End Sub

#End Region

#Region "subs"
    '==========
    '*
    Sub SubListViewObjNrFuellen()
        Try
            'Stammdatenerfassung   
            'Objekte
            ListViewObjNr.Columns.Clear()
            ' Removing the sorter before items are added keeps the new items in the same order as
            ' the start form's list, which the selection copy further down relies on because it
            ' matches rows by index.
            ListViewObjNr.Items.Clear()
            ListViewObjNr.ListViewItemSorter = Nothing
            '*  Fertig Löschung      

115:
            ' 1 Spalte breit, weil 1 nicht sichtbar, is aber für die Ordnung erwünscht
            For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ' Each column is copied with the same header text, width and alignment as the
                ' start form's list, so this list lays out its columns the same way.
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next

            ' With no houses in the source list, the columns stay copied but the list stays empty,
            ' and HListViewObjNrIndex keeps whatever value it had before.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & _
                       ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                              ">Häuser bearbeiten<" & vbCrLf & _
                              ">Haus erfassen< " & vbCrLf & _
                              "möglich !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                Exit Sub
            End If

180:
            For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' Haus6Start.LVItemObjNr is overwritten on each pass and serves as a cursor over
                ' the source rows.
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Item(Z1)
                ' Sub-item 0 becomes the item's own text, and sub-items 1 up to the last column
                ' index are added after it, so every copied row has one cell per column.
                H5PKonst.HText1 = Haus6Start.LVItemObjNr.SubItems(0).Text
                LVItemObjNr = ListViewObjNr.Items.Add(H5PKonst.HText1)
                For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                    H5PKonst.HText1 = Haus6Start.LVItemObjNr.SubItems(Z2).Text
                    LVItemObjNr.SubItems.Add(H5PKonst.HText1)
                Next Z2
            Next Z1

            'Selektiertes Item selektieren
190:
            ' Only the first selected source row is carried over, at the same index, which only
            ' works because both lists are in the same unsorted order at this point.
            For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                If Haus6Start.ListViewObjNr.Items(Z1).Selected = True Then
                    ListViewObjNr.Items(Z1).Selected = True
                    Exit For
                End If
            Next Z1

            ' The selected index is stored in H5PKonst for other code to read; -1 means no row was
            ' selected. For example, if the fourth house was selected on the start form, the index
            ' is 3 and that row is scrolled into view.
            If ListViewObjNr.SelectedIndices.Count > 0 Then
                H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
            Else
                H5PKonst.HListViewObjNrIndex = -1
            End If
            If H5PKonst.HListViewObjNrIndex >= 0 Then
                ListViewObjNr.Items.Item(H5PKonst.HListViewObjNrIndex).EnsureVisible()
            End If

        Catch excpt As Exception
            ' Err.Erl returns the last numeric label passed before the error, so a failure while
            ' copying rows reports 180 and a failure while matching the selection reports 190.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewObjNrFuellen !" & vbCrLf _
                                     & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' After the error message, files are closed and End stops the whole application, not
            ' just this form.
            FileClose()
            End
        End Try
    End Sub
    '*  Fertig

    '*
    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        'colpropobjnr
        Try
            ' Clicks on column 0 are ignored, so that column never gets a sort arrow.
            If e.Column = 0 Then Exit Sub
            ' When there are more rows than HListViewObjNrMaxAnz, the list is stretched to its
            ' full height and brought in front of neighbouring controls before sorting.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

6:
            HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:
            ' The header text without its last character is only used in the branches where that
            ' last character is a sort arrow; the Else branches append the arrow to the full text
            ' instead.
            HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
            'gerade erst angewählte Spalte sofort aktualisiert:
8:
            ' The last character of the header decides the direction: an up arrow switches to the
            ' descending key, a down arrow or no arrow switches to the ascending key.
            HColZeichenRechts = VB.Right(HColTextGes, 1)

10:
            ' Each sortable column has a pair of numbers passed through HSortSpalte: the first
            ' click or a down arrow uses the first number, an up arrow uses the second. The pairs
            ' are 1/6, 19/11, 3/14, 9/15, 10/16, 12/17 and 13/18 for columns 1 to 5, 7 and 8. For
            ' example, clicking column 3 three times sets 3 with an up arrow, then 14 with a down
            ' arrow, then 3 again.
            Select Case e.Column

                Case 1
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 6
                            ' HSortSpalte is set before the new CompareByColumnA is assigned,
                            ' because assigning ListViewItemSorter makes the ListView sort at
                            ' once.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA

                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes &= HPfeilSortAuf
                    End Select
12:
                Case 2
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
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
                            HColTextGes &= HPfeilSortAuf
                    End Select
                Case 3
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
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
                            HColTextGes &= HPfeilSortAuf
                    End Select
                Case 4
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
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
                            HColTextGes &= HPfeilSortAuf
                    End Select
                Case 5
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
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
                            HColTextGes &= HPfeilSortAuf
                    End Select
                Case 7
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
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
                            HColTextGes &= HPfeilSortAuf
                    End Select
                Case 8
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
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
                            HColTextGes &= HPfeilSortAuf
                    End Select
                ' Column 6 and any column above 8 leave without sorting or changing headers,
                ' though the list may already have been enlarged above.
                Case Else
                    Exit Sub
            End Select


20:
            ' Arrows are removed from every header, including the clicked one, so at most one
            ' column shows a direction marker after the click.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                'wenn sortspalte bis zum klocktippen zurückgesetzt worden wäre:
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns.Item(Z1).Text = HSortSpalte1
                End If
            Next Z1


110:
            ' HColTextGes was computed from the header before the arrows were removed, so the
            ' clicked column gets its text back with the new arrow.
            ListViewObjNr.Columns(e.Column).Text = HColTextGes


        Catch excpt As Exception
            ' Same error handling as the list fill routine: the last numeric label reached is
            ' reported, files are closed and the program ends.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNrColumnClick !" & vbCrLf _
                                     & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region

End Class
