' Drives the two list views on the start form. Clicking a header re-sorts a list by a key number
' kept in the shared field HSortSpalte and moves a sort arrow to that header. Changing the
' selection marks the chosen row with ► in column 0 and reads that record with an open, read,
' close sequence. The object list's selection also switches several Aus menu items between an E
' and an M state according to HObjEM. Any exception is reported through SubFehlermeldung with the
' last Erl line label, after which all files are closed and the program ends. The other handlers
' open forms, call SubH6TestFelderFalse, or swap hover colours taken from LblColorEnter and
' LblColorLeave.
Partial Class Haus6Start
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each sortable header cycles through three states keyed on its last character, and each state
    ''' sets its own HSortSpalte value. With no arrow, the ascending arrow is appended; ascending
    ''' switches to descending; descending goes back to ascending. Example: clicking column 4 whose
    ''' header ends in HPfeilSortAuf sets HSortSpalte to 15 and rewrites the header with
    ''' HPfeilSortAb; a second click sets 9 and HPfeilSortAuf.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            ' Column 0 only carries the ► selection marker written by the SelectedIndexChanged
            ' handler, so it is never sorted.
            If e.Column = 0 Then Exit Sub   '03.02.18

6:          HColTextGes = ListViewObjNr.Columns.Item(e.Column).Text
7:          HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = Strings.Right(HColTextGes, 1)
10:
            ' HColTextOhneSortPfeil drops the last character unchecked; it is only used in the two
            ' arrow branches, where that character is an arrow, while the no-arrow branch appends
            ' to the full text.
            Select Case e.Column
                ' The ascending arrow maps to 6, and descending or no arrow maps to 1; every
                ' column below follows this pattern with its own pair of numbers.
                Case 1 '01.12.22
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 6
                            ' HSortSpalte is set before a new CompareByColumnA is assigned,
                            ' because assigning ListViewItemSorter makes the ListView sort
                            ' straight away.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1   '01.12.22
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA   '01.12.22
                            HColTextGes = HColTextGes & HPfeilSortAuf   '01.12.22
                    End Select
12:
                ' Column 2 uses 11 after the ascending state and 19 otherwise.
                Case 2 '27.12.22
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
                            HSortSpalte = 19   '27.12.22
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA   '27.12.22
                            HColTextGes = HColTextGes & HPfeilSortAuf   '27.12.22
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
                            HColTextGes = HColTextGes & HPfeilSortAuf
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
                            HColTextGes = HColTextGes & HPfeilSortAuf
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
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                ' Column 6 has no case, so like any column past 8 it falls to Case Else and cannot
                ' be sorted.
                Case 7 '02.01.23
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
                            HColTextGes = HColTextGes & HPfeilSortAuf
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
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' Leaving here skips the arrow clean-up below, so all headers keep their current
                ' arrows.
                Case Else
                    Exit Sub
            End Select

