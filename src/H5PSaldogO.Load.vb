' Shows balance ("Salden") selections for houses in a window that copies its size, colours, icon
' and menu captions from the Haus6Start form. The Load handler stacks a header label, an object
' list view, two group boxes of radio buttons with month pickers and "Anzeige neu" buttons, and a
' display list view, with each control's Top derived from the one above. ListViewObjNr is filled
' only when Haus6Start's object list has items. Checking a radio button rebuilds the display
' through SubListViewAnzeigeAufbauStart. Menu handlers call FileClose, close this form and show
' another form, and some of them first require at least one saved house.
Partial Friend Class H5PSaldogO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form is first shown and prepares the whole layout before filling the
    ''' object list.
    ''' </summary>
    Private Sub H5PSaldogO_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
22:
        ' Any exception in this handler is reported, open files are closed and the application
        ' ends through End in the Catch block, so a layout error here never leaves a half-built
        ' form open.
        Try
            Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            Me.Width = Haus6Start.Width
            Me.Height = Haus6Start.Height
            ' SetBounds moves the form to the top-left corner and sets the same width and height
            ' that the two assignments above already set.
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)

            ' With KeyPreview on, the form's own key events see keystrokes before the focused
            ' control does.
            Me.KeyPreview = True

            SubBsFelderAkt()

            ' The menu captions are copied from the start form at run time, so both windows always
            ' show the same texts.
            MnuSt.Text = Haus6Start.MnuSt.Text
            MnuStObj.Text = Haus6Start.MnuStObj.Text
            MnuStVKto.Text = Haus6Start.MnuStVKto.Text
            MnuStEht.Text = Haus6Start.MnuStEht.Text
            MnuStAnw.Text = Haus6Start.MnuStAnw.Text
            MnuStAnz.Text = Haus6Start.MnuStAnz.Text
            MnuStTermigO.Text = Haus6Start.MnuStTermigO.Text
            MnuStWordgO.Text = Haus6Start.MnuStWordgO.Text
            MnuBuch.Text = Haus6Start.MnuBuch.Text
            MnuBuchSolla.Text = Haus6Start.MnuBuchSolla.Text
            MnuBuchSollO.Text = Haus6Start.MnuBuchSollO.Text
            MnuBuchSollm.Text = Haus6Start.MnuBuchSollm.Text
            MnuBuchSollKaut.Text = Haus6Start.MnuBuchSollKaut.Text
            MnuBuchZahl.Text = Haus6Start.MnuBuchZahl.Text
            ' The caption of the local MnuBuchLoe comes from the start form's item MnuBuchBuLoe.
            MnuBuchLoe.Text = Haus6Start.MnuBuchBuLoe.Text
            MnuBuchAltDatLoe.Text = Haus6Start.MnuBuchAltDatLoe.Text
            MnuAus.Text = Haus6Start.MnuAus.Text
            MnuAusJour.Text = Haus6Start.MnuAusJour.Text
            MnuAusEinzM.Text = Haus6Start.MnuAusEinzM.Text
            MnuAusEinzE.Text = Haus6Start.MnuAusEinzE.Text
            MnuAusAusl.Text = Haus6Start.MnuAusAusl.Text
            MnuAusKaut.Text = Haus6Start.MnuAusKaut.Text
            MnuAusObjAu.Text = Haus6Start.MnuAusObjAu.Text
            MnuAusEinUeb.Text = Haus6Start.MnuAusEinUeb.Text
            MnuAusVorSt.Text = Haus6Start.MnuAusVorSt.Text
            MnuAusMWSt.Text = Haus6Start.MnuAusMwSt.Text
            MnuAusKonto.Text = Haus6Start.MnuAusKonto.Text
            MnuAusSaldogO.Text = Haus6Start.MnuAusSaldogO.Text
            MnuAusSaldoaO.Text = Haus6Start.MnuAusSaldoaO.Text
            MnuAusMahn.Text = Haus6Start.MnuAusMahn.Text
            MnuAusVermo.Text = Haus6Start.MnuAusVermo.Text
            MnuAbr.Text = Haus6Start.MnuAbr.Text
            MnuAbrManA.Text = Haus6Start.MnuAbrManA.Text
            MnuAbrAbr.Text = Haus6Start.MnuAbrAbr.Text
            MnuAbrWPla.Text = Haus6Start.MnuAbrWPla.Text
            MnuSich.Text = Haus6Start.MnuSich.Text
            MnuSichSich1.Text = Haus6Start.MnuSichSich1.Text
            MnuSichSich2.Text = Haus6Start.MnuSichSich2.Text

            ' Geometry and colours are copied from the start form's MenuStrip1, but the font comes
            ' from the label LblBsFontMenus rather than from that menu strip.
            MenuStrip1.Left = Haus6Start.MenuStrip1.Left
            MenuStrip1.Top = Haus6Start.MenuStrip1.Top
            MenuStrip1.Height = Haus6Start.MenuStrip1.Height
            MenuStrip1.Width = Haus6Start.MenuStrip1.Width
            MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
            MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip1.ShowItemToolTips = True

            MenuStrip2.Left = Haus6Start.MenuStrip2.Left
            MenuStrip2.Top = Haus6Start.MenuStrip2.Top
            MenuStrip2.Height = Haus6Start.MenuStrip2.Height
            MenuStrip2.Width = Haus6Start.MenuStrip2.Width
            MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
            MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.ShowItemToolTips = True

            ' HProgBez appends the caption of the start form's MnuAusSaldogO item, and the later
            ' MsgBox calls in this form use it as their title.
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAusSaldogO.Text

            ' The caption is read from HMeTextProgBezAnw after SubMeTextProgBezAnw runs, and only
            ' once HProgBez already holds this form's title.
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon

            MnuSt.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuBuch.BackColor = Haus6Start.MenuStrip1.BackColor
            ' Only MnuAus gets the yellow logo colour, while the other top-level menus keep the
            ' strip's background. This form's own entry, MnuAusSaldogO, sits under MnuAus.
            MnuAus.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor

            MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor

            '-------------------------------------------------------------------------------------------
            LblSaldogOUeb1.Left = 0
            ' MenuStrip2.Height is added twice to clear both menu strips, which assumes both
            ' strips have the same height. HH3 then adds a small gap.
            LblSaldogOUeb1.Top = MenuStrip2.Height + MenuStrip2.Height + HH3
            LblSaldogOUeb1.Height = HH21
            LblSaldogOUeb1.Width = MenuStrip1.Width
            LblSaldogOUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblSaldogOUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblSaldogOUeb1.Text = "Salden ..."

            '-------------------------------------------------------------------------------------------
