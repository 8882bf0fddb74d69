' Shows the payments of apartment owners in a form that copies its colours, size, menus and fonts
' from the start window Haus6Start on every Load and lays its controls out from the top down, each
' placed from the position of a control set before it. Load then mirrors the start window's house
' list, while four radio buttons and the two "neu" buttons lead to SubListViewAnzeigeAufbauStart,
' which fills ListViewAnzeige. Printing and the preview run PrintDocument1, whose BeginPrint
' resets the page counters and whose PrintPage builds the heading from the chosen range before
' handing the page to SubDruListViewSeite. Most menu handlers close all open files and this form
' before showing another form. Every Catch here writes HSubFehlerText1, reports it through
' SubFehlermeldung, closes all files and ends the whole program.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PEinzE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once as the form opens and shapes the whole screen. The order of the layout blocks
    ''' matters: each control's Top or Left is computed from a control positioned earlier, so moving
    ''' a block ahead of the one it refers to would place it from the designer's values instead. The
    ''' house list is filled last, and only when the start window holds at least one house.
    ''' </summary>
    Private Sub H5PEinzE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

111:
        ' A failure anywhere in Load reports the last numeric label reached, 111 or 410 in this
        ' routine, then closes every open file and ends the program.
        Try


            'Farben und Aufbau gleich wie Hauptfenster
            Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            Me.Width = Haus6Start.Width
            Me.Height = Haus6Start.Height
            ' SetBounds puts the form at the screen's top-left corner with the start window's
            ' width and height, so it covers the same area as the start window.
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)

            ' With KeyPreview the form's own key handlers see each key before the focused control
            ' does.
            Me.KeyPreview = True  'Tritt vor dem Control-KeyDown auf

            'Beschriftung der Buttons und Picturebox festlegen
            SubBsFelderAkt()

            'Hauptmenü in diese Form kopieren
            MnuSt.Text = Haus6Start.MnuSt.Text
            ' Captions are copied, not set here, so a caption changed in the start window's menu
            ' appears in this form on its next Load.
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
            ' The source is the start window's MnuBuchBuLoe; the item names differ between the two
            ' forms, so a search for MnuBuchLoe alone will not find this link.
            MnuBuchLoe.Text = Haus6Start.MnuBuchBuLoe.Text
            MnuBuchAltDatLoe.Text = Haus6Start.MnuBuchAltDatLoe.Text
            MnuAus.Text = Haus6Start.MnuAus.Text
            MnuAusJour.Text = Haus6Start.MnuAusJour.Text
            MnuAusEinzE.Text = Haus6Start.MnuAusEinzE.Text
            MnuAusEinzM.Text = Haus6Start.MnuAusEinzM.Text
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

            ' MenuStrip1 and MenuStrip2 take the start window's position, size and colours, so
            ' both menu bars sit exactly where they sit there.
            MenuStrip1.Left = Haus6Start.MenuStrip1.Left
            MenuStrip1.Top = Haus6Start.MenuStrip1.Top
            MenuStrip1.Height = Haus6Start.MenuStrip1.Height
            MenuStrip1.Width = Haus6Start.MenuStrip1.Width
            MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor              'Forecolor vererben
            MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor              'Backcolor vererben
            ' The font comes from the label LblBsFontMenus rather than from the start window's
            ' strip; the colour and font dialog H5PComDia1 uses that same label as the starting
            ' menu font, so a newly chosen menu font reaches this form the next time it loads.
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
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAusEinzE.Text     'eigenen Text einsetzen
            ' SubMeTextProgBezAnw is called only after HProgBez is set, and its result is taken
            ' from HMeTextProgBezAnw. HProgBez is a shared field and also titles the message boxes
            ' of this form, including the notice in MnuAusEinzE_Click.
            SubMeTextProgBezAnw()                                                   'Anbieterkennung anfügen
            Me.Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon


            'Button für Menüeinträge anzeigen
            MnuSt.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuBuch.BackColor = Haus6Start.MenuStrip1.BackColor
            ' Only MnuAus takes the yellow of LblFarbeGelbH6Logo; the other top entries keep the
            ' strip's colour, which sets apart the menu holding this form's own entry MnuAusEinzE.
            MnuAus.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor

            'Überschrift 
            LblEinzEUeb1.Left = 0
            ' From here on each block starts HH6 under the bottom (Top + Height) of the block
            ' above it, and the heading's width, equal to MenuStrip2's, is the full width later
            ' used by ListViewAnzeige.
            LblEinzEUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
            LblEinzEUeb1.Height = HH24
            LblEinzEUeb1.Width = MenuStrip2.Width
            LblEinzEUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEinzEUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblEinzEUeb1.Text = "Einzahlungen der Woh.-Eigentümer"


