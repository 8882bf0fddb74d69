' Manages a form that writes two entered amounts into rows of ListViewEhtNr and stores them in
' records through the SubEht6 routines. The record field pair used for each row is chosen by
' HVKtoNr. After each row it rebuilds the totals row and the "bereits aufgeteilt" and "Rest"
' labels. ZKeyPress counts keystrokes on the form; the save button resets it to zero, and closing
' with a nonzero count asks whether to save and can call the button handler directly. Closing also
' copies ListViewObjNr's headers, rows and selection into Haus6Start.ListViewObjNr, while Escape
' shrinks that list and Enter acts like Tab. Every handler reports an error with Err.Erl, closes
' all files and ends the program.
Option Strict Off
Option Explicit On
Partial Friend Class H5PManA
    Inherits System.Windows.Forms.Form
    '
    Dim LVItemObjNr As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' Full height of ListViewObjNr; the Escape handler compares the current height with this value
    ''' for exact equality before shrinking the list.
    ''' </summary>
    Private HListViewObjNrHoeheVoll As Short
    ''' <summary>
    ''' Height that Escape sets ListViewObjNr to, together with the background colour of
    ''' Haus6Start.LblColorLeave.
    ''' </summary>
    Private HListViewObjNrHoeheKlein As Short
    '
    Private Sub ButtonManASp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonManASp.Click