410:
            ' Only the small height is applied to ListViewObjNr here. The full height and the
            ' maximum count are just stored in these fields.
            HListViewObjNrHoeheVoll = HH300
            HListViewObjNrHoeheKlein = HH120
            HListViewObjNrMaxAnz = 4

            ListViewObjNr.Left = 0
            ' Each control below takes its Top from the Top plus Height of the control above it,
            ' so a change in one height moves everything under it.
            ListViewObjNr.Top = LblSaldogOUeb1.Top + LblSaldogOUeb1.Height + HH3
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ListViewObjNr.Width = LblSaldogOUeb1.Width

            '-------------------------------------------------------------------------------------------
            GroupSaldogOAVM.Left = 0
            ' GroupSaldogOAVM depends on ListViewObjNr.Height, so using HListViewObjNrHoeheVoll
            ' above would push both groups and the display list down by the difference.
            GroupSaldogOAVM.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
            GroupSaldogOAVM.Height = HH120
            GroupSaldogOAVM.Width = LblSaldogOUeb1.Width

            ' Coordinates inside the group are relative to the group box. Across the first row
            ' each control starts where the previous one ends, so DTPSaldogOAlleBis.Left works out
            ' to HW9 + HW480 + HW126 + HW57.
            RadioSaldogOAlleVon.Left = HW9
            RadioSaldogOAlleVon.Top = HH21
            RadioSaldogOAlleVon.Height = HH30
            RadioSaldogOAlleVon.Width = HW480
            RadioSaldogOAlleVon.BackColor = System.Drawing.Color.WhiteSmoke

            DTPSaldogOAlleVon.Left = RadioSaldogOAlleVon.Left + RadioSaldogOAlleVon.Width
            DTPSaldogOAlleVon.Top = RadioSaldogOAlleVon.Top
            DTPSaldogOAlleVon.Height = RadioSaldogOAlleVon.Height
            DTPSaldogOAlleVon.Width = HW126
            ' ShowCheckBox lets the user leave a date unset. The pattern "MM.yyyy" shows only
            ' month and year, and it is used when the picker's Format is Custom.
            DTPSaldogOAlleVon.ShowCheckBox = True
            DTPSaldogOAlleVon.CustomFormat = "MM.yyyy"

            LblSaldogOAlleBis.Left = DTPSaldogOAlleVon.Left + DTPSaldogOAlleVon.Width
            LblSaldogOAlleBis.Top = RadioSaldogOAlleVon.Top
            LblSaldogOAlleBis.Height = DTPSaldogOAlleVon.Height
            LblSaldogOAlleBis.Width = HW57
            LblSaldogOAlleBis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            DTPSaldogOAlleBis.Left = LblSaldogOAlleBis.Left + LblSaldogOAlleBis.Width
            DTPSaldogOAlleBis.Top = DTPSaldogOAlleVon.Top
            DTPSaldogOAlleBis.Height = DTPSaldogOAlleVon.Height
            DTPSaldogOAlleBis.Width = DTPSaldogOAlleVon.Width
            DTPSaldogOAlleBis.ShowCheckBox = True
            DTPSaldogOAlleBis.CustomFormat = "MM.yyyy"

            ' The row ends with the refresh button and a narrow help label of width HW18 directly
            ' to its right.
            ButtonSaldogOAlleAnzNeu.Left = DTPSaldogOAlleBis.Left + DTPSaldogOAlleBis.Width
            ButtonSaldogOAlleAnzNeu.Top = DTPSaldogOAlleBis.Top
            ButtonSaldogOAlleAnzNeu.Height = RadioSaldogOAlleVon.Height
            ButtonSaldogOAlleAnzNeu.Width = HW126
            ButtonSaldogOAlleAnzNeu.Text = "Anzeige neu"

            LblSaldogOAlleBisHilfe.Left = ButtonSaldogOAlleAnzNeu.Left + ButtonSaldogOAlleAnzNeu.Width
            LblSaldogOAlleBisHilfe.Top = DTPSaldogOAlleBis.Top
            LblSaldogOAlleBisHilfe.Height = ButtonSaldogOAlleAnzNeu.Height
            LblSaldogOAlleBisHilfe.Width = HW18

            '-------------------------------------
            RadioSaldogONurVortraegeVon.Left = RadioSaldogOAlleVon.Left
            ' The second row reuses the first row's Left values, so its pickers, label and button
            ' line up in the same columns.
            RadioSaldogONurVortraegeVon.Top = RadioSaldogOAlleVon.Top + RadioSaldogOAlleVon.Height + HH3
            RadioSaldogONurVortraegeVon.Height = RadioSaldogOAlleVon.Height
            RadioSaldogONurVortraegeVon.Width = RadioSaldogOAlleVon.Width
            RadioSaldogONurVortraegeVon.BackColor = System.Drawing.Color.WhiteSmoke

            DTPSaldogONurVortraegeVon.Left = DTPSaldogOAlleVon.Left
            DTPSaldogONurVortraegeVon.Top = RadioSaldogONurVortraegeVon.Top
            DTPSaldogONurVortraegeVon.Height = DTPSaldogOAlleVon.Height
            DTPSaldogONurVortraegeVon.Width = DTPSaldogOAlleVon.Width
            DTPSaldogONurVortraegeVon.ShowCheckBox = True
            DTPSaldogONurVortraegeVon.CustomFormat = "MM.yyyy"

            LblSaldogONurVortraegeBis.Left = LblSaldogOAlleBis.Left
            LblSaldogONurVortraegeBis.Top = RadioSaldogONurVortraegeVon.Top
            LblSaldogONurVortraegeBis.Height = LblSaldogOAlleBis.Height
            LblSaldogONurVortraegeBis.Width = LblSaldogOAlleBis.Width
            LblSaldogONurVortraegeBis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            DTPSaldogONurVortraegeBis.Left = DTPSaldogOAlleBis.Left
            DTPSaldogONurVortraegeBis.Top = DTPSaldogONurVortraegeVon.Top
            ' The height taken from RadioSaldogOAlleVon equals DTPSaldogOAlleVon.Height, because
            ' that picker copied its height from the radio.
            DTPSaldogONurVortraegeBis.Height = RadioSaldogOAlleVon.Height
            DTPSaldogONurVortraegeBis.Width = DTPSaldogONurVortraegeVon.Width
            DTPSaldogONurVortraegeBis.ShowCheckBox = True
            DTPSaldogONurVortraegeBis.CustomFormat = "MM.yyyy"

            ButtonSaldogONurVortraegeAnzNeu.Left = ButtonSaldogOAlleAnzNeu.Left
            ButtonSaldogONurVortraegeAnzNeu.Top = DTPSaldogONurVortraegeBis.Top
            ButtonSaldogONurVortraegeAnzNeu.Height = RadioSaldogOAlleVon.Height
            ButtonSaldogONurVortraegeAnzNeu.Width = HW126
            ButtonSaldogONurVortraegeAnzNeu.Text = "Anzeige neu"

            LblSaldogONurVortraegeBisHilfe.Left = ButtonSaldogONurVortraegeAnzNeu.Left + ButtonSaldogONurVortraegeAnzNeu.Width
            LblSaldogONurVortraegeBisHilfe.Top = DTPSaldogONurVortraegeBis.Top
            LblSaldogONurVortraegeBisHilfe.Height = ButtonSaldogONurVortraegeAnzNeu.Height
            LblSaldogONurVortraegeBisHilfe.Width = HW18

            '---------------------------
            RadioSaldogONurMonat.Left = RadioSaldogOAlleVon.Left
            ' The third row has a single month picker and no "bis" label or second picker.
            RadioSaldogONurMonat.Top = RadioSaldogONurVortraegeVon.Top + RadioSaldogONurVortraegeVon.Height + HH3
            RadioSaldogONurMonat.Height = RadioSaldogOAlleVon.Height
            RadioSaldogONurMonat.Width = RadioSaldogOAlleVon.Width
            RadioSaldogONurMonat.BackColor = System.Drawing.Color.WhiteSmoke

            DTPSaldogONurMonat.Left = DTPSaldogOAlleVon.Left
            DTPSaldogONurMonat.Top = RadioSaldogONurMonat.Top
            DTPSaldogONurMonat.Height = DTPSaldogOAlleVon.Height
            DTPSaldogONurMonat.Width = DTPSaldogOAlleVon.Width
            DTPSaldogONurMonat.ShowCheckBox = True
            DTPSaldogONurMonat.CustomFormat = "MM.yyyy"

            ButtonSaldogONurMonatAnzNeu.Left = DTPSaldogONurMonat.Left + DTPSaldogONurMonat.Width
            ButtonSaldogONurMonatAnzNeu.Top = DTPSaldogONurMonat.Top
            ButtonSaldogONurMonatAnzNeu.Height = RadioSaldogOAlleVon.Height
            ' The button width is the "bis" label plus one picker, less HW18. Tracing it, the help
            ' label's right edge lands at DTPSaldogOAlleVon.Left + HW126 + HW57 + HW126, which is
            ' exactly ButtonSaldogOAlleAnzNeu.Left. So this row's help label ends where the upper
            ' buttons begin.
            ButtonSaldogONurMonatAnzNeu.Width = LblSaldogOAlleBis.Width + DTPSaldogONurVortraegeVon.Width - HW18
            ButtonSaldogONurMonatAnzNeu.Text = "Anzeige neu"

            LblSaldogONurMonatHilfe.Left = ButtonSaldogONurMonatAnzNeu.Left + ButtonSaldogONurMonatAnzNeu.Width
            LblSaldogONurMonatHilfe.Top = DTPSaldogONurMonat.Top
            LblSaldogONurMonatHilfe.Height = RadioSaldogOAlleVon.Height
            LblSaldogONurMonatHilfe.Width = HW18

            '-------------------------------------------------------------------------------------------
            GroupSaldogOAM.Left = 0
            ' The second group sits HH3 below the first group and is only HH39 high, enough for
            ' the single row of radio buttons.
            GroupSaldogOAM.Top = GroupSaldogOAVM.Top + GroupSaldogOAVM.Height + HH3
            GroupSaldogOAM.Height = HH39
            GroupSaldogOAM.Width = GroupSaldogOAVM.Width

            RadioSaldogOAlleEht.Left = RadioSaldogONurMonat.Left
            ' This Top is relative to GroupSaldogOAM, not to the form.
            RadioSaldogOAlleEht.Top = HH9
            RadioSaldogOAlleEht.Height = HH24
            RadioSaldogOAlleEht.Width = HW210
            RadioSaldogOAlleEht.BackColor = System.Drawing.Color.WhiteSmoke

            ' The second radio starts HW45 to the right of the first one's right edge and takes
            ' the same size.
            RadioSaldogONurMinEht.Left = RadioSaldogOAlleEht.Left + RadioSaldogOAlleEht.Width + HW45
            RadioSaldogONurMinEht.Top = RadioSaldogOAlleEht.Top
            RadioSaldogONurMinEht.Height = RadioSaldogOAlleEht.Height
            RadioSaldogONurMinEht.Width = RadioSaldogOAlleEht.Width
            RadioSaldogONurMinEht.BackColor = System.Drawing.Color.WhiteSmoke

            '-------------------------------------------------------------------------------------------
            ListViewAnzeige.Left = 0
            ' The display list view fills the rest of the stack below the second group, with a
            ' fixed height of HH300.
            ListViewAnzeige.Top = GroupSaldogOAM.Top + GroupSaldogOAM.Height + HH3
            ListViewAnzeige.Height = HH300
            ListViewAnzeige.Width = GroupSaldogOAVM.Width

            ' The help label sits over the top-right area of ListViewAnzeige, HW45 in from its
            ' right edge. BringToFront then puts it above the overlapping list view in the
            ' z-order.
            LblListViewAnzeigeHilfe.Left = ListViewAnzeige.Left + ListViewAnzeige.Width - HW45
            LblListViewAnzeigeHilfe.Top = ListViewAnzeige.Top
            LblListViewAnzeigeHilfe.Height = HH21
            LblListViewAnzeigeHilfe.Width = HW18

            LblListViewAnzeigeHilfe.BringToFront()
            LblListViewAnzeigeHilfe.BackColor = Color.White
            ' ListViewEhtNr stays hidden on this form.
            ListViewEhtNr.Visible = False
            '-------------------------------------------------------------------------------------------


            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                ' The check reads the start form's ListViewObjNr, not this form's. When that list
                ' is empty, a warning is shown and Exit Sub skips SubListViewObjNrFuellen, so the
                ' form opens with an empty object list.
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.Exclamation, HProgBez)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            'ListViewObjNr füllen
            SubListViewObjNrFuellen()

        Catch ex As Exception
            ' The error text combines the form name with Err.Erl. SubFehlermeldung shows it,
            ' FileClose closes all files opened through the Visual Basic file functions, and End
            ' then terminates the whole program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' This handler closes this window without opening another one.
    ''' </summary>
    Public Sub MnuSaldogOEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSaldogOEnde.Click
        FileClose()

        Me.Close()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the radio being checked and for the one being cleared, so the guard
    ''' rebuilds the display once per switch. Checked is read late-bound through the Object sender.
    ''' </summary>
    Private Sub RadioSaldogOAlle_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioSaldogOAlleVon.CheckedChanged

        If eventSender.Checked = True Then SubListViewAnzeigeAufbauStart()

    End Sub

    ''' <summary>
    ''' This handler uses the same guard, so the display is rebuilt only for the newly checked
    ''' radio.
    ''' </summary>
    Private Sub RadioSaldogONurMonat_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioSaldogONurMonat.CheckedChanged

        If eventSender.Checked = True Then SubListViewAnzeigeAufbauStart()

    End Sub

    ''' <summary>
    ''' This handler also rebuilds only when its radio becomes checked, not when it is cleared.
    ''' </summary>
    Private Sub RadioSaldogONurVortraege_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioSaldogONurVortraegeVon.CheckedChanged

        If eventSender.Checked = True Then SubListViewAnzeigeAufbauStart()

    End Sub

    '**************************************************************************************************************************
    ' Menüsteuerung mittels Menütitel-Click
    '
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click

        ' All menu switches follow the same order: close the open files, close this form, then
        ' show the target form.
        FileClose()

        Me.Close()
        H5PObj1.Show()
    End Sub
    ''' <summary>
    ''' This menu item needs no saved house and opens the account form directly.
    ''' </summary>
    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click

        FileClose()

        Me.Close()
        H5PVKto1.Show()
    End Sub
    Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click

        ' The house data forms are opened only when the start form's object list has at least one
        ' entry. Otherwise a critical message appears and this form stays open.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.Critical, HProgBez)
            ' The cursor is reset so that a wait cursor set elsewhere does not remain after the
            ' message.
            Me.Cursor = Cursors.Default
        Else
            FileClose()

            Me.Close()
            H5PEht1.Show()
        End If
    End Sub
    ''' <summary>
    ''' No saved house is needed here, so the target form always opens.
    ''' </summary>
    Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click

        FileClose()

        Me.Close()
        H5PAnw.Show()
    End Sub
    ''' <summary>
    ''' The same house check is applied as for MnuStEht, but without resetting the cursor.
    ''' </summary>
    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click

        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()

            Me.Close()
            H5PAnzSt.Show()
        End If
    End Sub
    ''' <summary>
    ''' This item opens H5PTermigO only when the start form's object list has at least one saved
    ''' house.
    ''' </summary>
    Public Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click

        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()

            Me.Close()
            H5PTermigO.Show()
        End If
    End Sub
    ''' <summary>
    ''' This item opens H5PWordgO only when the start form's object list has at least one saved
    ''' house.
    ''' </summary>
    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click

        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()

            Me.Close()
            H5PWordgO.Show()
        End If
    End Sub
    ''' <summary>
    ''' Clicking the booking menu title checks this form's own ListViewObjNr, not the start form's.
    ''' It only warns when that list is empty and performs no navigation itself.
    ''' </summary>
    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click

112:
        Try
            '////////////////////////
            'wenn keine Objekte vorhanden
            '////////////////////////
            If ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

        Catch ex As Exception
            ' The error handling matches the Load handler: report with Err.Erl, close files, then
            ' end the program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuBuch !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Unlike MnuStEht, this menu item does not check for saved houses before switching forms.
    ''' </summary>
    Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click
        FileClose()

        Me.Close()
        H5PSolla.Show()
    End Sub
    ''' <summary>
    ''' This item also switches forms directly, with no check for saved houses.
    ''' </summary>
    Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click
        FileClose()

        Me.Close()
        H5PSollO.Show()
    End Sub

End Class