410:
            'Listview Haus Nr. und Objekt Nr. 
            HListViewObjNrHoeheVoll = CShort(HH300)
            ' The house list opens at its small height; the full height in HListViewObjNrHoeheVoll
            ' and the value in HListViewObjNrMaxAnz are stored in shared fields and not used
            ' further in this file.
            HListViewObjNrHoeheKlein = CShort(HH120)
            HListViewObjNrMaxAnz = 4 'höchstens 3 Spalten anzeigen
            ListViewObjNr.Left = 0
            ListViewObjNr.Top = LblEinzEUeb1.Top + LblEinzEUeb1.Height + HH6
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ListViewObjNr.Width = HW330 + HW6


            'Listview Ehigentuemergemeinschaften
            HListViewEhtNrHoeheKlein = HListViewObjNrHoeheKlein
            HListViewEhtNrHoeheVoll = CShort(HH450)
            HListViewEhtNrMaxAnz = 4 'höchstens 3 Spalten anzeigen
            ' The owners list starts HW3 to the right of the house list and takes the heading's
            ' width minus the house list's width, e.g. with a heading 900 wide and a house list
            ' 336 wide it gets 564.
            ListViewEhtNr.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW3
            ListViewEhtNr.Top = ListViewObjNr.Top
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            ListViewEhtNr.Width = LblEinzEUeb1.Width - ListViewObjNr.Width

            'Rahmen Radio-Buttons "Alle" "Eine Eigentuemergemeinschaft"  und Datum für Auswertung
            GroupEinzEAbrjVorjAlle.Left = 0
            ' The first frame sits HH6 below the house list at its small height and matches that
            ' list's width.
            GroupEinzEAbrjVorjAlle.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
            GroupEinzEAbrjVorjAlle.Height = HH75 + HH24
            GroupEinzEAbrjVorjAlle.Width = ListViewObjNr.Width

            'RadioAbrj
            RadioEinzEAbrj.Left = HW9
            RadioEinzEAbrj.Top = HH24
            RadioEinzEAbrj.Height = HH24
            RadioEinzEAbrj.BackColor = Color.WhiteSmoke
            ' Each help label sits just right of its radio, placed by the radio's Width as set in
            ' the designer, and shows a popup when clicked.
            LblEinzEAbrjHilfe.Left = RadioEinzEAbrj.Left + RadioEinzEAbrj.Width
            LblEinzEAbrjHilfe.Top = RadioEinzEAbrj.Top
            LblEinzEAbrjHilfe.Height = RadioEinzEAbrj.Height
            LblEinzEAbrjHilfe.Width = HW18
            LblEinzEAbrjHilfe.BackColor = Color.White
            'RadioVorj
            RadioEinzEVorj.Left = RadioEinzEAbrj.Left
            RadioEinzEVorj.Top = RadioEinzEAbrj.Top + RadioEinzEAbrj.Height
            RadioEinzEVorj.Height = RadioEinzEAbrj.Height
            RadioEinzEVorj.BackColor = Color.WhiteSmoke
            LblEinzEVorjHilfe.Left = RadioEinzEVorj.Left + RadioEinzEVorj.Width
            LblEinzEVorjHilfe.Top = RadioEinzEVorj.Top
            LblEinzEVorjHilfe.Height = RadioEinzEVorj.Height
            LblEinzEVorjHilfe.Width = HW18
            'RadioAbrjVorj
            RadioEinzEAbrjVorj.Left = RadioEinzEAbrj.Left
            RadioEinzEAbrjVorj.Top = RadioEinzEVorj.Top + RadioEinzEVorj.Height
            RadioEinzEAbrjVorj.Height = RadioEinzEAbrj.Height
            RadioEinzEAbrjVorj.BackColor = Color.WhiteSmoke
            LblEinzEAbrjVorjHilfe.Left = RadioEinzEAbrjVorj.Left + RadioEinzEAbrjVorj.Width
            LblEinzEAbrjVorjHilfe.Top = RadioEinzEAbrjVorj.Top
            LblEinzEAbrjVorjHilfe.Height = RadioEinzEAbrjVorj.Height
            LblEinzEAbrjVorjHilfe.Width = HW18

            'RahmenRadioAlleEineEht
            GroupEinzEAlleEineEht.Left = ListViewEhtNr.Left
            ' The second frame lines up on the left with the owners list and copies the first
            ' frame's Top and Height, so both frames share one row.
            GroupEinzEAlleEineEht.Top = GroupEinzEAbrjVorjAlle.Top
            GroupEinzEAlleEineEht.Height = GroupEinzEAbrjVorjAlle.Height
            GroupEinzEAlleEineEht.Width = HW250
            'RadioAlle
            RadioEinzEAlleEht.Left = RadioEinzEAbrj.Left
            ' The radios of this frame copy the coordinates of RadioEinzEAbrj and RadioEinzEVorj,
            ' so their rows line up with those of the first frame.
            RadioEinzEAlleEht.Top = RadioEinzEAbrj.Top
            RadioEinzEAlleEht.Height = RadioEinzEAbrj.Height
            RadioEinzEAlleEht.BackColor = Color.WhiteSmoke
            'RadioEine
            RadioEinzEEineEht.Left = RadioEinzEVorj.Left
            RadioEinzEEineEht.Top = RadioEinzEAlleEht.Top + RadioEinzEAlleEht.Height
            RadioEinzEEineEht.Height = RadioEinzEAlleEht.Height
            RadioEinzEEineEht.BackColor = Color.WhiteSmoke

            'Rahmen Datum
            GroupEinzEDatumAbMo.Left = GroupEinzEAlleEineEht.Left + GroupEinzEAlleEineEht.Width + HW3
            GroupEinzEDatumAbMo.Top = GroupEinzEAbrjVorjAlle.Top
            GroupEinzEDatumAbMo.Height = GroupEinzEAbrjVorjAlle.Height
            GroupEinzEDatumAbMo.Width = ListViewEhtNr.Width - GroupEinzEAlleEineEht.Width - HW3
            'RadioEinzEDatum
            RadioEinzEDatum.Left = HW9
            RadioEinzEDatum.Top = HH21
            RadioEinzEDatum.Height = HH30
            ' The radio is HW105 - HW9 wide, so with its HW9 left margin it ends at HW105, where
            ' DTPEinzEDatumVon begins.
            RadioEinzEDatum.Width = HW105 - HW9
            RadioEinzEDatum.BackColor = Color.WhiteSmoke
            'DTPEinzEDatumVon
            DTPEinzEDatumVon.Left = RadioEinzEDatum.Left + RadioEinzEDatum.Width
            DTPEinzEDatumVon.Top = RadioEinzEDatum.Top
            DTPEinzEDatumVon.Height = RadioEinzEDatum.Height
            DTPEinzEDatumVon.Width = HW105
            ' ShowCheckBox adds a tick box to the picker; CustomFormat only takes effect while the
            ' picker's Format is Custom.
            DTPEinzEDatumVon.ShowCheckBox = True 'Mit Checkbox
            DTPEinzEDatumVon.CustomFormat = "dd.MM.yyyy"

            'LblEinzEDatumBis
            LblEinzEDatumBis.Left = DTPEinzEDatumVon.Left + DTPEinzEDatumVon.Width
            LblEinzEDatumBis.Top = RadioEinzEDatum.Top
            LblEinzEDatumBis.Height = RadioEinzEDatum.Height
            ' The label's Width is not set here; the Bis picker is placed right after whatever
            ' width the label has, and LblEinzEAbMoBis copies that width so both rows keep the
            ' same columns.
            LblEinzEDatumBis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            'DTPEinzEDatumBis.
            DTPEinzEDatumBis.Left = LblEinzEDatumBis.Left + LblEinzEDatumBis.Width
            DTPEinzEDatumBis.Top = DTPEinzEDatumVon.Top
            DTPEinzEDatumBis.Height = DTPEinzEDatumVon.Height
            DTPEinzEDatumBis.Width = DTPEinzEDatumVon.Width
            DTPEinzEDatumBis.ShowCheckBox = True 'Mit Checkbox
            DTPEinzEDatumBis.CustomFormat = "dd.MM.yyyy"

            'ButtonAnzNeuDatum
            ButtonAnzNeuDatum.Left = DTPEinzEDatumBis.Left + DTPEinzEDatumBis.Width
            ButtonAnzNeuDatum.Top = DTPEinzEDatumBis.Top
            ButtonAnzNeuDatum.Height = RadioEinzEDatum.Height
            ' The button ends the date row: it starts at the right edge of the Bis picker and is
            ' HW75 - HW6 wide.
            ButtonAnzNeuDatum.Width = HW75 - HW6
            ButtonAnzNeuDatum.Text = "neu"

            'RadioEinzEAbMo
            RadioEinzEAbMo.Left = RadioEinzEDatum.Left
            ' The month row takes its Top from RadioEinzEEineEht plus HH3, a control of the
            ' neighbouring frame, so it lines up with the second radio row there instead of being
            ' stacked under the date row.
            RadioEinzEAbMo.Top = RadioEinzEEineEht.Top + HH3
            RadioEinzEAbMo.Height = HH30
            RadioEinzEAbMo.Width = RadioEinzEDatum.Width
            RadioEinzEAbMo.BackColor = Color.WhiteSmoke
            'DTPEinzEAbMoVon
            DTPEinzEAbMoVon.Left = DTPEinzEDatumVon.Left
            DTPEinzEAbMoVon.Top = RadioEinzEAbMo.Top
            DTPEinzEAbMoVon.Height = RadioEinzEAbMo.Height
            DTPEinzEAbMoVon.Width = DTPEinzEDatumVon.Width
            DTPEinzEAbMoVon.ShowCheckBox = True 'Mit Checkbox
            ' The month pickers are given the MM.yyyy format, month and year only.
            DTPEinzEAbMoVon.CustomFormat = "MM.yyyy"


            'LblEinzEAbMoBis
            LblEinzEAbMoBis.Left = LblEinzEDatumBis.Left
            LblEinzEAbMoBis.Top = RadioEinzEAbMo.Top
            LblEinzEAbMoBis.Height = RadioEinzEAbMo.Height
            LblEinzEAbMoBis.Width = LblEinzEDatumBis.Width
            LblEinzEAbMoBis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            'DTPEinzEAbMoBis.
            DTPEinzEAbMoBis.Left = DTPEinzEDatumBis.Left
            DTPEinzEAbMoBis.Top = DTPEinzEAbMoVon.Top
            DTPEinzEAbMoBis.Height = RadioEinzEAbMo.Height
            DTPEinzEAbMoBis.Width = DTPEinzEDatumVon.Width
            DTPEinzEAbMoBis.ShowCheckBox = True 'Mit Checkbox
            DTPEinzEAbMoBis.CustomFormat = "MM.yyyy"


            'ButtonAnzNeuAbMo
            ButtonAnzNeuAbMo.Left = ButtonAnzNeuDatum.Left
            ButtonAnzNeuAbMo.Top = DTPEinzEAbMoVon.Top
            ButtonAnzNeuAbMo.Height = RadioEinzEAbMo.Height
            ButtonAnzNeuAbMo.Width = ButtonAnzNeuDatum.Width
            ' Copying Left, Width and Text gives both "neu" buttons one column and one label,
            ' whatever text the date button gets.
            ButtonAnzNeuAbMo.Text = ButtonAnzNeuDatum.Text


            'ListViewAnzeige für alle angezeigten Daten
            ListViewAnzeige.Left = 0
            ' The result list spans the full heading width below the frames and is HH300 + HH24
            ' high.
            ListViewAnzeige.Top = GroupEinzEAbrjVorjAlle.Top + GroupEinzEAbrjVorjAlle.Height + HH6
            ListViewAnzeige.Height = HH300 + HH24
            ListViewAnzeige.Width = LblEinzEUeb1.Width

            ' Without a house in the start window Load stops here, after the layout, so the house
            ' list is never filled; SubListViewObjNrFuellen makes the same check again.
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

            ' Erl gives the last numeric label passed before the failure, e.g. an error while
            ' placing the lists after label 410 is reported as 410.
            HSubFehlerText1 = "Fehler in der Routine " & Name _
                                                                & ".Form.Load !" & vbCrLf & _
                                                                "Fehlerzeile = " & CStr(Erl())
            SubFehlermeldung()

            ' FileClose with no arguments closes every file opened with FileOpen; End then stops
            ' the program at once, so no later form code runs.
            FileClose()                                    'ggf. alle Dateien schließen

            End

        End Try

    End Sub

    ''' <summary>
    ''' Leaves the form without opening another one; all open files are closed first.
    ''' </summary>
    Public Sub MnuEinzEEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuEinzEEnde.Click
        'Aufgabe: Programm ordnungsgemäß verlassen.
        FileClose()
        Me.Close()
    End Sub

    Private Sub RadioEinzEAbMo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioEinzEAbMo.CheckedChanged
        ' CheckedChanged fires on the radio that loses its tick and on the one that gains it; only
        ' the one now checked rebuilds the display, so switching between two radios that exclude
        ' each other rebuilds it once. eventSender is bound late, which Option Strict Off allows.
        If eventSender.Checked = True Then
            SubListViewAnzeigeAufbauStart()
        End If

    End Sub

    Private Sub RadioEinzEAbrj_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioEinzEAbrj.CheckedChanged
        If eventSender.Checked = True Then
            SubListViewAnzeigeAufbauStart()
        End If

    End Sub

    Private Sub RadioEinzEDatum_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioEinzEDatum.CheckedChanged
        If eventSender.Checked = True Then
            SubListViewAnzeigeAufbauStart()
        End If

    End Sub

    Private Sub RadioEinzEVorj_CheckedChanged(sender As Object, e As System.EventArgs) Handles RadioEinzEVorj.CheckedChanged
        If sender.Checked = True Then
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    ''' <summary>
    ''' Every click rebuilds the display exactly once: if the month radio is not yet checked,
    ''' ticking it raises RadioEinzEAbMo_CheckedChanged, which rebuilds; if it already is, setting
    ''' it again would raise no event, so the rebuild is called directly. This lets new month limits
    ''' take effect without switching radios.
    ''' </summary>
    Private Sub ButtonAnzNeuAbMo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeuAbMo.Click
        If RadioEinzEAbMo.Checked = False Then
            RadioEinzEAbMo.Checked = True
        Else
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the date range: the rebuild comes either through
    ''' RadioEinzEDatum_CheckedChanged or by the direct call.
    ''' </summary>
    Private Sub ButtonAnzNeuDatum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeuDatum.Click
        If RadioEinzEDatum.Checked = False Then
            RadioEinzEDatum.Checked = True
        Else
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    ''' <summary>
    ''' The popup text goes through the shared field Hilfe and appears 100, 20 from the radio's
    ''' top-left corner, converted to screen coordinates by PointToScreen.
    ''' </summary>
    Private Sub LblEinzEAbrjHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzEAbrjHilfe.Click
        Hilfe = "Alle Einzahlungen, die mit einem HAUS6-Konto der Verarbeitungsart 'Zahlungen Abr-Jahr' verbucht wurden."
        Help.ShowPopup(Me, Hilfe, RadioEinzEAbrj.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblEinzEVorjHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzEVorjHilfe.Click
        Hilfe = "Alle Einzahlungen, die mit einem HAUS6-Konto der Verarbeitungsart 'Zahlungen Vorjahr' verbucht wurden."
        Help.ShowPopup(Me, Hilfe, RadioEinzEVorj.PointToScreen(New Point(100, 20)))
    End Sub

    ''' <summary>
    ''' Navigation pattern of the menu handlers: close all files, close this form, then show the
    ''' target form, so no file stays open across the switch.
    ''' </summary>
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        FileClose()
        Me.Close()
        H5PObj1.Show()
    End Sub

    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        FileClose()
        Me.Close()
        H5PVKto1.Show()
    End Sub

    ''' <summary>
    ''' Wohnungen need at least one house in the start window; without one only the message appears
    ''' and this form stays open.
    ''' </summary>
    Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click
        'Stammdaten Wohnungen
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox(
                "Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" &
                vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !",
                MsgBoxStyle.Critical, H5PKonst.HProgBez)
        Else
            FileClose()
            Me.Close()
            H5PEht1.Show()
        End If
    End Sub

    Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        H5PAnw.Show()

    End Sub

    ''' <summary>
    ''' MsgBoxStyle.OkOnly is zero, so adding it to Critical leaves the Critical style with a single
    ''' OK button.
    ''' </summary>
    Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click

        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                    & "Nur Aufruf" & vbCrLf _
                    & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", _
                    MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
        Else
            FileClose()
            Close()
            H5PAnzSt.Show()  ' Anzeige Stammdatei

        End If

    End Sub

    Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click

        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                    & "Nur Aufruf" & vbCrLf _
                    & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", _
                    MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
        Else
            FileClose()
            Close()
            H5PTermigO.Show()
        End If

    End Sub

    Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click

        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                    & "Nur Aufruf" & vbCrLf _
                    & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", _
                    MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
        Else
            FileClose()
            Close()
            H5PWordgO.Show()
        End If

    End Sub

    ''' <summary>
    ''' Clicking the top entry only warns when no house exists; submenu handlers such as
    ''' MnuBuchSolla_Click do not make this check themselves.
    ''' </summary>
    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click

111:
        Try

            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                        & "Nur Aufruf" & vbCrLf _
                        & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", _
                        MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If

        Catch ex As Exception
            ' Err.Erl reports 111 here, the only numeric label in this handler.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuBuch !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()
            End

        End Try


    End Sub

    Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click

        FileClose()
        Close()
        H5PSolla.Show()

    End Sub

    Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click

        FileClose()
        Close()
        H5PSollO.Show()   ' Offene Sollstellungen bearbeiten

    End Sub

    Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click

        FileClose()
        Close()
        H5PSollm.Show()

    End Sub

    Private Sub MnuBuchSollKaut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
        FileClose()
        Me.Close()
        H5PSollKaut.Show()
    End Sub

    Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click

        FileClose()
        Close()
        H5PZahl.Show()

    End Sub

    Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click

        FileClose()
        Close()
        H5PBuLoe.Show()

    End Sub

    ''' <summary>
    ''' Same warning as MnuBuch_Click for the Auswertungen menu; its error text names the routine
    ''' directly instead of through Me.Name.
    ''' </summary>
    Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click

111:
        Try
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                        & "Nur Aufruf" & vbCrLf _
                        & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", _
                        MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in H5PEinzE.MnuAus" & vbCrLf _
                               & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()
            End

        End Try


    End Sub

    Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click


        FileClose()
        Close()
        H5PJour.Show()

    End Sub

    ''' <summary>
    ''' This is the form's own entry, so choosing it only tells the user, with HProgBez as set in
    ''' Load.
    ''' </summary>
    Sub MnuAusEinzE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzE.Click

        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf _
               & HProgBez, _
                    MsgBoxStyle.Information, HProgBez)
    End Sub

    Private Sub MnuAusEinzM_Click(sender As Object, e As System.EventArgs) Handles MnuAusEinzM.Click
        FileClose()
        Close()
        H5PEinzM.Show()
    End Sub

    Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click


        FileClose()
        Close()
        H5PAusl.Show()

    End Sub

    Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click


        FileClose()
        Close()
        H5PKaut.Show()

    End Sub

    Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click


        FileClose()
        Close()
        H5PObjAu.Show()

    End Sub

    Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click


        FileClose()
        Close()
        H5PEinUeb.Show()

    End Sub

    Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click


        FileClose()
        Close()
        H5PVorSt.Show()

    End Sub

    Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click


        FileClose()
        Close()
        H5PMwSt.Show()

    End Sub

    Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click


        FileClose()
        Close()
        H5PKonto.Show()

    End Sub

    Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click


        FileClose()
        Close()
        H5PSaldogO.Show()

    End Sub

    Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click


        FileClose()
        Close()
        H5PSaldoaO.Show()

    End Sub

    Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click


        FileClose()
        Close()
        H5PMahn.Show()

    End Sub

    Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click

        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                    & "Nur Aufruf" & vbCrLf _
                    & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", _
                    MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
        Else

        End If


    End Sub

    Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click

        FileClose()
        Close()
        H5PManA.Show()
    End Sub

    ''' <summary>
    ''' The Abrechnung requires a house; MnuAbrManA_Click and MnuAbrWPla_Click open their forms
    ''' without this check.
    ''' </summary>
    Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click


        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                    & "Nur Aufruf" & vbCrLf _
                    & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", _
                    MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
        Else
            FileClose()
            Close()
            H5PAbr1.Show()
        End If

    End Sub

    Private Sub MnuAbrWPla_Click(sender As Object, e As System.EventArgs) Handles MnuAbrWPla.Click
        FileClose()
        Close()
        '-----------------------------------------------------------------
        H5PWPla1.Show()
        '-----------------------------------------------------------------
    End Sub

    Private Sub MnuSich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSich.Click

    End Sub

    ''' <summary>
    ''' The first backup needs a house; MnuSichSich2_Click opens the second backup without checking.
    ''' </summary>
    Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click

        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                    & "Nur Aufruf" & vbCrLf _
                    & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", _
                    MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
        Else
            FileClose()
            Close()
            H5PSich1.Show()
        End If

    End Sub

    Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click

        FileClose()
        Close()
        H5PSich2.Show()

    End Sub

    ''' <summary>
    ''' The dialog is bound to PrintDocument1; on OK, Print raises BeginPrint once and then
    ''' PrintPage for each page. A failure reports label 112.
    ''' </summary>
    Private Sub Drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drucken.Click

