' Event handlers for the H5PMwSt form: they clear stale results, show a help popup, switch to
' other forms, give hover and focus colour feedback, apply appearance changes made centrally in
' Haus6Start, and expand or collapse the object-number list. Shared values pass through H5PKonst
' fields, such as the help text, the selected list index, the caller tag and the sort column.
' Colours and fonts are read from controls on Haus6Start, so every form uses one scheme. Each Try
' block handles errors the same way: it stores a message in HSubFehlerText1, calls
' H5PALLG2.SubFehlermeldung, closes all files and ends the program.
Partial Friend Class H5PMwSt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only DTPMwStDatumVon's TextChanged is wired here. Emptying ListViewAnzeige means rows
    ''' computed for the old start date are never shown next to the new one.
    ''' </summary>
    Private Sub DTPMwStDatumVon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPMwStDatumVon.TextChanged
        ' Löschen der ListViewAnzeige wenn sich das DatumVon oder DatumBis ändert
        ListViewAnzeige.Items.Clear()
    End Sub
    Private Sub LblMwStVonHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMwStVonHilfe.Click
        'Hilfe zu Default-Von-Datum
        H5PKonst.Hilfe = "Die Voreinstellungen für den von-bis-Zeitraum können Sie ändern."
        ' The popup appears at offset (100, 20) from LblMwStVon's top-left corner, converted to
        ' screen coordinates, so it sits just beside the label rather than over the clicked help
        ' label.
        Help.ShowPopup(Me, H5PKonst.Hilfe, LblMwStVon.PointToScreen(New Point(100, 20)))
    End Sub
    Private Sub MnuAusEinzE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusEinzE.Click
        'Ausgabe Einzelnachweis Elemente
        'Ausgabedateien schließen:
        FileClose()
        ' FileClose() with no arguments closes every file opened with FileOpen. Output files are
        ' closed first, then this form, and only then is the target form shown.
        Me.Close()
        H5PEinzE.Show()
    End Sub
    Private Sub MnuAbrWPla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbrWPla.Click
        'Aufruf der Abrechnung Wirtschaftsplan zum/zur Objekt/VE
        'Ausgabedateien schließen:
        FileClose()
        Me.Close()
        H5PWPla1.Show()
    End Sub
    Private Sub ButtonMwStAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMwStAnzNeu.MouseEnter
        ' The highlight colour is taken from a label on Haus6Start, so changing that label's
        ' colour changes hover feedback on every form; MouseLeave restores the matching leave
        ' colour.
        ButtonMwStAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonMwStAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMwStAnzNeu.MouseLeave
        ButtonMwStAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblMwStVonHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMwStVonHilfe.MouseEnter
        LblMwStVonHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblMwStVonHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMwStVonHilfe.MouseLeave
        LblMwStVonHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub MnuAnzStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        'Datenübergabe an H5PObj1Anz:
        H5PKonst.HUebergabeObjNr = H5PKonst.H6ObjNr
        ' The current object number and the tag "MwSt" are handed over through H5PKonst fields,
        ' because H5PObj1Anz receives no parameters.
        H5PKonst.HAufrufObj1Anz = "MwSt" ' kennzeichnet den Aufruf der H5PObj1Anz aus DIESEM Formular
        ' This form is disabled before the other form opens, so the user cannot work in it
        ' meanwhile; this handler does not re-enable it.
        Me.Enabled = False
        H5PObj1Anz.Show()
    End Sub
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        'Aufruf der Sub aus Haus6Start damit die Farben aller Forms synchron gewechselt werden.
34:
        ' If an error occurs, the message includes Erl(), which returns the most recent numeric
        ' label reached, here the label just above this Try.
        Try
            Haus6Start.SubBsBackColor()
            ' SubBsBackColor changes Haus6Start's own colour, so this form copies it afterwards to
            ' stay in step.
            BackColor = Haus6Start.BackColor
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsBackColor !" & System.Environment.NewLine & _
                    "Fehlerzeile = " & Erl()
            H5PALLG2.SubFehlermeldung()
            ' After the message, open files are closed and End terminates the whole application at
            ' once, so no caller continues after a failure.
            FileClose()
            End
        End Try
    End Sub
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        ' SubBsSchriftFelder() aufrufen und automatisch deren Inhalt übernehmen:
50:
        Try
            Haus6Start.SubBsSchriftFelder()
            ' The field font is first changed centrally, then SubBsFelderAkt carries it over to
            ' this form's fields.
            SubBsFelderAkt()
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontFelder !" & System.Environment.NewLine & _
                    "Fehlerzeile = " & Erl()
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        ' die Schrift der Menus wird durch SubBsSchriftMenus() verändert und automatisch übernommen:
40:
        Try
            Haus6Start.SubBsSchriftMenus()
            ' Both menu strips take the font from the same Haus6Start label, so they always match
            ' each other.
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontMenus !" & System.Environment.NewLine & _
                    "Fehlerzeile = " & Erl()
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click
        ' Vergrößern der ListView oder Übernahme des selektierten Eintrags:
