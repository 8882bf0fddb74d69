' Partial form class that handles the dunning form's display menu, view menu, list views and
' colour feedback. Text boxes, list views, the bank combo box and radio buttons take the enter or
' leave colour kept on labels of Haus6Start. The display menu reads the record number of the
' selected apartment from the last column of ListViewAnzeige, loads that record through the shared
' Eht file routines, hands values over in shared H-fields and opens a display sub-form after
' disabling this form. Each handler with a Try block reacts to any exception the same way: it
' builds an error text, shows it, closes all open files and ends the program.
Partial Class H5PMahn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Comparer for ListViewItems that compares the text of the sub-item whose index is in the
    ''' shared field HSortSpalte, so that field must be set before a sort uses this comparer.
    ''' Sorting is by text, not by number: "10" sorts before "9".
    ''' </summary>
    Friend Class CompareByColumnA
        Implements System.Collections.IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

22:         'zur Fehlerbehandlung
            Try
                ' Both arguments must be ListViewItems with at least HSortSpalte + 1 sub-items. A
                ' failed cast or an index out of range throws and leads to the handler below,
                ' which stops the whole program during the sort.
                Compare = String.Compare(DirectCast(x, ListViewItem).SubItems(HSortSpalte).Text, DirectCast(y, ListViewItem).SubItems(HSortSpalte).Text)

            Catch ex As Exception
                ' Error pattern used throughout this class: HSubFehlerText1 gets the routine name
                ' and Err.Erl, SubFehlermeldung shows it, FileClose() without arguments closes
                ' every file opened with FileOpen, and End then terminates the application.
                HSubFehlerText1 = "Fehler in der Routine H5PMahn.Sortierung Function Compare() !" & vbNewLine & "Fehlerzeile = " & Err.Erl 'Zeilennummer 
                SubFehlermeldung()
                FileClose()
                End

            End Try

        End Function
    End Class

    '*************************
    'TxtMahn.MouseLeave
    '======================
    Private Sub TxtMahnIhrAnsprechZ1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMahnIhrAnsprechZ1.MouseLeave
        ' The leave colour is read from the BackColor of a label on Haus6Start, so changing that
        ' label changes the leave colour of every control here.
        TxtMahnIhrAnsprechZ1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtMahnIhrAnsprechZ2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMahnIhrAnsprechZ2.MouseLeave
        TxtMahnIhrAnsprechZ2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtMahnIhrAnsprechZ3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMahnIhrAnsprechZ3.MouseLeave
        TxtMahnIhrAnsprechZ3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtMahnMahnUeb_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMahnMahnUeb.MouseLeave
        TxtMahnMahnUeb.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtMahnZ1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMahnZ1.MouseLeave
        TxtMahnZ1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtMahnZ2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMahnZ2.MouseLeave
        TxtMahnZ2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtMahnZ3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMahnZ3.MouseLeave
        TxtMahnZ3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtMahnZ4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMahnZ4.MouseLeave
        TxtMahnZ4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtMahnZ5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMahnZ5.MouseLeave
        TxtMahnZ5.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    '*************************
    'Menu Anzeige
    '*************************
    Private Sub MnuAnzStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        ' The object number goes to the display form through the shared field HUebergabeObjNr, and
        ' HAufrufObj1Anz = "Mahn" identifies this form as the caller.
        HUebergabeObjNr = H6ObjNr                     ' ObjNr für 2.Masken 
        HAufrufObj1Anz = "Mahn"
        ' This form is disabled before the display form is shown, so it takes no input while that
        ' form is open.
        Enabled = False
        H5PObj1Anz.Show()
    End Sub
    ''' <summary>
    ''' Shows the master data of the apartment selected in ListViewAnzeige. It reads the record
    ''' number, loads the record into shared fields, closes the file and opens H5PEhtAnz.
    ''' </summary>
    Private Sub MnuAnzEhtStamm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtStamm.Click

111:    'zur Fehlerbehandlung

        Try
            ' An empty list exits without a message. A list with rows but no selection shows a
            ' hint instead.
            If ListViewAnzeige.Items.Count = 0 Then Exit Sub
            If ListViewAnzeige.SelectedItems.Count = 0 Then
                MsgBox("Keine Wohnung markiert, Wohnung anklicken !", vbInformation, HProgBez)
                Exit Sub
            End If

            'Eht-Satz-Nr für die Anzeige holen
            'Jede markierte Eht-Stammanzeige beginnt mit einem Click in das Feld Nr im Liste, die Nr je Eht-Anzeige
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
                ' The record number sits in the last column. With 6 columns this is SubItems(5). A
                ' non-numeric text there, such as an empty cell, stops the method with a message
                ' before any file is opened.
                HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                If Not IsNumeric(HText1) Then
                    MsgBox("Keine Wohnung markiert, Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                Else
                    ' HEhtSatzNr is the shared field through which the following file routines
                    ' learn which record to read.
                    HEhtSatzNr = CInt(HText1)
                End If

                ' Order matters: the file is opened, the record is read into shared fields, and
                ' file DNr6Eht is closed again before the sub-form appears, so the file is not
                ' left open while the sub-form runs.
                SubEht6Open()        'Anzeige wird  über die Offsets gesucht
                SubEht6GetH()        'Daten der Eht holen
                FileClose(DNr6Eht)

                '-------------------
                'Sub-Maske aufrufen
133:            HAufrufEhtAnz = "Mahn"
                Enabled = False
                ' With several rows selected, only the first selected apartment is shown; any
                ' further selections are ignored.
                H5PEhtAnz.Show()
                Exit For
            Next

        Catch ex As Exception
            ' Same error pattern as in Compare; the text names this menu routine.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnzEhtStamm !" & vbNewLine & "Fehlerzeile = " & Err.Erl 'Zeilennummer 
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub
    ''' <summary>
    ''' Opens the account statement for the selected apartment. Selection checks, reading the record
    ''' number and loading the record follow MnuAnzEhtStamm_Click; in addition the two Eht numbers
    ''' are handed over for the statement.
    ''' </summary>
    Private Sub MnuAnzEhtKtoAuszug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtKtoAuszug.Click

