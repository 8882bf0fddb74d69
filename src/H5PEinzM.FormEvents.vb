' Handles the life cycle of the tenant-payment form. On load it copies colours, size, menu
' captions and menu strip geometry from Haus6Start and lays out every control in rows relative to
' the heading. It then fills the house list through SubListViewObjNrFuellen, but only when the
' main form already holds houses. While the form is open, Escape collapses an expanded selection
' list and Enter is turned into Tab. On closing it writes this form's house list, column captions
' and selection back into Haus6Start.ListViewObjNr, and each handler's Catch reports the error,
' closes files and ends the program.
Partial Friend Class H5PEinzM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs for every closing reason. The main form's house list is rebuilt from this form's list
    ''' rather than merged, so the rows and selection present here at closing replace whatever
    ''' Haus6Start showed before.
    ''' </summary>
    Private Sub H5PEinzM_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The numeric labels inside the Try feed Erl in the Catch, so the error text names the
        ' last label passed; for example 226 if reading a sub item failed.
        Try

            'Windows geschlossen

            FileClose()

200:
            ' Clearing first means the rows added below get indices 0, 1, 2 and so on in the same
            ' order as here. The selection loop at the end relies on this when it selects rows in
            ' Haus6Start by this form's item index.
            Haus6Start.ListViewObjNr.Items.Clear()
            ' The comparer is removed before rows are added so it cannot reorder the copied rows,
            ' which would break the index-for-index mapping used when copying the selection.
            Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing

            ' Only captions are copied, not columns. The main list must already have at least as
            ' many columns as this one, otherwise Columns(Z1) throws and the Catch ends the
            ' program.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1 Step 1
                Haus6Start.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next Z1

222:
            ' Rows are copied as text only. Sub item 0 becomes the new item's text and sub items 1
            ' to Columns.Count - 1 are appended in order, so with 3 columns each new row gets 2
            ' appended sub items.
            For Z1 = 0 To ListViewObjNr.Items.Count - 1 Step 1

                'neue ListView
                LVItemObjNr = ListViewObjNr.Items.Item(Z1)
                HText1 = LVItemObjNr.SubItems(0).Text

224:
                ' Haus6Start.LVItemObjNr keeps the row just added so the inner loop can append its
                ' sub items to it.
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)

                ' Every row is expected to have as many sub items as there are columns; a shorter
                ' row makes SubItems(Z2) throw.
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1 Step 1

                    'Aus ListView ObjNr lesen
                    LVItemObjNr = ListViewObjNr.Items.Item(Z1)
226:
                    HText1 = LVItemObjNr.SubItems(Z2).Text
                    'Nächsten Teil von Zeile 1 herausfinden
228:
                    Haus6Start.LVItemObjNr.SubItems.Add(HText1)
                Next Z2

            Next Z1


230:
            'Ausgewählte Objekte herausfinden
            For Each LVItemObjNr In ListViewObjNr.SelectedItems

                'Ausgewählte Objekte kennzeichnen
                Haus6Start.ListViewObjNr.Items.Item(LVItemObjNr.Index).Selected = True
            Next
        Catch axErrFehler1 As Exception

            ' The message combines the form name, the handler name and Erl, which gives the last
            ' numeric label reached; for example 224 when adding a row to the main list failed.
            HSubFehlerText1 = "Fehler in der Routine " & Name _
                                                & ".FormClosing !" & vbCrLf & _
                                                "Fehlerzeile = " & CStr(Erl())
            SubFehlermeldung()

            ' FileClose without arguments closes every file opened with FileOpen. The End that
            ' follows stops the whole application at once, so no further closing code and no other
            ' form runs.
            FileClose()                                    'ggf. alle Dateien schließen

            End

        End Try
    End Sub

    ''' <summary>
    ''' KeyPreview, set in Load, makes the form receive these characters before the focused control
    ''' does.
    ''' </summary>
    Private Sub H5PEinzM_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

111:
        Try

            ' KeyPress delivers characters, so Escape and Enter arrive as codes 27 and 13, the
            ' same values as Keys.Escape and Keys.Enter compared below.
            Select Case Asc(eventArgs.KeyChar)
                'Escape 
                Case System.Windows.Forms.Keys.Escape
                    ' The height doubles as the open/closed state: only a list exactly at its full
                    ' height counts as expanded. The house list is checked first, and Exit Sub
                    ' makes one Escape collapse only one list, so a second Escape is needed for
                    ' the other.
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:
                            ' SelectedIndices(0) is the first selected row. Scrolling it into view
                            ' after shrinking keeps the chosen house visible in the smaller list.
                            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                            If HListViewObjNrIndex >= 0 Then
312:
                                ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
                            End If
                        End If
                        Exit Sub
                    End If


                    ' Reached only when the house list was not at full height. It applies the same
                    ' collapse steps to ListViewEhtNr, using that list's own full and small
                    ' heights.
                    If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
                        If ListViewEhtNr.SelectedItems.Count > 0 Then
410:
                            HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                            If HListViewEhtNrIndex >= 0 Then
412:
                                ListViewEhtNr.Items.Item(HListViewEhtNrIndex).EnsureVisible()
                            End If
                        End If
                        Exit Sub
                    End If

                    'CR eine Funktionstaste
                Case System.Windows.Forms.Keys.Enter
                    ' Clearing KeyChar and setting Handled stops the focused control from
                    ' processing the Enter itself. The queued Tab then moves focus to the next
                    ' control in tab order.
                    eventArgs.KeyChar = ChrW(0)
                    eventArgs.Handled = True
                    'Enter durch Tab ersetzen 
                    'Die Verzweigung geht das nächste Control an
                    System.Windows.Forms.SendKeys.Send("{TAB}")
            End Select

        Catch axErrFehler1 As Exception

            ' In this handler Erl yields 111, 310, 312, 410 or 412, depending on which step was
            ' passed last before the error.
            HSubFehlerText1 = "Fehler in der Routine " & Name _
                                                   & ".Form.KeyPress !" & vbCrLf & _
                                                   "Fehlerzeile = " & CStr(Erl())
            SubFehlermeldung()

            FileClose()                                    'ggf. alle Dateien schließen

            End

        End Try
    End Sub

    ''' <summary>
    ''' Everything below depends on Haus6Start already being loaded, because sizes, colours, fonts
    ''' and captions are read from it.
    ''' </summary>
    Private Sub H5PEinzM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

111:
        Try


            'Farben und Aufbau gleich wie Hauptfenster
            Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            Me.Width = Haus6Start.Width
            Me.Height = Haus6Start.Height
            ' SetBounds puts the form at position 0,0 with the main form's size; the two lines
            ' before it already set the same size.
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)

            Me.KeyPreview = True  'Tritt vor dem Control-KeyDown auf

            'Beschriftung der Buttons und Picturebox festlegen
            SubBsFelderAkt()

            'Hauptmenü in diese Form kopieren
            MnuSt.Text = Haus6Start.MnuSt.Text
            ' Only the captions are taken over; the items of this form keep their own handlers and
            ' states.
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

            ' Both menu strips take the main form's position, size, colours and font, so the menus
            ' appear in the same place on both forms.
            MenuStrip1.Left = Haus6Start.MenuStrip1.Left
            MenuStrip1.Top = Haus6Start.MenuStrip1.Top
            MenuStrip1.Height = Haus6Start.MenuStrip1.Height
            MenuStrip1.Width = Haus6Start.MenuStrip1.Width
            MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor              'Forecolor vererben
            MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor              'Backcolor vererben
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip1.ShowItemToolTips = True

            MenuStrip2.Left = Haus6Start.MenuStrip2.Left
            MenuStrip2.Top = Haus6Start.MenuStrip2.Top
            MenuStrip2.Height = Haus6Start.MenuStrip2.Height
            MenuStrip2.Width = Haus6Start.MenuStrip2.Width
            MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor              'Forecolor vererben
            MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor              'Backcolor vererben
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.ShowItemToolTips = True

            'Icon
            'zuweisen
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAusEinzM.Text     'eigenen Text einsetzen
            ' Called after HProgBez is set; its result is read from HMeTextProgBezAnw for the
            ' window title.
            SubMeTextProgBezAnw()                                                   'Anbieterkennung anfügen
            Me.Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon


            'Button für Menüeinträge anzeigen
            MnuSt.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuBuch.BackColor = Haus6Start.MenuStrip1.BackColor
            ' MnuAus gets a colour of its own while the other top menus keep the strip colour.
            ' This sets apart the menu whose item MnuAusEinzM also supplies this form's title
            ' text.
            MnuAus.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor

            'Überschrift 
            LblEinzMUeb1.Left = 0
            ' Layout runs top to bottom, each row's Top being the previous row's Top plus Height
            ' plus a gap. The order of these blocks must be kept, since each block reads positions
            ' set by the blocks above it.
            LblEinzMUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
            LblEinzMUeb1.Height = HH24
            LblEinzMUeb1.Width = MenuStrip2.Width
            LblEinzMUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEinzMUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblEinzMUeb1.Text = "Einzahlungen der Mieter"


410:
            'Listview Haus Nr. und Objekt Nr. 
            HListViewObjNrHoeheVoll = CShort(HH300)
            ' Both heights are kept in fields because KeyPress compares against the full height
            ' and restores the small one. The list starts at the small height.
            HListViewObjNrHoeheKlein = CShort(HH120)
            HListViewObjNrMaxAnz = 4 'höchstens 3 Spalten anzeigen
            ListViewObjNr.Left = 0
            ListViewObjNr.Top = LblEinzMUeb1.Top + LblEinzMUeb1.Height + HH6
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ListViewObjNr.Width = HW330 + HW6


            'Listview Ehigentuemergemeinschaften
            HListViewEhtNrHoeheKlein = HListViewObjNrHoeheKlein
            ' The second list shares the small height of the house list but has its own, larger
            ' full height.
            HListViewEhtNrHoeheVoll = CShort(HH450)
            HListViewEhtNrMaxAnz = 4 'höchstens 3 Spalten anzeigen
            ' Placed right of the house list after a small gap; its width is the heading width
            ' minus the house list's width.
            ListViewEhtNr.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW3
            ListViewEhtNr.Top = ListViewObjNr.Top
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            ListViewEhtNr.Width = LblEinzMUeb1.Width - ListViewObjNr.Width

            'Rahmen Radio-Buttons "Alle" "Eine Eigentuemergemeinschaft"  und Datum für Auswertung
            GroupEinzMAbrjVorjAlle.Left = 0
            ' Positioned from the small list height, so expanding a list later does not move this
            ' row; the expanded list extends down into this row's area.
            GroupEinzMAbrjVorjAlle.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
            GroupEinzMAbrjVorjAlle.Height = HH75 + HH24
            GroupEinzMAbrjVorjAlle.Width = ListViewObjNr.Width

            'RadioAbrj
            RadioEinzMAbrj.Left = HW9
            RadioEinzMAbrj.Top = HH24
            RadioEinzMAbrj.Height = HH24
            RadioEinzMAbrj.BackColor = Color.WhiteSmoke
            ' Each help label sits directly right of its radio button, using the button's width at
            ' this moment.
            LblEinzMAbrjHilfe.Left = RadioEinzMAbrj.Left + RadioEinzMAbrj.Width
            LblEinzMAbrjHilfe.Top = RadioEinzMAbrj.Top
            LblEinzMAbrjHilfe.Height = RadioEinzMAbrj.Height
            LblEinzMAbrjHilfe.Width = HW18
            LblEinzMAbrjHilfe.BackColor = Color.White
            'RadioVorj
            RadioEinzMVorj.Left = RadioEinzMAbrj.Left
            ' The three period radio buttons stack directly under one another with no gap.
            RadioEinzMVorj.Top = RadioEinzMAbrj.Top + RadioEinzMAbrj.Height
            RadioEinzMVorj.Height = RadioEinzMAbrj.Height
            RadioEinzMVorj.BackColor = Color.WhiteSmoke
            LblEinzMVorjHilfe.Left = RadioEinzMVorj.Left + RadioEinzMVorj.Width
            LblEinzMVorjHilfe.Top = RadioEinzMVorj.Top
            LblEinzMVorjHilfe.Height = RadioEinzMVorj.Height
            LblEinzMVorjHilfe.Width = HW18
            'RadioAbrjVorj
            RadioEinzMAbrjVorj.Left = RadioEinzMAbrj.Left
            RadioEinzMAbrjVorj.Top = RadioEinzMVorj.Top + RadioEinzMVorj.Height
            RadioEinzMAbrjVorj.Height = RadioEinzMAbrj.Height
            RadioEinzMAbrjVorj.BackColor = Color.WhiteSmoke
            LblEinzMAbrjVorjHilfe.Left = RadioEinzMAbrjVorj.Left + RadioEinzMAbrjVorj.Width
            LblEinzMAbrjVorjHilfe.Top = RadioEinzMAbrjVorj.Top
            LblEinzMAbrjVorjHilfe.Height = RadioEinzMAbrjVorj.Height
            LblEinzMAbrjVorjHilfe.Width = HW18

            'RahmenRadioAlleEineEht
            GroupEinzMAlleEineEht.Left = ListViewEhtNr.Left
            GroupEinzMAlleEineEht.Top = GroupEinzMAbrjVorjAlle.Top
            GroupEinzMAlleEineEht.Height = GroupEinzMAbrjVorjAlle.Height
            GroupEinzMAlleEineEht.Width = HW250
            'RadioAlle
            RadioEinzMAlleEht.Left = RadioEinzMAbrj.Left
            RadioEinzMAlleEht.Top = RadioEinzMAbrj.Top
            RadioEinzMAlleEht.Height = RadioEinzMAbrj.Height
            RadioEinzMAlleEht.BackColor = Color.WhiteSmoke
            'RadioEine
            RadioEinzMEineEht.Left = RadioEinzMVorj.Left
            RadioEinzMEineEht.Top = RadioEinzMAlleEht.Top + RadioEinzMAlleEht.Height
            RadioEinzMEineEht.Height = RadioEinzMAlleEht.Height
            RadioEinzMEineEht.BackColor = Color.WhiteSmoke

            'Rahmen Datum
            GroupEinzMDatumAbMo.Left = GroupEinzMAlleEineEht.Left + GroupEinzMAlleEineEht.Width + HW3
            GroupEinzMDatumAbMo.Top = GroupEinzMAbrjVorjAlle.Top
            GroupEinzMDatumAbMo.Height = GroupEinzMAbrjVorjAlle.Height
            ' The date box fills what remains of the second list's width after the middle group
            ' and the gap.
            GroupEinzMDatumAbMo.Width = ListViewEhtNr.Width - GroupEinzMAlleEineEht.Width - HW3
            'RadioEinzMDatum
            RadioEinzMDatum.Left = HW9
            RadioEinzMDatum.Top = HH21
            RadioEinzMDatum.Height = HH30
            RadioEinzMDatum.Width = HW105 - HW9
            RadioEinzMDatum.BackColor = Color.WhiteSmoke
            'DTPEinzMDatumVon
            DTPEinzMDatumVon.Left = RadioEinzMDatum.Left + RadioEinzMDatum.Width
            DTPEinzMDatumVon.Top = RadioEinzMDatum.Top
            DTPEinzMDatumVon.Height = RadioEinzMDatum.Height
            DTPEinzMDatumVon.Width = HW105
            ' The check box lets a bound be switched off while the picker keeps its value.
            DTPEinzMDatumVon.ShowCheckBox = True 'Mit Checkbox
            ' Day pickers use dd.MM.yyyy; the month pickers below use MM.yyyy.
            DTPEinzMDatumVon.CustomFormat = "dd.MM.yyyy"

            'LblEinzMDatumBis
            LblEinzMDatumBis.Left = DTPEinzMDatumVon.Left + DTPEinzMDatumVon.Width
            LblEinzMDatumBis.Top = RadioEinzMDatum.Top
            LblEinzMDatumBis.Height = RadioEinzMDatum.Height
            LblEinzMDatumBis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            'DTPEinzMDatumBis.
            DTPEinzMDatumBis.Left = LblEinzMDatumBis.Left + LblEinzMDatumBis.Width
            DTPEinzMDatumBis.Top = DTPEinzMDatumVon.Top
            DTPEinzMDatumBis.Height = DTPEinzMDatumVon.Height
            DTPEinzMDatumBis.Width = DTPEinzMDatumVon.Width
            DTPEinzMDatumBis.ShowCheckBox = True 'Mit Checkbox
            DTPEinzMDatumBis.CustomFormat = "dd.MM.yyyy"

            'ButtonAnzNeuDatum
            ButtonAnzNeuDatum.Left = DTPEinzMDatumBis.Left + DTPEinzMDatumBis.Width
            ButtonAnzNeuDatum.Top = DTPEinzMDatumBis.Top
            ButtonAnzNeuDatum.Height = RadioEinzMDatum.Height
            ButtonAnzNeuDatum.Width = HW75 - HW6
            ButtonAnzNeuDatum.Text = "neu"

            'RadioEinzMAbMo
            RadioEinzMAbMo.Left = RadioEinzMDatum.Left
            ' The month row is aligned with the second radio row of the middle group, shifted down
            ' by a small offset.
            RadioEinzMAbMo.Top = RadioEinzMEineEht.Top + HH3
            RadioEinzMAbMo.Height = HH30
            RadioEinzMAbMo.Width = RadioEinzMDatum.Width
            RadioEinzMAbMo.BackColor = Color.WhiteSmoke
            'DTPEinzMAbMoVon
            DTPEinzMAbMoVon.Left = DTPEinzMDatumVon.Left
            DTPEinzMAbMoVon.Top = RadioEinzMAbMo.Top
            DTPEinzMAbMoVon.Height = RadioEinzMAbMo.Height
            DTPEinzMAbMoVon.Width = DTPEinzMDatumVon.Width
            DTPEinzMAbMoVon.ShowCheckBox = True 'Mit Checkbox
            DTPEinzMAbMoVon.CustomFormat = "MM.yyyy"


            'LblEinzMAbMoBis
            LblEinzMAbMoBis.Left = LblEinzMDatumBis.Left
            LblEinzMAbMoBis.Top = RadioEinzMAbMo.Top
            LblEinzMAbMoBis.Height = RadioEinzMAbMo.Height
            LblEinzMAbMoBis.Width = LblEinzMDatumBis.Width
            LblEinzMAbMoBis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            'DTPEinzMAbMoBis.
            DTPEinzMAbMoBis.Left = DTPEinzMDatumBis.Left
            DTPEinzMAbMoBis.Top = DTPEinzMAbMoVon.Top
            DTPEinzMAbMoBis.Height = RadioEinzMAbMo.Height
            DTPEinzMAbMoBis.Width = DTPEinzMDatumVon.Width
            DTPEinzMAbMoBis.ShowCheckBox = True 'Mit Checkbox
            DTPEinzMAbMoBis.CustomFormat = "MM.yyyy"


            'ButtonAnzNeuAbMo
            ButtonAnzNeuAbMo.Left = ButtonAnzNeuDatum.Left
            ButtonAnzNeuAbMo.Top = DTPEinzMAbMoVon.Top
            ButtonAnzNeuAbMo.Height = RadioEinzMAbMo.Height
            ButtonAnzNeuAbMo.Width = ButtonAnzNeuDatum.Width
            ' The second button reuses the first button's caption so both read the same.
            ButtonAnzNeuAbMo.Text = ButtonAnzNeuDatum.Text


            'ListViewAnzeige für alle angezeigten Daten
            ListViewAnzeige.Left = 0
            ' The display list goes below the row of group boxes and spans the full heading width.
            ListViewAnzeige.Top = GroupEinzMAbrjVorjAlle.Top + GroupEinzMAbrjVorjAlle.Height + HH6
            ListViewAnzeige.Height = HH300 + HH24
            ListViewAnzeige.Width = LblEinzMUeb1.Width

            ' With no house in the main list, only the hint is shown. Exit Sub skips
            ' SubListViewObjNrFuellen, so the lists stay empty while the form remains open.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                       & "Nur Aufruf" & vbCrLf _
                       & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
                       & ">Häuser bearbeiten<" & vbCrLf _
                       & ">Haus erfassen< " & vbCrLf _
                       & "möglich !", MsgBoxStyle.Exclamation, HProgBez)
                Exit Sub
            End If

            'Datenbereich versorgen
            SubListViewObjNrFuellen()

        Catch axErrFehler1 As Exception

            ' Load has only labels 111 and 410, so Erl reports 111 for an error in the early setup
            ' and 410 once the list view layout has started.
            HSubFehlerText1 = "Fehler in der Routine " & Name _
                                                                & ".Form.Load !" & vbCrLf & _
                                                                "Fehlerzeile = " & CStr(Erl())
            SubFehlermeldung()

            FileClose()                                    'ggf. alle Dateien schließen

            End

        End Try

    End Sub

End Class
