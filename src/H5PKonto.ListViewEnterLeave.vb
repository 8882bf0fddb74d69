' Handles the events of the account form H5PKonto that pick a unit, react to date changes, switch
' to other forms and light up hovered or focused controls. Picking a unit in ListViewEhtNr takes
' its record number from the last column into H5PKonst.HEhtSatzNr. It then opens the unit file,
' reads the record, closes file number DNr6Eht again and rebuilds ListViewAnzeige. The unit and
' object lists switch between a full and a small height on click and collapse when focus leaves,
' and shared index fields in H5PKonst keep the selected row. Errors in the guarded handlers fill
' H5PKonst.HSubFehlerText1, show it through SubFehlermeldung, close all files and end the program,
' while CompareByColumnA orders list rows by the text of the column in H5PKonst.HSortSpalte.
Partial Friend Class H5PKonto

    Inherits System.Windows.Forms.Form

#Region "Konto (Daten neu bis Daten zur Auswahl anzeigen)"

    '
    '
    Private Sub ListViewEhtNr_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
        ' The event also fires while a selection is being cleared, when SelectedItems is empty;
        ' returning then keeps the old marker and the display instead of blanking them.
        If ListViewEhtNr.Items.Count = 0 Then Exit Sub
        If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub
        '
        For Each LVItemEhtNr In ListViewEhtNr.Items
            ' SubItems(0) is the item's own text, so the first column shows "►" on the selected
            ' row and is cleared on all others; moving from row 2 to row 5 clears row 2's arrow
            ' and sets row 5's.
            If LVItemEhtNr.Selected = False Then : LVItemEhtNr.SubItems.Item(0).Text = Nothing : Else : LVItemEhtNr.SubItems.Item(0).Text = "►" : End If
        Next
        '
        For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
            ' The record number sits in the last column: with four columns, Columns.Count - 1 = 3
            ' reads subitem 3. It goes through the shared H5PKonst.HText1 so IsNumeric can test it
            ' before conversion.
            H5PKonst.HText1 = LVItemEhtNr.SubItems.Item(ListViewEhtNr.Columns.Count - 1).Text
            ' A non-numeric cell, such as an empty one, skips that row without touching
            ' HEhtSatzNr, so no file is opened and the display keeps what it showed before.
            If IsNumeric(H5PKonst.HText1) = True Then : H5PKonst.HEhtSatzNr = CInt(H5PKonst.HText1) : Else : Continue For : End If
            ' Order matters: the file is opened, the record at HEhtSatzNr is read by SubEht6GetH,
            ' and DNr6Eht is closed before the display is built, so no unit file stays open after
            ' a pass.
            SubEht6Open()                                                       'Einheiten-Satz lesen
            SubEht6GetH()
            FileClose(H5PKonst.DNr6Eht)
            ' Rebuilds ListViewAnzeige from the unit just read; with several selected rows it runs
            ' once per row and the last row's unit is what remains shown.
            SubListViewAnzeigeAufbauStart()
        Next
    End Sub

    ''' <summary>
    ''' Any change of the month date empties the booking display, so rows built for the earlier date
    ''' are never left standing beside the new one.
    ''' </summary>
    Private Sub DTPKontoNurMonat_TextChanged(sender As System.Object, e As System.EventArgs) Handles DTPKontoNurMonat.TextChanged
        ListViewAnzeige.Items.Clear()        'ListViewAnzeige löschen
    End Sub

    ''' <summary>
    ''' Same rule for the end date of the carried-forward view: the shown rows are dropped as soon
    ''' as the date text changes.
    ''' </summary>
    Private Sub DTPKontoNurVortraegeBis_TextChanged(sender As System.Object, e As System.EventArgs) Handles DTPKontoNurVortraegeBis.TextChanged
        ListViewAnzeige.Items.Clear()        'ListViewAnzeige löschen
    End Sub

    ''' <summary>
    ''' Same rule for the end date of the full view.
    ''' </summary>
    Private Sub DTPKontoAlleBis_TextChanged(sender As System.Object, e As System.EventArgs) Handles DTPKontoAlleBis.TextChanged
        ListViewAnzeige.Items.Clear()        'ListViewAnzeige löschen
    End Sub

    Private Sub ListViewAnzeige_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ListViewAnzeige.KeyDown
        ' Only Delete is handled here and it passes control to SubKontoLoe; every other key keeps
        ' the ListView's default behaviour.
        If e.KeyCode = Keys.Delete Then SubKontoLoe()
    End Sub

    Private Sub MnuAusEinzE_Click(sender As System.Object, e As System.EventArgs) Handles MnuAusEinzE.Click
        ' FileClose without arguments closes every file opened with FileOpen, so nothing stays
        ' open once this form is closed and H5PEinzE is shown.
        FileClose()
        Me.Close()
        H5PEinzE.Show()
    End Sub

    Private Sub MnuAbrWPla_Click(sender As System.Object, e As System.EventArgs) Handles MnuAbrWPla.Click
        ' Same switch as for H5PEinzE: all files closed, this form closed, then H5PWPla1 shown.
        FileClose()
        Me.Close()
        H5PWPla1.Show()
    End Sub

    Private Sub ButtonKontoNurVortraegeAnzNeu_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ButtonKontoNurVortraegeAnzNeu.MouseEnter
        ' Hover colours come from the two labels LblColorEnter and LblColorLeave on Haus6Start, so
        ' changing their BackColor there changes the highlight of every control on this form.
        ButtonKontoNurVortraegeAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonKontoNurVortraegeAnzNeu_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ButtonKontoNurVortraegeAnzNeu.MouseLeave
        ButtonKontoNurVortraegeAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonKontoNurMonatAnzNeu_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ButtonKontoNurMonatAnzNeu.MouseEnter
        ButtonKontoNurMonatAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonKontoNurMonatAnzNeu_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ButtonKontoNurMonatAnzNeu.MouseLeave
        ButtonKontoNurMonatAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonKontoAlleAnzNeu_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ButtonKontoAlleAnzNeu.MouseEnter
        ButtonKontoAlleAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonKontoAlleAnzNeu_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ButtonKontoAlleAnzNeu.MouseLeave
        ButtonKontoAlleAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' The help labels react to the mouse only; their colour is reset by the matching MouseLeave
    ''' handlers further down.
    ''' </summary>
    Private Sub LblKontoAlleAnzNeuHilfe_MouseEnter(sender As System.Object, e As System.EventArgs) Handles LblKontoAlleAnzNeuHilfe.MouseEnter
        LblKontoAlleAnzNeuHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblKontoNurMonatAnzNeuHilfe_MouseEnter(sender As System.Object, e As System.EventArgs) Handles LblKontoNurMonatAnzNeuHilfe.MouseEnter
        LblKontoNurMonatAnzNeuHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblKontoNurVortraegeAnzNeuHilfe_MouseEnter(sender As System.Object, e As System.EventArgs) Handles LblKontoNurVortraegeAnzNeuHilfe.MouseEnter
        LblKontoNurVortraegeAnzNeuHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The radio buttons are reset both when focus leaves and when the mouse leaves, and lit on
    ''' both Enter and MouseEnter, so keyboard and mouse use give the same highlight.
    ''' </summary>
    Private Sub RadioKontoAlleVon_Leave(sender As System.Object, e As System.EventArgs) Handles RadioKontoAlleVon.Leave
        RadioKontoAlleVon.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioKontoAlleVon_MouseEnter(sender As System.Object, e As System.EventArgs) Handles RadioKontoAlleVon.MouseEnter
        RadioKontoAlleVon.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioKontoNurMonat_Leave(sender As System.Object, e As System.EventArgs) Handles RadioKontoNurMonat.Leave
        RadioKontoNurMonat.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioKontoNurMonat_MouseEnter(sender As System.Object, e As System.EventArgs) Handles RadioKontoNurMonat.MouseEnter
        RadioKontoNurMonat.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioKontoNurVortraegeVon_Leave(sender As System.Object, e As System.EventArgs) Handles RadioKontoNurVortraegeVon.Leave
        RadioKontoNurVortraegeVon.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioKontoNurVortraegeVon_MouseEnter(sender As System.Object, e As System.EventArgs) Handles RadioKontoNurVortraegeVon.MouseEnter
        RadioKontoNurVortraegeVon.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Counterpart of the MouseEnter handler for this help label, restoring the normal colour.
    ''' </summary>
    Private Sub LblKontoAlleAnzNeuHilfe_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LblKontoAlleAnzNeuHilfe.MouseLeave
        LblKontoAlleAnzNeuHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblKontoNurMonatAnzNeuHilfe_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LblKontoNurMonatAnzNeuHilfe.MouseLeave
        LblKontoNurMonatAnzNeuHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblKontoNurVortraegeAnzNeuHilfe_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LblKontoNurVortraegeAnzNeuHilfe.MouseLeave
        LblKontoNurVortraegeAnzNeuHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioKontoAlleVon_MouseLeave(sender As System.Object, e As System.EventArgs) Handles RadioKontoAlleVon.MouseLeave
        RadioKontoAlleVon.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioKontoNurMonat_MouseLeave(sender As System.Object, e As System.EventArgs) Handles RadioKontoNurMonat.MouseLeave
        RadioKontoNurMonat.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioKontoNurVortraegeVon_MouseLeave(sender As System.Object, e As System.EventArgs) Handles RadioKontoNurVortraegeVon.MouseLeave
        RadioKontoNurVortraegeVon.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' A click toggles the list: at full height it collapses to HListViewEhtNrHoeheKlein and
    ''' scrolls the selection into view, at small height it grows only when it holds many rows;
    ''' after either branch the display is rebuilt.
    ''' </summary>
    Private Sub ListViewEhtNr_Click(sender As System.Object, e As System.EventArgs) Handles ListViewEhtNr.Click
        '
11:     Try
            If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                ' SelectedIndices(0) needs a selected item, so it is only read when one is
                ' selected.
                If ListViewEhtNr.SelectedItems.Count > 0 Then
                    H5PKonst.HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                    ' The index lands in H5PKonst.HListViewEhtNrIndex, which the Leave handler
                    ' also writes, so the latest collapse decides its value.
                    If H5PKonst.HListViewEhtNrIndex >= 0 Then ListViewEhtNr.Items(H5PKonst.HListViewEhtNrIndex).EnsureVisible()
                End If
            Else
                ' Grows only above HListViewEhtNrMaxAnz rows: with exactly that many it stays
                ' small, one more and it takes the full height; BringToFront lets the enlarged
                ' list cover neighbouring controls.
                If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then : ListViewEhtNr.Height = HListViewEhtNrHoeheVoll : ListViewEhtNr.BringToFront() : End If
            End If
            '
            SubListViewAnzeigeAufbauStart()
            '
        Catch ex As Exception
            ' Err.Erl gives the numeric label before Try, so every failure in this handler reports
            ' the same value; after SubFehlermeldung all files are closed and End stops the
            ' program at once.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Click !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnzStObj_Click(sender As System.Object, e As System.EventArgs) Handles MnuAnzStObj.Click
        ' The current object number is handed over through HUebergabeObjNr and the caller recorded
        ' as "Konto"; this form is disabled before H5PObj1Anz opens, so it takes no input
        ' meanwhile.
        H5PKonst.HUebergabeObjNr = H5PKonst.H6ObjNr
        H5PKonst.HAufrufObj1Anz = "Konto"
        Me.Enabled = False
        H5PObj1Anz.Show()
    End Sub

    Private Sub MnuAnzEhtStamm_Click(sender As System.Object, e As System.EventArgs) Handles MnuAnzEhtStamm.Click
        If ListViewEhtNr.Items.Count = 0 Then Exit Sub
        If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub
        '
        For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
            ' The unit record is loaded the same way as on selection, open, read, close, so
            ' H5PEhtAnz finds it read when it is shown with caller "Konto".
            H5PKonst.HEhtSatzNr = CInt(LVItemEhtNr.SubItems.Item(ListViewEhtNr.Columns.Count - 1).Text)
            SubEht6Open()                                                       'Einheiten-Satz lesen
            SubEht6GetH()
            FileClose(H5PKonst.DNr6Eht)
            H5PKonst.HAufrufEhtAnz = "Konto"
            ' For each selected row this form is disabled and H5PEhtAnz shown; with one selected
            ' row that happens once.
            Me.Enabled = False
            H5PEhtAnz.Show()
        Next
    End Sub

    Private Sub MnuAnsichtBsBackColor_Click(sender As System.Object, e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        '
34:     Try
            ' This form copies Haus6Start.BackColor only after SubBsBackColor has run, so the two
            ' lines must stay in this order.
            Haus6Start.SubBsBackColor()
            Me.BackColor = Haus6Start.BackColor
            '
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsBackColor !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnsichtBsFontFelder_Click(sender As System.Object, e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        '
50:     Try
            ' SubBsFelderAkt applies the field font here after the choice made through Haus6Start,
            ' so it must follow that call.
            Haus6Start.SubBsSchriftFelder()
            SubBsFelderAkt()
            '
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontFelder !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnsichtBsFontMenus_Click(sender As System.Object, e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        '
40:     Try
            Haus6Start.SubBsSchriftMenus()
            ' Both menu strips take the font held by Haus6Start.LblBsFontMenus once
            ' SubBsSchriftMenus has run.
            Me.MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            Me.MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            '
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontMenus !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewObjNr_Click(sender As System.Object, e As System.EventArgs) Handles ListViewObjNr.Click
        '
22:     Try
            ' Same toggle as for the unit list, but the display is not rebuilt, and the collapsed
            ' list is also brought to the front.
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
                If ListViewObjNr.SelectedItems.Count > 0 Then
                    H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                    If H5PKonst.HListViewObjNrIndex >= 0 Then ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()
                End If
                ListViewObjNr.BringToFront()
            Else
                ' Grows to full height only with more than HListViewObjNrMaxAnz rows.
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then : ListViewObjNr.Height = HListViewObjNrHoeheVoll : ListViewObjNr.BringToFront() : End If
            End If
            '
        Catch ex As Exception
            ' Same error path: message through SubFehlermeldung, all files closed, program ended.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewObjNr_Leave(sender As System.Object, e As System.EventArgs) Handles ListViewObjNr.Leave
        '
22:     Try
            ' Leaving always sets the small height, even when the list was already small, keeps
            ' the selected row scrolled into view, stores its index in HListViewObjNrIndex and
            ' restores the normal colour.
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            If ListViewObjNr.SelectedItems.Count > 0 Then
                H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                If H5PKonst.HListViewObjNrIndex >= 0 Then ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()
            End If
            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
            '
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrNr.Leave !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewObjNr_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewObjNr_Enter(sender As System.Object, e As System.EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewEhtNr_Enter(sender As System.Object, e As System.EventArgs) Handles ListViewEhtNr.Enter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewEhtNr_Leave(sender As System.Object, e As System.EventArgs) Handles ListViewEhtNr.Leave
        '
19:     Try
            ' Same collapse on leaving for the unit list; unlike its click handler, this one does
            ' not rebuild the display.
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            If ListViewEhtNr.SelectedItems.Count > 0 Then
                H5PKonst.HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                If H5PKonst.HListViewEhtNrIndex >= 0 Then ListViewEhtNr.Items(H5PKonst.HListViewEhtNrIndex).EnsureVisible()
            End If
            ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
            '
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Leave !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewEhtNr_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ListViewEhtNr.MouseEnter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewEhtNr_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ListViewEhtNr.MouseLeave
        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewAnzeige_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeige_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub MnuAusVermo_Click(sender As System.Object, e As System.EventArgs) Handles MnuAusVermo.Click
        FileClose()
        Me.Close()          'H5PKonto wird beendet
        H5PVermo.Show()     'H5PVermo wird wieder angezeigt
    End Sub

    ''' <summary>
    ''' Focus entering lights the radio button like the mouse does; its Leave handler above resets
    ''' it.
    ''' </summary>
    Private Sub RadioKontoNurMonat_Enter(sender As System.Object, e As System.EventArgs) Handles RadioKontoNurMonat.Enter
        RadioKontoNurMonat.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioKontoNurVortraegeVon_Enter(sender As System.Object, e As System.EventArgs) Handles RadioKontoNurVortraegeVon.Enter
        RadioKontoNurVortraegeVon.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioKontoAlleVon_Enter(sender As System.Object, e As System.EventArgs) Handles RadioKontoAlleVon.Enter
        RadioKontoAlleVon.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub MnuBuchAltDatLoe_Click(sender As System.Object, e As System.EventArgs) Handles MnuBuchAltDatLoe.Click
        FileClose()
        Me.Close()
        ' Same switch pattern: files closed and this form closed before H5PAltDatLoe is shown.
        H5PAltDatLoe.Show()
    End Sub

    ' Sortiert Spalten in einem ListView.
    Friend Class CompareByColumnA
        Implements IComparer

        Sub New()
        End Sub

        ''' <summary>
        ''' Compares two ListViewItems by the text of subitem H5PKonst.HSortSpalte, read at every
        ''' call, so that field must hold the wanted column before a sort starts. String.Compare
        ''' orders by text, so "10" comes before "9"; the result is negative, zero or positive as x
        ''' sorts before, with or after y.
        ''' </summary>
        Function Compare(ByVal x As Object,
            ByVal y As Object) As Integer Implements IComparer.Compare
            '
22:         Try
                Return String.Compare(
                DirectCast(x, ListViewItem).SubItems(H5PKonst.HSortSpalte).Text,
                DirectCast(y, ListViewItem).SubItems(H5PKonst.HSortSpalte).Text)
                '
            Catch ex As Exception
                ' Any failure, such as an object that is not a ListViewItem or a column index
                ' beyond its subitems, shows the message, closes all files and ends the program.
                H5PKonst.HSubFehlerText1 = "Fehler in der Routine H5PKonto.Sortierung Function Compare() !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
                SubFehlermeldung()
                FileClose()
                End
            End Try
        End Function 'Compare
    End Class

#End Region

End Class