111:    'zur Fehlerbehandlung

        Try
            If ListViewAnzeige.Items.Count = 0 Then Exit Sub
            If ListViewAnzeige.SelectedItems.Count = 0 Then
                MsgBox("Keine Zeile für die Anzeige markiert !" & vbNewLine & "Wohnung anklicken !", vbInformation, HProgBez)
                Exit Sub
            End If

            'Eht-Satz-Nr für die Anzeige holen
            'Jede markierte Eht-Stammanzeige beginnt mit einem Click in das Feld Nr im Liste, die Nr je Eht-Anzeige

            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
                ' Again the last column supplies the record number; non-numeric text ends the
                ' method with the hint message.
                HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                If Not IsNumeric(HText1) Then
                    MsgBox("Keine Zeile für die Anzeige markiert !" & vbNewLine & "Wohnung anklicken !", vbInformation, HProgBez)
                    Exit Sub
                Else
                    HEhtSatzNr = CInt(HText1)
                End If

                SubEht6Open()        'Anzeige wird  über die Offsets gesucht
                SubEht6GetH()        'Daten der Eht holen
                FileClose(DNr6Eht)

                'für den Kontoauszug
                HUebergabeEht1Nr = HEhtNr1
                ' HEhtNr1 and HEhtNr2 are copied only after SubEht6GetH and the file close, so the
                ' statement form receives the values present after this record has been read.
                HUebergabeEht2Nr = HEhtNr2

                '-------------------
                'Sub-Maske aufrufen
130:            HAufrufKontoAnz = "Mahn"
                ' As with the master data display, this form is disabled and only the first
                ' selected row is used because of Exit For.
                Enabled = False
                H5PKontoAnz.Show()
                Exit For
            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnzEhtKontoAuszug !" & vbNewLine & "Fehlerzeile = " & Err.Erl 'Zeilennummer 
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

    '***************************
    'Menu Ansicht
    '**************************
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click

34:     'zur Fehlerbehandlung

        Try
            'Maskenfarbe  am Bildschirm wählen
            Haus6Start.SubBsBackColor()
            ' Haus6Start.SubBsBackColor sets the BackColor of Haus6Start, and this form copies it
            ' afterwards. If that routine leaves the colour unchanged, this form keeps its own
            ' colour.
            BackColor = Haus6Start.BackColor

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsBackColor !" & vbNewLine & "Fehlerzeile = " & Err.Erl 'Zeilennummer 
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click

50:     'zur Fehlerbehandlung

        Try
            'Font am Bildschirm Schriftart wählen; MDI-Form muss zuvor geöffnet sein
            Haus6Start.SubBsSchriftFelder()
            ' After the font choice in Haus6Start, SubBsFelderAkt is called to apply it to this
            ' form's fields. Without this call the new font would show here only after the form is
            ' rebuilt.
            SubBsFelderAkt()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontFelder !" & vbNewLine & "Fehlerzeile = " & Err.Erl 'Zeilennummer 
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click

40:     'zur Fehlerbehandlung

        Try
            Haus6Start.SubBsSchriftMenus()
            ' The menu font is stored on the label LblBsFontMenus of Haus6Start, and both menu
            ' strips of this form take it from there.
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontMenus !" & vbNewLine & "Fehlerzeile = " & Err.Erl 'Zeilennummer 
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

    'ListViewObjNr, ListViewAnzeige, ListViewEhtNr: Höhe verändern
    '*************************************************************
    Private Sub ListViewObjNr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click

