' Shows a report form whose house list is a working copy of the start form's list view. The form's
' look, menu captions and geometry are also taken from the start form. Load stacks the controls
' top to bottom beneath the menu strips and, when houses exist, calls SubListViewObjNrFuellen to
' copy the rows and the first selected row. Closing the form by any path runs FormClosing, which
' writes the rows and all selected rows back to the start form. Escape shrinks an expanded list
' and Enter moves focus like Tab. The menu handlers close all files and this form before showing
' another form.
Partial Friend Class H5PVermo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the house list from scratch: columns first, then rows cell by cell, then the
    ''' selection. If the start form holds no houses, it shows a notice and returns with columns but
    ''' no rows, and leaves HListViewObjNrIndex unchanged.
    ''' </summary>
    Private Sub SubListViewObjNrFuellen()
        Try
            ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ' With the sorter removed, rows keep the start form's order, so item index Z1 is the
            ' same row in both lists; the selection copy below and the write-back in FormClosing
            ' rely on this.
            ListViewObjNr.ListViewItemSorter = Nothing
115:        For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next
            ' Column 2 is widened and every column from index 4 on gets width 0, so those columns
            ' are hidden but still carry their cell texts. With fewer than three columns, Item(2)
            ' throws and the handler ends the program.
            ListViewObjNr.Columns.Item(2).Width = HW200 - HW6
            For Z1 = 4 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Item(Z1).Width = 0
            Next
            ' This check runs after the columns are copied, so an empty start list still leaves
            ' the headers in place here.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine &
                               "Nur Aufruf" & vbNewLine &
                               ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine &
                               ">Häuser bearbeiten<" & vbNewLine &
                               ">Haus erfassen< " & vbNewLine &
                               "möglich !", vbInformation, HProgBez)
                Exit Sub
            End If
180:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' Haus6Start.LVItemObjNr serves as the read cursor and is shared with the start
                ' form, so its value afterwards is the last source row.
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items(Z1)
                HText1 = Haus6Start.LVItemObjNr.SubItems(0).Text
                LVItemObjNr = ListViewObjNr.Items.Add(HText1)
                ' Each source row must have a sub-item for every column; a shorter row raises an
                ' exception, which ends the program.
                For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                    HText1 = Haus6Start.LVItemObjNr.SubItems(Z2).Text
                    LVItemObjNr.SubItems.Add(HText1)
                Next
            Next
190:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' Only the first selected source row is mirrored. For example, if rows 1 and 3 are
                ' selected there, only row 1 is selected here.
                If Haus6Start.ListViewObjNr.Items(Z1).Selected = True Then
                    ListViewObjNr.Items(Z1).Selected = True
                    Exit For
                End If
            Next
            ' -1 marks "nothing selected"; the Escape handler in KeyPress overwrites this index
            ' when the list is collapsed.
            If ListViewObjNr.SelectedItems.Count > 0 Then HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0) Else HListViewObjNrIndex = -1
            If Not HListViewObjNrIndex < 0 Then
                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
            End If
        Catch ex As Exception
            ' Err.Erl gives the number of the last numerically labelled statement reached, so the
            ' message tells which labelled step failed. After the message, all open files are
            ' closed and End terminates the whole application, not just this form.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewObjNrFuellen !" & vbNewLine &
                                  "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileSystem.FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Writes the working copy back into the start form, so any change made to the rows here
    ''' becomes visible there. Column headers are overwritten by index, which assumes the start form
    ''' has at least as many columns; this holds because Load copied them from it. Widths are not
    ''' copied back, so the hidden zero-width columns stay local to this form.
    ''' </summary>
    Private Sub H5PVermo_FormClosing(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            FileSystem.FileClose()
200:        Haus6Start.ListViewObjNr.Items.Clear()
            Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                Haus6Start.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next
222:        For Z1 = 0 To ListViewObjNr.Items.Count - 1
                LVItemObjNr = ListViewObjNr.Items(Z1)
                HText1 = LVItemObjNr.SubItems(0).Text
224:            Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                    ' Re-reading the same row on each pass has no effect, because Z1 does not
                    ' change inside this loop.
                    LVItemObjNr = ListViewObjNr.Items(Z1)
226:                HText1 = LVItemObjNr.SubItems(Z2).Text
228:                Haus6Start.LVItemObjNr.SubItems.Add(HText1)
                Next
            Next
230:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                Haus6Start.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".FormClosing !" & vbNewLine &
                                            "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileSystem.FileClose()
            End
        End Try

    End Sub
    ''' <summary>
    ''' KeyPreview, set in Load, lets the form see these keys before the focused control does.
    ''' Escape always shrinks the bank list. It then collapses at most one of the object or unit
    ''' lists, checking the object list first. A list counts as expanded only if its height equals
    ''' its stored full height exactly.
    ''' </summary>
    Private Sub H5PVermo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
112:    Try
            ' Asc gives the character code, which is compared with the Keys values; Escape (27)
            ' and Enter (13) equal the codes of the Esc and carriage-return characters.
            Select Case Asc(eventArgs.KeyChar)
                Case System.Windows.Forms.Keys.Escape
                    ListViewBanken.Height = CInt(HListViewBankenHoeheKlein)
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = CInt(HListViewObjNrHoeheKlein)
                        ' Collapsing also restores the background colour taken from the start
                        ' form's LblColorLeave label.
                        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:                        HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                            If Not HListViewObjNrIndex < 0 Then
312:                            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                            End If
                        End If
                    ElseIf ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                        ListViewEhtNr.Height = CInt(HListViewEhtNrHoeheKlein)
                        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
                        If ListViewEhtNr.SelectedItems.Count > 0 Then
410:                        HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices.Item(0)
                            If Not HListViewEhtNrIndex < 0 Then
412:                            ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                            End If
                        End If
                    End If
                Case System.Windows.Forms.Keys.Enter
                    ' Clearing the character and setting Handled keeps the control from acting on
                    ' Enter; the queued Tab then moves focus to the next control in tab order.
                    eventArgs.KeyChar = ChrW(0)
                    eventArgs.Handled = True
                    SendKeys.Send("{TAB}")
            End Select
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Form.KeyPress !" & vbNewLine &
                                             "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileSystem.FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Each control's position is derived from the one placed before it. For example,
    ''' ListViewObjNr.Top is LblVermoUeb1.Top plus its height plus HH6, so changing one block shifts
    ''' everything placed after it. The list is filled only at the end, once the sizes are set.
    ''' </summary>
    Private Sub H5PVermo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
