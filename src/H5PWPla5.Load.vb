' Sets up a billing window for the data held in the shared H5PKonst state. The Load handler sizes
' it to the start form Haus6Start and copies that form's colors and menu layout. It then lays out
' every control: a left column with the unit list, a second list and four text lines, and a right
' column of option groups, a bank combo and a button, each placed from the previous control's Top
' plus Height. Next it works out the month count and form code and fills the controls from
' H5PKonst, ending with the unit list. A click toggles the unit list between two heights, and many
' small handlers swap control colors on hover and focus changes. Any error in Load or the click
' handler is reported through H5PALLG2.SubFehlermeldung, after which open files are closed and the
' application ends.
Partial Friend Class H5PWPla5
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------------------
    Private Sub H5PWPla5_Load(ByVal sender As System.Object,
                             ByVal e As System.EventArgs) Handles MyBase.Load
100:
    ' The numeric labels (100, 120, 130 and so on) between blocks are there for Err.Erl in the
    ' Catch, which reports the last label reached, so the error text shows which block failed;
    ' keep a label in front of any new block.
    Try
        Me.ForeColor = Haus6Start.ForeColor
        BackColor = Haus6Start.BackColor
        Me.Width = Haus6Start.Width  'siehe 1C
        Me.Height = Haus6Start.Height  'siehe 1C
        ' SetBounds also moves the form to the screen's top-left corner, which the Width and
        ' Height lines above do not do; the size it passes matches the one already set.
        SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
        KeyPreview = True
        LblWPla5Oben1.Text = H5PKonst.HWPlaLblOben1
        Call SubBsFelderAkt()
120:
        ' The menu bar takes the position, size, colors and menu font of the start form's menu, so
        ' both windows show their menu in the same place and style.
        MenuStrip2.Left = Haus6Start.MenuStrip1.Left
        MenuStrip2.Top = Haus6Start.MenuStrip1.Top 'kommt nach unten weg
        MenuStrip2.Height = Haus6Start.MenuStrip1.Height
        MenuStrip2.Width = Haus6Start.MenuStrip1.Width
        MenuStrip2.ForeColor = Haus6Start.MenuStrip1.ForeColor
        MenuStrip2.BackColor = Haus6Start.MenuStrip1.BackColor
        MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        MenuStrip2.ShowItemToolTips = True  'unklar
        ' HProgBez is built before SubMeTextProgBezAnw runs, and the window title is read from
        ' HMeTextProgBezAnw only after that call; HProgBez is reused later as the caption of the
        ' empty-list message box.
        H5PKonst.HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAbrWPla.Text
        Call H5PALLG2.SubMeTextProgBezAnw()
        Me.Text = H5PKonst.HMeTextProgBezAnw
        Icon = Haus6Start.Icon  'hier für die MsgBox, sonst am Anfang 1C
        '--------------------------------------------------------------------------------
130:
        ' The header label starts at HH30 from the top, just below the menu bar, and spans the
        ' menu's full width; that width also bounds the right column further down.
        LblWPla5Oben1.Left = 0
        LblWPla5Oben1.Top = H5PKonst.HH30
        LblWPla5Oben1.Height = H5PKonst.HH24
        LblWPla5Oben1.Width = MenuStrip2.Width
        LblWPla5Oben1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblWPla5Oben1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
        '--------------------------------------------------------------------------------
        HListViewEhtNrHoeheKlein = H5PKonst.HH120
        ' HListViewEhtNrHoeheKlein, HListViewEhtNrHoeheVoll and HListViewEhtNrMaxAnz drive
        ' ListViewEhtNr_Click: the list starts at the small height and may grow to the full height
        ' only when it holds more than four items.
        HListViewEhtNrHoeheVoll = H5PKonst.HH450
        HListViewEhtNrMaxAnz = 4
        '--------------------------------------------------------------------------------
150:
        ListViewEhtNr.Left = 0
        ' The unit list sits HH6 below the header, so its Top is HH30 + HH24 + HH6.
        ListViewEhtNr.Top = LblWPla5Oben1.Top + LblWPla5Oben1.Height + H5PKonst.HH6
        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
        ' This width also fixes where the right column begins, because the groups there are placed
        ' at this width plus HW9.
        ListViewEhtNr.Width = H5PKonst.HW740 + H5PKonst.HW45
        '--------------------------------------------------------------------------------
