' Handles the hover, focus, menu and list-sizing events of the H5PEinzM form. The hover and focus
' handlers recolour radio buttons and list views with the back colours held by
' Haus6Start.LblColorEnter and Haus6Start.LblColorLeave, so those two labels act as the shared
' palette. The two Eht display items read a record number from the last column of each selected
' ListViewEhtNr row and load that record through SubEht6Open and SubEht6GetH. They then close the
' file, disable this form and show a follow-up form, passing it the caller string "EinzM". The
' screen colour and font items call a dialog routine on Haus6Start and copy the chosen value onto
' this form, while ListViewObjNr switches between two heights and CompareByColumnA sorts list
' items by the column index in HSortSpalte. Every Try block reports errors through HSubFehlerText1
' and SubFehlermeldung, then closes all files and ends the program.
Partial Friend Class H5PEinzM
    Inherits System.Windows.Forms.Form

    Private Sub RadioEinzMAbrjVorj_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzMAbrjVorj.MouseEnter
        RadioEinzMAbrjVorj.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Leave and MouseLeave both restore the leave colour, so the highlight set by MouseEnter or
    ''' Enter is removed whether the pointer or the focus moves away.
    ''' </summary>
    Private Sub RadioEinzMAbrjVorj_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzMAbrjVorj.Leave
        RadioEinzMAbrjVorj.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEinzMAbrjVorj_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzMAbrjVorj.MouseLeave
        RadioEinzMAbrjVorj.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub MnuAnzStObj_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnzStObj.Click
        'StObj anzeigen !
        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "EinzM"
        Me.Enabled = False
        H5PObj1Anz.Show()
    End Sub

    Private Sub MnuAnzEhtStamm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnzEhtStamm.Click
        'Stammblatt zur markierten Wohnung anzeigen !
        Dim VLoopEhtMarkItem As ListViewItem 'Enumerator
        Const CSubNameT = "MnuAnzEhtStamm"
20:
        Try
            ' An empty list exits silently, while a list with items but no selection shows the
            ' message below.
            If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Hier fehlt die Markierung für die Wohnung !" & vbCrLf _
                    & "Wohnung anklicken in der Anzeige aller Wohnungen, oben rechts !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
50:
            ' Each selected row repeats the load and the Show call, so with several rows selected
            ' the shared values end up holding those of the last numeric row.
            For Each VLoopEhtMarkItem In ListViewEhtNr.SelectedItems
                LVItemEhtNr = VLoopEhtMarkItem
                ' The last column carries the record number, e.g. a row whose last subitem reads
                ' "12" gives HEhtSatzNr = 12; a row with non-numeric text there is skipped.
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(HText1) Then
                    HEhtSatzNr = CInt(HText1)
                    ' Open, read and close happen in this order, so file number DNr6Eht is not
                    ' left open while H5PEhtAnz is shown.
                    Call SubEht6Open()
                    Call SubEht6GetH()
                    FileClose(DNr6Eht)
173:                HAufrufEhtAnz = "EinzM"
                    Me.Enabled = False
                    H5PEhtAnz.Show()
                End If
            Next VLoopEhtMarkItem
        Catch ex As Exception
            ' The message names this form and the routine through CSubNameT; afterwards
            ' FileClose() closes every open file and End stops the whole program, so no caller
            ' continues after an error.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & CSubNameT & " !" _
                        & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose() : End
        End Try
    End Sub

    Private Sub MnuAnzEhtKtoAuszug_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnzEhtKtoAuszug.Click
        'Kontoauszug anzeigen !
        Dim VLoopEhtMarkItem As ListViewItem 'Enumerator
        Const CSubNameT = "MnuAnzEhtKtoAuszug"
70:
        Try
            If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Keine Zeile für die Anzeige markiert !" & vbCrLf _
                        & "Wohnung anklicken in der Anzeige aller Wohnungen oben rechts!", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            ' Same selection rules and record lookup as the Stammblatt item above, but the target
            ' form is H5PKontoAnz.
            For Each VLoopEhtMarkItem In ListViewEhtNr.SelectedItems
                LVItemEhtNr = VLoopEhtMarkItem
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(HText1) Then
                    HEhtSatzNr = CInt(HText1)
                    Call SubEht6Open()
                    Call SubEht6GetH()
                    FileClose(DNr6Eht)
                    ' HEhtNr1 and HEhtNr2 are copied after SubEht6GetH, so the account view
                    ' receives the values that are current once the selected record has been read.
                    HUebergabeEht1Nr = HEhtNr1
                    HUebergabeEht2Nr = HEhtNr2
130:                HAufrufKontoAnz = "EinzM"
                    Me.Enabled = False
                    H5PKontoAnz.Show()
                End If
            Next VLoopEhtMarkItem
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & CSubNameT & " !" _
                      & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose() : End
        End Try
    End Sub

    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsBackColor.Click
        'Formhintergrund einstellen !
        Const CSubNameT = "MnuAnsichtBsBackColor"
34:
        Try
            ' The dialog routine runs first and Haus6Start.BackColor is copied afterwards;
            ' reversing the two steps would apply the old colour.
            Haus6Start.SubBsBackColor()
            Me.BackColor = Haus6Start.BackColor
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & CSubNameT & " !" _
                        & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose() : End
        End Try
    End Sub

    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsFontFelder.Click
        'Bildschirmschrift für Formfelder mit Dialog festlegen, mit Controls-Array akt. !
        Const CSubNameT = "MnuAnsichtBsFontFelder"