111:
        ' Any exception in this handler, including a CDec failure while totalling, goes to the
        ' handler below, which ends the whole program.
        Try
            ' The last row is treated as the totals row, so fewer than two rows means there is no
            ' data row to edit.
            If ListViewEhtNr.Items.Count < 2 Then Exit Sub
            If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub
            '
            If IsNumeric((TxtManAEhtAnteil.Text)) = True Then
                ' With Option Strict Off the text is converted implicitly on assignment; the
                ' IsNumeric test above keeps that conversion from throwing.
                HManABruBetr = TxtManAEhtAnteil.Text
            Else
                ' The prompt reuses the label's caption, so it names the field the user must
                ' check; nothing has been written yet when this exits.
                MsgBox(LblManAAnteil.Text & " prüfen!", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, H5PKonst.HProgBez)
                Exit Sub
            End If
            ' Both amounts are validated before any row is touched, so a bad second value leaves
            ' every row and record unchanged.
            If IsNumeric((TxtManAEhtVStBetr.Text)) = True Then
                HManAVStBetr = TxtManAEhtVStBetr.Text
            Else
                MsgBox(LblManAVStBetr.Text & " prüfen!", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, H5PKonst.HProgBez)
                Exit Sub
            End If
            ' Every selected row receives the same pair of amounts and has its own record read,
            ' updated and written back in turn.
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                ' Column 4 shows the first amount and column 5 the VSt amount, each formatted by
                ' FunNumDru72 through HNumD.
                HNumD = HManABruBetr : LVItemEhtNr.SubItems(4).Text = FunNumDru72(HNumD)
                HNumD = HManAVStBetr : LVItemEhtNr.SubItems(5).Text = FunNumDru72(HNumD)
                ' The last column of a row holds the record number used by the SubEht6 routines.
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                ' In this single-line If both statements run only for non-numeric text. Exit Sub
                ' then leaves the whole handler, so later selected rows are skipped and the totals
                ' are not rebuilt. The screen values just written to columns 4 and 5 of this row
                ' stay, but earlier rows already saved keep their stored values.
                If IsNumeric(HText1) = False Then HEhtSatzNr = 0 : Exit Sub
                ' Implicit string-to-number conversion, safe here because of the IsNumeric test
                ' above.
                HEhtSatzNr = HText1
                '
                SubEht6Open() : SubEht6GetH()
                '
                Select Case HVKtoNr
                    ' HVKtoNr selects one of 99 numbered field pairs, B for the first amount and V
                    ' for the VSt amount. A value outside 1 to 99 matches no Case, so the record
                    ' is written back with no field changed.
                    Case 1
                        HEhtManAAbrB01 = HManABruBetr
                        HEhtManAAbrV01 = HManAVStBetr
                    Case 2
                        HEhtManAAbrB02 = HManABruBetr
                        HEhtManAAbrV02 = HManAVStBetr
                    Case 3
                        HEhtManAAbrB03 = HManABruBetr
                        HEhtManAAbrV03 = HManAVStBetr
                    Case 4
                        HEhtManAAbrB04 = HManABruBetr
                        HEhtManAAbrV04 = HManAVStBetr
                    Case 5
                        HEhtManAAbrB05 = HManABruBetr
                        HEhtManAAbrV05 = HManAVStBetr
                    Case 6
                        HEhtManAAbrB06 = HManABruBetr
                        HEhtManAAbrV06 = HManAVStBetr
                    Case 7
                        HEhtManAAbrB07 = HManABruBetr
                        HEhtManAAbrV07 = HManAVStBetr
                    Case 8
                        HEhtManAAbrB08 = HManABruBetr
                        HEhtManAAbrV08 = HManAVStBetr
                    Case 9
                        HEhtManAAbrB09 = HManABruBetr
                        HEhtManAAbrV09 = HManAVStBetr
                    Case 10
                        HEhtManAAbrB10 = HManABruBetr
                        HEhtManAAbrV10 = HManAVStBetr
                    Case 11
                        HEhtManAAbrB11 = HManABruBetr
                        HEhtManAAbrV11 = HManAVStBetr
                    Case 12
                        HEhtManAAbrB12 = HManABruBetr
                        HEhtManAAbrV12 = HManAVStBetr
                    Case 13
                        HEhtManAAbrB13 = HManABruBetr
                        HEhtManAAbrV13 = HManAVStBetr
                    Case 14
                        HEhtManAAbrB14 = HManABruBetr
                        HEhtManAAbrV14 = HManAVStBetr
                    Case 15
                        HEhtManAAbrB15 = HManABruBetr
                        HEhtManAAbrV15 = HManAVStBetr
                    Case 16
                        HEhtManAAbrB16 = HManABruBetr
                        HEhtManAAbrV16 = HManAVStBetr
                    Case 17
                        HEhtManAAbrB17 = HManABruBetr
                        HEhtManAAbrV17 = HManAVStBetr
                    Case 18
                        HEhtManAAbrB18 = HManABruBetr
                        HEhtManAAbrV18 = HManAVStBetr
                    Case 19
                        HEhtManAAbrB19 = HManABruBetr
                        HEhtManAAbrV19 = HManAVStBetr
                    Case 20
                        HEhtManAAbrB20 = HManABruBetr
                        HEhtManAAbrV20 = HManAVStBetr
                    Case 21
                        HEhtManAAbrB21 = HManABruBetr
                        HEhtManAAbrV21 = HManAVStBetr
                    Case 22
                        HEhtManAAbrB22 = HManABruBetr
                        HEhtManAAbrV22 = HManAVStBetr
                    Case 23
                        HEhtManAAbrB23 = HManABruBetr
                        HEhtManAAbrV23 = HManAVStBetr
                    Case 24
                        HEhtManAAbrB24 = HManABruBetr
                        HEhtManAAbrV24 = HManAVStBetr
                    Case 25
                        HEhtManAAbrB25 = HManABruBetr
                        HEhtManAAbrV25 = HManAVStBetr
                    Case 26
                        HEhtManAAbrB26 = HManABruBetr
                        HEhtManAAbrV26 = HManAVStBetr
                    Case 27
                        HEhtManAAbrB27 = HManABruBetr
                        HEhtManAAbrV27 = HManAVStBetr
                    Case 28
                        HEhtManAAbrB28 = HManABruBetr
                        HEhtManAAbrV28 = HManAVStBetr
                    Case 29
                        HEhtManAAbrB29 = HManABruBetr
                        HEhtManAAbrV29 = HManAVStBetr
                    Case 30
                        HEhtManAAbrB30 = HManABruBetr
                        HEhtManAAbrV30 = HManAVStBetr
                    Case 31
                        HEhtManAAbrB31 = HManABruBetr
                        HEhtManAAbrV31 = HManAVStBetr
                    Case 32
                        HEhtManAAbrB32 = HManABruBetr
                        HEhtManAAbrV32 = HManAVStBetr
                    Case 33
                        HEhtManAAbrB33 = HManABruBetr
                        HEhtManAAbrV33 = HManAVStBetr
                    Case 34
                        HEhtManAAbrB34 = HManABruBetr
                        HEhtManAAbrV34 = HManAVStBetr
                    Case 35
                        HEhtManAAbrB35 = HManABruBetr
                        HEhtManAAbrV35 = HManAVStBetr
                    Case 36
                        HEhtManAAbrB36 = HManABruBetr
                        HEhtManAAbrV36 = HManAVStBetr
                    Case 37
                        HEhtManAAbrB37 = HManABruBetr
                        HEhtManAAbrV37 = HManAVStBetr
                    Case 38
                        HEhtManAAbrB38 = HManABruBetr
                        HEhtManAAbrV38 = HManAVStBetr
                    Case 39
                        HEhtManAAbrB39 = HManABruBetr
                        HEhtManAAbrV39 = HManAVStBetr
                    Case 40
                        HEhtManAAbrB40 = HManABruBetr
                        HEhtManAAbrV40 = HManAVStBetr
                    Case 41
                        HEhtManAAbrB41 = HManABruBetr
                        HEhtManAAbrV41 = HManAVStBetr
                    Case 42
                        HEhtManAAbrB42 = HManABruBetr
                        HEhtManAAbrV42 = HManAVStBetr
                    Case 43
                        HEhtManAAbrB43 = HManABruBetr
                        HEhtManAAbrV43 = HManAVStBetr
                    Case 44
                        HEhtManAAbrB44 = HManABruBetr
                        HEhtManAAbrV44 = HManAVStBetr
                    Case 45
                        HEhtManAAbrB45 = HManABruBetr
                        HEhtManAAbrV45 = HManAVStBetr
                    Case 46
                        HEhtManAAbrB46 = HManABruBetr
                        HEhtManAAbrV46 = HManAVStBetr
                    Case 47
                        HEhtManAAbrB47 = HManABruBetr
                        HEhtManAAbrV47 = HManAVStBetr
                    Case 48
                        HEhtManAAbrB48 = HManABruBetr
                        HEhtManAAbrV48 = HManAVStBetr
                    Case 49
                        HEhtManAAbrB49 = HManABruBetr
                        HEhtManAAbrV49 = HManAVStBetr
                    Case 50
                        HEhtManAAbrB50 = HManABruBetr
                        HEhtManAAbrV50 = HManAVStBetr
                    Case 51
                        HEhtManAAbrB51 = HManABruBetr
                        HEhtManAAbrV51 = HManAVStBetr
                    Case 52
                        HEhtManAAbrB52 = HManABruBetr
                        HEhtManAAbrV52 = HManAVStBetr
                    Case 53
                        HEhtManAAbrB53 = HManABruBetr
                        HEhtManAAbrV53 = HManAVStBetr
                    Case 54
                        HEhtManAAbrB54 = HManABruBetr
                        HEhtManAAbrV54 = HManAVStBetr
                    Case 55
                        HEhtManAAbrB55 = HManABruBetr
                        HEhtManAAbrV55 = HManAVStBetr
                    Case 56
                        HEhtManAAbrB56 = HManABruBetr
                        HEhtManAAbrV56 = HManAVStBetr
                    Case 57
                        HEhtManAAbrB57 = HManABruBetr
                        HEhtManAAbrV57 = HManAVStBetr
                    Case 58
                        HEhtManAAbrB58 = HManABruBetr
                        HEhtManAAbrV58 = HManAVStBetr
                    Case 59
                        HEhtManAAbrB59 = HManABruBetr
                        HEhtManAAbrV59 = HManAVStBetr
                    Case 60
                        HEhtManAAbrB60 = HManABruBetr
                        HEhtManAAbrV60 = HManAVStBetr
                    Case 61
                        HEhtManAAbrB61 = HManABruBetr
                        HEhtManAAbrV61 = HManAVStBetr
                    Case 62
                        HEhtManAAbrB62 = HManABruBetr
                        HEhtManAAbrV62 = HManAVStBetr
                    Case 63
                        HEhtManAAbrB63 = HManABruBetr
                        HEhtManAAbrV63 = HManAVStBetr
                    Case 64
                        HEhtManAAbrB64 = HManABruBetr
                        HEhtManAAbrV64 = HManAVStBetr
                    Case 65
                        HEhtManAAbrB65 = HManABruBetr
                        HEhtManAAbrV65 = HManAVStBetr
                    Case 66
                        HEhtManAAbrB66 = HManABruBetr
                        HEhtManAAbrV66 = HManAVStBetr
                    Case 67
                        HEhtManAAbrB67 = HManABruBetr
                        HEhtManAAbrV67 = HManAVStBetr
                    Case 68
                        HEhtManAAbrB68 = HManABruBetr
                        HEhtManAAbrV68 = HManAVStBetr
                    Case 69
                        HEhtManAAbrB69 = HManABruBetr
                        HEhtManAAbrV69 = HManAVStBetr
                    Case 70
                        HEhtManAAbrB70 = HManABruBetr
                        HEhtManAAbrV70 = HManAVStBetr
                    Case 71
                        HEhtManAAbrB71 = HManABruBetr
                        HEhtManAAbrV71 = HManAVStBetr
                    Case 72
                        HEhtManAAbrB72 = HManABruBetr
                        HEhtManAAbrV72 = HManAVStBetr
                    Case 73
                        HEhtManAAbrB73 = HManABruBetr
                        HEhtManAAbrV73 = HManAVStBetr
                    Case 74
                        HEhtManAAbrB74 = HManABruBetr
                        HEhtManAAbrV74 = HManAVStBetr
                    Case 75
                        HEhtManAAbrB75 = HManABruBetr
                        HEhtManAAbrV75 = HManAVStBetr
                    Case 76
                        HEhtManAAbrB76 = HManABruBetr
                        HEhtManAAbrV76 = HManAVStBetr
                    Case 77
                        HEhtManAAbrB77 = HManABruBetr
                        HEhtManAAbrV77 = HManAVStBetr
                    Case 78
                        HEhtManAAbrB78 = HManABruBetr
                        HEhtManAAbrV78 = HManAVStBetr
                    Case 79
                        HEhtManAAbrB79 = HManABruBetr
                        HEhtManAAbrV79 = HManAVStBetr
                    Case 80
                        HEhtManAAbrB80 = HManABruBetr
                        HEhtManAAbrV80 = HManAVStBetr
                    Case 81
                        HEhtManAAbrB81 = HManABruBetr
                        HEhtManAAbrV81 = HManAVStBetr
                    Case 82
                        HEhtManAAbrB82 = HManABruBetr
                        HEhtManAAbrV82 = HManAVStBetr
                    Case 83
                        HEhtManAAbrB83 = HManABruBetr
                        HEhtManAAbrV83 = HManAVStBetr
                    Case 84
                        HEhtManAAbrB84 = HManABruBetr
                        HEhtManAAbrV84 = HManAVStBetr
                    Case 85
                        HEhtManAAbrB85 = HManABruBetr
                        HEhtManAAbrV85 = HManAVStBetr
                    Case 86
                        HEhtManAAbrB86 = HManABruBetr
                        HEhtManAAbrV86 = HManAVStBetr
                    Case 87
                        HEhtManAAbrB87 = HManABruBetr
                        HEhtManAAbrV87 = HManAVStBetr
                    Case 88
                        HEhtManAAbrB88 = HManABruBetr
                        HEhtManAAbrV88 = HManAVStBetr
                    Case 89
                        HEhtManAAbrB89 = HManABruBetr
                        HEhtManAAbrV89 = HManAVStBetr
                    Case 90
                        HEhtManAAbrB90 = HManABruBetr
                        HEhtManAAbrV90 = HManAVStBetr
                    Case 91
                        HEhtManAAbrB91 = HManABruBetr
                        HEhtManAAbrV91 = HManAVStBetr
                    Case 92
                        HEhtManAAbrB92 = HManABruBetr
                        HEhtManAAbrV92 = HManAVStBetr
                    Case 93
                        HEhtManAAbrB93 = HManABruBetr
                        HEhtManAAbrV93 = HManAVStBetr
                    Case 94
                        HEhtManAAbrB94 = HManABruBetr
                        HEhtManAAbrV94 = HManAVStBetr
                    Case 95
                        HEhtManAAbrB95 = HManABruBetr
                        HEhtManAAbrV95 = HManAVStBetr
                    Case 96
                        HEhtManAAbrB96 = HManABruBetr
                        HEhtManAAbrV96 = HManAVStBetr
                    Case 97
                        HEhtManAAbrB97 = HManABruBetr
                        HEhtManAAbrV97 = HManAVStBetr
                    Case 98
                        HEhtManAAbrB98 = HManABruBetr
                        HEhtManAAbrV98 = HManAVStBetr
                    Case 99
                        HEhtManAAbrB99 = HManABruBetr
                        HEhtManAAbrV99 = HManAVStBetr
                End Select

                ' The record is written back and file number DNr6Eht is closed inside the loop, so
                ' each selected row opens and closes it once.
                SubEht6PutH()
                FileClose(DNr6Eht)
                ' Clearing the edit counter after a save stops the close prompt from appearing for
                ' changes already stored.
                ZKeyPress = 0

                ' The totals are rebuilt after every selected row, not once at the end, so the
                ' labels are current even if a later row exits early.
                HSu2 = 0 : HSu21 = 0
                ' The loop stops one row short so the totals row itself is not added into its own
                ' sums.
                For Z1 = 0 To ListViewEhtNr.Items.Count - 2
                    LVItemEhtNr = ListViewEhtNr.Items(Z1)
                    ' CDec throws on any non-numeric text in column 4 or 5 of a data row, which
                    ' ends the program through the error handler.
                    HSu2 = HSu2 + CDec(LVItemEhtNr.SubItems(4).Text)
                    HSu21 = HSu21 + CDec(LVItemEhtNr.SubItems(5).Text)
                Next Z1
                ' The last row receives the two sums, for example rows showing 100,00 and 250,00
                ' in column 4 give 350,00.
                LVItemEhtNr = ListViewEhtNr.Items(ListViewEhtNr.Items.Count - 1)
                HNumD = HSu2 : LVItemEhtNr.SubItems(4).Text = FunNumDru72(HNumD)
                HNumD = HSu21 : LVItemEhtNr.SubItems(5).Text = FunNumDru72(HNumD)
                HNumD = HSu2 : LblManABereits.Text = " bereits aufgeteilt EUR " & FunNumDru72(HNumD)
                ' The rest is HSu1 minus the column 4 sum; with HSu1 = 1000 and HSu2 = 350 the
                ' label shows Rest EUR 650,00. HSu1 is not assigned in this handler.
                HNumD = HSu1 - HSu2 : LblManARest.Text = " Rest EUR " & FunNumDru72(HNumD)
            Next
        Catch ex As Exception
            ' Err.Erl reports the last numeric line label passed before the error; this handler
            ' has only label 111, so 111 is what appears.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonManASp !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose with no argument closes every file opened with FileOpen, and the End that
            ' follows stops the application at once without further events.
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Runs the save prompt, then mirrors ListViewObjNr into Haus6Start. The mirroring also runs
    ''' when the close is cancelled.
    ''' </summary>
    Private Sub H5PManA_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
