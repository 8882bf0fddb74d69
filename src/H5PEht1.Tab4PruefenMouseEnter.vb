' Validates the seven extra booking amounts on tab 4, reloads the selected apartment record into
' every tab when editing is aborted, and when the form closes offers to save, runs the check-sum
' routine and mirrors this form's object list into Haus6Start.ListViewObjNr. State is shared
' through fields rather than parameters. ZKeyPress counts unsaved edits: abort resets it, and
' FormClosing reads it to decide whether to ask about saving. HFehlKz carries the validation
' result back to the caller. HEhtSatzNr and the HEht* values pass a record between the file
' routines and the tab fill routines. Every Try block reports failures through SubFehlermeldung
' with Err.Erl, closes all files and ends the application, and all highlight colours come from two
' labels on Haus6Start.
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

    '   prüft die Eingaben in der Maske
    Public Sub SubEht1Tab4Pruefen()
60:     Try
            '   Zusatz-Buchungspositionen
            HFehlKz = True  '   Fehler-KZ
            ' HFehlKz was set True just above and becomes False on the first rejected field, so
            ' the caller reads True as meaning all seven amounts were accepted. Checking stops at
            ' that first bad field: fields before it are already copied into their HEhtZus
            ' variable, and fields after it keep their previous values.
            If IsNumeric(TxtEht1Tab4Zus1.Text) = True AndAlso FunDecOk(TxtEht1Tab4Zus1.Text) Then
                ' CDec is only reached after both IsNumeric and FunDecOk accept the text. It
                ' converts using the current culture, so with German settings "12,50" becomes
                ' 12.50.
                HEhtZus1 = CDec(TxtEht1Tab4Zus1.Text)
            Else
                ' The message is built from the field's label text, so the user sees which box to
                ' correct, and the sub leaves at once without checking the remaining fields.
                MsgBox(LblEht1Tab4Zus1.Text & " prüfen.", MsgBoxStyle.Critical, HProgBez)
                HFehlKz = False
                Exit Sub
            End If
            ' The other six fields repeat the same pattern, each with its own label, text box and
            ' HEhtZus target.
            If IsNumeric(TxtEht1Tab4Zus2.Text) = True AndAlso FunDecOk(TxtEht1Tab4Zus2.Text) Then
                HEhtZus2 = CDec(TxtEht1Tab4Zus2.Text)
            Else
                MsgBox(LblEht1Tab4Zus2.Text & " fehlt.", MsgBoxStyle.Critical, HProgBez)
                HFehlKz = False
                Exit Sub
            End If
            If IsNumeric(TxtEht1Tab4Zus3.Text) = True AndAlso FunDecOk(TxtEht1Tab4Zus3.Text) Then
                HEhtZus3 = CDec(TxtEht1Tab4Zus3.Text)
            Else
                MsgBox(LblEht1Tab4Zus3.Text & " fehlt.", MsgBoxStyle.Critical, HProgBez)
                HFehlKz = False
                Exit Sub
            End If
            If IsNumeric(TxtEht1Tab4Zus4.Text) = True AndAlso FunDecOk(TxtEht1Tab4Zus4.Text) Then
                HEhtZus4 = CDec(TxtEht1Tab4Zus4.Text)
            Else
                MsgBox(LblEht1Tab4Zus4.Text & " fehlt.", MsgBoxStyle.Critical, HProgBez)
                HFehlKz = False
                Exit Sub
            End If
            If IsNumeric(TxtEht1Tab4Zus5.Text) = True AndAlso FunDecOk(TxtEht1Tab4Zus5.Text) Then
                HEhtZus5 = CDec(TxtEht1Tab4Zus5.Text)
            Else
                MsgBox(LblEht1Tab4Zus5.Text & " fehlt.", MsgBoxStyle.Critical, HProgBez)
                HFehlKz = False
                Exit Sub
            End If
            If IsNumeric(TxtEht1Tab4Zus6.Text) = True AndAlso FunDecOk(TxtEht1Tab4Zus6.Text) Then
                HEhtZus6 = CDec(TxtEht1Tab4Zus6.Text)
            Else
                MsgBox(LblEht1Tab4Zus6.Text & " fehlt.", MsgBoxStyle.Critical, HProgBez)
                HFehlKz = False
                Exit Sub
            End If
            ' This is the last field, so passing it leaves HFehlKz True and all seven HEhtZus
            ' values freshly set.
            If IsNumeric(TxtEht1Tab4Zus7.Text) = True AndAlso FunDecOk(TxtEht1Tab4Zus7.Text) Then
                HEhtZus7 = CDec(TxtEht1Tab4Zus7.Text)
            Else
                MsgBox(LblEht1Tab4Zus7.Text & " fehlt.", MsgBoxStyle.Critical, HProgBez)
                HFehlKz = False
                Exit Sub
            End If
        Catch ex As Exception
            ' Err.Erl gives the most recent numeric label passed, and that is the label on the
            ' Try, so any failure in these checks reports 60.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubEht1Tab4Pruefen !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened through FileOpen, and then End
            ' stops the whole application, so no record file is left open.
            FileSystem.FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Abort throws away the edits on screen. It clears the change counter and reloads the selected
    ''' apartment from its file into all tabs, or switches to new-entry mode when no apartment is
    ''' stored.
    ''' </summary>
    Private Sub ButtonEht1Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEht1Abbruch.Click
10:     Try
            ' With ZKeyPress back at 0, FormClosing no longer asks whether the screen should be
            ' saved.
            ZKeyPress = 0
            ' An empty list means there is nothing to reload, so the account-statement menu text
            ' is cleared and SubEht1Erf starts a fresh entry instead.
            If ListViewEhtNr.Items.Count = 0 Then
                MsgBox("keine Wohnung gespeichert !" & vbNewLine & _
                       "nur Aufruf >" & MnuEht1Erf.Text & "< möglich !", _
                       MsgBoxStyle.Information, HProgBez)
                MnuAnzEhtKtoAuszug.Text = CStr(Nothing)
                SubEht1Erf()
                Exit Sub
            End If
            '   falls nichts angeklickt ist, wird immer der 1. Satz angezeigt
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                ' Selecting item 0 gives the loop below at least one row, so an abort with nothing
                ' clicked always redisplays the first apartment.
                ListViewEhtNr.Items(0).Selected = True
                TabControl.SelectedIndex = 0
            End If
22:         For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                '   Wohnungs-Nr. speichern
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                ' The record number is kept in the list's last column, and a row whose value there
                ' is not numeric is skipped rather than read.
                If IsNumeric(HText1) = False Then Continue For
                ' The record number goes into the shared HEhtSatzNr before the file is opened and
                ' read.
                HEhtSatzNr = CInt(HText1)
                '   Eht-Satz lesen
                SubEht6Open()
                SubEht6GetH()
                ' The file is closed straight after the single record is read, so it is not held
                ' open while the tabs are filled, and each selected row opens it again.
                FileClose(DNr6Eht)

                '   Kontoauszug anzeigen
                MnuAnzEhtKtoAuszug.Text = "Kontoauszug anzeigen für die Wohnung " & _
                        CStr(HEhtNr1) & "/" & CStr(HEhtNr2) & Space(2) & _
                        HEhtAlphaCode
                '   TabControl sichtbar machen
                TabControl.SelectedIndex = 0
                '   Tab4 füllen
                SubEht1Tab4Fuellen()
                '   Tab3 füllen
                SubEht1Tab3Fuellen()
                '   Tab2 füllen
                SubEht1Tab2Fuellen()
                '   Tab1 füllen
                SubEht1Tab1Fuellen()
                '   Tab0 füllen
                SubEht1Tab0Fuellen()
                '   Wohnungs-Daten anzeigen
                SubEht1Tab0Aufbau()
                ' SubEht1Aend runs after all tabs are refilled and Tab0 is built. With several
                ' rows selected, each pass overwrites the same controls, so the last selected row
                ' is the one left on screen.
                SubEht1Aend()
            Next
        Catch ex As Exception
            ' Err.Erl reports 10 when the failure comes before the record loop and 22 when it
            ' comes inside it.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubEht1Abbruch !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileSystem.FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Closing first closes all files and asks about saving when ZKeyPress shows edits. It then
    ''' recomputes the check sums and rebuilds the start form's object list from this form's copy.
    ''' </summary>
    Private Sub H5PEht1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim MaxCol As Integer
        Dim MaxRow As Integer

        Try

            ' Every FileOpen handle is closed first, whatever the user answers below.
            FileSystem.FileClose()
100:        If ZKeyPress > 0 Then
                ' Yes cancels the close and runs the save button handler, so the form stays open
                ' after saving; No lets it close; Cancel keeps it open. When ZKeyPress is 0 no
                ' question is asked and e.Cancel stays False.
                result = MsgBox("Soll der Bildschirm noch gespeichert werden ?", MsgBoxStyle.YesNoCancel, HProgBez)
                If result = MsgBoxResult.Yes Then
                    e.Cancel = True
                    ButtonEht1Sp_Click(Nothing, Nothing)
                End If
                If result = MsgBoxResult.No Then
                    e.Cancel = False
                End If
                If result = MsgBoxResult.Cancel Then
                    e.Cancel = True
                End If
            End If
            ' Prüfsomme speichern
            Cursor = Cursors.WaitCursor
            ' SubEhtPruefenSummen runs under a wait cursor. It and the list copy below run even
            ' when e.Cancel was set above, because nothing returns early.
            SubEhtPruefenSummen()
            Cursor = Cursors.Default

            ' ListView Haus6Start übertragen
200:        Haus6Start.ListViewObjNr.Items.Clear()
            ' Inside this With, plain ListViewObjNr means this form's list and the dotted form
            ' means Haus6Start's list. Removing the item sorter keeps a custom comparer from
            ' reordering rows while they are added.
            With Haus6Start.ListViewObjNr
                .ListViewItemSorter = Nothing
                ' Header texts are copied by index from 0 to MaxCol, so Haus6Start's list needs at
                ' least as many columns as this one. With 5 columns MaxCol is 4 and five headers
                ' are copied.
                MaxCol = ListViewObjNr.Columns.Count - 1
                ' Colums-Text neu eintragen
                Z1 = 0
                Do While Z1 <= MaxCol
                    .Columns.Item(Z1).Text = ListViewObjNr.Columns(Z1).Text
                    Z1 = Z1 + 1
                Loop
            End With
            ' Listitems sichtbar aktualisieren
222:        With Haus6Start
                ' Each row is rebuilt: SubItems(0) becomes the new item's text and SubItems 1 to
                ' MaxCol are appended. For example, 3 rows of 4 columns give 3 items, each with 3
                ' extra subitems. Z1, Z2 and LVItemObjNr are not declared in this sub, so these
                ' loops overwrite their values.
                MaxRow = ListViewObjNr.Items.Count - 1
                Z1 = 0
                Do While Z1 <= MaxRow
                    LVItemObjNr = ListViewObjNr.Items(Z1)
                    HText1 = LVItemObjNr.SubItems(0).Text
224:                .LVItemObjNr = .ListViewObjNr.Items.Add(HText1)
                    MaxCol = ListViewObjNr.Columns.Count - 1
                    Z2 = 1
                    Do While Z2 <= MaxCol
                        ' Fetching the source row again on each pass returns the same item as
                        ' before the inner loop, while .LVItemObjNr is Haus6Start's new item that
                        ' receives the subitems.
                        LVItemObjNr = ListViewObjNr.Items(Z1)
226:                    HText1 = LVItemObjNr.SubItems(Z2).Text
228:                    .LVItemObjNr.SubItems.Add(HText1)
                        Z2 = Z2 + 1
                    Loop
                    Z1 = Z1 + 1
                Loop
230:            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                    ' Selection is carried over by index, which lines up only while the target
                    ' rows stay in the source order in which they were just added.
                    .ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
                Next
            End With

        Catch ex As Exception
            ' Err.Erl reports 100, 200, 222, 224, 226, 228 or 230, depending on which labelled
            ' step was reached last before the failure.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".FormClosing !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileSystem.FileClose()
            End
        End Try
    End Sub

    Private Sub MnuStTermigO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStTermigO.Click
        ' FileClose with no arguments closes all FileOpen handles before Close raises FormClosing.
        FileClose()
        ' Close raises FormClosing, which can cancel. H5PTermigO is shown only when this form closed.
        Me.Close()
        ' Visible stays True after Yes or Cancel in FormClosing. Yes saves but still keeps this
        ' form open, so H5PTermigO opens only after No, or when there were no edits to ask about.
        If Me.Visible Then Exit Sub
        H5PTermigO.Show()
    End Sub

    ' Hilfe einblenden
    Private Sub LblEht1Tab1EVRueck1Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab1EVRueck1Hilfe.Click
        ' Hilfe is a shared field reused by every help popup. The popup is placed 100 pixels right
        ' and 20 pixels below the top-left corner of the related text box, converted to screen
        ' coordinates.
        Hilfe = "Der Vortrag aus der letzten Abrechnung für diese Rücklage."
        Help.ShowPopup(Me, Hilfe, TxtEht1Tab1EVRueck1.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub ButtonEht1Abbruch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEht1Abbruch.MouseEnter
        ' The hover colours are read from two labels on Haus6Start each time, so changing those
        ' labels' BackColor recolours every control handled here.
        ButtonEht1Abbruch.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonEht1Abbruch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEht1Abbruch.MouseLeave
        ButtonEht1Abbruch.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    '   Col's einfärben
    Private Sub ButtonEht1Sp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEht1Sp.MouseEnter
        ButtonEht1Sp.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonEht1Sp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEht1Sp.MouseLeave
        ButtonEht1Sp.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    '   Hilfe einblenden
    Private Sub LblEht1Tab1LastAbrJNHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab1LastAbrJNHilfe.Click
        Hilfe = "Wird eine Nachzahlung aus der Nebenkosten-Abrechnung als Lastschrift eingezogen ?"
        Hilfe &= vbNewLine & "Beim Lastschrifteinzug müssen Sie die Bankdaten des"
        ' Any HObjEM value other than "E", including an empty one, gets the tenant wording.
        If HObjEM = "E" Then
            Hilfe &= " Woh.-Eigentümers erfassen."
        Else
            Hilfe &= " Mieters erfassen."
        End If
        Hilfe &= vbNewLine & "In der Abrechnung werden diese Daten gedruckt."
        ' This popup is anchored to the panel holding the yes/no buttons rather than to a text
        ' box.
        Help.ShowPopup(Me, Hilfe, PanelEht1Tab1LastAbrJN.PointToScreen(New Point(100, 20)))
    End Sub

    '=======================================================
    Private Sub TxtEht1Tab1LastBkBez_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtEht1Tab1LastBkBez.Enter
        ' Entering a bank-data field trims surrounding blanks, so "  ABC  " is shown as "ABC", and
        ' highlights the box with the start form's enter colour.
        TxtEht1Tab1LastBkBez.Text = Trim(TxtEht1Tab1LastBkBez.Text)
        TxtEht1Tab1LastBkBez.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1LastBkBIC_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtEht1Tab1LastBkBIC.Enter
        TxtEht1Tab1LastBkBIC.Text = Trim(TxtEht1Tab1LastBkBIC.Text)
        TxtEht1Tab1LastBkBIC.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1LastBkIBAN_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtEht1Tab1LastBkIBAN.Enter
        ' Same as the other bank fields, except the colour is set before trimming. The order makes
        ' no difference to the result.
        TxtEht1Tab1LastBkIBAN.BackColor = Haus6Start.LblColorEnter.BackColor
        TxtEht1Tab1LastBkIBAN.Text = Trim(TxtEht1Tab1LastBkIBAN.Text)
    End Sub
    Private Sub TxtEht1Tab1LastBkInh_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtEht1Tab1LastBkInh.Enter
        TxtEht1Tab1LastBkInh.BackColor = Haus6Start.LblColorEnter.BackColor
        TxtEht1Tab1LastBkInh.Text = Trim(TxtEht1Tab1LastBkInh.Text)
    End Sub
    '=======================================================

    Private Sub LblEht1Tab1ELNKHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab1ELNKHilfe.Click
        ' Same popup placement as the other help labels, this time anchored to TxtEht1Tab1ELNK.
        Hilfe = "Die lfd. monatliche Zahlung des Woh.-Eigentümers für Nebenkosten einschl. Heizung, ohne Rücklage."
        Help.ShowPopup(Me, Hilfe, TxtEht1Tab1ELNK.PointToScreen(New Point(100, 20)))
    End Sub

    '   Col's einfärben
    Private Sub CboEht1Tab0EhtArt_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboEht1Tab0EhtArt.MouseEnter
        CboEht1Tab0EhtArt.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    '   Col's einfärben
    Private Sub LblEht1Tab0AlphaCodeHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0AlphaCodeHilfe.MouseEnter
        ' Each help label turns to the enter colour when hovered. Every handler names its own
        ' control instead of using sender, so a copied handler must be retargeted by name.
        LblEht1Tab0AlphaCodeHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab0EhtArtHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtArtHilfe.MouseEnter
        LblEht1Tab0EhtArtHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab0EhtNr2Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtNr2Hilfe.MouseEnter
        LblEht1Tab0EhtNr2Hilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab0LeerJNHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0LeerJNHilfe.MouseEnter
        LblEht1Tab0LeerJNHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab0Termi1Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0Termi1Hilfe.MouseEnter
        LblEht1Tab0Termi1Hilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab0VBegHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0VBegHilfe.MouseEnter
        LblEht1Tab0VBegHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab0VEndHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0VEndHilfe.MouseEnter
        LblEht1Tab0VEndHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab1EGewerbeVStJNHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1EGewerbeVStJNHilfe.MouseEnter
        LblEht1Tab1EGewerbeVStJNHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab1ELNKHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1ELNKHilfe.MouseEnter
        LblEht1Tab1ELNKHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab1ELRueck1Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1ELRueck1Hilfe.MouseEnter
        LblEht1Tab1ELRueck1Hilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab1EVNKHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1EVNKHilfe.MouseEnter
        LblEht1Tab1EVNKHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab1EVRueck1Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1EVRueck1Hilfe.MouseEnter
        LblEht1Tab1EVRueck1Hilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab1LastAbrJNHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1LastAbrJNHilfe.MouseEnter
        LblEht1Tab1LastAbrJNHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab1MahnGebHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1MahnGebHilfe.MouseEnter
        LblEht1Tab1MahnGebHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab1MahnJNHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1MahnJNHilfe.MouseEnter
        LblEht1Tab1MahnJNHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab1MGewerbeMWStJNHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1MGewerbeMwStJNHilfe.MouseEnter
        LblEht1Tab1MGewerbeMwStJNHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab1MLNKHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1MLNKHilfe.MouseEnter
        LblEht1Tab1MLNKHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab1MStMieteHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1MStMieteHilfe.MouseEnter
        LblEht1Tab1MStMieteHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab1MUmlAusfHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1MUmlAusfHilfe.MouseEnter
        LblEht1Tab1MUmlAusfHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab1MVKGSMieteHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1MVKGSMieteHilfe.MouseEnter
        LblEht1Tab1MVKGSMieteHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab1MVNKHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1MVNKHilfe.MouseEnter
        LblEht1Tab1MVNKHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab2UebAbrSchlHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebAbrSchlHilfe.MouseEnter
        LblEht1Tab2UebAbrSchlHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab2UebBezAnteileHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebBezAnteileHilfe.MouseEnter
        LblEht1Tab2UebBezAnteileHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab2UebEhtAnteileHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebEhtAnteileHilfe.MouseEnter
        LblEht1Tab2UebEhtAnteileHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab2UebEhtHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebEhtHilfe.MouseEnter
        LblEht1Tab2UebEhtHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab2UebObjSuAnteileHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebObjSuAnteileHilfe.MouseEnter
        LblEht1Tab2UebObjSuAnteileHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab2UebObjSuHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebObjSuHilfe.MouseEnter
        LblEht1Tab2UebObjSuHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab2UebZ15BezHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebZ15BezHilfe.MouseEnter
        LblEht1Tab2UebZ15BezHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab2UebZ15VerbrauchHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebZ15VerbrauchHilfe.MouseEnter
        LblEht1Tab2UebZ15VerbrauchHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab3UebPers1BisHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab3UebPers1BisHilfe.MouseEnter
        LblEht1Tab3UebPers1BisHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab3UebPers1SchlHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab3UebPers1SchlHilfe.MouseEnter
        LblEht1Tab3UebPers1SchlHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab4Ueb2EhtHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab4Ueb2EhtHilfe.MouseEnter
        LblEht1Tab4Ueb2EhtHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab4Ueb2ObjBezHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab4Ueb2ObjBezHilfe.MouseEnter
        LblEht1Tab4Ueb2ObjBezHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab4Ueb2ObjSuHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab4Ueb2ObjSuHilfe.MouseEnter
        LblEht1Tab4Ueb2ObjSuHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    '   Col's einfärben
    Private Sub RadioEht1Tab0LeerJ_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab0LeerJ.Leave
        ' Radio buttons are highlighted on MouseEnter but reset on focus Leave, not on MouseLeave,
        ' so a hovered button that never received focus keeps the highlight.
        RadioEht1Tab0LeerJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab0LeerJ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab0LeerJ.MouseEnter
        RadioEht1Tab0LeerJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    '   Col's einfärben
    Private Sub RadioEht1Tab0LeerN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab0LeerN.Leave
        RadioEht1Tab0LeerN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab0LeerN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab0LeerN.MouseEnter
        RadioEht1Tab0LeerN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ' einfärben
    Private Sub RadioEht1Tab1EGewerbeVStJ_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1EGewerbeVStJ.Leave
        ' The Tab1 radio buttons repeat the same pairing as the Tab0 buttons: MouseEnter
        ' highlights and focus Leave restores the colour.
        RadioEht1Tab1EGewerbeVStJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab1EGewerbeVStJ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1EGewerbeVStJ.MouseEnter
        RadioEht1Tab1EGewerbeVStJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEht1Tab1EGewerbeVStN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1EGewerbeVStN.Leave
        RadioEht1Tab1EGewerbeVStN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab1EGewerbeVStN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1EGewerbeVStN.MouseEnter
        RadioEht1Tab1EGewerbeVStN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEht1Tab1LastAbrJ_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1LastAbrJ.Leave
        RadioEht1Tab1LastAbrJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab1LastAbrJ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1LastAbrJ.MouseEnter
        RadioEht1Tab1LastAbrJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEht1Tab1LastAbrN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1LastAbrN.Leave
        RadioEht1Tab1LastAbrN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab1LastAbrN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1LastAbrN.MouseEnter
        RadioEht1Tab1LastAbrN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEht1Tab1MahnJ_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1MahnJ.Leave
        RadioEht1Tab1MahnJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab1MahnJ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1MahnJ.MouseEnter
        RadioEht1Tab1MahnJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEht1Tab1MahnN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1MahnN.Leave
        ' Like every Leave handler here, this restores the colour from Haus6Start.LblColorLeave.
        RadioEht1Tab1MahnN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

End Class