22:
        Try
            ' The list toggles on each click. At full height it collapses; at small height it
            ' grows only when there are more items than HListViewObjNrMaxAnz. For example, with a
            ' limit of 10, a list of 8 stays small and a list of 15 expands.
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
                If ListViewObjNr.SelectedItems.Count > 0 Then
                    ' The first selected index is stored in H5PKonst so other code can read the
                    ' current choice; EnsureVisible scrolls that item into view in the smaller
                    ' list.
                    H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                    If H5PKonst.HListViewObjNrIndex >= 0 Then ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()  ' EnsureVisible = Sichtbar machen
                End If
                ' BringToFront keeps the list above overlapping controls after its height changes.
                ListViewObjNr.BringToFront()
            Else
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()
                End If
            End If
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Click !" & System.Environment.NewLine & _
                    "Fehlerzeile = " & Erl()
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave
        ' die Steuerelemente wird auf die Größe zurückgesetzt, die sie zum Programmstart hatten:
33:
        Try
            ' Leaving always collapses the list, whatever height it had, and saves the selection
            ' the same way as a click does.
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            If ListViewObjNr.SelectedItems.Count > 0 Then
                H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                If H5PKonst.HListViewObjNrIndex >= 0 Then ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()  ' EnsureVisible = Sichtbar machen
            End If
            ' The Enter highlight is undone here because the list has lost focus.
            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Leave !" & System.Environment.NewLine & _
                    "Fehlerzeile = " & Erl()
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewAnzeige_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub MnuAusVermo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click
        'Ausgabe Vermögensübersicht
        ' Ausgabedateien schließen:
        FileClose()
        Me.Close()
        H5PVermo.Show()
    End Sub
    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchAltDatLoe.Click
        ' aufrufen des Formulars AltDatLoe:
        FileClose()
        Me.Close()
        H5PAltDatLoe.Show()
    End Sub
    ''' <summary>
    ''' Used as a ListView item sorter. It orders rows by the text of the column whose index is in
    ''' H5PKonst.HSortSpalte, so that field must be set before sorting.
    ''' </summary>
    Friend Class CompareByColumnA ' Spalte String-Werte
        Implements IComparer 'Sorts the items of the ListView return -1 if x<y return 0 if x=y return 1 if x>y
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
22:
            Try
                ' String.Compare compares the texts with the current culture, so numbers sort as
                ' text: "10" comes before "9". A sort column index beyond an item's subitems
                ' throws an exception, which ends the program through the error branch.
                Return String.Compare(CType(x, ListViewItem).SubItems(H5PKonst.HSortSpalte).Text, CType(y, ListViewItem).SubItems(H5PKonst.HSortSpalte).Text)
            Catch ex As Exception
                H5PKonst.HSubFehlerText1 = "Fehler in der Routine H5PMwSt.Sortierung Function Compare() !" & System.Environment.NewLine & _
                        "Fehlerzeile = " & Erl()
                H5PALLG2.SubFehlermeldung()
                FileClose()
                End
            End Try
        End Function 'Compare
    End Class 'CompareByColumnA Spalte String-Werte
End Class
