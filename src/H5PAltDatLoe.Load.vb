' The form's Load handler copies colours, size, menu captions and menu-strip geometry from
' Haus6Start so this window matches the main window, then lays out its controls one below the
' other: heading, three list views side by side, a group of radio buttons with date pickers and
' buttons, a result list and a count label, and finally fills the object list. Page setup reads
' the stored print margins, converts millimetres to the hundredths of an inch that PrintDocument
' uses, shows the dialog and converts back before saving. Preview and BeginPrint reset the print
' counters HDruZ2 and SZ to zero. An exception in Load, page setup or preview shows a message with
' the last line label, closes all files and ends the program.
Imports System.Drawing.Printing

Partial Friend Class H5PAltDatLoe
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs once when the form loads; the labels 111, 350, 410 and 460 mark its sections, so the
    ''' Err.Erl value in the error text shows which section failed.
    ''' </summary>
    Private Sub H5PAltDatLoe_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
111:
        Try
            Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            Me.Width = Haus6Start.Width - HW24
            Me.Height = Haus6Start.Height
            ' SetBounds runs after the Width and Height assignments, so the form ends up at the
            ' top-left corner with exactly the main window's width and height.
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            ' With KeyPreview on, the form receives key events before the focused control does.
            Me.KeyPreview = True
            SubBsFelderAkt()

            ' Menu Struktur
            MnuSt.Text = Haus6Start.MnuSt.Text ' &Stammdaten
            ' Every caption is read from the same-named item on Haus6Start, so a caption changed
            ' there appears here on the next load.
            MnuStObj.Text = Haus6Start.MnuStObj.Text '       Objekte
            MnuStVKto.Text = Haus6Start.MnuStVKto.Text '               Banken
            MnuStEht.Text = Haus6Start.MnuStEht.Text ' Ehe&nheiten
            MnuStAnw.Text = Haus6Start.MnuStAnw.Text ' Ansprechpartner
            MnuStAnz.Text = Haus6Start.MnuStAnz.Text ' Anzeigen
            MnuStWordgO.Text = Haus6Start.MnuStWordgO.Text ' allgemeine Vorgabe
            MnuStTermigO.Text = Haus6Start.MnuStTermigO.Text ' Termine und Vorgänge

            MnuBuch.Text = Haus6Start.MnuBuch.Text ' Buchen
            MnuBuchSolla.Text = Haus6Start.MnuBuchSolla.Text ' Sollstellung aus Vorlage
            MnuBuchSollO.Text = Haus6Start.MnuBuchSollO.Text ' sonstige Buchungen (Ohne Vorgabe)
            MnuBuchSollm.Text = Haus6Start.MnuBuchSollm.Text ' manuelle Sollstelllung
            MnuBuchSollKaut.Text = Haus6Start.MnuBuchSollKaut.Text ' Kaution
            MnuBuchZahl.Text = Haus6Start.MnuBuchZahl.Text ' Zahlung
            ' This item takes its caption from MnuBuchBuLoe on Haus6Start, not from an item named
            ' MnuBuchLoe.
            MnuBuchLoe.Text = Haus6Start.MnuBuchBuLoe.Text ' nicht vergebene Buchungen löschen
            MnuBuchAltDatLoe.Text = Haus6Start.MnuBuchAltDatLoe.Text ' alte Daten löschen

            MnuAus.Text = Haus6Start.MnuAus.Text '& Ausgabe
            MnuAusJour.Text = Haus6Start.MnuAusJour.Text '       Journal
            MnuAusEinzM.Text = Haus6Start.MnuAusEinzM.Text ' Mieterliste
            MnuAusEinzE.Text = Haus6Start.MnuAusEinzE.Text ' Ehte
            MnuAusAusl.Text = Haus6Start.MnuAusAusl.Text '   Auslagenliste
            MnuAusKaut.Text = Haus6Start.MnuAusKaut.Text '   Kautionliste
            MnuAusObjAu.Text = Haus6Start.MnuAusObjAu.Text ' Objektaufstellung
            MnuAusEinUeb.Text = Haus6Start.MnuAusEinUeb.Text '            Einnahmenübersicht
            MnuAusVorSt.Text = Haus6Start.MnuAusVorSt.Text '            Vorsteueraufstellung
            MnuAusMwSt.Text = Haus6Start.MnuAusMwSt.Text '          MwSt - Aufstellung
            MnuAusKonto.Text = Haus6Start.MnuAusKonto.Text ' Kontoauszüge
            MnuAusSaldogO.Text = Haus6Start.MnuAusSaldogO.Text '   monatliche Saldenliste
            MnuAusSaldoaO.Text = Haus6Start.MnuAusSaldoaO.Text '   jährliche Saldenliste
            MnuAusMahn.Text = Haus6Start.MnuAusMahn.Text ' Mahnungen
            MnuAusVermo.Text = Haus6Start.MnuAusVermo.Text '             Vermögensübersicht

            MnuAbr.Text = Haus6Start.MnuAbr.Text '& Abrechnung
            MnuAbrManA.Text = Haus6Start.MnuAbrManA.Text ' manuell aufmachen
            MnuAbrAbr.Text = Haus6Start.MnuAbrAbr.Text ' Abrechnungsmonat
            MnuAbrWPla.Text = Haus6Start.MnuAbrWPla.Text ' Wirtschaftsplan

            MnuSich.Text = Haus6Start.MnuSich.Text '& Sichern
            MnuSichSich1.Text = Haus6Start.MnuSichSich1.Text ' Datensicherung
            MnuSichSich2.Text = Haus6Start.MnuSichSich2.Text '   Menü - Standarteinstellungen