50:         FileClose()
            ' A nonzero count means keys were pressed since the last save or since the form
            ' opened.
            If ZKeyPress > 0 Then
                result = MsgBox("Soll der Bildschirm noch gespeichert werden ?", MsgBoxStyle.YesNoCancel, HProgBez)
                If result = MsgBoxResult.Yes Then
                    ' Cancel stays set after the save, so the form remains open. On the next close
                    ' ZKeyPress is 0 after a full save, so no prompt appears. If the button
                    ' handler exited early, for example with no selection, the count is kept and
                    ' the prompt returns.
                    e.Cancel = 1
                    ButtonManASp_Click(Nothing, Nothing)
                End If
                ' Under Option Strict Off the numbers 0 and 1 convert to False and True for
                ' e.Cancel.
                If result = MsgBoxResult.No Then e.Cancel = 0
                If result = MsgBoxResult.Cancel Then e.Cancel = 1
            End If
            '
            '       Sichern der bei diesem Bildschirm evtl. veränderten ObjNr-Positionen
            '
200:        Haus6Start.ListViewObjNr.Items.Clear() : Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing
            ' The target list was cleared and its sorter removed just before this, so the rows
            ' added below keep source order and their indexes match the source. Headers are copied
            ' by index, which assumes the target list has at least as many columns as
            ' ListViewObjNr.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                Haus6Start.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next Z1
