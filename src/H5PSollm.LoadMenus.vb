Option Strict Off
Option Explicit On
Partial Friend Class H5PSollm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any exception while loading shows an error message, closes all open files and ends the whole
    ''' application through End, so a half-built form is never left open.
    ''' </summary>
    Private Sub H5PSollm_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
10:         Me.ForeColor = Haus6Start.ForeColor
            ' Colours and size come from the start window. SetBounds at 0,0 with its width and
            ' height makes this form cover the same area.
            Me.BackColor = Haus6Start.BackColor
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            ' KeyPreview lets the form see key presses before the focused control does.
            Me.KeyPreview = True
            ' Fonts are set before the layout below, so each control already has the font it will
            ' be shown with when its bounds are placed.
            SubBsFelderAkt()
            MnuBuch.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            HProgBez = "HAUS6.17.1 Test  " + Haus6Start.MnuBuchSollm.Text
            ' HProgBez must be set first, because SubMeTextProgBezAnw takes no argument and the
            ' form title is then read from HMeTextProgBezAnw.
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon
            ' Menu texts as the start window shows them, as every other form copies them.
            MnuSt.Text = Haus6Start.MnuSt.Text
            MnuStObj.Text = Haus6Start.MnuStObj.Text
            MnuStVKto.Text = Haus6Start.MnuStVKto.Text
            MnuStEht.Text = Haus6Start.MnuStEht.Text
            MnuStAnw.Text = Haus6Start.MnuStAnw.Text
            MnuStAnz.Text = Haus6Start.MnuStAnz.Text
            MnuStWordgO.Text = Haus6Start.MnuStWordgO.Text
            MnuStTermigO.Text = Haus6Start.MnuStTermigO.Text
            MnuBuch.Text = Haus6Start.MnuBuch.Text
            MnuBuchSolla.Text = Haus6Start.MnuBuchSolla.Text
            MnuBuchSollO.Text = Haus6Start.MnuBuchSollO.Text
            MnuBuchSollm.Text = Haus6Start.MnuBuchSollm.Text
            MnuBuchSollKaut.Text = Haus6Start.MnuBuchSollKaut.Text
            MnuBuchZahl.Text = Haus6Start.MnuBuchZahl.Text
            ' The names differ here: this form's MnuBuchLoe takes the text of the start window's
            ' MnuBuchBuLoe.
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
            MnuAusMWSt.Text = Haus6Start.MnuAusMWSt.Text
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
            ' The heading shows the same text as the start window's menu entry for this function.
            LblSollmUeb1.Text = Haus6Start.MnuBuchSollm.Text