160:
        ListViewWPla.Left = 0
        ' The second list is placed below the small height of the unit list, so when the unit list
        ' grows it overlaps this list; ListViewEhtNr_Click calls BringToFront so it is drawn on
        ' top.
        ListViewWPla.Top = ListViewEhtNr.Top + ListViewEhtNr.Height + H5PKonst.HH3
        ListViewWPla.Height = H5PKonst.HH360 + H5PKonst.HH24
        ListViewWPla.Width = ListViewEhtNr.Width
        '--------------------------------------------------------------------------------
        TxtWPla5Z1.Left = 0
        ' The four text lines are stacked directly below the second list with no gap between them,
        ' each HH18 high and as wide as the list.
        TxtWPla5Z1.Top = ListViewWPla.Top + ListViewWPla.Height + H5PKonst.HH3
        TxtWPla5Z1.Height = H5PKonst.HH18
        TxtWPla5Z1.Width = ListViewWPla.Width

        TxtWPla5Z2.Left = 0
        TxtWPla5Z2.Top = TxtWPla5Z1.Top + TxtWPla5Z1.Height
        TxtWPla5Z2.Height = H5PKonst.HH18
        TxtWPla5Z2.Width = TxtWPla5Z1.Width

        TxtWPla5Z3.Left = 0
        TxtWPla5Z3.Top = TxtWPla5Z2.Top + TxtWPla5Z2.Height
        TxtWPla5Z3.Height = H5PKonst.HH18
        TxtWPla5Z3.Width = TxtWPla5Z1.Width

        TxtWPla5Z4.Left = 0
        TxtWPla5Z4.Top = TxtWPla5Z3.Top + TxtWPla5Z3.Height
        TxtWPla5Z4.Height = H5PKonst.HH18
        TxtWPla5Z4.Width = TxtWPla5Z1.Width
        '--------------------------------------------------------------------------------
        '--------------------------------------------------------------------------------
