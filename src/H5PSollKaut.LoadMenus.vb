Option Strict Off
Option Explicit On
Partial Friend Class H5PSollKaut
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the form from the start window Haus6Start: colours, size, fonts and menu texts. It
    ''' then places every control top to bottom, each one relative to the control above it. Last it
    ''' copies the house list, whose selection loads the rest. Any exception shows the error
    ''' message, closes all files and ends the program.
    ''' </summary>
    Private Sub H5PSollKaut_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
10:         Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            ' The form takes the start window's full size. The overview list at the bottom is
            ' later sized from the client height that results.
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            ' With KeyPreview on, the form's own key handlers see keystrokes before the focused
            ' control does.
            Me.KeyPreview = True
            SubBsFelderAkt()
            MnuBuch.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            ' HProgBez is also the caption of every message box in this form, so it is set before
            ' any check can show one.
            HProgBez = "HAUS6.17.1 Test  " + Haus6Start.MnuBuchSollKaut.Text
            SubMeTextProgBezAnw()
            ' The title comes from HMeTextProgBezAnw, which is read only after SubMeTextProgBezAnw
            ' has run.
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
            ' The delete entry takes its text from the start window's MnuBuchBuLoe; here the two
            ' control names differ.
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
            ' The heading shows the same text as the start window's menu entry for this form, as
            ' the program name does.
            LblSollKautUeb1.Text = Haus6Start.MnuBuchSollKaut.Text