112:
        Try

            PrintDialog1.Document = PrintDocument1
            PrintDialog1.AllowSelection = True
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = True

            If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                HDruZ2 = 0

                PrintDocument1.Print()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken.Click !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' HComDia1 must be set before Show, because H5PComDia1 reads it in its Load to take the
    ''' printer-font branch.
    ''' </summary>
    Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click

        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub

    ''' <summary>
    ''' The preview dialog renders by running PrintDocument1 itself, so BeginPrint and PrintPage
    ''' already run while it is shown. A failure reports label 33.
    ''' </summary>
    Private Sub Druckvorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click

33:
        Try


            PrintPreviewDialog1.Document = PrintDocument1
            ' The preview opens at 10, 10 with a size of HW900 by HH540.
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)

            If PrintPreviewDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                HDruZ2 = 0
                PrintDocument1.Print()

            End If
        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Druckvorschau !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub SeiteEinrichten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        SubSeiteEinrichten(PageSetupDialog1, PrintDocument1)
    End Sub

    ''' <summary>
    ''' Runs at the start of every print run, including the one the preview makes, so the page
    ''' counter SZ and HDruZ2 start from zero each time.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        SZ = 0                          ' seitenzähler
        HDruZ2 = 0
    End Sub

    ''' <summary>
    ''' Called once per page; HTextUeb1 is rebuilt on each call from the trimmed heading label plus
    ''' a part for each checked range radio, e.g. "Einzahlungen der Woh.-Eigentümer, Abr-Jahr, "
    ''' when RadioEinzEAbrj is the only one ticked.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
10:
            ' With an empty result list the page ends after the message; HasMorePages keeps its
            ' default False, so the run stops.
            If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            HTextUeb1 = Trim(LblEinzEUeb1.Text) + ", "
            If RadioEinzEVorj.Checked Then HTextUeb1 += "Vorjahr, "
            If RadioEinzEAbrj.Checked Then HTextUeb1 += "Abr-Jahr, "
            ' Strings.Left turns the Date into text by the current culture and keeps ten
            ' characters, the dd.MM.yyyy part where the culture writes dates that way.
            If RadioEinzEDatum.Checked Then HTextUeb1 += Strings.Left(DTPEinzEDatumVon.Value, 10) + " - " + Strings.Left(DTPEinzEDatumBis.Value, 10)
            ' Mid from position 4 for 7 characters takes MM.yyyy out of a date written dd.MM.yyyy,
            ' matching the month pickers' format.
            If RadioEinzEAbMo.Checked Then HTextUeb1 += Mid(DTPEinzEAbMoVon.Value, 4, 7) + " - " + Mid(DTPEinzEAbMoBis.Value, 4, 7)

            SubDruListViewSeite(e, ListViewAnzeige, PrintDocument1, True)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " + Name + ".PrintDocument1.PrintPage !" + vbNewLine + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub LblEinzEAbMoBisHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzEAbMoBisHilfe.Click
        Hilfe = "Alle Einzahlungen der Woh.-Eigentümer für die Abrechnungsmonate von - bis."
        Help.ShowPopup(Me, Hilfe, RadioEinzEAbMo.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblEinzEDatumBisHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEinzEDatumBisHilfe.Click
        Hilfe = "Alle Einzahlungen der Woh.-Eigentümer mit einem Buchungsdatum von - bis."
        Help.ShowPopup(Me, Hilfe, RadioEinzEDatum.PointToScreen(New Point(100, 20)))
    End Sub

    ''' <summary>
    ''' Builds the owners list from the EHT file: twelve columns, of which five have a width (a
    ''' narrow empty first column, apartment, alpha code, name, location) and seven have zero width.
    ''' Each record is read with its own open and close, and the rows are sorted once at the end.
    ''' </summary>
    Private Sub SubListViewEhtNrFuellen()
        Try

            'Überschriften in ListViewEhtNr eintragen