190:
        '--------------------------------------------------------------------------------
        GroupWPla5IhrAnsprechDruJN.Left = ListViewEhtNr.Left + ListViewEhtNr.Width + H5PKonst.HW9
        ' The right column starts HW9 to the right of the unit list; its width is the header width
        ' minus that gap minus the list width, so it ends at the header's right edge.
        GroupWPla5IhrAnsprechDruJN.Top = ListViewEhtNr.Top
        GroupWPla5IhrAnsprechDruJN.Height = H5PKonst.HH150
        GroupWPla5IhrAnsprechDruJN.Width = LblWPla5Oben1.Width - H5PKonst.HW9 - ListViewEhtNr.Width

        LblWPla5IhrAnsprechDruJN.Left = H5PKonst.HW6
        LblWPla5IhrAnsprechDruJN.Top = H5PKonst.HH24
        LblWPla5IhrAnsprechDruJN.Height = H5PKonst.HH24
        LblWPla5IhrAnsprechDruJN.Width = H5PKonst.HW75

        RadioWPla5IhrAnsprechDruJ.Left = LblWPla5IhrAnsprechDruJN.Left + LblWPla5IhrAnsprechDruJN.Width
        ' The Yes radio sits HH3 higher than the label beside it, and the No radio takes the same
        ' Top.
        RadioWPla5IhrAnsprechDruJ.Top = LblWPla5IhrAnsprechDruJN.Top - H5PKonst.HH3
        RadioWPla5IhrAnsprechDruJ.Height = H5PKonst.HH24
        RadioWPla5IhrAnsprechDruJ.Width = H5PKonst.HW57

        RadioWPla5IhrAnsprechDruN.Left = RadioWPla5IhrAnsprechDruJ.Left + RadioWPla5IhrAnsprechDruJ.Width
        RadioWPla5IhrAnsprechDruN.Top = RadioWPla5IhrAnsprechDruJ.Top
        RadioWPla5IhrAnsprechDruN.Height = H5PKonst.HH24
        ' The No radio is HW9 wider than the Yes radio.
        RadioWPla5IhrAnsprechDruN.Width = H5PKonst.HW57 + H5PKonst.HW9

        TxtWPla5IhrAnsprechZ1.Left = H5PKonst.HW6
        TxtWPla5IhrAnsprechZ1.Top = LblWPla5IhrAnsprechDruJN.Top + LblWPla5IhrAnsprechDruJN.Height
        TxtWPla5IhrAnsprechZ1.Height = H5PKonst.HH24
        ' The three contact lines are as wide as their group minus an HW6 margin on each side, and
        ' each one starts where the previous one ends.
        TxtWPla5IhrAnsprechZ1.Width = GroupWPla5IhrAnsprechDruJN.Width - H5PKonst.HW6 - H5PKonst.HW6

        TxtWPla5IhrAnsprechZ2.Left = H5PKonst.HW6
        TxtWPla5IhrAnsprechZ2.Top = TxtWPla5IhrAnsprechZ1.Top + TxtWPla5IhrAnsprechZ1.Height
        TxtWPla5IhrAnsprechZ2.Height = TxtWPla5IhrAnsprechZ1.Height
        TxtWPla5IhrAnsprechZ2.Width = TxtWPla5IhrAnsprechZ1.Width

        TxtWPla5IhrAnsprechZ3.Left = H5PKonst.HW6
        TxtWPla5IhrAnsprechZ3.Top = TxtWPla5IhrAnsprechZ2.Top + TxtWPla5IhrAnsprechZ2.Height
        TxtWPla5IhrAnsprechZ3.Height = TxtWPla5IhrAnsprechZ1.Height
        TxtWPla5IhrAnsprechZ3.Width = TxtWPla5IhrAnsprechZ1.Width
        '--------------------------------------------------------------------------------
        '--------------------------------------------------------------------------------
        '--------------------------------------------------------------------------------
        GroupWPla5ZT.Left = GroupWPla5IhrAnsprechDruJN.Left
        ' The time-range group is stacked below the contact group with the same Left and Width, so
        ' it moves when the contact group's height changes.
        GroupWPla5ZT.Top = GroupWPla5IhrAnsprechDruJN.Top + GroupWPla5IhrAnsprechDruJN.Height + H5PKonst.HW18
        ' Four HH24 rows give room for three radios, which start at HH18 inside the group and are
        ' HH24 high each.
        GroupWPla5ZT.Height = 4 * H5PKonst.HH24
        GroupWPla5ZT.Width = GroupWPla5IhrAnsprechDruJN.Width

        RadioWPla5ZTm.Left = H5PKonst.HW6
        RadioWPla5ZTm.Top = H5PKonst.HH18
        RadioWPla5ZTm.Height = H5PKonst.HH24
        RadioWPla5ZTm.Width = H5PKonst.HW165
        RadioWPla5ZTm.Checked = True

        RadioWPla5ZTv.Left = RadioWPla5ZTm.Left
        RadioWPla5ZTv.Top = RadioWPla5ZTm.Top + RadioWPla5ZTm.Height
        RadioWPla5ZTv.Height = H5PKonst.HH24
        RadioWPla5ZTv.Width = RadioWPla5ZTm.Width

        RadioWPla5ZTj.Left = RadioWPla5ZTm.Left
        RadioWPla5ZTj.Top = RadioWPla5ZTv.Top + RadioWPla5ZTv.Height
        RadioWPla5ZTj.Height = H5PKonst.HH24
        RadioWPla5ZTj.Width = RadioWPla5ZTm.Width
        '--------------------------------------------------------------------------------
