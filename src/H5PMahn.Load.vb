' Sets up the dunning form each time it loads. It copies colours, size, icon, menu captions and
' menu-strip geometry from the Haus6Start form so both windows look alike, then places every
' control of this form in code. Positions chain from top to bottom and left to right, each
' control's Top or Left computed from one placed before it, so the statements must keep their
' order. The house list is filled only when Haus6Start already lists a house; otherwise a message
' appears and the rest of setup is skipped. Any exception ends the whole application after
' reporting.
Option Strict Off
Option Explicit On
Partial Friend Class H5PMahn
    Inherits System.Windows.Forms.Form
#Region "Deklarationen"
    'Class H5PMahn'****************************************************************************************************************
    '               für: Mahnungen
    '**********************************************************************************************************************
#End Region
    ''' <summary>
    ''' Runs on the form's Load event; all layout below relies on the designer having created the
    ''' controls and on the H-prefixed size constants and Haus6Start being available.
    ''' </summary>
    Private Sub H5PMahn_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
#Region "Deklarationen"

        'H5PMahn_Load'********************************************************************************************************
        '               Anzeige HProgBez + Haus6Logo + Menüs einschl. aller Untermenüs aus HAUS6Start
        '*****************************************************************************************************************

#End Region
        Try
#Region "Menüs..."
100:
            'Haus6Logo...
            ForeColor = Haus6Start.ForeColor
            ' Appearance is mirrored from Haus6Start so this window opens over the start window
            ' with the same look.
            BackColor = Haus6Start.BackColor
            Width = Haus6Start.Width
            Height = Haus6Start.Height
            ' SetBounds repeats the size just assigned and also moves the form to the top-left
            ' corner of the screen, so it lines up with Haus6Start when that form sits there too.
            SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)

            ' With KeyPreview on, the form receives key events before the focused control does, so
            ' form-level key handlers see every key press.
            KeyPreview = True

            ' Called after the form size is settled and before the menu captions are copied.
            SubBsFelderAkt()

            'Menü...
            MnuSt.Text = Haus6Start.MnuSt.Text
            ' Captions are copied one by one from the matching Haus6Start items, so renaming a
            ' menu there changes it here on the next load; any item added to one form must be
            ' added here by hand.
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

            ' Both menu strips copy position, size and colours from their counterparts on
            ' Haus6Start, so the top of this form matches the start window pixel for pixel.
            MenuStrip1.Left = Haus6Start.MenuStrip1.Left
            MenuStrip1.Top = Haus6Start.MenuStrip1.Top
            MenuStrip1.Height = Haus6Start.MenuStrip1.Height
            MenuStrip1.Width = Haus6Start.MenuStrip1.Width
            MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
            MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
            ' The menu font comes from a label on Haus6Start, not from its menu strip.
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

            ' HProgBez combines a fixed prefix with the caption of the Haus6Start menu item that
            ' opens dunning, so the title follows that caption.
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAusMahn.Text
            SubMeTextProgBezAnw()
            ' Me.Text reads HMeTextProgBezAnw only after SubMeTextProgBezAnw has run, and that
            ' call comes after HProgBez is set; keep this order when editing the title.
            Me.Text = HMeTextProgBezAnw

            Icon = Haus6Start.Icon

            MnuSt.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuBuch.BackColor = Haus6Start.MenuStrip1.BackColor
            ' MnuAus, the menu holding the dunning item named in the title, gets the yellow logo
            ' colour while the other top menus keep the strip colour.
            MnuAus.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor
#End Region
#Region "LblMahnUeb1..."       'Mahnungen ...(oben)
            LblMahnUeb1.Left = 0
            ' The banner starts HH3 below the bottom edge of MenuStrip2; every control further
            ' down is placed from this Top, so moving the banner moves the whole form.
            LblMahnUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH3
            LblMahnUeb1.Height = HH21
            LblMahnUeb1.Width = MenuStrip2.Width
            LblMahnUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblMahnUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            ' Fixed banner text; the banner spans the full menu-strip width, which later sets the
            ' right edge of the panel beside ListViewAnzeige.
            LblMahnUeb1.Text = "Mahnungen ..."