350:        MenuStrip1.Left = Haus6Start.MenuStrip1.Left
            ' Both menu strips take the main window's position and size; their font is taken from
            ' the label LblBsFontMenus rather than from the main strips.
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
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.ShowItemToolTips = True

            ' The window title is built from this string plus the caption of the menu item that
            ' opens this form.
            HProgBez = "HAUS6.17.1 Test  " + Haus6Start.MnuBuchAltDatLoe.Text
            SubMeTextProgBezAnw()
            ' HMeTextProgBezAnw is read only after SubMeTextProgBezAnw has run, so that call must
            ' come first.
            Me.Text = HMeTextProgBezAnw ' Titleline am unteren Fensterrand
            Me.Icon = Haus6Start.Icon

            MnuSt.BackColor = Haus6Start.MenuStrip1.BackColor
            ' Only the Buchen menu, under which this form's menu item sits, gets the yellow logo
            ' colour; the other top menus keep the strip colour.
            MnuBuch.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            MnuAus.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor


            ' Label Überschrift1
            LblAltDatLoeUeb1.Left = 0
            ' Every following Top is computed from the control above it, so changing one height
            ' shifts everything below it.
            LblAltDatLoeUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH3
            LblAltDatLoeUeb1.Height = HH45
            LblAltDatLoeUeb1.Width = MenuStrip2.Width
            LblAltDatLoeUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblAltDatLoeUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblAltDatLoeUeb1.Text = "Hier können Sie alte Buchungen und Wohnungen löschen." + vbCrLf + "Die aktuellen Kontostände der Banken bleiben unverändert. Eine Markierung der zu löschenden Buchungen entfällt."

            '          36 12345 123456789 123456789 123456789 12345 123456789
            '          36 12345 Konto-Nr. Bankbezeichn. Saldo € /02.02.2009 00
            '             OE