22:     'zur Fehlerbehandlung

        Try

            ' Toggles the list height. Full height shrinks to small, keeps the first selected
            ' index in HListViewObjNrIndex and scrolls that item into view. Any other height grows
            ' to full only when there are more items than HListViewObjNrMaxAnz. For example, with
            ' a maximum of 10 and 8 items, a click leaves the list small.
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
                'Index merken
                If ListViewObjNr.SelectedIndices.Count > 0 Then
                    HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                    'Wenn kein anderer Index schon aktiv ist
                    If HListViewObjNrIndex >= 0 Then
                        ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                    End If
                End If
                ' BringToFront lets the list overlap neighbouring controls while its height
                ' changes.
                ListViewObjNr.BringToFront()
            Else
                'ist die Stapelhöhe grösser als das Formular
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()
                End If
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Click !" & vbNewLine & "Fehlerzeile = " & Err.Erl 'Zeilennummer 
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub
    Private Sub ListViewObjNr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave

33:     'zur Fehlerbehandlung

        Try
            ' Leaving always returns the list to small height, whatever its state. The selected
            ' item is stored and scrolled into view so it stays visible in the small list.
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            'Index merken
            If ListViewObjNr.SelectedItems.Count > 0 Then
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                'Wenn noch kein Index gesetzt
                If HListViewObjNrIndex >= 0 Then
                    ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            End If
            ' Unlike the other handlers, the leave colour is set here inside the Try block,
            ' together with the height reset.
            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Leave !" & vbNewLine & "Fehlerzeile = " & Err.Erl 'Zeilennummer 
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

    Private Sub ListViewObjNr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        ' Mouse enter and focus enter use the same enter colour, so the list looks the same
        ' whether it is pointed at or focused.
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewObjNr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewObjNr_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    'ListViewAnzeige
    '***************
    Private Sub ListViewAnzeige_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Enter
        ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewAnzeige_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Click

        ' Unlike ListViewObjNr, this list toggles between the two heights on every click, with no
        ' check on the item count.
        If ListViewAnzeige.Height = HListViewAnzeigeHoeheVoll Then
            ListViewAnzeige.Height = HListViewAnzeigeHoeheKlein
            ListViewAnzeige.BringToFront()
        Else
            ListViewAnzeige.Height = HListViewAnzeigeHoeheVoll
            ListViewAnzeige.BringToFront()
        End If

    End Sub
    Private Sub ListViewAnzeige_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Leave
        ' Leaving always restores the small height and the leave colour.
        ListViewAnzeige.Height = HListViewAnzeigeHoeheKlein
        ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewAnzeige_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    'Combo Banken
    '************
    Private Sub CboMahnBanken_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboMahnBanken.Enter
        ' The bank combo box uses the same enter and leave colours for both focus and mouse
        ' events.
        CboMahnBanken.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub CboMahnBanken_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboMahnBanken.Leave
        CboMahnBanken.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub CboMahnBanken_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboMahnBanken.MouseEnter
        CboMahnBanken.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub CboMahnBanken_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboMahnBanken.MouseLeave
        CboMahnBanken.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    'ListViewEhtNr
    '*************
    Private Sub ListViewEhtNr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged

23:     'zur Fehlerbehandlung

        Try
            'ist der Pfeil eingeschaltet?
            For Each LVItemEhtNr In ListViewEhtNr.Items
                ' On each selection change every item is visited: selected rows get the arrow "►"
                ' in the first column and all other rows lose it. The marker therefore always
                ' matches the current selection, including multiple selections.
                If Not LVItemEhtNr.Selected Then
                    LVItemEhtNr.SubItems(0).Text = Nothing
                Else
                    LVItemEhtNr.SubItems(0).Text = "►"
                End If
            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewEhtNr.SelectedIndex !" & vbNewLine & "Fehlerzeile = " & Err.Erl 'Zeilennummer 
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

    'MenuStrip
    '*********
    Private Sub MnuAusVermo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click
        ' All open files are closed before this form closes and the property management form
        ' H5PVermo is shown.
        FileClose()
        Me.Close()
        H5PVermo.Show()
    End Sub

    Private Sub RadioMahnIhrAnsprechDruJ_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioMahnIhrAnsprechDruJ.Enter
        ' The radio buttons only get the enter colour here; none of them has a leave handler in
        ' this class.
        RadioMahnIhrAnsprechDruJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioMahnIhrAnsprechDruN_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioMahnIhrAnsprechDruN.Enter
        RadioMahnIhrAnsprechDruN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioMahnNurMonat_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioMahnNurMonat.Enter
        RadioMahnNurMonat.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioMahnNurVortraegeVon_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioMahnNurVortraegeVon.Enter
        RadioMahnNurVortraegeVon.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioMahnAlleVon_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioMahnAlleVon.Enter
        RadioMahnAlleVon.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchAltDatLoe.Click
        ' Same switch as MnuAusVermo_Click: all files are closed, this form is closed, and the
        ' form for deleting old data is shown.
        FileClose()
        Me.Close()
        H5PAltDatLoe.Show()
    End Sub

End Class