20:
            '01.12.22
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Strips a trailing arrow from every header, the clicked one included; this has to
                ' run before the clicked header gets its new text, or that new arrow would be
                ' removed again.
                HSortSpalte1 = ListViewObjNr.Columns.Item(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns.Item(Z1).Text = HSortSpalte1
                End If
            Next Z1

110:
            ' HColTextGes already carries the new arrow, so after this exactly one header shows an
            ' arrow.
            ListViewObjNr.Columns.Item(e.Column).Text = HColTextGes
        Catch ex As Exception
            ' Err.Erl gives the last numeric line label passed, such as 6, 7 or 110, which shows
            ' which step failed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" & vbNewLine &
             "Fehlerzeile = " & Err.Erl   '27.12.20
            ' FileClose without arguments closes every file opened with FileOpen, and End stops
            ' the whole application, so a failure never returns to the form.
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' Same three-state arrow cycle as the object list, with two sortable columns: column 1 maps
    ''' ascending to 3 and otherwise to 1, and column 2 maps ascending to 4 and otherwise to 2. It
    ''' writes the same HSortSpalte field that the object list uses.
    ''' </summary>
    Private Sub ListViewAnwNr_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewAnwNr.ColumnClick
        Try
4:          If e.Column = 0 Then Exit Sub   '21.09.18

            HColTextGes = ListViewAnwNr.Columns.Item(e.Column).Text
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
            ' This last character is compared with the two arrow constants to pick the state.
            HColZeichenRechts = Strings.Right(HColTextGes, 1)
10:
            Select Case e.Column
                Case 1 '21.09.18
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 3
                            ListViewAnwNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            ListViewAnwNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1   '21.09.18
                            ListViewAnwNr.ListViewItemSorter = New CompareByColumnA   '21.09.18
                            HColTextGes = HColTextGes & HPfeilSortAuf   '21.09.18
                    End Select
12:
                Case 2
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 4
                            ListViewAnwNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 2
                            ListViewAnwNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 2
                            ListViewAnwNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                Case Else
                    ' Any other column leaves every header untouched.
                    Exit Sub
            End Select
20:
22:
            '01.12.22
            For Z1 = 0 To ListViewAnwNr.Columns.Count - 1
                ' All arrows are cleared first so that the clicked header ends up the only one
                ' marked.
                HSortSpalte1 = ListViewAnwNr.Columns.Item(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewAnwNr.Columns.Item(Z1).Text = HSortSpalte1
                End If
            Next Z1

            ListViewAnwNr.Columns.Item(e.Column).Text = HColTextGes

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnwNr.ColumnClick !" & vbNewLine &
             "Fehlerzeile = " & Err.Erl   '27.12.20
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    'Anw -- Mieter
    'einzelne Mieter  -->   Forms H5PAnw   FB inaktiv, wegen Aufruf H5PAnwSuch (definiert davon)  18.08.19
    'Mieter               -->   Form H5PAnwAuswMAufr2
    Private Sub ListViewAnwNr_DoubleClick(sender As Object, e As EventArgs) Handles ListViewAnwNr.DoubleClick
        ' Opens H5PAnw without checking whether a row is selected.
        H5PAnw.Show()
    End Sub

    ''' <summary>
    ''' Fires on both select and deselect. Rewrites the marker column of every row, then validates
    ''' column 1 of each selected row and reads that record; with several rows selected, the last
    ''' one read is what remains in H6AnwNr.
    ''' </summary>
    Private Sub ListViewAnwNr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewAnwNr.SelectedIndexChanged
        Try
100:
            ' Unlike the object list, an empty selection does not exit here, so deselecting
            ' everything still clears all markers and the second loop does nothing.
            If ListViewAnwNr.Items.Count = 0 Then
                Exit Sub
            End If

            '08.11.23
            For Each LVItemAnwNr In ListViewAnwNr.Items
                ' Column 0 shows ► only on selected rows and is blanked on all others, so the
                ' marker follows the selection.
                If LVItemAnwNr.Selected = False Then
                    LVItemAnwNr.SubItems.Item(0).Text = vbNullString
                Else
                    LVItemAnwNr.SubItems.Item(0).Text = "►"
                End If
            Next
            For Each LVItemAnwNr In ListViewAnwNr.SelectedItems
                HStartText1 = LVItemAnwNr.SubItems.Item(1).Text
210:
                ' Text that is not numeric is stopped here with a message before the assignment to
                ' H6AnwNr.
                If IsNumeric(HStartText1) = False Then
                    MsgBox("Hausverwaltung Nr. falsch !" & vbNewLine &
                       "HAUS6 beenden und neu starten !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ' H6AnwNr is assigned before the range test, so a rejected number still stays in
                ' it.
                H6AnwNr = HStartText1
300:
                ' Valid numbers run from 1 to 99; for example 0 or 100 shows the message and stops
                ' before any file is opened.
                If H6AnwNr < 1 Or H6AnwNr > 99 Then
                    MsgBox("Hausverwaltung Nr. falsch !" & vbNewLine &
                       "HAUS6 beenden und neu starten !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ' DNr6Anw is closed right after SubAnw6GetH, so the file is not left open between
                ' selections.
                SubAnw6Open()
                SubAnw6GetH()
                FileClose(DNr6Anw)
            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnwNr_SelectedIndexChanged !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' Opens H5PObj1 without checking the selection.
    ''' </summary>
    Private Sub ListViewObjNr_DoubleClick(sender As Object, e As EventArgs) Handles ListViewObjNr.DoubleClick
        'einzelne Wohnungen  -->   Forms H5PObj1
        '                                         -->   Form H5PObj1Init
        'Wohnungen               -->   Form H5PObjAuswMAufr2

        H5PObj1.Show()

    End Sub

    ''' <summary>
    ''' Runs the same marker pass as the Anw list. Then, for each selected row, it validates the
    ''' house number in column 1, reads that house, and switches the Aus menu items according to
    ''' HObjEM.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
5:
        Try
10:
            If ListViewObjNr.Items.Count = 0 Then
                Exit Sub
            End If
            ' Exiting on an empty selection keeps the existing ► markers, since
            ' SelectedIndexChanged also fires when rows are deselected.
            If ListViewObjNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If
12:
            '08.11.23
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems.Item(0).Text = vbNullString
                Else
                    LVItemObjNr.SubItems.Item(0).Text = "►"
                End If
            Next
20:
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                HStartText1 = LVItemObjNr.SubItems.Item(1).Text
                If IsNumeric(HStartText1) = False Then
                    MsgBox("Haus-Nr. falsch in Routine ListViewObjNr_SelectedIndexChanged",
                           MsgBoxStyle.Critical, HProgBez)
                    ' Exit For rather than Exit Sub, so the cursor is still reset to the default
                    ' below.
                    Exit For
                End If
                ' H6ObjNr is set before the range test, so an out-of-range number still stays in
                ' it.
                H6ObjNr = HStartText1
40:
                ' House numbers run from 1 to 999; a number outside that range exits before the
                ' cursor reset.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
50:
                ' DNr6Obj is closed at once after the read, so the file is never kept open across
                ' selections.
                SubObj6Open()
                SubObj6GetH()
                FileClose(DNr6Obj)
60:
                ' HObjEM is tested only after the read and close above. For "E", the E entry and
                ' MnuAusVermo are enabled, the M entry is disabled, and MnuAusKonto gets the E
                ' text.
                If HObjEM = "E" Then   '19.11.20
                    MnuAusEinzE.Enabled = True   '25.11.22
                    MnuAusEinzM.Enabled = False   '25.11.22
                    MnuAusKonto.Text = HMnuAusKontoTextE   '17.08.19
                    MnuAusVermo.Enabled = True   '19.11.20
                End If
62:
                ' For "M" these states are reversed; any other value leaves the menus as the
                ' previous selection set them.
                If HObjEM = "M" Then   '25.11.22
                    MnuAusEinzE.Enabled = False   '25.11.22
                    MnuAusEinzM.Enabled = True   '25.11.22
                    MnuAusKonto.Text = HMnuAusKontoTextM   '25.11.22
                    MnuAusVermo.Enabled = False   '19.11.20
                End If

            Next
90:
            Cursor = Cursors.Default   ' Normalcursor

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & vbNewLine &
             "Fehlerzeile = " & Err.Erl   '27.12.20
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    Private Sub MnuStTermigO_Click(sender As Object, e As EventArgs) Handles MnuStTermigO.Click
        ' With no house in the list, H5PTermigO is not opened, and the message points to the menu
        ' path for entering a first house.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine &
                   "Nur Aufruf" & vbNewLine &
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine &
                   ">Häuser bearbeiten<" & vbNewLine &
                   ">Haus erfassen< " & vbNewLine &
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PTermigO.Show()
        End If
    End Sub

    ''' <summary>
    ''' Selecting item 0 raises ListViewObjNr_SelectedIndexChanged, which reads that house and sets
    ''' the E/M menu state before a menu entry is used. Nothing changes if the list is empty or a
    ''' row is already selected.
    ''' </summary>
    Private Sub MenuStrip1_Click(sender As Object, e As EventArgs) Handles MenuStrip1.Click
        'Wohnungsnr-List-Sel. auf 1.Haus setzen, wegen Haus-Sel. - 18.08.19
        If ListViewObjNr.Items.Count = 0 Then
            Exit Sub
        End If
        If ListViewObjNr.SelectedItems.Count = 0 Then
            ListViewObjNr.Items.Item(0).Selected = True
        End If
    End Sub

    Private Sub ButtonWebBrowser1Ende_MouseEnter(sender As Object, e As EventArgs) Handles ButtonWebBrowser1Ende.MouseEnter
        ' Hover colours are copied from the BackColor of LblColorEnter and LblColorLeave, so
        ' changing those two labels restyles every hover effect here.
        ButtonWebBrowser1Ende.BackColor = LblColorEnter.BackColor
    End Sub

    Private Sub ButtonWebBrowser1Ende_MouseLeave(sender As Object, e As EventArgs) Handles ButtonWebBrowser1Ende.MouseLeave
        ButtonWebBrowser1Ende.BackColor = LblColorLeave.BackColor
    End Sub

    Private Sub ButtonTestEndeOben_Click(sender As Object, e As EventArgs) Handles ButtonTestEndeOben.Click
        ' The test-end button, MnuSt and MnuHandbuch all just call SubH6TestFelderFalse.
        SubH6TestFelderFalse()
    End Sub

    Private Sub ButtonTestEndeOben_MouseEnter(sender As Object, e As EventArgs) Handles ButtonTestEndeOben.MouseEnter
        ButtonTestEndeOben.BackColor = LblColorEnter.BackColor
    End Sub

    Private Sub ButtonTestEndeOben_MouseLeave(sender As Object, e As EventArgs) Handles ButtonTestEndeOben.MouseLeave
        ButtonTestEndeOben.BackColor = LblColorLeave.BackColor
    End Sub

    Private Sub MnuSt_Click(sender As Object, e As EventArgs) Handles MnuSt.Click
        SubH6TestFelderFalse()
    End Sub

    Private Sub MnuHandbuch_Click(sender As Object, e As EventArgs) Handles MnuHandbuch.Click
        SubH6TestFelderFalse()
    End Sub

    Private Sub LblAnwNrHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblAnwNrHilfe.MouseEnter
        LblAnwNrHilfe.BackColor = LblColorEnter.BackColor
    End Sub

    Private Sub LblObjNrHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblObjNrHilfe.MouseEnter
        LblObjNrHilfe.BackColor = LblColorEnter.BackColor
    End Sub

    Private Sub LblAnwNrHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblAnwNrHilfe.MouseLeave
        LblAnwNrHilfe.BackColor = LblColorLeave.BackColor
    End Sub

    Private Sub LblObjNrHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblObjNrHilfe.MouseLeave
        LblObjNrHilfe.BackColor = LblColorLeave.BackColor
    End Sub

    Private Sub MnuStTestDatenCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStTestDatenCopy.Click
        ' Opens H5PTestdatenCopy without first checking either list.
        H5PTestdatenCopy.Show()

    End Sub
End Class