410:        HListViewObjNrHoeheVoll = HH300
            ' The object list starts at the small height; the full height and the maximum count
            ' are only stored in these shared variables here.
            HListViewObjNrHoeheKlein = HH120
            HListViewObjNrMaxAnz = 4
            ListViewObjNr.Left = 0
            ListViewObjNr.Top = LblAltDatLoeUeb1.Top + LblAltDatLoeUeb1.Height + HH6
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ' "/" yields a Double that is rounded when assigned to Width; for example, a heading
            ' 1200 wide gives 400 minus HW24.
            ListViewObjNr.Width = LblAltDatLoeUeb1.Width / 3 - HW24

            ListViewBanken.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW3
            ListViewBanken.Top = ListViewObjNr.Top
            ListViewBanken.Height = ListViewObjNr.Height
            ListViewBanken.Width = HW250 + HW24

            HListViewEhtNrHoeheKlein = HListViewObjNrHoeheKlein
            HListViewEhtNrHoeheVoll = HH450
            HListViewEhtNrMaxAnz = 4
            ListViewEhtNr.Left = ListViewBanken.Left + ListViewBanken.Width + HW3
            ListViewEhtNr.Top = ListViewObjNr.Top
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            ' The unit list takes the remaining width, so object list, gap, bank list, gap and
            ' unit list add up exactly to the heading width.
            ListViewEhtNr.Width = LblAltDatLoeUeb1.Width - ListViewObjNr.Width - HW3 - ListViewBanken.Width - HW3

            ' neu
            GroupAltDatLoe.Left = LblAltDatLoeUeb1.Left
            ' The group sits HH6 below the three lists, which share one Top and one height.
            GroupAltDatLoe.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
            GroupAltDatLoe.Height = HH120 + HH12
            GroupAltDatLoe.Width = LblAltDatLoeUeb1.Width
            GroupAltDatLoe.Text = "Hier bestimmen Sie die Anzeige der alten Zahlungen und Sollstellungen, eine Markierung der Buchungen entfällt"

            '          123456789 123456789 123456789 123456789 123456789 123456789 12345
            'alte Zahlungen (der ausgewählten Bank) anzeigen bis Buchungsdatum 99.99.9999 Leeren
            RadioAlteZahl.Left = HW9
            ' Inside the group box, coordinates are relative to the group, so HH24 leaves room for
            ' the group caption; the height reuses the width constant HW24.
            RadioAlteZahl.Top = HH24
            RadioAlteZahl.Height = HW24
            RadioAlteZahl.Width = HW450
            RadioAlteZahl.Text = "alte Zahlungen der markierten Bank anzeigen bis Buchungsdatum "

            DTPAlteZahl.Left = RadioAlteZahl.Left + RadioAlteZahl.Width
            DTPAlteZahl.Top = RadioAlteZahl.Top
            DTPAlteZahl.Height = RadioAlteZahl.Height
            DTPAlteZahl.Width = HW111
            ' With ShowCheckBox the date can be left unchecked. This picker is set to show day,
            ' month and year because payments are filtered by booking date.
            DTPAlteZahl.ShowCheckBox = True
            DTPAlteZahl.CustomFormat = "dd.MM.yyyy"

            ' Date picker, refresh button, delete button and help label are placed left to right,
            ' each starting at the right edge of the one before it.
            ButtonAlteZahlAnzNeu.Left = DTPAlteZahl.Left + DTPAlteZahl.Width
            ButtonAlteZahlAnzNeu.Top = DTPAlteZahl.Top
            ButtonAlteZahlAnzNeu.Height = RadioAlteZahl.Height
            ButtonAlteZahlAnzNeu.Width = HW90 + HW6
            ButtonAlteZahlAnzNeu.Text = "Anzeige neu"

            ButtonAlteZahlLoe.Left = ButtonAlteZahlAnzNeu.Left + ButtonAlteZahlAnzNeu.Width + HW6
            ButtonAlteZahlLoe.Top = DTPAlteZahl.Top
            ButtonAlteZahlLoe.Height = RadioAlteZahl.Height
            ButtonAlteZahlLoe.Width = HW280 - HW6
            ' Only the payment delete button gets the LblColorLeave colour here.
            ButtonAlteZahlLoe.BackColor = Haus6Start.LblColorLeave.BackColor
            ButtonAlteZahlLoe.Text = "alle angezeigten Zahlungen löschen"

            LblAlteZahlHilfe.Left = ButtonAlteZahlLoe.Left + ButtonAlteZahlLoe.Width
            LblAlteZahlHilfe.Top = ButtonAlteZahlLoe.Top
            LblAlteZahlHilfe.Height = ButtonAlteZahlLoe.Height
            LblAlteZahlHilfe.Width = HW18

            '          123456789 123456789 123456789 123456789 123456789 123456789 12345
            'alte Sollstellungen des Monats 99.99.9999 Anzeigen     Löschen