20:         DTPSollmDatum.Format = DateTimePickerFormat.Custom
            ' The date picker shows day, month and year. The second picker shows only month and
            ' year.
            DTPSollmDatum.CustomFormat = "dd.MM.yyyy"
            ' The date starts at the value held in HTagesDatumTTMMJJJJ.
            DTPSollmDatum.Value = HTagesDatumTTMMJJJJ
            DTPSollmAbMo.Format = DateTimePickerFormat.Custom
            DTPSollmAbMo.CustomFormat = "MM.yyyy"
            ' The month picker is derived from the date's text. Mid takes seven characters from
            ' the fourth on, which in day.month.year form is the month-and-year part, and CDate
            ' turns that back into a date. DTPSollmDatum_CloseUp repeats the same step whenever
            ' the date is left or picked.
            DTPSollmAbMo.Value = CDate(Mid(DTPSollmDatum.Value, 4, 7))
            ' LblSollmSpEnde starts hidden. It is laid out beside ButtonSollmSp further down.
            LblSollmSpEnde.Visible = False
            ' Both lists keep a full and a small height. The layout below uses the small ones, so
            ' both lists open at their compact size.
            HListViewObjNrHoeheVoll = HH300
            HListViewObjNrHoeheKlein = HH120
            HListViewObjNrMaxAnz = 4 'Nur 4 Zeilen sichtbar.
            HListViewEhtNrHoeheVoll = HH300
            HListViewEhtNrHoeheKlein = HH120
            HListViewEhtNrMaxAnz = 4

            '** Aufbau wie H5PSollO: Menüs, Überschrift, Haus/Wohnung, Datum, Texte, Beträge (die M-Felder auf
            '** den Zeilen der letzten E-Felder, nur eine Art ist sichtbar), Summe, Knöpfe, Anzeige
            MenuStrip1.SetBounds(Haus6Start.MenuStrip1.Left, Haus6Start.MenuStrip1.Top, Haus6Start.MenuStrip1.Width, Haus6Start.MenuStrip1.Height)
            MenuStrip2.SetBounds(Haus6Start.MenuStrip2.Left, Haus6Start.MenuStrip2.Top, Haus6Start.MenuStrip2.Width, Haus6Start.MenuStrip2.Height)
            ' Everything from here on is stacked downward from the bottom of MenuStrip2, each
            ' control's Top computed from the one above it. The order of these SetBounds calls
            ' therefore matters, and resizing one control shifts every control placed after it.
            LblSollmUeb1.SetBounds(0, MenuStrip2.Top + MenuStrip2.Height + HH6, MenuStrip2.Width, HH24)
            ListViewObjNr.SetBounds(0, LblSollmUeb1.Top + LblSollmUeb1.Height + HH6, HW330 + HW6, HListViewObjNrHoeheKlein)
            ' The flats list starts just right of the house list and takes the rest of the
            ' heading's width. With heading width W, that is W - (HW330 + HW6) - HW3.
            ListViewEhtNr.SetBounds(ListViewObjNr.Width + HW3, ListViewObjNr.Top, LblSollmUeb1.Width - ListViewObjNr.Width - HW3, HListViewEhtNrHoeheKlein)
            LblSollmDatum.SetBounds(0, ListViewObjNr.Top + ListViewObjNr.Height + HH6, HW300, HH24)
            DTPSollmDatum.SetBounds(HW300, LblSollmDatum.Top, HW126, HH24)
            LblSollmDatumHilfe.SetBounds(DTPSollmDatum.Left + DTPSollmDatum.Width, LblSollmDatum.Top, HW18, HH24)
            LblSollmAbMo.SetBounds(0, LblSollmDatum.Top + HH24, HW300, HH24)
            DTPSollmAbMo.SetBounds(HW300, LblSollmAbMo.Top, HW126, HH24)
            LblSollmAbMoHilfe.SetBounds(LblSollmDatumHilfe.Left, LblSollmAbMo.Top, HW18, HH24)
            ' Zeile gives each label/field pair its row. Entries 8 to 10, the three tenant pairs,
            ' reuse rows 5, 6 and 7 of the last three reserve pairs, so the two sets overlap and
            ' SubBildschirmGrundst shows only one of them. The total sits on row 8.
            Dim Zeile As Integer() = {0, 1, 2, 3, 4, 5, 6, 7, 5, 6, 7, 8}
            Dim Lbl As Label() = {LblSollmText1, LblSollmText2, LblSollmText3, LblSollmENK, LblSollmERueck1, LblSollmERueck2,
                                  LblSollmERueck3, LblSollmERueck4, LblSollmMKMiete, LblSollmMGSMiete, LblSollmMNK, LblSollmSummeText}
            Dim Feld As Control() = {TxtSollmText1, TxtSollmText2, TxtSollmText3, TxtSollmENK, TxtSollmERueck1, TxtSollmERueck2,
                                     TxtSollmERueck3, TxtSollmERueck4, TxtSollmMKMiete, TxtSollmMGSMiete, TxtSollmMNK, LblSollmSummeBetr}
            For Z As Integer = 0 To Lbl.Length - 1
                ' For index 8, LblSollmMKMiete, Zeile(8) is 5, so its top is LblSollmAbMo.Top +
                ' LblSollmAbMo.Height + HH6 + 5 * HH30, the same as LblSollmERueck2 at index 5.
                ' Fields take their label's top, so Lbl, Feld and Zeile must stay in the same
                ' order.
                Lbl(Z).SetBounds(0, LblSollmAbMo.Top + LblSollmAbMo.Height + HH6 + Zeile(Z) * HH30, HW300, HH30)
                Feld(Z).SetBounds(HW300, Lbl(Z).Top, HW126 + HW18, HH30)
            Next
            ' The text list uses TxtSollmText1.Top, so it must be placed after the loop. Its
            ' height HListViewBuTexteHoeheKlein is not set in this routine.
            ListViewBuTexte.SetBounds(LblSollmDatumHilfe.Left + HW24, TxtSollmText1.Top, HW330, HListViewBuTexteHoeheKlein)
            ' The buttons go one gap below the total row. The cancel button is narrowed by HW6 so
            ' it stops short of the save button at HW300.
            ButtonSollmAbbruch.SetBounds(0, LblSollmSummeText.Top + LblSollmSummeText.Height + HH6, HW300 - HW6, HH30)
            ButtonSollmSp.SetBounds(HW300, ButtonSollmAbbruch.Top, HW126 + HW18, HH30)
            LblSollmSpEnde.SetBounds(ListViewBuTexte.Left, ButtonSollmAbbruch.Top, HW330, HH30)
            ' The display list fills the rest of the client area. It starts HH6 below the buttons,
            ' and its height subtracts HH12, which leaves a margin of HH6 under its bottom edge.
            ListViewAnzeige.SetBounds(0, ButtonSollmAbbruch.Top + ButtonSollmAbbruch.Height + HH6, LblSollmUeb1.Width,
                                      Me.ClientSize.Height - ButtonSollmAbbruch.Top - ButtonSollmAbbruch.Height - HH12)

            ' The house list is a copy of the start window's; selecting its house there loads the
            ' flats, the texts and the overview through ListViewObjNr_SelectedIndexChanged.