22:     Try

            ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            Me.Width = Haus6Start.Width
            Me.Height = Haus6Start.Height
            ' SetBounds puts the form at the screen origin with the start form's size, which
            ' repeats the two size assignments above.
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            Me.KeyPreview = True
            SubBsFelderAkt()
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
            Me.MnuBuchLoe.Text = Haus6Start.MnuBuchBuLoe.Text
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
            Me.MnuAusMWSt.Text = Haus6Start.MnuAusMwSt.Text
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
            Me.MenuStrip1.Left = Haus6Start.MenuStrip1.Left
            Me.MenuStrip1.Top = Haus6Start.MenuStrip1.Top
            Me.MenuStrip1.Height = Haus6Start.MenuStrip1.Height
            Me.MenuStrip1.Width = Haus6Start.MenuStrip1.Width
            Me.MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
            Me.MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
            Me.MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            Me.MenuStrip1.ShowItemToolTips = True
            Me.MenuStrip2.Left = Haus6Start.MenuStrip2.Left
            Me.MenuStrip2.Top = Haus6Start.MenuStrip2.Top
            Me.MenuStrip2.Height = Haus6Start.MenuStrip2.Height
            Me.MenuStrip2.Width = Haus6Start.MenuStrip2.Width
            Me.MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
            Me.MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor
            Me.MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            Me.MenuStrip2.ShowItemToolTips = True

            ' HProgBez must be set before SubMeTextProgBezAnw runs, because the window title is
            ' read from HMeTextProgBezAnw afterwards. HProgBez is also the caption of every
            ' message box in this form.
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAusVermo.Text
            SubMeTextProgBezAnw()
            Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon

            MnuSt.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuBuch.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAus.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor

            LblVermoUeb1.Left = 0
            LblVermoUeb1.Top = CInt(MenuStrip2.Height + MenuStrip2.Height + HH3)
            LblVermoUeb1.Height = HH21
            LblVermoUeb1.Width = MenuStrip1.Width
            LblVermoUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblVermoUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblVermoUeb1.Text = Haus6Start.MnuAusVermo.Text