50:
        Try
            ' After the font is chosen on Haus6Start, SubBsFelderAkt carries it over to this
            ' form's fields.
            Haus6Start.SubBsSchriftFelder()
            Call SubBsFelderAkt()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & CSubNameT & " !" _
                        & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose() : End
        End Try
    End Sub

    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsFontMenus.Click
        'Bildschirmschrift für die Form und ihre Menus festlegen mit Dialog festlegen !
        Const CSubNameT = "MnuAnsichtBsFontMenus"
40:
        Try
            Haus6Start.SubBsSchriftMenus()
            ' Both menu strips take the same font from LblBsFontMenus, so they stay alike after
            ' the dialog.
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & CSubNameT & " !" _
                        & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose() : End
        End Try
    End Sub

    Private Sub LblEinzMAbrjVorjHilfe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LblEinzMAbrjVorjHilfe.Click
        Hilfe = "Alle Einzahlungen der Mieter für das Vorjahr und das Abrechnungsjahr."
        ' The popup is placed at offset (100, 20) from RadioEinzMVorj's client origin, converted
        ' to screen coordinates, even though a label was clicked.
        Help.ShowPopup(Me, Hilfe, RadioEinzMVorj.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewObjNr.Click
        'Objektliste bei Klick vergrößern !
        Const CSubNameT = "ListViewObjNr.Click"
22:
        Try
            ' Click toggles the size: a full-height list shrinks and scrolls its first selected
            ' item into view, while a small list grows only when it holds more than
            ' HListViewObjNrMaxAnz items, e.g. with a limit of 10 and 8 items it stays small.
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
                If ListViewObjNr.SelectedItems.Count > 0 Then
                    HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                    If HListViewObjNrIndex >= 0 Then ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
                ' BringToFront lets the resized list lie over neighbouring controls instead of
                ' being hidden by them.
                ListViewObjNr.BringToFront()
            Else
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()
                End If
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & CSubNameT & " !" _
                        & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' Sorts ListView items by the text of subitem HSortSpalte, read on every comparison, so that
    ''' index must be set before sorting; the text comparison puts "10" before "9", and an index
    ''' past a row's subitems lands in the Catch, which ends the program.
    ''' </summary>
    Friend Class CompareByColumnA : Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            'ListView1 sorting (by string).
22:
            Try
                Compare = String.Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text, CType(y, ListViewItem).SubItems(HSortSpalte).Text)
            Catch ex As Exception
                HSubFehlerText1 = "Fehler in der Routine H5PEinzM.Sortierung Function Compare() !" _
                            & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
                SubFehlermeldung()
                FileClose() : End
            End Try
        End Function
    End Class

    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewObjNr.Leave
        'Objektliste bei Verlassen verkleinern !
        Const CSubNameT = "ListViewObjNr.Leave"
55:
        Try
            ' Leaving always returns the list to its small height, whatever its size was, keeps
            ' the first selected item visible and resets the colour.
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            If ListViewObjNr.SelectedItems.Count > 0 Then
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                If HListViewObjNrIndex >= 0 Then ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
            End If
            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & CSubNameT & " !" _
                        & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose() : End
        End Try
    End Sub

    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewEhtNr_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewEhtNr.Enter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewEhtNr_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewEhtNr.Leave
        'Ehtliste bei Verlassen verkleinern !
        Const CSubNameT = "ListViewEhtNr.Leave"
44:
        Try
            ' Same shrink-and-scroll handling as ListViewObjNr_Leave, but with the Eht list's own
            ' small height and index variable.
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            If ListViewEhtNr.SelectedItems.Count > 0 Then
                HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                If HListViewEhtNrIndex >= 0 Then ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
            End If
            ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & CSubNameT & " !" _
                        & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose() : End
        End Try
    End Sub

    Private Sub ListViewEhtNr_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewEhtNr.MouseEnter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewEhtNr_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewEhtNr.MouseLeave
        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewAnzeige_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub MnuAusVermo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAusVermo.Click
        ' All open files are closed before this form closes and H5PVermo opens in its place.
        FileClose() : Me.Close()
        H5PVermo.Show()
    End Sub

    ''' <summary>
    ''' The Enter handlers give the keyboard-focused radio button the same highlight colour that
    ''' mouse hovering gives.
    ''' </summary>
    Private Sub RadioEinzMAbMo_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzMAbMo.Enter
        RadioEinzMAbMo.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzMAbrj_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzMAbrj.Enter
        RadioEinzMAbrj.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzMDatum_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzMDatum.Enter
        RadioEinzMDatum.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzMVorj_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzMVorj.Enter
        RadioEinzMVorj.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzMEineEht_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzMEineEht.Enter
        RadioEinzMEineEht.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzMAlleEht_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzMAlleEht.Enter
        RadioEinzMAlleEht.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzMAbrjVorj_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEinzMAbrjVorj.Enter
        RadioEinzMAbrjVorj.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuBuchAltDatLoe.Click
        ' As with MnuAusVermo, files are closed and this form is closed before H5PAltDatLoe is
        ' shown.
        FileClose() : Me.Close()
        H5PAltDatLoe.Show()
    End Sub
End Class
