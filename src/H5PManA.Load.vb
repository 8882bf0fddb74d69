Partial Friend Class H5PManA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sorts the rows of a ListView by the text of column HSortSpalte (the form's own copy, as in
    ''' the other forms).
    ''' </summary>
    Friend Class CompareByColumnA
        Implements System.Collections.IComparer

        ''' <summary>
        ''' Reads HSortSpalte on every comparison, so the column must be set before a sorter of this
        ''' class is assigned. The subitems are ordered by String.Compare on their text under the
        ''' current culture, not by numeric value.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim Nr As Integer
22:         Try
                Nr = String.Compare(CType(x, ListViewItem).SubItems(CInt(HSortSpalte)).Text, CType(y, ListViewItem).SubItems(CInt(HSortSpalte)).Text)
            Catch ex As Exception
                ' Err.Erl reports the last numeric line label reached before the failure. Here
                ' that is the 22 in front of Try.
                HSubFehlerText1 = "Fehler in der Routine H5PManA.Sortierung Function Compare() !" & vbNewLine & "Fehlerzeile = " & Err.Erl
                ' A failed comparison shows the message, closes all files opened with FileOpen and
                ' ends the whole program, so Compare never returns after an error.
                SubFehlermeldung() : FileClose() : End
            End Try
            Return Nr
        End Function
    End Class

    ''' <summary>
    ''' Fields and lists take Haus6Start's enter colour on focus or mouse-over and its leave colour after.
    ''' </summary>
    Private Sub SubFeldEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Enter, ListViewEhtNr.MouseEnter, ListViewObjNr.Enter, ListViewObjNr.MouseEnter, ListViewVKtoNr.Enter, ListViewVKtoNr.MouseEnter, TxtManAEhtAnteil.Enter, TxtManAEhtVStBetr.Enter
        ' The sender is an Object, so BackColor is set by late binding. This works for any list or
        ' text box listed in Handles.
        sender.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub SubFeldLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManABisHilfe.MouseLeave, LblManASpHilfe.MouseLeave, LblManASuHilfe.MouseLeave, LblManAVonHilfe.MouseLeave, ListViewEhtNr.Leave, ListViewEhtNr.MouseLeave, ListViewObjNr.Leave, ListViewObjNr.MouseLeave, ListViewVKtoNr.Leave, ListViewVKtoNr.MouseLeave, TxtManAEhtAnteil.Leave, TxtManAEhtAnteil.MouseLeave, TxtManAEhtVStBetr.MouseLeave
        sender.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub MnuManAEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuManAEnde.Click
        ' FileClose with no arguments closes every file opened with FileOpen before the form goes
        ' away.
        FileClose() : Close()
    End Sub
    Private Sub MnuAusVermo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click
        ' Show still runs after Close because it is the next statement in the same handler. The
        ' files are closed first so the next form can open them again.
        FileClose() : Close() : H5PVermo.Show()
    End Sub
    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchAltDatLoe.Click
        FileClose() : Close() : H5PAltDatLoe.Show()
    End Sub
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        ' Haus6Start holds the chosen colour, so it is changed there first and then copied to this
        ' form.
        Haus6Start.SubBsBackColor() : Me.BackColor = Haus6Start.BackColor
    End Sub
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        ' SubBsFelderAkt is run after the start window's font change so this form's fields take
        ' the new font.
        Haus6Start.SubBsSchriftFelder() : SubBsFelderAkt()
    End Sub
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        ' Only MenuStrip1 is given the new menu font here.
        Haus6Start.SubBsSchriftMenus() : MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
    End Sub

    ''' <summary>
    ''' Lays the form out like the start window, copies its house list with the selection (which
    ''' loads the house and its accounts) and clears the entry fields.
    ''' </summary>
    Private Sub H5PManA_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
22:     Try
            ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            ' With KeyPreview set, the form receives key events before the focused control does.
            Me.KeyPreview = True
            SubBsFelderAkt()
            ' Menu captions are copied from the start window so both windows show the same
            ' wording.
            Me.MnuSt.Text = Haus6Start.MnuSt.Text
            Me.MnuStObj.Text = Haus6Start.MnuStObj.Text
            Me.MnuStVKto.Text = Haus6Start.MnuStVKto.Text
            Me.MnuStEht.Text = Haus6Start.MnuStEht.Text
            Me.MnuStAnw.Text = Haus6Start.MnuStAnw.Text
            Me.MnuStAnz.Text = Haus6Start.MnuStAnz.Text
            Me.MnuStTermigO.Text = Haus6Start.MnuStTermigO.Text
            Me.MnuStWordgO.Text = Haus6Start.MnuStWordgO.Text
            Me.MnuBuch.Text = Haus6Start.MnuBuch.Text
            Me.MnuBuchSolla.Text = Haus6Start.MnuBuchSolla.Text
            Me.MnuBuchSollO.Text = Haus6Start.MnuBuchSollO.Text
            Me.MnuBuchSollm.Text = Haus6Start.MnuBuchSollm.Text
            Me.MnuBuchSollKaut.Text = Haus6Start.MnuBuchSollKaut.Text
            Me.MnuBuchZahl.Text = Haus6Start.MnuBuchZahl.Text
            Me.MnuBuchAltDatLoe.Text = Haus6Start.MnuBuchAltDatLoe.Text
            Me.MnuAus.Text = Haus6Start.MnuAus.Text
            Me.MnuAusJour.Text = Haus6Start.MnuAusJour.Text
            Me.MnuAusEinzM.Text = Haus6Start.MnuAusEinzM.Text
            Me.MnuAusEinzE.Text = Haus6Start.MnuAusEinzE.Text
            Me.MnuAusAusl.Text = Haus6Start.MnuAusAusl.Text
            Me.MnuAusKaut.Text = Haus6Start.MnuAusKaut.Text
            Me.MnuAusObjAu.Text = Haus6Start.MnuAusObjAu.Text
            Me.MnuAusEinUeb.Text = Haus6Start.MnuAusEinUeb.Text
            Me.MnuAusVorSt.Text = Haus6Start.MnuAusVorSt.Text
            Me.MnuAusKonto.Text = Haus6Start.MnuAusKonto.Text
            Me.MnuAusSaldogO.Text = Haus6Start.MnuAusSaldogO.Text
            Me.MnuAusSaldoaO.Text = Haus6Start.MnuAusSaldoaO.Text
            Me.MnuAusMahn.Text = Haus6Start.MnuAusMahn.Text
            Me.MnuAusVermo.Text = Haus6Start.MnuAusVermo.Text
            Me.MnuAbr.Text = Haus6Start.MnuAbr.Text
            Me.MnuAbrManA.Text = Haus6Start.MnuAbrManA.Text
            Me.MnuAbrAbr.Text = Haus6Start.MnuAbrAbr.Text
            Me.MnuAbrWPla.Text = Haus6Start.MnuAbrWPla.Text
            Me.MnuSich.Text = Haus6Start.MnuSich.Text
            Me.MnuSichSich1.Text = Haus6Start.MnuSichSich1.Text
            Me.MnuSichSich2.Text = Haus6Start.MnuSichSich2.Text
            Me.MnuBuchLoe.Text = Haus6Start.MnuBuchBuLoe.Text
            Me.MnuAusMWSt.Text = Haus6Start.MnuAusMwSt.Text
            ' Both strips take the start window's left edge, width, height and colours, but each
            ' keeps its own Top, which is set further down.
            For Each HMenuStrip As MenuStrip In New MenuStrip() {MenuStrip1, MenuStrip2}
                HMenuStrip.SetBounds(Haus6Start.MenuStrip1.Left, HMenuStrip.Top, Haus6Start.MenuStrip1.Width, Haus6Start.MenuStrip1.Height)
                HMenuStrip.ForeColor = Haus6Start.MenuStrip1.ForeColor
                HMenuStrip.BackColor = Haus6Start.MenuStrip1.BackColor
                HMenuStrip.Font = Haus6Start.LblBsFontMenus.Font
                HMenuStrip.ShowItemToolTips = True
            Next
            ' Colouring MnuAbr marks the menu area this screen belongs to.
            MnuAbr.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            ' This caption is also used as the title of the message boxes on this screen.
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAbrManA.Text
            SubMeTextProgBezAnw()
            ' The caption is read only after SubMeTextProgBezAnw has run, which uses the HProgBez
            ' just set.
            Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon

            LblManAUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblManAUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblManAUeb1.Text = Haus6Start.MnuAbrManA.Text
            LblManAUeb2.Text = "Wohnungen"
            LblManAUeb3.Text = "Aufteilung je Wohnung"
            ' Laid out on the start window's size as in H5PWPla3 (the designer's lists are one row
            ' high): title, house and account list, month row, sum row, flat list with the entry
            ' fields to its right (SubManAEingabeFelderFuellen places them under LblManAUeb3).
            MenuStrip2.Top = MenuStrip1.Top + MenuStrip1.Height
            ' Each control is placed relative to the bottom or right edge of the one before it.
            ' Moving one therefore shifts everything placed after it.
            LblManAUeb1.SetBounds(0, MenuStrip2.Top + MenuStrip2.Height + HH3, MenuStrip2.Width, HH24)
            ListViewObjNr.SetBounds(0, LblManAUeb1.Bottom + HH6, HW415, HH120)
            ' The account list fills the width left over beside the house list: the strip width
            ' minus the house list width minus HW6, with a HW3 gap on the left.
            ListViewVKtoNr.SetBounds(ListViewObjNr.Right + HW3, ListViewObjNr.Top, MenuStrip2.Width - ListViewObjNr.Width - HW6, HH120)
            LblManAVon.SetBounds(0, ListViewObjNr.Bottom + HH6, HW240, HH24)
            DTPManAVon.SetBounds(LblManAVon.Right, LblManAVon.Top, HW111, HH24)
            LblManAVonHilfe.SetBounds(DTPManAVon.Right, LblManAVon.Top, HW18, HH24)
            LblManABis.SetBounds(LblManAVonHilfe.Right + HW3, LblManAVon.Top, HW45, HH24)
            DTPManABis.SetBounds(LblManABis.Right, LblManAVon.Top, HW111, HH24)
            LblManABisHilfe.SetBounds(DTPManABis.Right, LblManAVon.Top, HW18, HH24)
            ButtonManAAnzNeu.SetBounds(LblManABisHilfe.Right + HW6, LblManAVon.Top, HW126, HH24)
            ' Both pickers show only month and year.
            DTPManAVon.CustomFormat = "MM.yyyy" : DTPManABis.CustomFormat = "MM.yyyy"
            LblManASu.SetBounds(0, LblManAVon.Bottom + HH6, HW330, HH24)
            LblManASuHilfe.SetBounds(LblManASu.Right - HW18, LblManASu.Top, HW18, HH24)
            LblManABereits.SetBounds(LblManASu.Right + HW3, LblManASu.Top, HW330, HH24)
            LblManABereitsHilfe.SetBounds(LblManABereits.Right - HW18, LblManASu.Top, HW18, HH24)
            LblManARest.SetBounds(LblManABereits.Right + HW3, LblManASu.Top, HW57 + HW111, HH24)
            LblManAUeb2.SetBounds(0, LblManASu.Bottom + HH6, HW600, HH24)
            ListViewEhtNr.SetBounds(0, LblManAUeb2.Bottom, HW600, HH300)
            ' The right-hand heading takes the width beside the flat list, the same way the
            ' account list does beside the house list.
            LblManAUeb3.SetBounds(ListViewEhtNr.Right + HW3, LblManAUeb2.Top, MenuStrip2.Width - ListViewEhtNr.Width - HW6, HH24)
            ' These three values drive ListViewObjNr_Click. The small height is read after
            ' SetBounds, so it holds HH120.
            HListViewObjNrHoeheVoll = CShort(HH300)
            HListViewObjNrHoeheKlein = CShort(ListViewObjNr.Height)
            HListViewObjNrMaxAnz = 4
            ' The entry fields are cleared before any house is selected below.
            SubManAEingabefelderLoeschen()

50:         If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                ' With no house stored, the message is shown and Load ends. The form stays open
                ' with empty lists.
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine &
                               "Nur Aufruf" & vbNewLine &
                               ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine &
                               ">Häuser bearbeiten<" & vbNewLine &
                               ">Haus erfassen< " & vbNewLine &
                               "möglich !", vbExclamation, HProgBez)
                ' The house list copy below is skipped in this case.
                Exit Sub
            End If
            ' A copy of the start window's house list; FormClosing hands it back the same way.
            ListViewObjNr.Columns.Clear() : ListViewObjNr.Items.Clear() : ListViewObjNr.ListViewItemSorter = Nothing
            ' The sorter is removed first so the items are added in the start window's order.
            ' Index Z1 then names the same house in both lists, which the selection loop relies
            ' on.
            For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
                ' Columns after index 3 are copied but hidden with width 0, so their texts stay
                ' available as subitems.
                If Z1 > 3 Then ListViewObjNr.Columns(Z1).Width = 0
            Next
            For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                LVItemObjNr = ListViewObjNr.Items.Add(Haus6Start.ListViewObjNr.Items(Z1).SubItems(0).Text)
                For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                    ' Every start window item is expected to have a subitem for each column.
                    LVItemObjNr.SubItems.Add(Haus6Start.ListViewObjNr.Items(Z1).SubItems(Z2).Text)
                Next
            Next
            ' Selecting the start window's house raises SelectedIndexChanged, which reads the
            ' house and fills the account list.
            For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' Only the first selected house is taken, because the loop ends at the first
                ' match.
                If Haus6Start.ListViewObjNr.Items(Z1).Selected = True Then
                    ' Before the selection: its handlers count with the shared Z1.
                    ListViewObjNr.Items(Z1).EnsureVisible()
                    ' Setting Selected raises this list's SelectedIndexChanged, which loads the
                    ' house and its accounts.
                    ListViewObjNr.Items(Z1).Selected = True
                    Exit For
                End If
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Load" & vbNewLine &
                                             "Fehlerzeile = " & Err.Erl
            ' After the message, all files are closed and End stops the application.
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' A click toggles the house list between full and small height.
    ''' </summary>
    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewObjNr.Click
        ' A full-height list always shrinks on a click. A small one grows only when it holds more
        ' than HListViewObjNrMaxAnz items. For example, with 3 houses, a click changes nothing.
        If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ' After shrinking, the selected house is scrolled back into the one visible row.
            If ListViewObjNr.SelectedIndices.Count > 0 Then ListViewObjNr.Items(ListViewObjNr.SelectedIndices(0)).EnsureVisible()
        ElseIf ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
            ListViewObjNr.Height = HListViewObjNrHoeheVoll
            ' The enlarged list overlaps the controls below it, so it is brought to the front to
            ' stay visible.
            ListViewObjNr.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Sorts the account list: Nr., Kurzbezeichnung and Verarbeitungsart up by their own column and
    ''' down by the key four columns further on; MwSt. % by the keys in columns 8 (up) and 9 (down).
    ''' </summary>
    Private Sub ListViewVKtoNr_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles ListViewVKtoNr.ColumnClick
        Try
            ' Only columns 1 to 4 react. A click on column 0 or beyond 4 leaves the order
            ' unchanged.
            If e.Column < 1 Or e.Column > 4 Then Exit Sub
