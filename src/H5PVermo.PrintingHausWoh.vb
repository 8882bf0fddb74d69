' Prints and previews owner address output, either for the house owner or for each apartment owner
' selected in ListViewEhtNr. Every print path first prepares shared address state, through
' SubAnschriftHauseigentuemer for the house or through SubEht6Open, SubEht6GetH and
' SubDruAnschriftWohBilden per selected owner, and then hands PrintDocument1 to a print or preview
' dialog. The owner record number comes from the last list column and is stored in HEhtSatzNr
' before the record read. A marker glyph in the first column mirrors the list selection. A nested
' comparer orders list items by the column index in HSortSpalte.
Partial Friend Class H5PVermo
    Inherits System.Windows.Forms.Form

#Region " M E N Ü - R O U T I N E N - Mandanten "
    Private Sub MnuAusVermo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click
        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub
#End Region

#Region "DruckProzeduren"

    Private Sub DruckHaus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DruckHaus.Click
        ' The house-owner address is built before the dialog opens, so the Print call that follows
        ' on OK works with the current data.
        Call SubAnschriftHauseigentuemer()

        PrintDialog1.AllowSelection = True
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSomePages = True
        PrintDialog1.Document = PrintDocument1

        ' Only OK prints; Cancel leaves the document unprinted. This handler has no error trap,
        ' unlike the preview handlers.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub DruckvorschauHaus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DruckvorschauHaus.Click
        On Error GoTo Fehler

        Call SubAnschriftHauseigentuemer()

        PrintPreviewDialog1.Document = PrintDocument1
        ' The preview window is placed at 10,10, and its width and height come from HW900 and
        ' HH540.
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)

        If PrintPreviewDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintDocument1.Print()
        End If
        Exit Sub
' On any error the message is shown, all open files are closed and End terminates the whole
' application, not just this handler.
Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".DruckvorschauHaus!" & vbCrLf & "Fehlerzeile = " & Err.Erl
        Call SubFehlermeldung()
        FileClose() : End
    End Sub

    'Druckvorschau Vermo Wohnung
    Private Sub DruckvorschauWoh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DruckvorschauWoh.Click
        On Error GoTo Fehler

        ' An empty list exits silently, while a list with nothing selected warns the user.
        If ListViewEhtNr.Items.Count = 0 Then Exit Sub
        If ListViewEhtNr.SelectedItems.Count = 0 Then
            MsgBox("Für die Druckvorschau muss ein Woh.-Eigentümer markiert sein!", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If

        'dimension: Eigentümer-Nr. wurde als letzte Spalte versteckt, hier auslesen:
        For Each LVItemEhtNr In ListViewEhtNr.SelectedItems  'listview abklappern
            ' The owner number is read from the last column. With 5 columns, for example, that is
            ' SubItems(4).
            HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
            ' A non-numeric value stops the whole loop, so the remaining selected owners are not
            ' previewed.
            If Not IsNumeric(HText1) Then
                MsgBox("Interner Fehler in " & Me.Name & " .DruckvorschauWoh !")
                Exit Sub
            End If
            ' The shared record number is set here, before the open and read calls that follow.
            HEhtSatzNr = CInt(HText1)

            Call SubEht6Open()
            Call SubEht6GetH()
            ' The file is closed after each read, so every iteration opens it again.
            FileClose(DNr6Eht)

            Call SubDruAnschriftWohBilden()
            PrintPreviewDialog1.Document = PrintDocument1
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)

            ' Each selected owner gets its own preview dialog, shown one after another.
            If PrintPreviewDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                PrintDocument1.Print()
            End If
        Next LVItemEhtNr
        Exit Sub

Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".DruckvorschauWoh !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        Call SubFehlermeldung()
        FileClose() : End
    End Sub

    Private Sub DruckWoh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DruckWoh.Click
        On Error GoTo Fehler

        If ListViewEhtNr.Items.Count = 0 Then Exit Sub
        If ListViewEhtNr.SelectedItems.Count = 0 Then
            MsgBox("Für die Druckausgabe müssen die Woh.-Eigentümer markiert sein!", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        PrintDialog1.AllowSelection = True
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSomePages = True
        PrintDialog1.Document = PrintDocument1

        ' A single dialog serves all selected owners, and each owner is then printed with the same
        ' settings without further prompting.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            'dimension: Eigentümer-Nr. wurde als letzte Spalte versteckt, hier auslesen:
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems  'listview abklappern
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If Not IsNumeric(HText1) Then
                    MsgBox("hier interner Fehler in " & Me.Name & ".DruckWoh !")
                    Exit Sub
                End If
                HEhtSatzNr = CInt(HText1)
                Call SubEht6Open()

                Call SubEht6GetH()
                FileClose(DNr6Eht)

                Call SubDruAnschriftWohBilden()
                ' Each owner becomes a separate print job.
                PrintDocument1.Print()
            Next LVItemEhtNr
        End If
        Exit Sub
Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken Wohnungen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        Call SubFehlermeldung()
        FileClose() : End
    End Sub
#End Region

#Region "ListViewEhtNr-Routines"
    Private Sub ListViewEhtNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
        On Error GoTo Fehler
        If ListViewEhtNr.Items.Count = 0 Then Exit Sub
        ' Clearing the selection leaves the old markers in place, because this exit happens before
        ' the loop runs.
        If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub
        'an Hand des Markierer-Balkens ►
        For Each LVItemEhtNr In ListViewEhtNr.Items     'listview abklappern
            If LVItemEhtNr.Selected = False Then
                ' Unselected rows lose the marker and selected rows receive it, so several rows
                ' can carry it at once.
                LVItemEhtNr.SubItems(0).Text = vbNullString
            Else                                       'geklickter eintrag
                LVItemEhtNr.SubItems(0).Text = "►"
            End If
        Next LVItemEhtNr
        Exit Sub
Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr_SelectedIndex !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        Call SubFehlermeldung()
        FileClose() : End
    End Sub

    Private Sub ListViewEhtNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Enter
        ' The highlight colours are taken from labels on Haus6Start, so changing those labels
        ' changes this list as well.
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewEhtNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Leave
        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewEhtNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseEnter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewEhtNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseLeave
        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
#End Region

    '--------------------------------------------------------------

    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchAltDatLoe.Click
        ' All open files are closed before this form is closed and the deletion form is shown.
        FileClose()
        Close()
        H5PAltDatLoe.Show()
    End Sub
#Region "Sortierung Klasse"
    Friend Class CompareByColumnA
        Implements System.Collections.IComparer

        Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            On Error GoTo Fehler
            ' The comparison is culture-sensitive text comparison, not numeric, so "10" sorts
            ' before "9". HSortSpalte must be a valid subitem index for both items; otherwise the
            ' error path ends the program.
            Compare = [String].Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text, CType(y, ListViewItem).SubItems(HSortSpalte).Text)
            Exit Function
Fehler:
            HSubFehlerText1 = "Fehler in der H5PVermo.Routine Sortierung Function Compare() !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose() : End
        End Function
    End Class
#End Region

End Class