200:
        '--------------------------------------------------------------------------------
        GroupWPla5SpJN.Left = GroupWPla5IhrAnsprechDruJN.Left
        ' The Yes/No group is stacked HH18 below the time-range group and has two HH24 rows for
        ' one line of radios.
        GroupWPla5SpJN.Top = GroupWPla5ZT.Top + GroupWPla5ZT.Height + H5PKonst.HH18
        GroupWPla5SpJN.Height = 2 * H5PKonst.HH24
        GroupWPla5SpJN.Width = GroupWPla5ZT.Width

        RadioWPla5SpJ.Left = H5PKonst.HW6
        RadioWPla5SpJ.Top = H5PKonst.HH21
        RadioWPla5SpJ.Height = H5PKonst.HH24
        RadioWPla5SpJ.Width = H5PKonst.HW57

        RadioWPla5SpN.Left = RadioWPla5SpJ.Left + RadioWPla5SpJ.Width
        RadioWPla5SpN.Top = RadioWPla5SpJ.Top
        RadioWPla5SpN.Height = H5PKonst.HH24
        RadioWPla5SpN.Width = H5PKonst.HW81
        ' No is the default; the two radios sit side by side, No starting at the right edge of
        ' Yes.
        RadioWPla5SpN.Checked = True
        '--------------------------------------------------------------------------------
        LblWPla5Banken.Left = GroupWPla5IhrAnsprechDruJN.Left
        ' The bank label is HH45 high and the combo follows directly below it, both using the
        ' right column's full width.
        LblWPla5Banken.Top = GroupWPla5SpJN.Top + GroupWPla5SpJN.Height + H5PKonst.HH18
        LblWPla5Banken.Height = H5PKonst.HH45
        LblWPla5Banken.Width = GroupWPla5IhrAnsprechDruJN.Width
        '-------------------------------
        CboWPla5Banken.Left = GroupWPla5IhrAnsprechDruJN.Left
        CboWPla5Banken.Top = LblWPla5Banken.Top + LblWPla5Banken.Height
        CboWPla5Banken.Width = GroupWPla5IhrAnsprechDruJN.Width
        '--------------------------------------------------------------------------------
        ButtonWPla5Zurueck.Left = GroupWPla5IhrAnsprechDruJN.Left
        ' The back button's Top is taken from the first text line, so it sits in the right column
        ' beside the four text lines.
        ButtonWPla5Zurueck.Top = TxtWPla5Z1.Top
        ButtonWPla5Zurueck.Height = H5PKonst.HH30
        ButtonWPla5Zurueck.Width = GroupWPla5IhrAnsprechDruJN.Width
        ButtonWPla5Zurueck.BackColor = Color.White
        ButtonWPla5Zurueck.ForeColor = Color.Black
        '--------------------------------------------------------------------------------
        LblListViewZus.Left = H5PKonst.HW18
        LblListViewZus.Top = H5PKonst.HH75
        LblListViewZus.Height = H5PKonst.HH30
        LblListViewZus.Width = H5PKonst.HW740
        LblListViewZus.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblListViewZus.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
        LblListViewZus.Visible = False

        ' The end button is placed at the label's right edge and is as high as the label.
        ButtonListViewZusEnde.Left = LblListViewZus.Left + LblListViewZus.Width
        ButtonListViewZusEnde.Top = LblListViewZus.Top
        ButtonListViewZusEnde.Height = LblListViewZus.Height
        ButtonListViewZusEnde.Width = H5PKonst.HW126
        ButtonListViewZusEnde.Visible = False

        ListViewZus.Left = LblListViewZus.Left
        ListViewZus.Top = LblListViewZus.Top + LblListViewZus.Height
        ListViewZus.Height = H5PKonst.HH510
        ' The panel list spans the label and the end button, so its right edge matches the
        ' button's right edge.
        ListViewZus.Width = LblListViewZus.Width + ButtonListViewZusEnde.Width
        ListViewZus.Visible = False
        '--------------------------------------------------------------------------------
        '--------------------------------------------------------------------------------
250:
        ' DateDiff by month counts calendar month changes and ignores the day, and the + 1 counts
        ' both end months, so January to December of one year gives 11 + 1 = 12; an end month
        ' before the start month gives zero or less.
        HMonateAnzahl = CInt(DateDiff(DateInterval.Month, H5PKonst.HWPlaAbMoVonDate,
                                      H5PKonst.HWPlaAbMoBisDate) + 1)
        '------------------------------
255:
        ' Only for object type "E": the loop goes through entries 1 to 99 of TVKtoWPla and, for
        ' each nonzero entry, changes one character of the two-character code H3FormAbr according
        ' to TVKtoE1M2.
        If H5PKonst.HObjEM = "E" Then   '=================================================
            ' The loop counter is the shared field H5PKonst.Z1, so after the loop it holds 100 for
            ' any other code that reads it.
            For H5PKonst.Z1 = 1 To 99