78:         ListViewEhtNr.Columns.Clear()

            ListViewEhtNr.Columns.Add(Nothing, H5PKonst.HW18)                                       'EHT Nummer-Sort1
            ListViewEhtNr.Columns.Add("Woh.", H5PKonst.HW75 - H5PKonst.HW9, HorizontalAlignment.Right)   'Wohnungsnummer 2-4
            ListViewEhtNr.Columns.Add("Alpha-Code", H5PKonst.HW111, HorizontalAlignment.Left)             'Alphanummerischer Code
            ListViewEhtNr.Columns.Add("Name", H5PKonst.HW300 + H5PKonst.HW6, HorizontalAlignment.Left) 'Name
            ListViewEhtNr.Columns.Add("Lage", H5PKonst.HW111 + H5PKonst.HW9, HorizontalAlignment.Left)    'Lage

            ' By what each row adds, the hidden columns 5 to 11 hold the descending number key,
            ' the sort keys of alpha code, name and location, then HEhtNr1, HEhtNr2 and
            ' HEhtSatzNr.
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'Index Ausgabe 1
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'Index Ausgabe 2
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'Index Ausgabe 3
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'Index Name
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'Index Lage
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'absteigend Sort1
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'absteigend Sort2

            ListViewEhtNr.Items.Clear()

            ' The sorter is removed while rows are added, so the list is not sorted again on every
            ' Add.
            ListViewEhtNr.ListViewItemSorter = Nothing

            Me.Cursor = Cursors.WaitCursor

            'Anzahl ermitteln
            'EHT Datei öffnen
            'Datei EHT
            SubEht6Open()
            ' The record count is the file length divided by the record length, cut to a whole
            ' number; e.g. 650 bytes with records of 200 bytes gives 3, and the trailing 50 bytes
            ' are ignored.
            HEhtSatzAnz = CInt(Int(FileLen(Haus6DatenLw & H5PKonst.HDatei36 & "EHT") / HEht6SatzLen))
            FileClose(H5PKonst.DNr6Eht)

            ' With no records the list keeps only its column headers.
            If HEhtSatzAnz = 0 Then
                Exit Sub           'Anzahl =0 >> Ausgang
            End If

            For IndEhtAnf = 1 To HEhtSatzAnz

                ' HEhtSatzNr is set to the loop index before SubEht6GetH runs; records are counted
                ' from 1 up to HEhtSatzAnz.
                HEhtSatzNr = IndEhtAnf