20:         DTPSollKautDatum.Format = DateTimePickerFormat.Custom
            ' The custom format only changes what the picker displays. The posting code takes its
            ' date and month from Value converted to text.
            DTPSollKautDatum.CustomFormat = "dd.MM.yyyy"
            ' The picker starts at HTagesDatumTTMMJJJJ, the same value printed as the date on each
            ' protocol page.
            DTPSollKautDatum.Value = HTagesDatumTTMMJJJJ
            LblSollKautSpEnde.Visible = False
            ' These six columns match, in order, the six values ButtonSollKautSp_Click adds for
            ' each saved charge: street, flat, alpha code, name, date and amount. The printout
            ' copies their widths and alignment.
            ListViewAnzeige.Columns.Clear()
            ListViewAnzeige.Columns.Add("Straße", HW165, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Woh.", HW57, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Alpha-Code", HW90, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Name", HW165, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Kaution EUR", HW111, HorizontalAlignment.Right)
            ' Each list has a full and a small height, and the layout below places the house, flat
            ' and text lists at their small heights.
            HListViewObjNrHoeheVoll = HH300
            HListViewObjNrHoeheKlein = HH120
            HListViewObjNrMaxAnz = 4 'Nur 4 Zeilen sichtbar.
            HListViewEhtNrHoeheVoll = HH300
            HListViewEhtNrHoeheKlein = HH120
            HListViewEhtNrMaxAnz = 4
            HListViewBuTexteHoeheVoll = HH300
            ' The small text list height is HH30 - HH3, slightly less than one HH30 text row.
            HListViewBuTexteHoeheKlein = HH30 - HH3

            '** Aufbau wie H5PSollO: Menüs, Überschrift, Haus/Wohnung, Datum, Texte, Betrag, Knöpfe, Anzeige
            MenuStrip1.SetBounds(Haus6Start.MenuStrip1.Left, Haus6Start.MenuStrip1.Top, Haus6Start.MenuStrip1.Width, Haus6Start.MenuStrip1.Height)
            ' Both menu strips take the start window's exact bounds, so the menus sit where they
            ' do there.
            MenuStrip2.SetBounds(Haus6Start.MenuStrip2.Left, Haus6Start.MenuStrip2.Top, Haus6Start.MenuStrip2.Width, Haus6Start.MenuStrip2.Height)
            ' From here on, each control's top is the bottom of the control above plus a gap of
            ' HH6. Moving or resizing one control therefore shifts everything below it.
            LblSollKautUeb1.SetBounds(0, MenuStrip2.Top + MenuStrip2.Height + HH6, MenuStrip2.Width, HH24)
            ListViewObjNr.SetBounds(0, LblSollKautUeb1.Top + LblSollKautUeb1.Height + HH6, HW330 + HW6, HListViewObjNrHoeheKlein)
            ' The flat list starts HW3 to the right of the house list and takes the rest of the
            ' heading width.
            ListViewEhtNr.SetBounds(ListViewObjNr.Width + HW3, ListViewObjNr.Top, LblSollKautUeb1.Width - ListViewObjNr.Width - HW3, HListViewEhtNrHoeheKlein)
            ' The help label lies over the right end of the flat list, HW33 in from its edge, so
            ' BringToFront keeps it drawn above the list.
            LblListViewEhtNrHilfe.SetBounds(ListViewEhtNr.Left + ListViewEhtNr.Width - HW33, ListViewEhtNr.Top, HW18, HH21)
            LblListViewEhtNrHilfe.BringToFront()
            LblSollKautDatum.SetBounds(0, ListViewObjNr.Top + ListViewObjNr.Height + HH6, HW300, HH24)
            DTPSollKautDatum.SetBounds(HW300, LblSollKautDatum.Top, HW126, HH24)
            LblSollKautDatumHilfe.SetBounds(DTPSollKautDatum.Left + DTPSollKautDatum.Width, LblSollKautDatum.Top, HW18, HH24)
            ' Labels and text boxes are paired by index: entry Z of Lbl sits beside entry Z of
            ' Feld.
            Dim Lbl As Label() = {LblSollKautText1, LblSollKautText2, LblSollKautText3, LblSollKautBetr}
            Dim Feld As TextBox() = {TxtSollKautText1, TxtSollKautText2, TxtSollKautText3, TxtSollKautBetr}
            For Z As Integer = 0 To Lbl.Length - 1
                ' Rows step down by HH30. For Z = 2, the top is the date row's bottom plus HH6
                ' plus 2 * HH30.
                Lbl(Z).SetBounds(0, LblSollKautDatum.Top + LblSollKautDatum.Height + HH6 + Z * HH30, HW300, HH30)
                Feld(Z).SetBounds(HW300, Lbl(Z).Top, HW126 + HW18, HH30)
            Next
            ' The text list sits beside the text rows, HW24 to the right of the date help label
            ' and level with the first text box.
            ListViewBuTexte.SetBounds(LblSollKautDatumHilfe.Left + HW24, TxtSollKautText1.Top, HW330, HListViewBuTexteHoeheKlein)
            ' The buttons go below the amount row, whose position is known only after the loop
            ' above, so this line must follow it.
            ButtonSollKautAbbruch.SetBounds(0, LblSollKautBetr.Top + LblSollKautBetr.Height + HH6, HW300 - HW6, HH30)
            ButtonSollKautSp.SetBounds(HW300, ButtonSollKautAbbruch.Top, HW126 + HW18, HH30)
            LblSollKautSpEnde.SetBounds(ListViewBuTexte.Left, ButtonSollKautAbbruch.Top, HW330, HH30)
            ' The overview takes the full heading width and all the height left below the buttons,
            ' less HH12.
            ListViewAnzeige.SetBounds(0, ButtonSollKautAbbruch.Top + ButtonSollKautAbbruch.Height + HH6, LblSollKautUeb1.Width,
                                      Me.ClientSize.Height - ButtonSollKautAbbruch.Top - ButtonSollKautAbbruch.Height - HH12)

            ' The house list is a copy of the start window's; selecting its house there loads the
            ' flats, the texts and the overview through ListViewObjNr_SelectedIndexChanged.