6:          HColTextGes = ListViewVKtoNr.Columns(e.Column).Text
            HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
            HColZeichenRechts = VB.Right(HColTextGes, 1)
            ' The clicks cycle: with no marker or the down marker, the list sorts up. With the up
            ' marker, it sorts down. For example, on column 2: the first click sorts by column 2
            ' and adds HPfeilSortAuf. The second sorts by column 6 and switches to HPfeilSortAb.
            ' The third sorts by column 2 again.
            If HColZeichenRechts = HPfeilSortAuf Then
                HSortSpalte = IIf(e.Column = 4, 9, e.Column + 4)
                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
            Else
                HSortSpalte = IIf(e.Column = 4, 8, e.Column)
                If HColZeichenRechts = HPfeilSortAb Then HColTextGes = HColTextOhneSortPfeil
                HColTextGes = HColTextGes & HPfeilSortAuf
            End If
            ' Assigning a new sorter makes the ListView sort at once, which is why HSortSpalte is
            ' set above first.
            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
20:         For Z1 = 0 To ListViewVKtoNr.Columns.Count - 1
                HSortSpalte1 = ListViewVKtoNr.Columns(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    ListViewVKtoNr.Columns(Z1).Text = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                End If
            Next Z1
            ListViewVKtoNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewVKtoNr.ColumnClick !" & vbNewLine _
           & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnzStObj_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnzStObj.Click
        ' Without a selected house, nothing opens.
        If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
        HUebergabeObjNr = H6ObjNr
        ' HAufrufObj1Anz tells the display form it was opened from this screen.
        HAufrufObj1Anz = "ManA"
        ' This form is disabled before the modeless Show so it takes no input while the other form
        ' is open.
        Enabled = False
        H5PObj1Anz.Show()
    End Sub

    Private Sub MnuAnzObjAu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnzObjAu.Click
        ' Uses the same 1 to 99 range that account selection checks. For any other value, nothing
        ' opens.
        If HVKtoNr < 1 Or HVKtoNr > 99 Then Exit Sub
        HUebergabeVKtoNr = HVKtoNr
        HAufrufObjAuAnz = "ManA"
        Enabled = False
        H5PObjAuAnz.Show()
    End Sub

    Private Sub MnuAnzEhtStamm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnzEhtStamm.Click
        Try
            If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Hier fehlt die Markierung für die Wohnung !" & vbNewLine &
                       "Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
50:         HText1 = ListViewEhtNr.SelectedItems(0).SubItems(ListViewEhtNr.Columns.Count - 1).Text
            If IsNumeric(HText1) Then
                HEhtSatzNr = CInt(HText1)
                ' HEhtSatzNr must be set before SubEht6GetH reads. The file is closed right after
                ' that one read.
                SubEht6Open()
                SubEht6GetH()
                FileClose(DNr6Eht)
173:            HAufrufEhtAnz = "ManA"
                Enabled = False
                H5PEhtAnz.Show()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnzEhtStamm !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' On any error, files are closed and the program ends, as in the other handlers.
            FileClose()
            End
        End Try
    End Sub

End Class