30:         ListViewObjNr.Clear()
            ' The columns copy header text, width and alignment from the start window, so both
            ' house lists look alike.
            For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next
            For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' Each row is a clone, so changes to it here leave the start window's items
                ' untouched.
                LVItemObjNr = CType(Haus6Start.ListViewObjNr.Items(Z1).Clone(), ListViewItem)
                ' Added unselected: a selected row would load its house at once, and that reuses
                ' the shared counter Z1 and ended this loop after the first house.
                LVItemObjNr.Selected = False
                ListViewObjNr.Items.Add(LVItemObjNr)
            Next
            ' The selection is matched by index, which works because the rows were added in the
            ' start window's order. Only the first selected row is taken. This runs after all rows
            ' exist, so the handler it triggers finds the complete list.
            For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                If Haus6Start.ListViewObjNr.Items(Z1).Selected Then ListViewObjNr.Items(Z1).Selected = True : Exit For
            Next
            ZKeyPress = 0
        Catch ex As Exception
            ' Err.Erl gives the last numbered label reached (10, 20 or 30 in this routine), which
            ' narrows the failure down to a section.
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".Load !" + vbCrLf + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            ' FileClose with no arguments closes every open file before End stops the application.
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Puts the input fields back to their start: amounts 0,00, only the owner (E) or only the
    ''' tenant (M) fields shown for the house type, total 0,00.
    ''' </summary>
    Private Sub SubBildschirmGrundst()
        Try