#End Region
#Region "ListViewObjNr..."
410:
            ' The full and small heights and the maximum count are kept in fields for use outside
            ' this method; only the small height (HH120) is applied here.
            HListViewObjNrHoeheVoll = HH300
            HListViewObjNrHoeheKlein = HH120
            HListViewObjNrMaxAnz = 4
            ListViewObjNr.Left = 0
            ListViewObjNr.Top = LblMahnUeb1.Top + LblMahnUeb1.Height + HH6
            ListViewObjNr.Height = HH120
            ListViewObjNr.Width = LblMahnUeb1.Width

            GroupMahnAVM.Left = 0
            ' The option group sits HH6 below the house list; because the list starts at HH120,
            ' the group's Top depends on that small height.
            GroupMahnAVM.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
            GroupMahnAVM.Height = HH120 - HH12
            GroupMahnAVM.Width = ListViewObjNr.Width
            'RadioMahnAlleVon...
            RadioMahnAlleVon.Left = HW9
            ' Child positions inside GroupMahnAVM are relative to the group, not to the form.
            RadioMahnAlleVon.Top = HH21
            RadioMahnAlleVon.Height = HH24
            RadioMahnAlleVon.Width = HW480
            RadioMahnAlleVon.BackColor = Color.WhiteSmoke

            'DTPMahnAlleVon...
            DTPMahnAlleVon.Left = RadioMahnAlleVon.Left + RadioMahnAlleVon.Width
            DTPMahnAlleVon.Top = RadioMahnAlleVon.Top
            DTPMahnAlleVon.Height = RadioMahnAlleVon.Height
            DTPMahnAlleVon.Width = HW126
            ' ShowCheckBox adds a tick box to the picker so a date can be left unselected; the
            ' month.year pattern shows only month and year.
            DTPMahnAlleVon.ShowCheckBox = True
            DTPMahnAlleVon.CustomFormat = "MM.yyyy"

            'LblMahnAlleBis...
            LblMahnAlleBis.Left = DTPMahnAlleVon.Left + DTPMahnAlleVon.Width + HW3
            LblMahnAlleBis.Top = RadioMahnAlleVon.Top
            LblMahnAlleBis.Height = RadioMahnAlleVon.Height
            LblMahnAlleBis.Width = HW57
            LblMahnAlleBis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            'DTPMahnAlleBis...
            DTPMahnAlleBis.Left = LblMahnAlleBis.Left + LblMahnAlleBis.Width + HW3
            DTPMahnAlleBis.Top = RadioMahnAlleVon.Top
            DTPMahnAlleBis.Height = RadioMahnAlleVon.Height
            DTPMahnAlleBis.Width = DTPMahnAlleVon.Width
            DTPMahnAlleBis.ShowCheckBox = True
            DTPMahnAlleBis.CustomFormat = "MM.yyyy"

            'ButtonMahnAlleNeu... 
            ButtonMahnAlleAnzNeu.Left = DTPMahnAlleBis.Left + DTPMahnAlleBis.Width
            ButtonMahnAlleAnzNeu.Top = DTPMahnAlleBis.Top
            ButtonMahnAlleAnzNeu.Height = DTPMahnAlleBis.Height
            ButtonMahnAlleAnzNeu.Width = HW126
            ButtonMahnAlleAnzNeu.Text = "Anzeige neu"
            ButtonMahnAlleAnzNeu.BackColor = Color.White
            ButtonMahnAlleAnzNeu.ForeColor = Color.Black

            'LblMahnAlleNeuHilfe...
            LblMahnAlleAnzNeuHilfe.Left = ButtonMahnAlleAnzNeu.Left + ButtonMahnAlleAnzNeu.Width
            LblMahnAlleAnzNeuHilfe.Top = DTPMahnAlleBis.Top
            LblMahnAlleAnzNeuHilfe.Height = ButtonMahnAlleAnzNeu.Height
            LblMahnAlleAnzNeuHilfe.Width = HW18

            'RadioMahnNurVortraegeVon...
            RadioMahnNurVortraegeVon.Left = RadioMahnAlleVon.Left
            ' The second and third rows copy the Left and Width values of the first row, so all
            ' three rows share columns and only their Top differs, each HH6 below the row above.
            RadioMahnNurVortraegeVon.Top = RadioMahnAlleVon.Top + RadioMahnAlleVon.Height + HH6
            RadioMahnNurVortraegeVon.Height = RadioMahnAlleVon.Height
            RadioMahnNurVortraegeVon.Width = RadioMahnAlleVon.Width
            RadioMahnNurVortraegeVon.BackColor = Color.WhiteSmoke

            'DTPMahnNurVortraegeVon...
            DTPMahnNurVortraegeVon.Left = DTPMahnAlleVon.Left
            DTPMahnNurVortraegeVon.Top = RadioMahnNurVortraegeVon.Top
            DTPMahnNurVortraegeVon.Height = DTPMahnAlleVon.Height
            DTPMahnNurVortraegeVon.Width = DTPMahnAlleVon.Width
            DTPMahnNurVortraegeVon.ShowCheckBox = True
            DTPMahnNurVortraegeVon.CustomFormat = "MM.yyyy"

            'LblMahnNurVortraegeBis...
            LblMahnNurVortraegeBis.Left = LblMahnAlleBis.Left
            LblMahnNurVortraegeBis.Top = RadioMahnNurVortraegeVon.Top
            LblMahnNurVortraegeBis.Height = LblMahnAlleBis.Height
            LblMahnNurVortraegeBis.Width = LblMahnAlleBis.Width
            LblMahnNurVortraegeBis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            'DTPMahnNurVortraegeBis...
            DTPMahnNurVortraegeBis.Left = DTPMahnAlleBis.Left
            DTPMahnNurVortraegeBis.Top = DTPMahnNurVortraegeVon.Top
            DTPMahnNurVortraegeBis.Height = DTPMahnNurVortraegeVon.Height
            DTPMahnNurVortraegeBis.Width = DTPMahnAlleVon.Width
            DTPMahnNurVortraegeBis.ShowCheckBox = True
            DTPMahnNurVortraegeBis.CustomFormat = "MM.yyyy"

            'ButtonMahnNurVortraegeNeu... 
            ButtonMahnNurVortraegeAnzNeu.Left = ButtonMahnAlleAnzNeu.Left
            ButtonMahnNurVortraegeAnzNeu.Top = DTPMahnNurVortraegeBis.Top
            ButtonMahnNurVortraegeAnzNeu.Height = DTPMahnNurVortraegeBis.Height
            ButtonMahnNurVortraegeAnzNeu.Width = ButtonMahnAlleAnzNeu.Width
            ButtonMahnNurVortraegeAnzNeu.Text = "Anzeige neu"

            'LblMahnNurVortraegeNeuHilfe...
            LblMahnNurVortraegeAnzNeuHilfe.Left = LblMahnAlleAnzNeuHilfe.Left
            LblMahnNurVortraegeAnzNeuHilfe.Top = DTPMahnNurVortraegeBis.Top
            LblMahnNurVortraegeAnzNeuHilfe.Height = ButtonMahnNurVortraegeAnzNeu.Height
            LblMahnNurVortraegeAnzNeuHilfe.Width = HW18

            'RadioMahnNurMonat...
            RadioMahnNurMonat.Left = RadioMahnAlleVon.Left
            RadioMahnNurMonat.Top = RadioMahnNurVortraegeVon.Top + RadioMahnNurVortraegeVon.Height + HH6
            RadioMahnNurMonat.Height = RadioMahnAlleVon.Height
            RadioMahnNurMonat.Width = RadioMahnAlleVon.Width
            RadioMahnNurMonat.BackColor = Color.WhiteSmoke

            'DTPMahnNurMonatVon...
            DTPMahnNurMonat.Left = DTPMahnAlleVon.Left
            DTPMahnNurMonat.Top = RadioMahnNurMonat.Top
            DTPMahnNurMonat.Height = DTPMahnAlleVon.Height
            DTPMahnNurMonat.Width = DTPMahnAlleVon.Width
            DTPMahnNurMonat.ShowCheckBox = True
            DTPMahnNurMonat.CustomFormat = "MM.yyyy"
            'ButtonMahnNurMonatNeu... 
            ButtonMahnNurMonatAnzNeu.Left = LblMahnAlleBis.Left
            ButtonMahnNurMonatAnzNeu.Top = DTPMahnNurMonat.Top
            ButtonMahnNurMonatAnzNeu.Height = DTPMahnNurMonat.Height
            ' The single-month row has no to-date, so its button starts at the "bis" column. Its
            ' width is label width + HW3 + to-date width - HW18, and the HW18 help label follows
            ' it. Button plus help label therefore end exactly where the to-date picker of the
            ' rows above ends.
            ButtonMahnNurMonatAnzNeu.Width = LblMahnNurVortraegeBis.Width + HW3 + DTPMahnNurVortraegeBis.Width - HW18
            ButtonMahnNurMonatAnzNeu.Text = "Anzeige neu"
            'LblMahnNurMonatNeuHilfe...
            LblMahnNurMonatAnzNeuHilfe.Left = ButtonMahnNurMonatAnzNeu.Left + ButtonMahnNurMonatAnzNeu.Width
            LblMahnNurMonatAnzNeuHilfe.Top = DTPMahnNurMonat.Top
            LblMahnNurMonatAnzNeuHilfe.Height = ButtonMahnNurMonatAnzNeu.Height
            LblMahnNurMonatAnzNeuHilfe.Width = HW18