258:
                ' CDec raises an error for an entry it cannot convert to a number, and that error
                ' goes to the Catch, which ends the program.
                If CDec(H5PKonst.TVKtoWPla(H5PKonst.Z1)) <> 0 Then
259:
                    If H5PKonst.TVKtoE1M2(H5PKonst.Z1) = 1 Then
260:
                        H5PKonst.H3FormAbr = "E" & Strings.Right(H5PKonst.H3FormAbr, 1)
                    End If

270:
                    If H5PKonst.TVKtoE1M2(H5PKonst.Z1) = 2 Then
275:
                        H5PKonst.H3FormAbr = Strings.Left(H5PKonst.H3FormAbr, 1) & "M"
278:
                    End If
                End If
            Next H5PKonst.Z1
        End If
        '--------------------------------------------------------------------------------
        '--------------------------------------------------------------------------------
        '--------------------------------------------------------------------------------
300:
        ' The four text lines and the three contact lines are filled from the stored object
        ' fields. Only the Boolean flag chooses between the two contact radios: False checks No,
        ' anything else checks Yes.
        TxtWPla5Z1.Text = H5PKonst.HObjTextWPlaZ1
        TxtWPla5Z2.Text = H5PKonst.HObjTextWPlaZ2
        TxtWPla5Z3.Text = H5PKonst.HObjTextWPlaZ3
        TxtWPla5Z4.Text = H5PKonst.HObjTextWPlaZ4
        If H5PKonst.HObjIhrAnsprechDruJN = False Then
            RadioWPla5IhrAnsprechDruN.Checked = True
        Else
            RadioWPla5IhrAnsprechDruJ.Checked = True
        End If
        TxtWPla5IhrAnsprechZ1.Text = H5PKonst.HObjIhrAnsprechZ1
        TxtWPla5IhrAnsprechZ2.Text = H5PKonst.HObjIhrAnsprechZ2
        TxtWPla5IhrAnsprechZ3.Text = H5PKonst.HObjIhrAnsprechZ3

        '----------------------------------------------------------------------------
        CboWPla5Banken.Items.Clear()
        CboWPla5Banken.Items.Add(H5PKonst.HObjBkIBAN1)
        CboWPla5Banken.Items.Add(H5PKonst.HObjBkIBAN2)
        CboWPla5Banken.Items.Add(H5PKonst.HObjBkIBAN3)
        CboWPla5Banken.Items.Add(H5PKonst.HObjBkIBAN4)
        CboWPla5Banken.Items.Add(H5PKonst.HObjBkIBAN5)
        CboWPla5Banken.Items.Add(H5PKonst.HObjBkIBAN6)
        Call H5PALLG2.SubBkBevBank16()
        ' The bank number is read right after SubBkBevBank16 runs, and 1 is subtracted to turn it
        ' into an index: 3 selects HObjBkIBAN3 at index 2, 0 gives -1 and leaves nothing selected,
        ' and a value above 6 makes SelectedIndex raise an error, which goes to the Catch.
        CboWPla5Banken.SelectedIndex = H5PKonst.HBkBevBank16 - 1
        '--------------------------------------------------------------------------------
400:
        ' SubWPla5TabLoe runs and the three HSuPers sums are set to zero before
        ' SubListViewEhtNrFuellen fills the unit list.
        SubWPla5TabLoe()
        HSuPers1 = 0
        HSuPers2 = 0
        HSuPers3 = 0
        SubListViewEhtNrFuellen()
        ' When the fill leaves the list empty, the form stays open with its empty lists after the
        ' message; the title text from HProgBez is the message box caption.
        If ListViewEhtNr.Items.Count > 0 Then
            ListViewEhtNr.Items(0).Selected = True

        Else
            MsgBox("keine Wohnungen gespeichert !" & vbCrLf &
                   "keine Abrechnung möglich !", vbInformation, H5PKonst.HProgBez)
            Exit Sub
        End If
        Exit Sub
    Catch Exc As Exception
        ' The error text names the form and the last numeric label passed, then SubFehlermeldung
        ' shows it; FileClose closes every file opened with FileOpen, and End stops the whole
        ' application, not just this form.
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load, " _
                                & "Fehlerzeile = " & Err.Erl
        Call H5PALLG2.SubFehlermeldung()
        FileClose()
        End
    End Try
    '--------------------------------------------------------------------------------
    '--------------------------------------------------------------------------------