130:            SubEht6Open()
                SubEht6GetH()
                FileClose(H5PKonst.DNr6Eht)

                ' Records whose marker HEhtSKZ is not "EHT61" are skipped through the label
                ' NaechsteEht and get no row.
                If HEhtSKZ <> "EHT61" Then
                    GoTo NaechsteEht
                End If

170:            LVItemEhtNr = ListViewEhtNr.Items.Add(vbNullString)       'Neue Zeile   >>  Haupt-Item
                ' Columns 1 and 5 both come from FunAnzEhtNr12 called with the two number parts;
                ' column 1 uses them as they are.
                HFunAnz1 = H5PKonst.HEhtNr1
                HFunAnz2 = H5PKonst.HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))         '1. Sort
                LVItemEhtNr.SubItems.Add(Trim(H5PKonst.HEhtAlphaCode))              'Subitem 2 für Spalte 2
                LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))  'Subitem 3 für Spalte 4
                LVItemEhtNr.SubItems.Add(Trim(H5PKonst.HEhtLage))                   '

                ' Subtracting from 1000 and 100 reverses the order, e.g. numbers 5/2 give 995/98
                ' and 6/1 give 994/99, so 6 comes before 5 when this column is sorted ascending.
                ' Results stay positive for HEhtNr1 below 1000 and HEhtNr2 below 100.
                HFunAnz1 = 1000 - H5PKonst.HEhtNr1
                HFunAnz2 = 100 - H5PKonst.HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))         '3. Sort SubItem 3  absteigend

                'Sortierfelder
                HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtAlphaCode)
                SubSortAlphaFeldAb()            'H5PALLG2
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtName1) & Space(1) & Trim(H5PKonst.HEhtName2)
                SubSortAlphaFeldAb()            'H5PALLG2
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtLage)
                SubSortAlphaFeldAb()            'H5PALLG2
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                ' The raw number parts and the record number go last, as text.
                LVItemEhtNr.SubItems.Add(H5PKonst.HEhtNr1.ToString)
                LVItemEhtNr.SubItems.Add(H5PKonst.HEhtNr2.ToString)
                LVItemEhtNr.SubItems.Add(H5PKonst.HEhtSatzNr.ToString)