460:        RadioAlteSoll.Left = RadioAlteZahl.Left
            ' The second row reuses the first row's left positions and widths, so the radio
            ' buttons, pickers and buttons line up in columns.
            RadioAlteSoll.Top = RadioAlteZahl.Top + RadioAlteZahl.Height + HH6
            RadioAlteSoll.Height = RadioAlteZahl.Height
            RadioAlteSoll.Width = RadioAlteZahl.Width
            RadioAlteSoll.Text = "alle alten Sollstellungen im Haus anzeigen bis Abrechnungsmonat "

            DTPAlteSoll.Left = RadioAlteSoll.Left + RadioAlteSoll.Width
            DTPAlteSoll.Top = RadioAlteSoll.Top
            DTPAlteSoll.Height = RadioAlteSoll.Height
            DTPAlteSoll.Width = DTPAlteZahl.Width
            DTPAlteSoll.ShowCheckBox = True
            ' Month and year only, because old Sollstellungen are selected by Abrechnungsmonat
            ' rather than by day.
            DTPAlteSoll.CustomFormat = "MM.yyyy"

            ButtonAlteSollAnzNeu.Left = ButtonAlteZahlAnzNeu.Left
            ButtonAlteSollAnzNeu.Top = DTPAlteSoll.Top
            ButtonAlteSollAnzNeu.Height = ButtonAlteZahlAnzNeu.Height
            ButtonAlteSollAnzNeu.Width = ButtonAlteZahlAnzNeu.Width
            ButtonAlteSollAnzNeu.Text = "Anzeige neu"

            ButtonAlteSollLoe.Left = ButtonAlteZahlLoe.Left
            ButtonAlteSollLoe.Top = DTPAlteSoll.Top
            ButtonAlteSollLoe.Height = RadioAlteSoll.Height
            ButtonAlteSollLoe.Width = ButtonAlteZahlLoe.Width
            ButtonAlteSollLoe.Text = "alle angezeigten Sollstellungen löschen"

            LblAlteSollHilfe.Left = ButtonAlteSollLoe.Left + ButtonAlteSollLoe.Width
            LblAlteSollHilfe.Top = DTPAlteSoll.Top
            LblAlteSollHilfe.Height = DTPAlteSoll.Height
            LblAlteSollHilfe.Width = HW18
            '          123456789 123456789 123456789 123456789 123456789 123456789 123456789 12345
            'Jahr und Monat der ausgewählten Wohnung anzeigen bis Abrechnungsmonat 99.99.9999 Leeren

            RadioEineEhtLoe.Left = RadioAlteZahl.Left
            ' The third row has no date picker; its two radio buttons are each followed by an HW18
            ' help label.
            RadioEineEhtLoe.Top = RadioAlteSoll.Top + RadioAlteSoll.Height + HH6
            RadioEineEhtLoe.Height = RadioAlteZahl.Height
            RadioEineEhtLoe.Width = HW210
            RadioEineEhtLoe.Text = "markierte Wohnung löschen"

            LblEineEhtLoeHilfe.Left = RadioEineEhtLoe.Left + RadioEineEhtLoe.Width
            LblEineEhtLoeHilfe.Top = RadioEineEhtLoe.Top
            LblEineEhtLoeHilfe.Height = RadioEineEhtLoe.Height
            LblEineEhtLoeHilfe.Width = HW18

            ' HW45 separates the house option from the help label of the unit option.
            RadioEinHausLoe.Left = LblEineEhtLoeHilfe.Left + LblEineEhtLoeHilfe.Width + HW45
            RadioEinHausLoe.Top = RadioEineEhtLoe.Top
            RadioEinHausLoe.Height = RadioAlteZahl.Height
            RadioEinHausLoe.Width = HW200 - HW18
            RadioEinHausLoe.Text = "markiertes Haus löschen"

            LblEinHausLoeHilfe.Left = RadioEinHausLoe.Left + RadioEinHausLoe.Width
            LblEinHausLoeHilfe.Top = RadioEinHausLoe.Top
            LblEinHausLoeHilfe.Height = RadioEinHausLoe.Height
            LblEinHausLoeHilfe.Width = HW18

            ' neu
            ListViewAnzeige.Left = 0
            ' The result list fills the full heading width below the group; its height is the sum
            ' HH180 + HH75 + HH12.
            ListViewAnzeige.Top = GroupAltDatLoe.Top + GroupAltDatLoe.Height + HH6
            ListViewAnzeige.Height = HH180 + HH75 + HH12
            ListViewAnzeige.Width = LblAltDatLoeUeb1.Width

            ' The help label sits HW33 in from the right edge of the result list, overlapping its
            ' top area.
            LblListViewAnzeigeHilfe.Left = ListViewAnzeige.Left + ListViewAnzeige.Width - HW33
            LblListViewAnzeigeHilfe.Top = ListViewAnzeige.Top
            LblListViewAnzeigeHilfe.Height = HH21
            LblListViewAnzeigeHilfe.Width = HW18
            ' Brought to the front so the overlapping list view does not cover the help label.
            LblListViewAnzeigeHilfe.BringToFront()

            ' neu
            LblAnzahl.Left = ListViewAnzeige.Left
            LblAnzahl.Top = ListViewAnzeige.Top + ListViewAnzeige.Height + HH3
            LblAnzahl.Height = HH24
            LblAnzahl.Width = HW290
            ' The count label starts empty and gets its text once a list has been filled.
            LblAnzahl.Text = Nothing
            LblAnzahl.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblAnzahl.ForeColor = Color.Black


            ' Filled last, after all positions and sizes are set.
            SubListViewObjNrFuellen()

        Catch ex As Exception
            ' Err.Erl returns the most recent line label reached (111, 350, 410 or 460). FileClose
            ' without arguments closes every open file before End stops the program.
            HSubFehlerText1 = "Fehler in der Routine " + Name + ".Form.Load !" + vbCrLf + "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user edit the print margins. The stored values are in millimetres, while
    ''' PrintDocument margins are in hundredths of an inch; labels 70 and 80 mark the two stages.
    ''' </summary>
    Private Sub SeiteEinrichten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