222:
            ' Each source row becomes a new target row: subitem 0 text creates the item, and the
            ' remaining columns are appended as subitems.
            For Z1 = 0 To ListViewObjNr.Items.Count - 1
                LVItemObjNr = ListViewObjNr.Items(Z1)
                HText1 = LVItemObjNr.SubItems(0).Text
224:            Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)
                ' Starts at 1 because subitem 0 is already the item text added above.
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                    LVItemObjNr = ListViewObjNr.Items(Z1)
226:                HText1 = LVItemObjNr.SubItems(Z2).Text
228:                Haus6Start.LVItemObjNr.SubItems.Add(HText1)
                Next Z2
            Next Z1
230:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Selection is restored by index, which only lines up because rows were added in
                ' the same order with no sorter active.
                Haus6Start.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next
            '
        Catch ex As Exception
            ' The Erl value shows which labelled step failed, for example 226 or 228 while copying
            ' a row's subitems, 230 while restoring the selection.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Counts edits for the close prompt, shrinks ListViewObjNr on Escape and turns Enter into a
    ''' Tab.
    ''' </summary>
    Private Sub H5PManA_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
111:
        Try
            ' Characters from space upward count as edits, umlauts included, and Backspace is
            ' counted below.
            If (eventArgs.KeyChar >= " ") Then
                ' Each counted key raises ZKeyPress; only its being above zero matters to the
                ' close prompt.
                ZKeyPress = ZKeyPress + 1
            End If
            ' Asc gives the character code, so control keys below space are matched by number
            ' here.
            Select Case Asc(eventArgs.KeyChar)
                ' Backspace is below space, so it is not counted by the test above and is counted
                ' here instead.
                Case 8  'BACKSPACE
                    ZKeyPress = ZKeyPress + 1
                Case 27 'ESCAPE
                    ' Escape acts only when the list is exactly at its full height; at any other
                    ' height the key falls through and nothing changes.
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
                        ' With a selection, the first selected row is scrolled into view so it
                        ' stays visible in the smaller list.
                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:                        HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                            ' The index is checked before EnsureVisible is called on that row.
                            If HListViewObjNrIndex >= 0 Then
312:                            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                            End If
                        End If
                        ' Returning here skips nothing else in the handler; the key itself is left
                        ' unhandled.
                        Exit Sub
                    End If
                Case 13 'CR
                    ' Clearing KeyChar and marking the event handled keeps the focused control
                    ' from acting on Enter. SendKeys.Send("{TAB}") then moves focus to the next
                    ' control in tab order.
                    eventArgs.KeyChar = ChrW(0)
                    eventArgs.Handled = 1
                    SendKeys.Send("{TAB}")
            End Select
        Catch ex As Exception
            ' Errors in this handler report Err.Erl from labels 111, 310 or 312 and then end the
            ' program like the other handlers.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
End Class