10:         HNumD = 0
            For Each Txt As TextBox In New TextBox() {TxtSollmENK, TxtSollmERueck1, TxtSollmERueck2, TxtSollmERueck3, TxtSollmERueck4, TxtSollmMKMiete, TxtSollmMGSMiete, TxtSollmMNK}
                Txt.Text = FunNumDru72(HNumD)
                ' This compares two Booleans: a field is visible when "house is E" and "name
                ' starts with TxtSollmE" agree. With HObjEM "M", TxtSollmMNK gives False = False
                ' and shows, while TxtSollmENK gives False = True and hides. Any HObjEM other than
                ' "E" counts as the tenant case.
                Txt.Visible = (HObjEM = "E") = Txt.Name.StartsWith("TxtSollmE")
            Next
            For Each Lbl As Label In New Label() {LblSollmENK, LblSollmERueck1, LblSollmERueck2, LblSollmERueck3, LblSollmERueck4, LblSollmMKMiete, LblSollmMGSMiete, LblSollmMNK}
                ' The labels follow the same rule, so each label is visible exactly when its field
                ' is. This depends on the controls keeping their LblSollmE/TxtSollmE name
                ' prefixes.
                Lbl.Visible = (HObjEM = "E") = Lbl.Name.StartsWith("LblSollmE")
            Next
            ' The reserves are named as the house names them (the designer left the control names).
            LblSollmERueck1.Text = Trim(HObjRueckBez1) : LblSollmERueck2.Text = Trim(HObjRueckBez2)
            ' Trim drops padding from the stored reserve names before they become label texts.
            LblSollmERueck3.Text = Trim(HObjRueckBez3) : LblSollmERueck4.Text = Trim(HObjRueckBez4)
            ' The total goes back to the same zero text as the amounts.
            LblSollmSummeBetr.Text = FunNumDru72(HNumD)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBildschirmGrundst !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub SubBsFelderAkt()
        ' Menu strips get the menu font, and every other control directly on the form gets the
        ' field font. Controls inside containers are not in Me.Controls and are not visited by
        ' this loop.
        MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
        MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        For Each Ctl As Control In Me.Controls
            If Not TypeOf Ctl Is MenuStrip Then Ctl.Font = Haus6Start.LblBsFontFelder.Font
        Next
    End Sub

    Private Sub SubListViewBuTexteSORT()
        ' Sorts the booking texts list on the currently marked column HMarkierteSpalte through the
        ' shared routine, using a CompareByColumnA comparer.
        SubBuTexteSpalte0Sort(ListViewBuTexte, HMarkierteSpalte, New CompareByColumnA)
    End Sub

    ''' <summary>
    ''' Lists the flats of the house (as H5PZahl does): marker, number, alpha code, name, location,
    ''' the hidden descending keys and the record number last.
    ''' </summary>
    Private Sub SubListViewEhtNrFuellen()
78:     Try
            ' The columns are cleared first, so a repeated call rebuilds them instead of adding
            ' more.
            ListViewEhtNr.Columns.Clear()
            ListViewEhtNr.Columns.Add(vbNullString, HW18)
            ListViewEhtNr.Columns.Add("Woh.", HW75 - HW9, HorizontalAlignment.Right)
            ListViewEhtNr.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Name", HW300 + HW3, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Lage", HW105, HorizontalAlignment.Left)
            ' Five zero-width columns (5 to 9) hold the hidden sort keys and the record number.
            ' Together with the five visible columns that makes ten, one per sub-item added below.
            For Z1 = 5 To 9
                ListViewEhtNr.Columns.Add(vbNullString, 0)
            Next
            ListViewEhtNr.Items.Clear()
            ' The sorter is removed before filling and assigned again only once all rows are in.
            ListViewEhtNr.ListViewItemSorter = Nothing
            SubEht6Open()
            ' The record count is file length divided by record length, truncated by Int. For
            ' example, 2600 bytes with 256-byte records gives 10, and a partial last record is
            ' ignored.
            HEhtSatzAnz = CInt(Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen))
            FileClose(DNr6Eht)
            ' Each record is opened, read and closed on its own. With a count of 0 the loop does
            ' not run and the list stays empty.
            For IndEhtAnf = 1 To CShort(HEhtSatzAnz)
                HEhtSatzNr = IndEhtAnf