NaechsteEht:

            Next IndEhtAnf

            '----------------------------------------------------------------------------
            '----------------------------------------------------------------------------
            HSortSpalte = 1
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
            '----------------------------------------------------------------------------
            '----------------------------------------------------------------------------

            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & HPfeilSortAuf     'nachher positionieren
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" &
                              vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()      'H5P2FUN2
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors the start window's house list: same columns and rows, column 2 narrowed to HW200 -
    ''' HW6 and columns from 4 on hidden with zero width, then the start window's first selected
    ''' house is selected here too. Rows are copied subitem by subitem for every column, so each
    ''' start-window row needs a subitem for each column.
    ''' </summary>
    Private Sub SubListViewObjNrFuellen()
        Try
70:         ListViewObjNr.Columns.Clear()                                                'Überschriften löschen
            ListViewObjNr.Items.Clear()                                                  'Inhalt löschen
            ListViewObjNr.ListViewItemSorter = Nothing

115:        For Z1 = 0 To My.Forms.Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Add(My.Forms.Haus6Start.ListViewObjNr.Columns(Z1).Text, My.Forms.Haus6Start.ListViewObjNr.Columns(Z1).Width, My.Forms.Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next
            ListViewObjNr.Columns(2).Width = H5PKonst.HW200 - H5PKonst.HW6

            For Z1 = 4 To My.Forms.Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns(Z1).Width = 0                                      'Breite Null
            Next Z1

            ' Repeats the check made in Load; it exits after the columns are built, leaving the
            ' list without rows.
            If My.Forms.Haus6Start.ListViewObjNr.Items.Count = 0 Then      'das erste Object wird angelegt
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine &
                       "Nur Aufruf" & vbNewLine &
                       ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine &
                       ">Häuser bearbeiten<" & vbNewLine &
                       ">Haus erfassen< " & vbNewLine &
                       "möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

180:        For Z1 = 0 To My.Forms.Haus6Start.ListViewObjNr.Items.Count - 1
                ' The start window's own field LVItemObjNr serves as the cursor over its rows;
                ' after the loop it refers to the start window's last row.
                My.Forms.Haus6Start.LVItemObjNr = My.Forms.Haus6Start.ListViewObjNr.Items(Z1)
                HText1 = My.Forms.Haus6Start.LVItemObjNr.SubItems(0).Text       'aus H5PMenu

                ' The main item takes subitem 0's text and the inner loop adds columns 1 onward,
                ' so both lists hold the same rows in the same order and at the same indices.
                LVItemObjNr = ListViewObjNr.Items.Add(HText1)                   'Neue Zeile   >>  Haupt-Item

                For Z2 = 1 To My.Forms.Haus6Start.ListViewObjNr.Columns.Count - 1        'aus H5PMenu
                    HText1 = My.Forms.Haus6Start.LVItemObjNr.SubItems(Z2).Text
                    LVItemObjNr.SubItems.Add(HText1)                            'Subitem für Spalte Z2
                Next Z2
            Next Z1

            'markierten Eintrag finden und markieren
190:        For Z1 = 0 To My.Forms.Haus6Start.ListViewObjNr.Items.Count - 1
                ' Because the rows share indices, the start window's first selected row selects
                ' the same house here; Exit For keeps the selection to one row.
                If My.Forms.Haus6Start.ListViewObjNr.Items(Z1).Selected = True Then
                    ListViewObjNr.Items(Z1).Selected = True                     'markieren
                    Exit For
                End If
            Next Z1

            ' The first selected index becomes the marked house; with no selected row in the start
            ' window it is -1.
            If ListViewObjNr.SelectedIndices.Count > 0 Then
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
            Else
                HListViewObjNrIndex = -1
            End If

            'List schwenken, damit markierter Eintrag sichtbar
            If HListViewObjNrIndex >= 0 Then
                ' EnsureVisible scrolls the small-height list so the selected house is shown.
                ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" &
                              vbNewLine & "Zeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()                             'H5PALLG2
            FileClose()
            End
        End Try

    End Sub
End Class