410:        HListViewObjNrHoeheVoll = CShort(HH300)
            ' The full and small heights are kept in shared variables, because KeyPress compares
            ' against the full height to decide whether to collapse.
            HListViewObjNrHoeheKlein = CShort(HH120)
            HListViewObjNrMaxAnz = 4
            ListViewObjNr.Left = 0
            ListViewObjNr.Top = CInt(LblVermoUeb1.Top + LblVermoUeb1.Height + HH6)
            ' The list starts at its small height; it can be enlarged later and is shrunk back by
            ' Escape.
            ListViewObjNr.Height = CInt(HListViewObjNrHoeheKlein)
            ListViewObjNr.Width = CInt(HW330 + HW6)

            ' The unit list shares the object list's small height, so both start level. The date
            ' row below is positioned from that height.
            HListViewEhtNrHoeheKlein = HListViewObjNrHoeheKlein
            HListViewEhtNrHoeheVoll = CShort(HH450)
            HListViewEhtNrMaxAnz = 4

            ListViewEhtNr.Left = CInt(ListViewObjNr.Left + ListViewObjNr.Width + HW3)
            ListViewEhtNr.Top = ListViewObjNr.Top
            ListViewEhtNr.Height = CInt(HListViewEhtNrHoeheKlein)
            ListViewEhtNr.Width = CInt(LblVermoUeb1.Width - ListViewObjNr.Width)

            LblVermoDatum.Left = 0
            ' The date row sits below the small height of the object list, so an expanded list
            ' covers the controls beneath it rather than pushing them down.
            LblVermoDatum.Top = CInt(ListViewObjNr.Top + ListViewObjNr.Height + HH6)
            LblVermoDatum.Height = HH30
            LblVermoDatum.Width = HW200
            LblVermoDatum.Text = "Vermögensbericht zum "

            DTPVermoDatumBis.Left = CInt(LblVermoDatum.Left + LblVermoDatum.Width)
            DTPVermoDatumBis.Top = LblVermoDatum.Top
            DTPVermoDatumBis.Height = LblVermoDatum.Height
            DTPVermoDatumBis.Width = CInt(ListViewObjNr.Width - LblVermoDatum.Width)
            ' The checkbox lets the report date be left unchecked; only the closing-date picker is
            ' shown, because the start-date picker is hidden below.
            DTPVermoDatumBis.ShowCheckBox = True
            DTPVermoDatumBis.CustomFormat = "dd.MM.yyyy"

            DTPVermoDatumVon.CustomFormat = "dd.MM.yyyy"

            DTPVermoDatumVon.Visible = False

            ButtonVermoAnzNeu.Left = ListViewEhtNr.Left
            ButtonVermoAnzNeu.Top = DTPVermoDatumBis.Top
            ButtonVermoAnzNeu.Height = DTPVermoDatumBis.Height
            ButtonVermoAnzNeu.Width = HW126
            ButtonVermoAnzNeu.Text = "Anzeige neu"

            LblVermoDatumHilfe.Left = ButtonVermoAnzNeu.Left + ButtonVermoAnzNeu.Width
            LblVermoDatumHilfe.Top = DTPVermoDatumBis.Top
            LblVermoDatumHilfe.Height = DTPVermoDatumBis.Height
            LblVermoDatumHilfe.Width = HW18

            LblVermoBanken.Left = 0
            LblVermoBanken.Top = CInt(LblVermoDatum.Top + LblVermoDatum.Height + HH9)
            LblVermoBanken.Height = HH24
            LblVermoBanken.Width = LblVermoUeb1.Width
            LblVermoBanken.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblVermoBanken.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            HListViewBankenHoeheVoll = CShort(HH150)
            HListViewBankenHoeheKlein = CShort(HH75)
            ListViewBanken.Left = 0
            ListViewBanken.Top = LblVermoBanken.Top + LblVermoBanken.Height
            ListViewBanken.Height = CInt(HListViewBankenHoeheKlein)
            ListViewBanken.Width = LblVermoUeb1.Width

            LblVermoRueckstaende.Left = 0
            LblVermoRueckstaende.Top = CInt(ListViewBanken.Top + ListViewBanken.Height + HH9)
            LblVermoRueckstaende.Height = HH24
            ' Arrears and credit lists split the header width: half minus HW3, a HW3 gap, then
            ' half. For example, with a width of 1000 and HW3 = 3, this gives 497 + 3 + 500 =
            ' 1000.
            LblVermoRueckstaende.Width = CInt(LblVermoUeb1.Width / 2 - HW3)
            LblVermoRueckstaende.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblVermoRueckstaende.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            ListViewRueckstaende.Left = 0
            ListViewRueckstaende.Top = LblVermoRueckstaende.Top + LblVermoRueckstaende.Height
            ListViewRueckstaende.Height = CInt(HH300 - HH30)
            ListViewRueckstaende.Width = LblVermoRueckstaende.Width

            LblVermoGuthaben.Left = CInt(ListViewRueckstaende.Left + ListViewRueckstaende.Width + HW3)
            LblVermoGuthaben.Top = LblVermoRueckstaende.Top
            LblVermoGuthaben.Height = LblVermoRueckstaende.Height
            LblVermoGuthaben.Width = CInt(LblVermoUeb1.Width / 2)
            LblVermoGuthaben.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblVermoGuthaben.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            ListViewGuthaben.Left = LblVermoGuthaben.Left
            ListViewGuthaben.Top = ListViewRueckstaende.Top
            ListViewGuthaben.Height = ListViewRueckstaende.Height
            ListViewGuthaben.Width = LblVermoGuthaben.Width
            ' Returning here means SubListViewObjNrFuellen never runs, so the house list is left
            ' without columns or rows.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine &
                               "Nur Aufruf" & vbNewLine &
                               ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine &
                               ">Häuser bearbeiten<" & vbNewLine &
                               ">Haus erfassen< " & vbNewLine &
                               "möglich !", vbExclamation, HProgBez)
                Cursor = Cursors.Default
                Exit Sub
            End If
            Call SubListViewObjNrFuellen()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Load" & vbNewLine &
                                             "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileSystem.FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Me.Close raises FormClosing, which copies the house list back to the start form.
    ''' </summary>
    Public Sub MnuVermoEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuVermoEnde.Click

        FileSystem.FileClose()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closing first runs FormClosing, so the start form's list already holds this form's rows and
    ''' selection when the next form is shown.
    ''' </summary>
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click

        FileSystem.FileClose()
        Me.Close()
        H5PObj1.Show()

    End Sub
    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click

        FileSystem.FileClose()
        Me.Close()
        H5PVKto1.Show()

    End Sub
    Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click

        ' The unit form needs at least one house; without one, this form stays open and nothing
        ' else is shown.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine &
                           "Nur Aufruf" & vbNewLine &
                           ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine &
                           ">Häuser bearbeiten<" & vbNewLine &
                           ">Haus erfassen< " & vbNewLine &
                           "möglich !", vbCritical, HProgBez)
            Cursor = Cursors.Default
            Exit Sub
        End If
        FileSystem.FileClose()
        Me.Close()
        H5PEht1.Show()

    End Sub
    Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click

        FileSystem.FileClose()
        Me.Close()
        H5PAnw.Show()

    End Sub

End Class