30:         ListViewObjNr.Clear()
            ' ListViewObjNr.Clear removed both the columns and the items, so the columns are
            ' rebuilt with the start window's texts, widths and alignments.
            For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next
            For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' A ListViewItem can belong to only one ListView, so each row is cloned rather
                ' than moved, and the start window keeps its own items.
                LVItemObjNr = CType(Haus6Start.ListViewObjNr.Items(Z1).Clone(), ListViewItem)
                ' Added unselected: a selected row would load its house at once, and that reuses
                ' the shared counter Z1 and ended this loop after the first house.
                LVItemObjNr.Selected = False
                ListViewObjNr.Items.Add(LVItemObjNr)
            Next
            ' Rows were added in the start window's order, so index Z1 points to the same house in
            ' both lists. The first house selected there is selected here.
            For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' Exit For follows the selection at once, so nothing in this loop reads Z1 after
                ' the selection handler has run.
                If Haus6Start.ListViewObjNr.Items(Z1).Selected Then ListViewObjNr.Items(Z1).Selected = True : Exit For
            Next
            ZKeyPress = 0
        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed in this method (10, 20 or 30), which
            ' shows which block failed.
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".Load !" + vbCrLf + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Charges the chosen tenant the deposit entered: a ZAL64 record with the amount in HZalKaut,
    ''' shown in the overview, its text offered again in the text list.
    ''' </summary>
    Private Sub ButtonSollKautSp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSollKautSp.Click
        Try