130:            SubEht6Open()
                SubEht6GetH()
                FileClose(DNr6Eht)
                ' Only records whose HEhtSKZ is "EHT61" become rows; all others are skipped.
                If HEhtSKZ = "EHT61" Then
170:                LVItemEhtNr = ListViewEhtNr.Items.Add(vbNullString)
                    HFunAnz1 = HEhtNr1
                    HFunAnz2 = HEhtNr2
                    LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                    LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                    LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
                    LVItemEhtNr.SubItems.Add(Trim(HEhtLage))
                    ' This builds a descending key. Flat 3/2 gives 997/98 and flat 5/1 gives
                    ' 995/99, so an ascending sort on this column puts 5 before 3, as long as the
                    ' first part is under 1000.
                    HFunAnz1 = 1000 - HEhtNr1
                    HFunAnz2 = 100 - HEhtNr2
                    LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                    ' Alpha code, name and location pass through SubSortAlphaFeldAb one after the
                    ' other, via the shared in and out fields. This gives hidden columns 6, 7 and
                    ' 8 in that order.
                    For Each HText2 In New String() {Trim(HEhtAlphaCode), Trim(HEhtName1) & Space(1) & Trim(HEhtName2), Trim(HEhtLage)}
                        HSortAlphaFeldAbVorgabe = HText2
                        SubSortAlphaFeldAb()
                        LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    Next
                    ' The record number comes last, in column 9, so each row keeps which EHT
                    ' record it came from.
                    LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString)
                End If
            Next
            ' HSortSpalte is set before the comparer is assigned, because assigning
            ' ListViewItemSorter sorts the list at once. The HPfeilSortAuf text then marks column
            ' 1 in its header.
            HSortSpalte = 1
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & HPfeilSortAuf
        Catch ex As Exception
            ' Same handling as in Load: a message, all files closed, and the application ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub DTPSollmDatum_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPSollmDatum.CloseUp, DTPSollmDatum.Leave
        ' This is the same derivation as in Load. It runs when the calendar closes and when focus
        ' leaves the picker, so the month picker is overwritten each time, including a month
        ' chosen by hand before.
        DTPSollmAbMo.Value = CDate(Mid(DTPSollmDatum.Value, 4, 7))
    End Sub

    ''' <summary>
    ''' Leaving a tenant amount shows it in print format (non-numeric input becomes 0,00) and
    ''' re-totals, as the owner amounts do.
    ''' </summary>
    Private Sub TxtSollmM_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmMKMiete.Leave, TxtSollmMGSMiete.Leave, TxtSollmMNK.Leave, TxtSollmENK.Leave
        ' One handler serves the three tenant amounts and TxtSollmENK. The sender is cast to
        ' TextBox, so only TextBox controls may be attached.
        Dim Txt As TextBox = CType(sender, TextBox)
        Txt.BackColor = Haus6Start.LblColorLeave.BackColor
        ' The text goes into HNumD only when it is numeric and FunDecOk accepts it. With Option
        ' Strict Off, the string is converted implicitly.
        If IsNumeric(Txt.Text) AndAlso FunDecOk(Txt.Text) Then HNumD = Txt.Text Else HNumD = 0
        Txt.Text = FunNumDru72(HNumD)
        ' TxtSollmENK belongs to the owner total, and the others to the tenant total.
        If Txt Is TxtSollmENK Then SubSollmESumme() Else SubSollmMSumme()
    End Sub

    Private Sub TxtSollmText_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmText1.Enter, TxtSollmText2.Enter, TxtSollmText3.Enter
        ' The text is trimmed on entry, so the user edits it without surrounding blanks, and the
        ' field is marked with the entry colour.
        CType(sender, TextBox).Text = Trim(CType(sender, TextBox).Text)
        CType(sender, TextBox).BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub MnuSollmEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSollmEnde.Click
        ' All files are closed before the form closes.
        FileClose()
        Me.Close()
    End Sub

    Private Sub MnuBuch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuch.Click, MnuAus.Click, MnuAbr.Click
        ' These three top menus only warn when the house list is empty. When houses are present,
        ' the click does nothing more.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        End If
    End Sub

    ''' <summary>
    ''' Switching forms works in two steps: files closed, then this form closed. If it is still
    ''' visible, the closing was cancelled and the target form is not opened.
    ''' </summary>
    Private Sub MnuStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStObj.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PObj1.Show()
    End Sub

    ''' <summary>
    ''' This uses the same close-then-open pattern, with H5PVKto1 as the target.
    ''' </summary>
    Private Sub MnuStVKto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStVKto.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PVKto1.Show()
    End Sub

    Private Sub MnuStEht_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStEht.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PEht1.Show()
    End Sub

    Private Sub MnuStAnw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PAnw.Show()
    End Sub

    Private Sub MnuStAnz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStAnz.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PAnzSt.Show()
    End Sub

    Private Sub MnuStWordgO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStWordgO.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PWordgO.Show()
    End Sub

    Private Sub MnuBuchSolla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        ' H5PSolla is shown only after this form has really closed.
        H5PSolla.Show()
    End Sub

    Private Sub MnuBuchSollO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSollO.Show()
    End Sub

    ''' <summary>
    ''' This form's own entry only tells the user they are already in this function. Nothing is
    ''' closed.
    ''' </summary>
    Private Sub MnuBuchSollm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollm.Click
        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub

    Private Sub MnuBuchZahl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PZahl.Show()
    End Sub

    Private Sub MnuBuchLoe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        ' The delete entry MnuBuchLoe opens H5PBuLoe.
        H5PBuLoe.Show()
    End Sub

    Private Sub MnuAusJour_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusJour.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PJour.Show()
    End Sub

    Private Sub MnuAusEinzM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusEinzM.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PEinzM.Show()
    End Sub

    Private Sub MnuAusAusl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusAusl.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PAusl.Show()
    End Sub

    Private Sub MnuAusKaut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusKaut.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PKaut.Show()
    End Sub

    Private Sub MnuAusObjAu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PObjAu.Show()
    End Sub

    Private Sub MnuAusEinUeb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PEinUeb.Show()
    End Sub

    Private Sub MnuAusVorSt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PVorSt.Show()
    End Sub

    Private Sub MnuAusMWSt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusMWSt.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        ' The form named H5PMwSt is opened by the menu item MnuAusMWSt.
        H5PMwSt.Show()
    End Sub

    Private Sub MnuAusKonto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusKonto.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PKonto.Show()
    End Sub

    Private Sub MnuAusSaldogO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusSaldogO.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSaldogO.Show()
    End Sub

    Private Sub MnuAusSaldoaO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusSaldoaO.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSaldoaO.Show()
    End Sub

    Private Sub MnuAusMahn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusMahn.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PMahn.Show()
    End Sub

    Private Sub MnuAbrManA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        ' This follows the same pattern as the other entries, with H5PManA as the target.
        H5PManA.Show()
    End Sub

    Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        ' Page settings go through the shared routine, which receives this form's dialog and print
        ' document.
        SubSeiteEinrichten(PageSetupDialog1, PrintDocument1)
    End Sub

    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
        ' HDruZ2 is reset before every preview, so each run starts from 0 instead of where the
        ' previous run stopped.
        HDruZ2 = 0
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub Drucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drucken.Click
        PrintDialog1.Document = PrintDocument1
        ' Here the reset and the printing happen only when the print dialog returns OK. Cancelling
        ' leaves HDruZ2 unchanged.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            HDruZ2 = 0
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub Druckerschrift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
        ' HComDia1 is set to "DS" before H5PComDia1 is shown, so the value is already in place
        ' when that form runs.
        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub

End Class