70:
        Try
            ' The system file is opened and its record read into the HSysDru margin variables; it
            ' is closed again with DNr6Sys at the end of this method.
            SubSys6Open()
            SubSys6GetH()

            ' The dialog edits the DefaultPageSettings of PrintDocument1, which is why the margins
            ' below are written there before it is shown.
            PageSetupDialog1.Document = PrintDocument1

            ' Only margins and paper can be changed; orientation and printer choice are disabled.
            PageSetupDialog1.AllowOrientation = False
            PageSetupDialog1.AllowMargins = True ' Default Ränder
            PageSetupDialog1.AllowPaper = True ' Default Papier
            PageSetupDialog1.AllowPrinter = False ' Default Drucker
            PageSetupDialog1.EnableMetric = True ' metrisches System            
            'englisches System (von Zoll (inches) in mm umrechnen:
            '                  1 inches = 25,4 mm

            ' Millimeter bzw. 1/100 Zoll. They can easily be converted to metric millimeters 
            ' by multiplying with 0.254 or as Visual Basic code: Value * 2.54 / 100, 
            ' for example: _PageSetupDialog1.PageSettings.Margins.Top.
            ' wobei die Angabe im PrintDocument in 1/100 Zoll erfolgt
            PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748 ' PageSettings stellt Rand in ZollMaß dar
            ' Like the left margin above, millimetres times 3.937007874015748 (100 / 25.4) give
            ' hundredths of an inch; for example 20 mm gives 78.74, stored as 79 because margins
            ' are integers.
            PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748 ' PageSettings stellt Rand in ZollMaß dar  
            PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748 ' PageSettings stellt Rand in ZollMaß dar  
            PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748 ' PageSettings stellt Rand in ZollMaß dar  
80:         If PageSetupDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' After OK, each margin is multiplied by 0.254 to get millimetres again; for
                ' example 79 gives 20.07, stored as 20. The millimetre value is written into the
                ' margin and then copied to the shared variable.
                PageSetupDialog1.PageSettings.Margins.Left = PageSetupDialog1.PageSettings.Margins.Left * 0.254
                HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left
                PageSetupDialog1.PageSettings.Margins.Right = PageSetupDialog1.PageSettings.Margins.Right * 0.254
                HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right
                PageSetupDialog1.PageSettings.Margins.Bottom = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
                HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom
                PageSetupDialog1.PageSettings.Margins.Top = PageSetupDialog1.PageSettings.Margins.Top * 0.254
                HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top
                ' The new margins are written back to the system file only when the dialog was
                ' confirmed with OK.
                SubSys6PutH()
            End If
            ' Closes the system file whether the dialog returned OK or was cancelled.
            FileClose(DNr6Sys)

        Catch ex As Exception
            ' Err.Erl shows 70 if the failure came before the dialog was shown and 80 after it.
            HSubFehlerText1 = "Fehler In der Routine " + Name + ".SeiteEinrichten !" + vbCrLf + "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
        ' HComDia1 is set before the form opens, so the value "DS" is in place when H5PComDia1 is
        ' shown; Show opens it without waiting for it to close.
        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub

    Private Sub Druckvorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
20:
        Try
            PrintPreviewDialog1.Document = PrintDocument1
            ' The preview window is placed at 10,10 with the fixed size HW900 by HH540.
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540) ' Vorschaufenster auf bestimmte Größe setzen
            If PrintPreviewDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' HDruZ2 is reset before printing; the BeginPrint handler resets it again for the
                ' print job.
                HDruZ2 = 0
                PrintDocument1.Print()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler In der Routine " + Name + ".Druckvorschau !" + vbCrLf + "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


    ''' <summary>
    ''' BeginPrint is raised at the start of each print job, including the run a print preview makes
    ''' to render its pages, so SZ and HDruZ2 start from zero for every output.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        SZ = 0
        HDruZ2 = 0
    End Sub

End Class