10:         If ListViewObjNr.Items.Count = 0 Then Exit Sub
            ' A flat must be selected in ListViewEhtNr. The record, however, is built from
            ' HEhtNr1, HEhtNr2 and the other shared HEht fields, so those must already describe
            ' the selected flat.
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Hier fehlt die Markierung für die Wohnung !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            ' IsNumeric is checked first, and OrElse skips FunDecOk whenever the text is not
            ' numeric.
            If Not IsNumeric(TxtSollKautBetr.Text) OrElse Not FunDecOk(TxtSollKautBetr.Text) Then
                MsgBox(LblSollKautBetr.Text & " fehlt !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            ' The amount is read as Decimal and written back in FunNumDru72's display format, so
            ' the field always shows the value that is stored.
            HNumD = CDec(TxtSollKautBetr.Text)
            TxtSollKautBetr.Text = FunNumDru72(HNumD)
            ' A deposit of zero is not saved.
            If HNumD = 0 Then
                MsgBox("Beträge ?", MsgBoxStyle.Question, HProgBez)
                Exit Sub
            End If
20:         SubZal6Form()
            ' ZAL64 marks a deposit charge. H5PSollO.SubListViewBuTexteFuellen collects earlier
            ' posting texts only from ZAL63 and ZAL64 records, so this key also makes the texts
            ' available there.
            HZalSKZ = "ZAL64"
            HZalText1 = TxtSollKautText1.Text
            HZalText2 = TxtSollKautText2.Text
            HZalText3 = TxtSollKautText3.Text
            HZalEhtNr1 = HEhtNr1
            HZalEhtNr2 = HEhtNr2
            ' Only the deposit field receives the amount. Other amount fields keep what
            ' SubZal6Form left in them.
            HZalKaut = HNumD
            ' The date is the first ten characters of Value as text, and the month is characters 4
            ' to 10. Both assume a dd.MM.yyyy layout, giving dd.MM.yyyy and MM.yyyy.
            HZalDat = Strings.Left(DTPSollKautDatum.Value, 10)
            HZalAbMo = Mid(DTPSollKautDatum.Value, 4, 7)
30:         SubZal6Open()
            ' The file is opened first, and its length then gives the next record number, after
            ' the last one. With 20 records of HZal6SatzLen bytes, the new record is number 21.
            HZalSatzNr = CInt(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen + 1)
            SubZal6PutH()
            FileClose(DNr6Zal)
            LblSollKautSpEnde.Visible = True
            LblSollKautSpEnde.Text = "Sollstellung gespeichert !"
            ZKeyPress = 0

40:         LVItemAnzeige = ListViewAnzeige.Items.Add(Trim(HObjStr))
            ' The overview row is filled from the same shared flat fields, in the order of the six
            ' columns set up in the load handler.
            HFunAnz1 = HEhtNr1
            HFunAnz2 = HEhtNr2
            ' FunAnzEhtNr12 gets the two flat numbers through HFunAnz1 and HFunAnz2, which are set
            ' just before each call.
            LVItemAnzeige.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
            LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
            LVItemAnzeige.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
            LVItemAnzeige.SubItems.Add(HZalDat)
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

50:         HZwString1 = TxtSollKautText1.Text
            ' Each text is padded to a 15-character slot, so the combined entry is 45 characters.
            ' A 7-character first text gets 8 spaces. A text longer than 15 is not cut, which
            ' shifts the texts after it.
            If Len(HZwString1) < 15 Then HZwString1 = HZwString1 & Space(15 - Len(HZwString1))
            HZwString1 = HZwString1 & TxtSollKautText2.Text
            If Len(HZwString1) < 30 Then HZwString1 = HZwString1 & Space(30 - Len(HZwString1))
            HZwString1 = HZwString1 & TxtSollKautText3.Text
            If Len(HZwString1) < 45 Then HZwString1 = HZwString1 & Space(45 - Len(HZwString1))
            ' The combined text is offered in the text list for the next charge, and the list is
            ' then sorted on column 0.
            SubBuTextEintragen(ListViewBuTexte, HZwString1)
            HMarkierteSpalte = 0
            SubListViewBuTexteSORT()
            ' Resetting the amount to zero means a second click without a new amount stops at the
            ' zero check instead of storing the same charge again.
            HNumD = 0
            TxtSollKautBetr.Text = FunNumDru72(HNumD)
            ' Focus returns to the date, so the next charge is entered from the top of the form.
            DTPSollKautDatum.Focus()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonSollKautSp !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


    ''' <summary>
    ''' Menu strips get the menu font, and every other control in Me.Controls, the form's direct
    ''' children, gets the field font.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
        MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        For Each Ctl As Control In Me.Controls
            If Not TypeOf Ctl Is MenuStrip Then Ctl.Font = Haus6Start.LblBsFontFelder.Font
        Next
    End Sub

    Private Sub SubListViewBuTexteSORT()
        ' Sorts the text list on column HMarkierteSpalte with CompareByColumnA, so callers set
        ' HMarkierteSpalte before calling.
        SubBuTexteSpalte0Sort(ListViewBuTexte, HMarkierteSpalte, New CompareByColumnA)
    End Sub

    ''' <summary>
    ''' Lists the flats of the house (as H5PZahl does): marker, number, alpha code, name, location,
    ''' the hidden descending keys and the record number last.
    ''' </summary>
    Private Sub SubListViewEhtNrFuellen()
78:     Try
            ' Columns 0 to 4 are visible: marker, flat, alpha code, name and location. Columns 5
            ' to 9 have width 0 and hold the descending flat key, the descending keys of alpha
            ' code, name and location, and the record number.
            ListViewEhtNr.Columns.Clear()
            ListViewEhtNr.Columns.Add(vbNullString, HW18)
            ListViewEhtNr.Columns.Add("Woh.", HW75 - HW9, HorizontalAlignment.Right)
            ListViewEhtNr.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Name", HW300 + HW3, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Lage", HW105, HorizontalAlignment.Left)
            For Z1 = 5 To 9
                ListViewEhtNr.Columns.Add(vbNullString, 0)
            Next
            ListViewEhtNr.Items.Clear()
            ' The sorter is removed while rows are added, so the list is not re-sorted on each
            ' Add. It is attached again after the loop.
            ListViewEhtNr.ListViewItemSorter = Nothing
            SubEht6Open()
            ' The record count is the file length divided by the record length, with Int dropping
            ' a partial record at the end. An empty file gives 0 and an empty list.
            HEhtSatzAnz = CInt(Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen))
            FileClose(DNr6Eht)
            ' Records are numbered from 1. Each one is opened, read into the shared HEht fields
            ' and closed on its own.
            For IndEhtAnf = 1 To CShort(HEhtSatzAnz)
                HEhtSatzNr = IndEhtAnf
130:            SubEht6Open()
                SubEht6GetH()
                FileClose(DNr6Eht)
                ' Only EHT61 records become rows, and every other record key is skipped.
                If HEhtSKZ = "EHT61" Then
170:                LVItemEhtNr = ListViewEhtNr.Items.Add(vbNullString)
                    HFunAnz1 = HEhtNr1
                    HFunAnz2 = HEhtNr2
                    LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                    LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                    LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
                    LVItemEhtNr.SubItems.Add(Trim(HEhtLage))
                    ' Subtracting from 1000 and 100 reverses the order. Flat 5 gives 995 and flat
                    ' 12 gives 988, so sorting this column ascending lists 12 before 5.
                    HFunAnz1 = 1000 - HEhtNr1
                    HFunAnz2 = 100 - HEhtNr2
                    LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                    ' Each of the three texts goes to SubSortAlphaFeldAb through
                    ' HSortAlphaFeldAbVorgabe, and its key is read back from
                    ' HSortAlphaFeldAbAusgabe.
                    For Each HText2 In New String() {Trim(HEhtAlphaCode), Trim(HEhtName1) & Space(1) & Trim(HEhtName2), Trim(HEhtLage)}
                        HSortAlphaFeldAbVorgabe = HText2
                        SubSortAlphaFeldAb()
                        LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    Next
                    ' The last column keeps the number of the record the row was read from.
                    LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString)
                End If
            Next
            ' HSortSpalte is set before the comparer is attached. Setting ListViewItemSorter sorts
            ' the list at once, here by flat number.
            HSortSpalte = 1
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
            ' The arrow marks column 1 as sorted ascending. Columns.Clear at the start of this
            ' method removes any earlier arrow.
            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & HPfeilSortAuf
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Closes every open file before the form closes.
    ''' </summary>
    Private Sub MnuSollKautEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSollKautEnde.Click
        FileClose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shared by the three top menus: it only warns when no house exists and does not stop the menu
    ''' from opening.
    ''' </summary>
    Private Sub MnuBuch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuch.Click, MnuAus.Click, MnuAbr.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        End If
    End Sub

    ''' <summary>
    ''' Each navigation handler from here to MnuSichSich2_Click, except MnuBuchSollKaut_Click, keeps
    ''' this order: close all files, close this form, then open the target only if this form is
    ''' really gone. If closing was cancelled and the form is still visible, nothing else opens.
    ''' </summary>
    Private Sub MnuStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStObj.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PObj1.Show()
    End Sub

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

    Private Sub MnuStTermigO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStTermigO.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PTermigO.Show()
    End Sub

    Private Sub MnuBuchSolla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSolla.Show()
    End Sub

    Private Sub MnuBuchSollO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSollO.Show()
    End Sub

    Private Sub MnuBuchSollm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollm.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSollm.Show()
    End Sub

    ''' <summary>
    ''' This form is already open, so choosing its own entry only reports that, and no file or form
    ''' is closed.
    ''' </summary>
    Private Sub MnuBuchSollKaut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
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
        H5PManA.Show()
    End Sub

    Private Sub MnuAbrAbr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAbrAbr.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PAbr1.Show()
    End Sub

    Private Sub MnuSichSich1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSichSich1.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSich1.Show()
    End Sub

    Private Sub MnuSichSich2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSich2.Show()
    End Sub

    ''' <summary>
    ''' Page setup works on PrintDocument1, the document that both the preview and the print use.
    ''' </summary>
    Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        SubSeiteEinrichten(PageSetupDialog1, PrintDocument1)
    End Sub

    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
        ' HDruZ2 is the row that printing resumes from, so it is reset to 0 before each preview to
        ' start again with the header.
        HDruZ2 = 0
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub Drucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drucken.Click
        PrintDialog1.Document = PrintDocument1
        ' Here the reset happens only after OK, so a cancelled dialog leaves HDruZ2 as it was.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            HDruZ2 = 0
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub Druckerschrift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
        HComDia1 = "DS"
        ' Show is not modal, so this handler returns while H5PComDia1 stays open. HComDia1 is set
        ' before the call.
        H5PComDia1.Show()
    End Sub

    ''' <summary>
    ''' Prints the letterhead, a heading and the charges listed in the overview.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Runs once per page. HDruZ2 carries the next row across pages, and the shared XPos and
        ' YPos are moved as each line is drawn.
        Dim HDruFont As Drawing.Font
        Try
10:         If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("Keine Zeilen zum Druck vorhanden !" & vbCrLf & "Noch keine Sollstellungen gespeichert.", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            PrintDocument1.DefaultPageSettings.Landscape = False
            HDruckenLandscape = False
            ' XPos, YPos and the sheet sizes used below are not set in this method, so
            ' SubDruVorbereitung runs before any drawing.
            SubDruVorbereitung()
            ' From here on, all coordinates are in millimetres, including the 110 used for the
            ' town.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter
            ' A new font is built from the start window's standard print font and disposed in
            ' Finally. The bold font belongs to the start window's label and is not disposed here.
            HDruFont = New Drawing.Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)
            e.Graphics.DrawString(HAnwName1, HDruFont, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, HDruFont, Brushes.Black, 110, YPos)
            YPos = YPos + 3 * HDruZeilenhoehe
            e.Graphics.DrawString("Protokoll der Kautions-Sollstellung", Haus6Start.LblDruSchriftFontBold.Font, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, HDruFont, Brushes.Black, XPosDatumSeite, YPos)
            YPos = YPos + 2 * HDruZeilenhoehe
            ' The total column width of the overview is the base for scaling each column to the
            ' sheet width.
            HDruLVWeite = 0
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                HDruLVWeite = HDruLVWeite + ListViewAnzeige.Columns(Z1).Width
            Next
            ' Row HDruZ2 - 1 is the header line, then the items from where the last page stopped.
20:         For HDruZ1 = HDruZ2 - 1 To ListViewAnzeige.Items.Count - 1
                ' The check comes before a row is drawn, so a row that would start below
                ' HDruBlattHoeheGes moves to the next page.
                If YPos > HDruBlattHoeheGes Then
                    e.HasMorePages = True
                    ' For example, if the page fills at row 30, HDruZ2 becomes 30. The next page
                    ' then runs from 29, printing the header at that position and rows 30 onward
                    ' after it.
                    HDruZ2 = HDruZ1
                    Exit Sub
                End If
                XPos = HSysDruRandLinks
                For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                    ' Rows below HDruZ2 print the column headings, and rows from HDruZ2 on print
                    ' the item's subitems.
                    If HDruZ1 < HDruZ2 Then HText1 = ListViewAnzeige.Columns(Z1).Text Else HText1 = ListViewAnzeige.Items(HDruZ1).SubItems(Z1).Text
                    ' Each field gets the column's share of the sheet width: a column of 100 out
                    ' of a total of 600 on a 180 mm sheet gets 30 mm.
                    HDruFeldWeite = ListViewAnzeige.Columns(Z1).Width * HDruBlattWeiteGes / HDruLVWeite
                    If ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                        ' Right-aligned columns are drawn with Far alignment from the field's
                        ' right edge, so amounts end flush right.
                        Using HDruSF As New StringFormat With {.Alignment = StringAlignment.Far}
                            e.Graphics.DrawString(HText1, HDruFont, Brushes.Black, XPos + HDruFeldWeite, YPos, HDruSF)
                        End Using
                    Else
                        e.Graphics.DrawString(HText1, HDruFont, Brushes.Black, XPos, YPos)
                    End If
                    XPos = XPos + HDruFeldWeite
                Next
                YPos = YPos + HDruZeilenhoehe
            Next
            ' After the last row, the job ends and HDruZ2 returns to 0 for the next job.
            e.HasMorePages = False
            HDruZ2 = 0
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1PrintPage !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        Finally
            ' Finally also runs on the early Exit Sub for a full page, so each page's font is
            ' disposed.
            If HDruFont IsNot Nothing Then HDruFont.Dispose()
        End Try
    End Sub

End Class