#End Region
#Region "ListViewAnzeige..."
            ' The small display height is HH180 + HH12; it is the height applied below, while the
            ' full height and maximum count of 8 are stored for use outside this method.
            HListViewAnzeigeHoeheKlein = HH180 + HH12
            HListViewAnzeigeHoeheVoll = HH300
            HListViewAnzeigeMaxAnz = 8
            ListViewAnzeige.Left = 0
            ' This gap below the option group uses the width constant HW3.
            ListViewAnzeige.Top = GroupMahnAVM.Top + GroupMahnAVM.Height + HW3
            ListViewAnzeige.Height = HListViewAnzeigeHoeheKlein
            ' The list's width sets the width of the five text lines below it and, with HW24, the
            ' position of the right-hand panel.
            ListViewAnzeige.Width = HW710 - HW18

            TxtMahnZ1.Left = 0
            ' The five text lines stack directly under each other with no gap, each as tall and
            ' wide as TxtMahnZ1, so changing TxtMahnZ1 resizes all of them.
            TxtMahnZ1.Top = ListViewAnzeige.Top + ListViewAnzeige.Height + HH6
            TxtMahnZ1.Height = HH21
            TxtMahnZ1.Width = ListViewAnzeige.Width

            TxtMahnZ2.Left = 0
            TxtMahnZ2.Top = TxtMahnZ1.Top + TxtMahnZ1.Height
            TxtMahnZ2.Height = TxtMahnZ1.Height
            TxtMahnZ2.Width = TxtMahnZ1.Width

            TxtMahnZ3.Left = 0
            TxtMahnZ3.Top = TxtMahnZ2.Top + TxtMahnZ2.Height
            TxtMahnZ3.Height = TxtMahnZ1.Height
            TxtMahnZ3.Width = TxtMahnZ1.Width

            TxtMahnZ4.Left = 0
            TxtMahnZ4.Top = TxtMahnZ3.Top + TxtMahnZ3.Height
            TxtMahnZ4.Height = TxtMahnZ1.Height
            TxtMahnZ4.Width = TxtMahnZ1.Width

            TxtMahnZ5.Left = 0
            TxtMahnZ5.Top = TxtMahnZ4.Top + TxtMahnZ4.Height
            TxtMahnZ5.Height = TxtMahnZ1.Height
            TxtMahnZ5.Width = TxtMahnZ1.Width

            'GroupMahnIhrAnsprechDruJN...
            GroupIhrAnsprechDruJN.Left = ListViewAnzeige.Left + ListViewAnzeige.Width + HW24
            ' The right-hand group sits HW24 to the right of ListViewAnzeige and shares its Top.
            GroupIhrAnsprechDruJN.Top = ListViewAnzeige.Top
            GroupIhrAnsprechDruJN.Height = HH120 + HH12
            ' Because ListViewAnzeige starts at Left 0, Left = list width + HW24 and Width =
            ' banner width - list width - HW24. Their sum is the banner width, so the group's
            ' right edge meets the banner's right edge.
            GroupIhrAnsprechDruJN.Width = LblMahnUeb1.Width - ListViewAnzeige.Width - HW24

            'LblMahnIhrAnsprechDruJN...
            LblMahnIhrAnsprechDruJN.Left = HW6
            LblMahnIhrAnsprechDruJN.Top = HH21
            LblMahnIhrAnsprechDruJN.Height = HH21
            LblMahnIhrAnsprechDruJN.Width = HW75

            'RadioMahnIhrAnsprechDruJ...
            RadioMahnIhrAnsprechDruJ.Left = LblMahnIhrAnsprechDruJN.Left + LblMahnIhrAnsprechDruJN.Width
            RadioMahnIhrAnsprechDruJ.Top = LblMahnIhrAnsprechDruJN.Top
            RadioMahnIhrAnsprechDruJ.Height = HH21
            RadioMahnIhrAnsprechDruJ.Width = HW45
            RadioMahnIhrAnsprechDruJ.BackColor = Color.WhiteSmoke

            'RadioMahnIhrAnsprechDruN...
            RadioMahnIhrAnsprechDruN.Left = RadioMahnIhrAnsprechDruJ.Left + RadioMahnIhrAnsprechDruJ.Width
            RadioMahnIhrAnsprechDruN.Top = RadioMahnIhrAnsprechDruJ.Top
            RadioMahnIhrAnsprechDruN.Height = HH21
            RadioMahnIhrAnsprechDruN.Width = HW75
            RadioMahnIhrAnsprechDruN.BackColor = Color.WhiteSmoke

            'TxtMahnIhrAnsprechZ1...
            TxtMahnIhrAnsprechZ1.Left = HW6
            TxtMahnIhrAnsprechZ1.Top = LblMahnIhrAnsprechDruJN.Top + LblMahnIhrAnsprechDruJN.Height
            TxtMahnIhrAnsprechZ1.Height = HH21
            ' Left HW6 and Width reduced by two HW6 give the text boxes equal margins on both
            ' sides within the group.
            TxtMahnIhrAnsprechZ1.Width = GroupIhrAnsprechDruJN.Width - HW6 - HW6

            'TxtMahnIhrAnsprechZ2...
            TxtMahnIhrAnsprechZ2.Left = HW6
            ' The three contact lines stack without gaps under the yes/no row and copy the first
            ' line's size.
            TxtMahnIhrAnsprechZ2.Top = TxtMahnIhrAnsprechZ1.Top + TxtMahnIhrAnsprechZ1.Height
            TxtMahnIhrAnsprechZ2.Height = TxtMahnIhrAnsprechZ1.Height
            TxtMahnIhrAnsprechZ2.Width = TxtMahnIhrAnsprechZ1.Width

            'TxtMahnIhrAnsprechZ3...
            TxtMahnIhrAnsprechZ3.Left = HW6
            TxtMahnIhrAnsprechZ3.Top = TxtMahnIhrAnsprechZ2.Top + TxtMahnIhrAnsprechZ2.Height
            TxtMahnIhrAnsprechZ3.Height = TxtMahnIhrAnsprechZ1.Height
            TxtMahnIhrAnsprechZ3.Width = TxtMahnIhrAnsprechZ1.Width

            'GroupMahnMahnUeb...
            GroupMahnMahnUeb.Left = GroupIhrAnsprechDruJN.Left
            ' GroupMahnMahnUeb, LblMahnZahlDat1, the date row and the bank list stack downward
            ' from the contact group, HH3 apart, all aligned to its Left.
            GroupMahnMahnUeb.Top = GroupIhrAnsprechDruJN.Top + GroupIhrAnsprechDruJN.Height + HH3
            GroupMahnMahnUeb.Height = HH60
            GroupMahnMahnUeb.Width = GroupIhrAnsprechDruJN.Width

            'TxtMahnMahnUeb...
            TxtMahnMahnUeb.Left = HW6
            TxtMahnMahnUeb.Top = HH21
            TxtMahnMahnUeb.Height = TxtMahnIhrAnsprechZ1.Height
            TxtMahnMahnUeb.Width = TxtMahnIhrAnsprechZ1.Width

            'LblMahnZahlDat1... 
            LblMahnZahlDat1.Left = GroupIhrAnsprechDruJN.Left
            LblMahnZahlDat1.Top = GroupMahnMahnUeb.Top + GroupMahnMahnUeb.Height + HH3
            LblMahnZahlDat1.Height = HH24
            LblMahnZahlDat1.Width = GroupIhrAnsprechDruJN.Width
            LblMahnZahlDat1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            'DTPMahnZahlDat...                                                                   dd.MM.yyyy'
            DTPMahnZahlDat.Left = GroupIhrAnsprechDruJN.Left
            DTPMahnZahlDat.Top = LblMahnZahlDat1.Top + LblMahnZahlDat1.Height
            DTPMahnZahlDat.Height = LblMahnZahlDat1.Height
            DTPMahnZahlDat.Width = HW126
            DTPMahnZahlDat.ShowCheckBox = True
            ' Unlike the month pickers above, this picker is set to a day.month.year pattern.
            DTPMahnZahlDat.CustomFormat = "dd.MM.yyyy"

            'LblMahnZahlDat2... 
            LblMahnZahlDat2.Left = DTPMahnZahlDat.Left + DTPMahnZahlDat.Width
            LblMahnZahlDat2.Top = DTPMahnZahlDat.Top
            LblMahnZahlDat2.Height = LblMahnZahlDat1.Height
            ' Width = group width - picker width, so the picker and this label together fill
            ' exactly the width of the group above.
            LblMahnZahlDat2.Width = GroupIhrAnsprechDruJN.Width - DTPMahnZahlDat.Width
            LblMahnZahlDat2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            'CboMahnBank...
            CboMahnBanken.Left = GroupIhrAnsprechDruJN.Left
            ' Only Left, Top and Width are set for the combo box; its height is left to the
            ' control.
            CboMahnBanken.Top = LblMahnZahlDat2.Top + LblMahnZahlDat2.Height + HW3
            CboMahnBanken.Width = GroupIhrAnsprechDruJN.Width

#End Region
            ' These two lists are hidden on load.
            ListViewEhtNr.Visible = False
            ListViewKontoauszug.Visible = False
            ' When Haus6Start's house list is empty, the user is told that only house entry is
            ' possible, and setup ends here: the house list stays empty, no option is checked, and
            ' the form still appears because leaving Load does not close it.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Exclamation, HProgBez)
                Exit Sub    'H5PMahn_Load
            Else
                ' Reached only when at least one house exists on Haus6Start.
                SubListViewObjNrFuellen()
            End If

            ' Makes the first option row the default choice; reached only after the house list has
            ' been filled.
            RadioMahnAlleVon.Checked = True

        Catch ex As Exception
            ' Err.Erl gives the numeric label last passed in this method (100 or 410), so the
            ' message shows which section failed.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Load !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            ' FileClose with no arguments closes every file opened through FileOpen before End
            ' stops the whole application at once, so any error while loading this form ends the
            ' program.
            FileClose()
            End
        End Try
    End Sub
End Class