End Sub
    Private Sub MnuWPla5ZusAusUndEin_Click(
            sender As Object, e As EventArgs) Handles MnuWPla5ZusAusUndEin.Click
        ' Both extra menu actions call SubWPla5InternAlle first and only then run their own
        ' routine.
        SubWPla5InternAlle()
        SubWPla5ZusAusUndEin()
    End Sub
    Private Sub MnuWPla5ZusKontrolleWoh_Click(
            sender As Object, e As EventArgs) Handles MnuWPla5ZusKontrolleWoh.Click
        SubWPla5InternAlle()
        SubWPla5ZusKontrolleWohnungen()
    End Sub
    Private Sub MnuWPla5Ende_Click(
            sender As Object, e As EventArgs) Handles MnuWPla5Ende.Click

        ' SubWPla5Ende runs before files are closed and the form is closed, so it still has open
        ' files and the form's controls to work with.
        SubWPla5Ende()
        FileClose()
        Close()
    End Sub

    ''' <summary>
    ''' The hover handlers below follow one pattern: MouseEnter sets the enter color from
    ''' Haus6Start.LblColorEnter and MouseLeave sets the leave color from LblColorLeave, so all
    ''' hover colors come from those two labels on the start form.
    ''' </summary>
    Private Sub ButtonListViewZusEnde_MouseEnter(
            sender As Object, e As EventArgs) Handles ButtonListViewZusEnde.MouseEnter
        ButtonListViewZusEnde.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonListViewZusEnde_MouseLeave(
            sender As Object, e As EventArgs) Handles ButtonListViewZusEnde.MouseLeave
        ButtonListViewZusEnde.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ButtonWPla5Zurueck_MouseEnter(
            sender As Object, e As EventArgs) Handles ButtonWPla5Zurueck.MouseEnter
        ButtonWPla5Zurueck.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonWPla5Zurueck_MouseLeave(
            sender As Object, e As EventArgs) Handles ButtonWPla5Zurueck.MouseLeave
        ButtonWPla5Zurueck.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' For the radios and text boxes, the Leave handler (focus moves away) and the MouseLeave
    ''' handler both set the leave color, so a highlight is removed by either event; entering by
    ''' keyboard focus does not highlight these controls.
    ''' </summary>
    Private Sub RadioWPla5IhrAnsprechDruJ_Leave(
            sender As Object, e As EventArgs) Handles RadioWPla5IhrAnsprechDruJ.Leave
        RadioWPla5IhrAnsprechDruJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioWPla5IhrAnsprechDruJ_MouseEnter(
            sender As Object, e As EventArgs) Handles RadioWPla5IhrAnsprechDruJ.MouseEnter
        RadioWPla5IhrAnsprechDruJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioWPla5IhrAnsprechDruN_Leave(
            sender As Object, e As EventArgs) Handles RadioWPla5IhrAnsprechDruN.Leave
        RadioWPla5IhrAnsprechDruN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioWPla5IhrAnsprechDruN_MouseEnter(
            sender As Object, e As EventArgs) Handles RadioWPla5IhrAnsprechDruN.MouseEnter
        RadioWPla5IhrAnsprechDruN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioWPla5SpJ_Leave(
            sender As Object, e As EventArgs) Handles RadioWPla5SpJ.Leave
        RadioWPla5SpJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioWPla5SpJ_MouseEnter(
            sender As Object, e As EventArgs) Handles RadioWPla5SpJ.MouseEnter
        RadioWPla5SpJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioWPla5SpN_Leave(
            sender As Object, e As EventArgs) Handles RadioWPla5SpN.Leave
        RadioWPla5SpN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioWPla5SpN_MouseEnter(
            sender As Object, e As EventArgs) Handles RadioWPla5SpN.MouseEnter
        RadioWPla5SpN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioWPla5ZTj_Leave(
            sender As Object, e As EventArgs) Handles RadioWPla5ZTj.Leave
        RadioWPla5ZTj.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioWPla5ZTj_MouseEnter(
            sender As Object, e As EventArgs) Handles RadioWPla5ZTj.MouseEnter
        RadioWPla5ZTj.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioWPla5ZTm_Leave(
            sender As Object, e As EventArgs) Handles RadioWPla5ZTm.Leave
        RadioWPla5ZTm.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioWPla5ZTm_MouseEnter(
            sender As Object, e As EventArgs) Handles RadioWPla5ZTm.MouseEnter
        RadioWPla5ZTm.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioWPla5ZTv_Leave(
            sender As Object, e As EventArgs) Handles RadioWPla5ZTv.Leave
        RadioWPla5ZTv.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioWPla5ZTv_MouseEnter(
            sender As Object, e As EventArgs) Handles RadioWPla5ZTv.MouseEnter
        RadioWPla5ZTv.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtWPla5IhrAnsprechZ1_Leave(
            sender As Object, e As EventArgs) Handles TxtWPla5IhrAnsprechZ1.Leave
        TxtWPla5IhrAnsprechZ1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtWPla5IhrAnsprechZ1_MouseEnter(
            sender As Object, e As EventArgs) Handles TxtWPla5IhrAnsprechZ1.MouseEnter
        TxtWPla5IhrAnsprechZ1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtWPla5IhrAnsprechZ2_Leave(
            sender As Object, e As EventArgs) Handles TxtWPla5IhrAnsprechZ2.Leave
        TxtWPla5IhrAnsprechZ2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtWPla5IhrAnsprechZ2_MouseEnter(
            sender As Object, e As EventArgs) Handles TxtWPla5IhrAnsprechZ2.MouseEnter
        TxtWPla5IhrAnsprechZ2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtWPla5IhrAnsprechZ3_Leave(
            sender As Object, e As EventArgs) Handles TxtWPla5IhrAnsprechZ3.Leave
        TxtWPla5IhrAnsprechZ3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtWPla5IhrAnsprechZ3_MouseEnter(
            sender As Object, e As EventArgs) Handles TxtWPla5IhrAnsprechZ3.MouseEnter
        TxtWPla5IhrAnsprechZ3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtWPla5Z1_Leave(
            sender As Object, e As EventArgs) Handles TxtWPla5Z1.Leave
        TxtWPla5Z1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtWPla5Z1_MouseEnter(
            sender As Object, e As EventArgs) Handles TxtWPla5Z1.MouseEnter
        TxtWPla5Z1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtWPla5Z2_Leave(
            sender As Object, e As EventArgs) Handles TxtWPla5Z2.Leave
        TxtWPla5Z2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtWPla5Z2_MouseEnter(
            sender As Object, e As EventArgs) Handles TxtWPla5Z2.MouseEnter
        TxtWPla5Z2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtWPla5Z3_Leave(
            sender As Object, e As EventArgs) Handles TxtWPla5Z3.Leave
        TxtWPla5Z3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtWPla5Z3_MouseEnter(
            sender As Object, e As EventArgs) Handles TxtWPla5Z3.MouseEnter
        TxtWPla5Z3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtWPla5Z4_Leave(
            sender As Object, e As EventArgs) Handles TxtWPla5Z4.Leave
        TxtWPla5Z4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtWPla5Z4_MouseEnter(
            sender As Object, e As EventArgs) Handles TxtWPla5Z4.MouseEnter
        TxtWPla5Z4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' These MouseLeave handlers pair with the MouseEnter handlers above; without them a text box
    ''' would keep the enter color until it lost focus.
    ''' </summary>
    Private Sub TxtWPla5IhrAnsprechZ1_MouseLeave(
            sender As Object, e As EventArgs) Handles TxtWPla5IhrAnsprechZ1.MouseLeave
        TxtWPla5IhrAnsprechZ1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtWPla5IhrAnsprechZ2_MouseLeave(
            sender As Object, e As EventArgs) Handles TxtWPla5IhrAnsprechZ2.MouseLeave
        TxtWPla5IhrAnsprechZ2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtWPla5IhrAnsprechZ3_MouseLeave(
            sender As Object, e As EventArgs) Handles TxtWPla5IhrAnsprechZ3.MouseLeave
        TxtWPla5IhrAnsprechZ3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtWPla5Z1_MouseLeave(
            sender As Object, e As EventArgs) Handles TxtWPla5Z1.MouseLeave
        TxtWPla5Z1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtWPla5Z2_MouseLeave(
            sender As Object, e As EventArgs) Handles TxtWPla5Z2.MouseLeave
        TxtWPla5Z2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtWPla5Z3_MouseLeave(
            sender As Object, e As EventArgs) Handles TxtWPla5Z3.MouseLeave
        TxtWPla5Z3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtWPla5Z4_MouseLeave(
            sender As Object, e As EventArgs) Handles TxtWPla5Z4.MouseLeave
        TxtWPla5Z4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' The radios get the same MouseLeave pairing as the text boxes.
    ''' </summary>
    Private Sub RadioWPla5IhrAnsprechDruJ_MouseLeave(
            sender As Object, e As EventArgs) Handles RadioWPla5IhrAnsprechDruJ.MouseLeave
        RadioWPla5IhrAnsprechDruJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioWPla5IhrAnsprechDruN_MouseLeave(
            sender As Object, e As EventArgs) Handles RadioWPla5IhrAnsprechDruN.MouseLeave
        RadioWPla5IhrAnsprechDruN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioWPla5SpJ_MouseLeave(
            sender As Object, e As EventArgs) Handles RadioWPla5SpJ.MouseLeave
        RadioWPla5SpJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioWPla5SpN_MouseLeave(
            sender As Object, e As EventArgs) Handles RadioWPla5SpN.MouseLeave
        RadioWPla5SpN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioWPla5ZTj_MouseLeave(
            sender As Object, e As EventArgs) Handles RadioWPla5ZTj.MouseLeave
        RadioWPla5ZTj.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioWPla5ZTm_MouseLeave(
            sender As Object, e As EventArgs) Handles RadioWPla5ZTm.MouseLeave
        RadioWPla5ZTm.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioWPla5ZTv_MouseLeave(
            sender As Object, e As EventArgs) Handles RadioWPla5ZTv.MouseLeave
        RadioWPla5ZTv.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' A click toggles the unit list. At full height it shrinks to the small height and scrolls the
    ''' selected item into view. At the small height it grows only when it holds more than
    ''' HListViewEhtNrMaxAnz items; with 5 items the first click expands it and the next one shrinks
    ''' it, while with 4 it never grows.
    ''' </summary>
    Private Sub ListViewEhtNr_Click(
            sender As Object, e As EventArgs) Handles ListViewEhtNr.Click
10:
        Try

            ' The test is exact equality with the full height, so any other height, such as the
            ' starting small height, counts as collapsed.
            If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                ' The selected index is kept in the shared H5PKonst.HListViewEhtNrIndex, with -1
                ' meaning nothing is selected, and it is set each time the list collapses.
                If ListViewEhtNr.SelectedItems.Count > 0 Then H5PKonst.HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0) Else H5PKonst.HListViewEhtNrIndex = -1
                If H5PKonst.HListViewEhtNrIndex >= 0 Then
                    ListViewEhtNr.Items(H5PKonst.HListViewEhtNrIndex).EnsureVisible()
                End If
            Else
                If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                    ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                    ' BringToFront is needed because at full height the list covers the second
                    ' list placed below its small height.
                    ListViewEhtNr.BringToFront()
                End If
            End If
            Exit Sub
        Catch Exc As Exception
            ' Errors here end the program in the same way as in Load: the error text is shown,
            ' files are closed and End stops the application.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Click !" & vbCrLf & "Fehlerzeile = " & Erl()
            Call H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
    Private Sub ListViewEhtNr_Enter(
            sender As Object, e As EventArgs) Handles ListViewEhtNr.Enter
        ' Focus entering the unit list gives it the enter color; no handler in this file resets it
        ' on Leave.
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
End Class
