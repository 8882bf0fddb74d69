' Runs once when the start form loads and gets the program ready to use. It checks the operating
' system (running under Mono is always accepted), sizes the form to the primary screen and stores
' scale values in H5PKonst; every later control position and size is computed from those values.
' It then picks the data folder under ProgramData, copies any H6D seed files that are missing
' there, checks the system file and rebuilds it if needed, applies colours, and fills two lists:
' administrations from numbers 1–99 and houses from numbers 1–999. Record values move through
' shared header variables, so each H5PALLG2 ...GetH call must come after its ...Open and before
' the matching FileClose. Any exception shows a message and ends the process.
Imports System.IO

Partial Friend Class Haus6Start
    Inherits System.Windows.Forms.Form

#Region "strukturierter Fehlerbehandlungsblock für Haus6_Load"
    ''' <summary>
    ''' Load handler that does all the startup work in one pass. The numeric labels inside the Try
    ''' block have no jump targets. They exist so that Err.Erl in the Catch block can report the
    ''' last label reached before an error.
    ''' </summary>
    Private Sub Haus6_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Every step up to the house list runs inside this Try. A failure anywhere, including a
        ' missing icon file or a bad colour value, goes to the Catch block, which terminates the
        ' program.
        Try
            '----------------------
10:
            '----------------------
            'Nur wenn alle Vorgaben ok sind, dann Start !

            Dim HBetriebsSystem As String = Nothing

            'OS-Version is: Microsoft Windows 7 Home Premium
            'OS-Version is: Microsoft Windows 7 Professional
            'OS-Version is: Microsoft Windows 7 Ultimate
            'OS-Version is: Microsoft Windows 8.1 Pro
            'OS-Version is: Microsoft Windows 8.1

            HBetriebsSystem = My.Computer.Info.OSFullName 'OS-Version

            ' Z1 works as a pass counter for the OS check. It starts at 0 and gains 1 for each
            ' rule that accepts this system. If it is still 0 at the end, the program stops.
            H5PKonst.Z1 = 0
            ' Type.GetType("Mono.Runtime") returns a type only when the program runs on Mono. In
            ' that case Z1 starts at 1, so the Windows name checks below can never end the
            ' program.
            If Type.GetType("Mono.Runtime") IsNot Nothing Then H5PKonst.Z1 = 1
            ' Mono raises no Activated when the window first shows, as Windows does; Shown stands in for it.
            If Type.GetType("Mono.Runtime") IsNot Nothing Then AddHandler Shown, Sub() OnActivated(EventArgs.Empty)

            ' Compares only the first 19 characters of the OS full name. Any name that begins with
            ' "Microsoft Windows 7", whatever edition follows, passes this check.
            If Microsoft.VisualBasic.Left(HBetriebsSystem, 19) = "Microsoft Windows 7" Then
                H5PKonst.Z1 = H5PKonst.Z1 + 1
            End If

            ' The 19-character prefix also matches names such as "Microsoft Windows 8.1 Pro", so
            ' every Windows 8.x variant passes here.
            If Microsoft.VisualBasic.Left(HBetriebsSystem, 19) = "Microsoft Windows 8" Then
                H5PKonst.Z1 = H5PKonst.Z1 + 1
            End If

            ' This check needs 20 characters because "10" has two digits. A 19-character prefix
            ' would read "Microsoft Windows 1" and would not tell 10 and 11 apart.
            If Microsoft.VisualBasic.Left(HBetriebsSystem, 20) = "Microsoft Windows 10" Then
                H5PKonst.Z1 = H5PKonst.Z1 + 1
            End If

            ' Same 20-character prefix rule as for Windows 10. At most one of the four Windows
            ' checks can match, so Z1 is 1 or 2 after passing and 0 on failure.
            If Microsoft.VisualBasic.Left(HBetriebsSystem, 20) = "Microsoft Windows 11" Then
                H5PKonst.Z1 = H5PKonst.Z1 + 1
            End If

            ' On any other system the user gets a critical message and End stops the process at
            ' once. No form is shown and no data folder is touched.
            If H5PKonst.Z1 = 0 Then
                MsgBox("Sie haben das Betriebssystem " & HBetriebsSystem & " auf diesem PC installiert." & vbCrLf _
                       & "Die Software " & "HAUS6.17.1 Test  " & " läuft aber nur unter den Betriebssystemen Windows 7 / Windows 8 / Windows 10 / Windows 11 !", _
                    MsgBoxStyle.Critical, "HAUS6.17.1 Test  ")

                End
            End If


            '----------------------
50:
            '----------------------
            Me.Width = Screen.PrimaryScreen.Bounds.Width
            ' The form is set to the full size of the primary screen. All scale values below are
            ' derived from these two numbers, so changing them here resizes the whole layout.
            Me.Height = Screen.PrimaryScreen.Bounds.Height

            ' SetBounds moves the form to the top-left corner and applies the width and height in
            ' a single call.
            Me.SetBounds(0, 0, Me.Width, Me.Height)

            ' Each HW value is a fixed percentage of the form width. The number in a name is the
            ' pixel size that value reaches at width 1024. For example, 1024 / 100 × 0.29296875 =
            ' 3 for HW3, and at width 2048 the same line gives 6.
            H5PKonst.HW3 = Me.Width / 100 * 0.29296875
            H5PKonst.HW6 = Me.Width / 100 * 0.5859375
            H5PKonst.HW9 = Me.Width / 100 * 0.87890625
            H5PKonst.HW18 = Me.Width / 100 * 1.7578125
            H5PKonst.HW24 = Me.Width / 100 * 2.34375
            H5PKonst.HW33 = Me.Width / 100 * 3.22265625
            H5PKonst.HW45 = Me.Width / 100 * 4.39453125
            H5PKonst.HW57 = Me.Width / 100 * 5.56640625
            H5PKonst.HW75 = Me.Width / 100 * 7.32421875
            H5PKonst.HW81 = Me.Width / 100 * 7.91015625
            H5PKonst.HW90 = Me.Width / 100 * 8.7890625
            ' Worked example: HW105 = 1024 / 100 × 10.25390625 = 105 at width 1024. The pattern
            ' holds for every HW line in this block.
            H5PKonst.HW105 = Me.Width / 100 * 10.25390625
            H5PKonst.HW111 = Me.Width / 100 * 10.83984375
            H5PKonst.HW126 = Me.Width / 100 * 12.3046875
            H5PKonst.HW140 = Me.Width / 100 * 13.671875
            H5PKonst.HW150 = Me.Width / 100 * 14.6484375
            H5PKonst.HW165 = Me.Width / 100 * 16.11328125
            H5PKonst.HW176 = Me.Width / 100 * 17.1875
            H5PKonst.HW200 = Me.Width / 100 * 19.53125
            H5PKonst.HW210 = Me.Width / 100 * 20.5078125
            H5PKonst.HW240 = Me.Width / 100 * 23.4375
            H5PKonst.HW250 = Me.Width / 100 * 24.4140625
            H5PKonst.HW280 = Me.Width / 100 * 27.34375
            H5PKonst.HW290 = Me.Width / 100 * 28.3203125
            H5PKonst.HW300 = Me.Width / 100 * 29.296875
            H5PKonst.HW315 = Me.Width / 100 * 30.76171875
            H5PKonst.HW330 = Me.Width / 100 * 32.2265625
            H5PKonst.HW350 = Me.Width / 100 * 34.1796875
            H5PKonst.HW360 = Me.Width / 100 * 35.15625
            H5PKonst.HW415 = Me.Width / 100 * 40.52734375
            H5PKonst.HW440 = Me.Width / 100 * 42.96875
            H5PKonst.HW450 = Me.Width / 100 * 43.9453125
            H5PKonst.HW480 = Me.Width / 100 * 46.875
            H5PKonst.HW520 = Me.Width / 100 * 50.78125
            H5PKonst.HW570 = Me.Width / 100 * 55.6640625
            H5PKonst.HW600 = Me.Width / 100 * 58.59375
            H5PKonst.HW710 = Me.Width / 100 * 69.3359375
            H5PKonst.HW740 = Me.Width / 100 * 72.265625
            H5PKonst.HW800 = Me.Width / 100 * 78.125
            ' HW900 is the widest stored value: 900 at width 1024 and 1800 at width 2048. It sets
            ' the width of the embedded browser.
            H5PKonst.HW900 = Me.Width / 100 * 87.890625

            ' The HH values scale with the form height in the same way. The number in a name is
            ' the pixel size at height 768. For example, HH3 = 768 / 100 × 0.390625 = 3.
            H5PKonst.HH3 = Me.Height / 100 * 0.390625
            H5PKonst.HH6 = Me.Height / 100 * 0.78125
            H5PKonst.HH9 = Me.Height / 100 * 1.171875
            H5PKonst.HH12 = Me.Height / 100 * 1.5625
            H5PKonst.HH15 = Me.Height / 100 * 1.953125
            H5PKonst.HH18 = Me.Height / 100 * 2.34375
            H5PKonst.HH21 = Me.Height / 100 * 2.734375
            H5PKonst.HH24 = Me.Height / 100 * 3.125
            H5PKonst.HH27 = Me.Height / 100 * 3.515625
            H5PKonst.HH30 = Me.Height / 100 * 3.90625
            H5PKonst.HH39 = Me.Height / 100 * 5.078125
            H5PKonst.HH45 = Me.Height / 100 * 5.859375
            H5PKonst.HH48 = Me.Height / 100 * 6.25
            H5PKonst.HH60 = Me.Height / 100 * 7.8125
            H5PKonst.HH66 = Me.Height / 100 * 8.59375
            H5PKonst.HH75 = Me.Height / 100 * 9.765625
            H5PKonst.HH120 = Me.Height / 100 * 15.625
            H5PKonst.HH150 = Me.Height / 100 * 19.53125
            H5PKonst.HH180 = Me.Height / 100 * 23.4375
            H5PKonst.HH300 = Me.Height / 100 * 39.0625
            H5PKonst.HH360 = Me.Height / 100 * 46.875
            ' This factor has a repeating decimal but follows the same rule: 768 / 100 × 52.0833…
            ' = 400. That matches HH400.
            H5PKonst.HH400 = Me.Height / 100 * 52.083333333333336
            H5PKonst.HH450 = Me.Height / 100 * 58.59375
            H5PKonst.HH510 = Me.Height / 100 * 66.40625
            H5PKonst.HH540 = Me.Height / 100 * 70.3125
            H5PKonst.HH600 = Me.Height / 100 * 78.125
            H5PKonst.HH650 = Me.Height / 100 * 84.63541666666667
            ' HH700 works out to 768 / 100 × 91.1458… = 700 at height 768. It is the largest
            ' height value here.
            H5PKonst.HH700 = Me.Height / 100 * 91.14583333333333

            ' These font labels are hidden on the start screen. The code below never makes them
            ' visible again.
            LblBsFontFelder.Visible = False
            LblBsFontMenus.Visible = False
            LblDruSchriftFontStandard.Visible = False
            LblDruSchriftFontBold.Visible = False

            ' Tooltips are assigned in code, so the German help texts for the master-data menu and
            ' its entries can be edited right here.
            MnuSt.ToolTipText = "Die Stammdaten umfassen die Häuser, Wohnungen, HAUS6-Konten und die Daten der Hausverwaltung." & vbCrLf _
                           & "Zusätzlich finden Sie hier die Anzeige zur Auswertung der Stammdaten."
            MnuStObj.ToolTipText = "Hier erfassen Sie die Stammdaten für das einzelne Haus." & vbCrLf _
                               & "Beachten Sie dazu auch im Handbuch den Abschnitt 6.1 'Häuser bearbeiten - Vorüberlegungen'."
            MnuStVKto.ToolTipText = "In den HAUS6-Konten bestimmen Sie für jedes Haus die Verarbeitung der Zahlungsvorgänge."
            MnuStEht.ToolTipText = "Hier bearbeiten Sie für das einzelne Haus die Daten der Wohnungen, dazu gehören auch die Gewerbemieter."
            MnuStAnw.ToolTipText = "Ihre eigenen Daten als Hausverwalter werden hier bearbeitet."
            MnuStAnz.ToolTipText = "Die Stammdaten für einzelne oder alle Häuser können Sie hier auswerten."
            MnuStWordgO.ToolTipText = "Für die Serienbriefe an alle Woh.-Eigentümer oder Mieter eines Hauses können Sie hier die Wohnungsdaten an WORD übergeben."
            MnuStTermigO.ToolTipText = "Anzeige der Termine für das gewählte Objekt."
            ' The tooltip warns that copying test data overwrites real data. On this build the
            ' menu entry itself is disabled by the stage selection further down.
            MnuStTestDatenCopy.ToolTipText = "Die Daten aus der Testversion können Sie in die echte Version kopieren," & vbCrLf _
                                     & "vorhandene Daten in der echten Verson werden überschrieben."

            ' Tooltips for the booking menu. MnuBuchSolla and MnuBuchSollO deliberately share the
            ' same text.
            MnuBuch.ToolTipText = "Hier finden Sie alle Programmaufrufe für die Buchungen."
            MnuBuchSolla.ToolTipText = "Sie belasten die Mieter und Wohnungs-Eigentümer mit den fälligen Beträgen."
            MnuBuchSollO.ToolTipText = "Sie belasten die Mieter und Wohnungs-Eigentümer mit den fälligen Beträgen."
            MnuBuchSollm.ToolTipText = "Für einzelne Sonderfälle gibt es hier die manuelle Sollstellung, z. B. nachträgliche Änderungen in der Höhe der Miete."
            MnuBuchSollKaut.ToolTipText = "Sie belasten den Mieter mit der vereinbarten Kaution."
            MnuBuchZahl.ToolTipText = "Im Buchungsprogramm verbuchen Sie die Zahlungsvorgänge nach Bankauszug."
            MnuBuchBuLoe.ToolTipText = "Einzelne Zahlungen und Sollstellungen können Sie hier löschen."
            MnuBuchAltDatLoe.ToolTipText = "Alte Buchungen und Stammdaten können Sie hier löschen."

            ' Tooltips for the evaluation menu and its reports.
            MnuAus.ToolTipText = "Programmaufrufe für die Auswertung der Buchungen, z. B. Journal, Kontoauszüge usw."
            MnuAusJour.ToolTipText = "Im Bank-Journal sehen Sie alle Buchungen der Zahlungsvorgänge der gewählten Bank."
            MnuAusEinzE.ToolTipText = "Einzahungen der Woh.-Eigentümer für Nebenkosten und Rücklagen."
            MnuAusEinzM.ToolTipText = "Einzahlungen der Mieter für Mieten und Nebenkosten."
            MnuAusAusl.ToolTipText = "Anzeige der Auslagen für einzelne Wohnungen." & vbCrLf _
                                   & "Auslagen sind direkte Kosten für eine Wohnung, z.B. neues Türschild."
            MnuAusKaut.ToolTipText = "Die Kautionszahlungen der Mieter werden hier gelistet."
            MnuAusObjAu.ToolTipText = "Alle Ausgaben für das Haus werden hier nach HAUS6-Konto-Nr. gezeigt."
            MnuAusEinUeb.ToolTipText = "Die Einnahmenüberschussrechnung ist eine Zusammenfassung aller Zahlungsvorgänge des Hauses."
            MnuAusVorSt.ToolTipText = "Die Vorsteuer-Beträge aller Ausgaben werden einzeln gelistet."
            MnuAusMwSt.ToolTipText = "Die Mehrwertsteuer-Beträge aller Mieteingänge sind hier gelistet."
            MnuAusKonto.ToolTipText = "Die Kontoauszüge der Wohnungs-Eigentümer/ Mieter werden angezeigt."

            MnuAusSaldogO.ToolTipText = "Die Salden aller Wohnungs-Eigentümer/ Mieter eines Hauses werden hier zur Prüfung gelistet."
            MnuAusSaldoaO.ToolTipText = "Die Salden aller Wohnungs-Eigentümer/ Mieter aller Häuser werden hier zur Prüfung gelistet."
            MnuAusMahn.ToolTipText = "Die Mahnungen an Wohnungs-Eigentümer/ Mieter können hier gedruckt werden."
            MnuAusVermo.ToolTipText = "Vermögensbericht in der WEG Verwaltung"
            ' Tooltips for the annual settlement menu and its entries.
            MnuAbr.ToolTipText = "Programmaufrufe für die Jahresabrechnung mit Wirtschaftsplan."
            MnuAbrManA.ToolTipText = "Vor der Abrechnung werden hier die manuellen Aufteilungen erfasst, z. B. Heizkosten nach Ablesedienst."
            MnuAbrAbr.ToolTipText = "Die Abrechnung der Nebenkosten ist das Kernstück von HAUS6."
            MnuAbrWPla.ToolTipText = "Der Wirtschaftsplan für das Folgejahr wird erstellt."

            ' The backup menu's tooltip is built over two lines with vbCrLf, so it shows as two
            ' rows.
            MnuSich.ToolTipText = "Wichtig !" & vbCrLf _
                              & "Sicherung Ihrer Daten nicht vergessen !"
            MnuSichSich1.ToolTipText = "Sicherung der Daten für einzelne oder alle Häuser !"
            MnuSichSich2.ToolTipText = "Alte Datenbestände können Sie hier zurückholen."

            MnuAnsicht.ToolTipText = " Bildschirmschrift und Hintergrundfarbe ändern."

            ' The ordering tooltip spans three lines. Whether the menu is visible depends on the
            ' stage value below.
            MnuBestellung.ToolTipText = "Sie bestellen die Software-Lizenz für die Sofrware HAUS6." & vbCrLf _
                              & "Die Lieferung besteht aus der Programm-CD oder einem USB-Stick" & vbCrLf _
                              & "und einem gedruckten Handbuch."
            MnuHandbuch.ToolTipText = "Download für das Handbuch."
            MnuHandbuchDownload.ToolTipText = "Download für das Handbuch HAUS6."
            MnuHandbuchNews.ToolTipText = "Link auf die Seite News von HAUS6."

            ' Tooltips for two display entries that are outside the main menu groups above.
            MnuAnzEhtSuAbr.ToolTipText = "Anzeige aller Verteilerschlüssel für alle Einheiten."
            MnuAnzStObj.ToolTipText = "Die Stammdaten für das Haus werden angezeigt."


            '----------------------
            'Positionierung der Menüzeile -------------- beginn
            '----------------------

            MenuStrip1.Left = 0
            ' The menu bar height is HH27 + HH3, which is 30 pixels at height 768.
            MenuStrip1.Top = 0
            ' Worked example: at height 768 the bar is 27 + 3 = 30 pixels tall.
            MenuStrip1.Height = H5PKonst.HH27 + H5PKonst.HH3
            ' The menu bar is narrower than the form by HW18 − HW3. At width 1024 that gives 1024
            ' − 18 + 3 = 1009 pixels.
            MenuStrip1.Width = Me.Width - H5PKonst.HW18 + H5PKonst.HW3

            'Positionierung der 2. Menüstripzeile
            MenuStrip2.Left = MenuStrip1.Left
            ' The second menu bar sits directly under the first. It copies the first bar's height,
            ' width and colour, so both bars always match.
            MenuStrip2.Top = MenuStrip1.Top + MenuStrip1.Height
            MenuStrip2.Height = MenuStrip1.Height
            MenuStrip2.Width = MenuStrip1.Width
            MenuStrip2.BackColor = MenuStrip1.BackColor

            '----------------------
            'Positionierung der Menüzeile -------------- ende
            '----------------------

            H5PKonst.HProgBez = "HAUS6.17.1 Test   Startbildschirm"
            ' The window caption comes from HProgBez. The same text is used as the title of every
            ' message box below.
            Me.Text = H5PKonst.HProgBez


            '----------------------
100:
            '----------------------


            '------------

            LblUeberschrift.Left = 0
            ' From here on, each block's Top is the previous block's Top plus its Height, plus
            ' sometimes a gap. Changing one height moves everything below it.
            LblUeberschrift.Top = MenuStrip2.Top + MenuStrip2.Height
            ' The heading is two HH24 units tall, so its two lines of text fit. That is 48 pixels
            ' at height 768.
            LblUeberschrift.Height = 2 * H5PKonst.HH24
            LblUeberschrift.Width = MenuStrip1.Width
            ' The heading text includes the current caption of MnuSt. If that menu is renamed, the
            ' text stays in step.
            LblUeberschrift.Text = "Hier im Startbildschirm finden Sie Ihren Hausverwalternamen und die bereits gespeicherten Häuser." & vbCrLf _
                                 & "Die Daten für diesen Bildschirm werden über den Aufruf <" & MnuSt.Text & "< bearbeitet."


            '------------------------
            '------------
            LblAnwNr.Left = LblUeberschrift.Left
            ' An HH9 gap separates the heading from the administrations caption, which is 9 pixels
            ' at height 768.
            LblAnwNr.Top = LblUeberschrift.Top + LblUeberschrift.Height + H5PKonst.HH9
            LblAnwNr.Height = H5PKonst.HH24
            LblAnwNr.Width = LblUeberschrift.Width
            LblAnwNr.Text = "gespeicherte Hausverwaltungen"

            ' The help label sits at the right end of its caption row. It starts HW18 before the
            ' caption's right edge and is HW18 wide.
            LblAnwNrHilfe.Left = LblAnwNr.Left + LblAnwNr.Width - H5PKonst.HW18
            LblAnwNrHilfe.Top = LblAnwNr.Top
            LblAnwNrHilfe.Height = LblAnwNr.Height
            LblAnwNrHilfe.Width = H5PKonst.HW18

            ' The administrations list fills the full heading width and is HH120 tall, which is
            ' 120 pixels at height 768.
            ListViewAnwNr.Left = 0
            ListViewAnwNr.Top = LblAnwNr.Top + LblAnwNr.Height
            ListViewAnwNr.Height = H5PKonst.HH120
            ListViewAnwNr.Width = LblUeberschrift.Width

            '------------------------
            '------------
            LblObjNr.Left = LblAnwNr.Left
            ' The houses caption starts HH12 below the administrations list.
            LblObjNr.Top = ListViewAnwNr.Top + ListViewAnwNr.Height + H5PKonst.HH12
            LblObjNr.Height = LblAnwNr.Height
            LblObjNr.Width = LblUeberschrift.Width
            LblObjNr.Text = "gespeicherte Häuser und das Datum der letzten Bearbeitung"

            ' The houses help label uses the same right-edge rule as the administrations help
            ' label.
            LblObjNrHilfe.Left = LblObjNr.Left + LblObjNr.Width - H5PKonst.HW18
            LblObjNrHilfe.Top = LblObjNr.Top
            LblObjNrHilfe.Height = LblObjNr.Height
            LblObjNrHilfe.Width = H5PKonst.HW18

            ListViewObjNr.Left = LblObjNr.Left
            ListViewObjNr.Top = LblObjNr.Top + LblObjNr.Height
            ' The houses list is three times as tall as the administrations list: HH360 against
            ' HH120.
            ListViewObjNr.Height = H5PKonst.HH360
            ListViewObjNr.Width = LblUeberschrift.Width


            ' The browser uses absolute scale offsets, not neighbouring controls, so it lies on
            ' top of the lists when shown. It starts hidden.
            WebBrowser1.Left = H5PKonst.HW24
            WebBrowser1.Top = H5PKonst.HH150
            WebBrowser1.Height = H5PKonst.HH510
            WebBrowser1.Width = H5PKonst.HW900
            WebBrowser1.Visible = False

            ' The close button is placed inside the browser's area. At 1024 × 768 it starts at x =
            ' 24 + 900 − 200 = 724, is 165 wide, and sits 3 pixels below the browser's top edge.
            ButtonWebBrowser1Ende.Left = WebBrowser1.Left + WebBrowser1.Width - H5PKonst.HW200
            ButtonWebBrowser1Ende.Top = WebBrowser1.Top + H5PKonst.HH3
            ButtonWebBrowser1Ende.Height = H5PKonst.HH30
            ButtonWebBrowser1Ende.Width = H5PKonst.HW165
            ButtonWebBrowser1Ende.Visible = False

            '----------------
            LblTestUeb1.Left = WebBrowser1.Left
            ' The test-info block is placed relative to LblAnwNr. It therefore overlaps the list
            ' area rather than sitting below it.
            LblTestUeb1.Top = LblAnwNr.Top + H5PKonst.HH60
            LblTestUeb1.Height = H5PKonst.HH30
            LblTestUeb1.Width = H5PKonst.HW600

            ' The "schließen" button extends the first test line to the right. Its width, HW105,
            ' is also added to the width of the rows below it.
            ButtonTestEndeOben.Left = LblTestUeb1.Left + LblTestUeb1.Width
            ButtonTestEndeOben.Top = LblTestUeb1.Top
            ButtonTestEndeOben.Height = LblTestUeb1.Height
            ButtonTestEndeOben.Width = H5PKonst.HW105
            ButtonTestEndeOben.Text = "schließen"

            ' The second test line is LblTestUeb1.Width + HW105 wide, so it spans both the first
            ' line and the button.
            LblTestUeb2.Left = WebBrowser1.Left
            LblTestUeb2.Top = LblTestUeb1.Top + LblTestUeb1.Height
            LblTestUeb2.Height = H5PKonst.HH24
            LblTestUeb2.Width = LblTestUeb1.Width + H5PKonst.HW105

            ' The test list hangs under the second test line and is as wide as it.
            LstTestAnzeige.Left = LblTestUeb1.Left
            LstTestAnzeige.Top = LblTestUeb2.Top + LblTestUeb2.Height
            LstTestAnzeige.Height = H5PKonst.HH360
            LstTestAnzeige.Width = LblTestUeb2.Width

            ' The order label closes off the test block directly under the list.
            LblTestBestellung.Left = LstTestAnzeige.Left
            LblTestBestellung.Top = LstTestAnzeige.Top + LstTestAnzeige.Height
            LblTestBestellung.Height = H5PKonst.HH30
            LblTestBestellung.Width = LblTestUeb2.Width


            ' These hidden colour labels hold colour values. They are never meant to be seen.
            LblColorEnter.Visible = False
            LblColorLeave.Visible = False
            LblFarbeGainsboro.Visible = False

            ' Called only after every test control has been positioned.
            SubH6TestFelderFalse()

            '----------------------
120:
            '----------------------
            'Anzeige der Form
            Me.Show()

            ' With KeyPreview set, the form receives key events before the control that has focus.
            KeyPreview = True

            '----------------------
130:
            '----------------------
            H5PKonst.Haus6ProgLw = My.Application.Info.DirectoryPath

            ' The icon is loaded from the program folder. If haus_6_03.ico is missing, the
            ' constructor throws and the Catch block ends the program.
            Me.Icon = New System.Drawing.Icon(H5PKonst.Haus6ProgLw & "\" & "haus_6_03.ico")

            '----------------------
135:
            '----------------------
            H5PKonst.Haus6DatenLw = Environ("ProgramData") & "\"

            ' The stage code is a constant, so of the three branches in each Select Case below,
            ' only the "T" branch ever runs.
            Const HStageMainVersionStr As String = "T"

            ' The stage picks the data subfolder. With "T" the data folder becomes the ProgramData
            ' path followed by HAUS6DatenTest\.
            Select Case HStageMainVersionStr
                Case "M"
                    H5PKonst.Haus6DatenLw = H5PKonst.Haus6DatenLw & "HAUS6DatenWeltebex" & "\"
                Case "E"
                    H5PKonst.Haus6DatenLw = H5PKonst.Haus6DatenLw & "HAUS6Daten" & "\"
                Case "T"
                    H5PKonst.Haus6DatenLw = H5PKonst.Haus6DatenLw & "HAUS6DatenTest" & "\"
            End Select
            '----------------------
138:
            '----------------------
            Select Case HStageMainVersionStr
                ' The stage also controls which help and order menus are visible and whether
                ' copying test data is allowed. Under "T" the copy entry is disabled.
                Case "M"
                    MnuHilf1.Visible = True
                    MnuBestellung.Visible = True
                    MnuStTestDatenCopy.Enabled = True
                Case "E"
                    MnuHilf1.Visible = False
                    MnuBestellung.Visible = False
                    MnuStTestDatenCopy.Enabled = True
                Case "T"
                    MnuHilf1.Visible = False
                    MnuBestellung.Visible = True
                    MnuStTestDatenCopy.Enabled = False
            End Select
            '----------------------
140:
            '----------------------
            HDirectoryInfoDaten = New DirectoryInfo(H5PKonst.Haus6DatenLw)
            ' The data folder is created on first start. CreateDirectory returns a DirectoryInfo
            ' for the new folder.
            If HDirectoryInfoDaten.Exists = False Then
                HDirectoryInfoDaten = Directory.CreateDirectory(H5PKonst.Haus6DatenLw)
            End If
            '----------------------
145:
            '----------------------
            HDirectoryInfoProg = New IO.DirectoryInfo(H5PKonst.Haus6ProgLw)
            ' Both folder objects are rebuilt here, so the Exists state they hold reflects the
            ' folder just created.
            HDirectoryInfoDaten = New IO.DirectoryInfo(H5PKonst.Haus6DatenLw)
            '----------------------
146:
            '----------------------
            For Each HFileInfoProg In HDirectoryInfoProg.GetFiles
                'ist im Programmverzeichnis ein Datenbankfile ???
                If Microsoft.VisualBasic.Left(HFileInfoProg.Name, 3) = "H6D" Then
                    '----------------------
                    ' Datei im Datenverz. suchen
                    HFileInfoDaten = New FileInfo(H5PKonst.Haus6DatenLw & HFileInfoProg.Name)
                    '----------------------
147:
                    '----------------------
                    ' wenn die Datei noch nicht im Datenverz. ist,
                    ' dann hin kopieren !
                    If HFileInfoDaten.Exists = False Then
                        '----------------------
148:
                        '----------------------
                        File.Copy(HFileInfoProg.FullName, HDirectoryInfoDaten.FullName + HFileInfoProg.Name)
                        '----------------------
149:
                        '----------------------
                    End If
                End If
                '----------------------
175:
                '----------------------
            Next

            '----------------------
180:
            '----------------------
            HFileInfoDaten = New IO.FileInfo(H5PKonst.Haus6DatenLw & "H6DSYS")
            ' A nonzero attribute value, for example ReadOnly or Archive, is reset to Normal. That
            ' way the system file can be opened for writing later.
            If HFileInfoDaten.Exists = True Then
                ' The reset happens only for an existing file. FileInfo caches its state, so
                ' Refresh is needed before the new attributes show up.
                If HFileInfoDaten.Attributes <> 0 Then
                    SetAttr(HFileInfoDaten.FullName, FileAttribute.Normal)
                    HFileInfoDaten.Refresh()
                End If
            End If
            '----------------------
190:
            '----------------------
            If HFileInfoDaten.Exists = False Then
                'Öffnen des Datenbankfiles
                H5PALLG2.SubSys6Open()
                'Formatieren des Datenbankfiles
                H5PALLG2.SubSys6Form()
                ' When no system file exists, one is created in this order: open, format, write
                ' the header, close the DNr6Sys channel.
                H5PALLG2.SubSys6PutH()
                ' The channel must be closed here, because the length check and the SubSys6Open
                ' call below need the finished file.
                FileClose(H5PKonst.DNr6Sys)

            End If

            '----------------------
200:
            '----------------------
            HFileInfoDaten.Refresh()
            ' A correct system file is exactly 4096 bytes. Any other size, for example a truncated
            ' 2048-byte file, causes the file to be deleted and rebuilt from scratch.
            If HFileInfoDaten.Length <> 4096 Then
                File.Delete(HFileInfoDaten.FullName)
                HFileInfoDaten.Refresh()
                'Öffnen des Datenbankfiles
                H5PALLG2.SubSys6Open()
                'Formatieren des Datenbankfiles
                H5PALLG2.SubSys6Form()
                ' Same open-format-write-close order as the first-time creation above.
                H5PALLG2.SubSys6PutH()
                FileClose(H5PKonst.DNr6Sys)
                ' Refresh is needed so that HFileInfoDaten reports the new file's state for the
                ' next steps.
                HFileInfoDaten.Refresh()

            End If
            '----------------------
300:
            '----------------------
            H5PALLG2.SubSys6Open()
            'vor der weiteren Verarbeitung
            'die Sys-Datei einlesen
            H5PALLG2.SubSys6GetH()
            ' SubSys6GetH has read the system header into the shared variables, including HSysSKZ,
            ' before the channel is closed here.
            FileClose(H5PKonst.DNr6Sys)

            '----------------------
350:
            '----------------------
            If HSysSKZ <> "SYS61" Then
                'neue Datei anlegen mit "Kennzeichen"
                File.Delete(H5PKonst.Haus6DatenLw & "H6DSYS")
                'Öffnen des Datenbankfiles
                H5PALLG2.SubSys6Open()
                'Formatieren des Datenbankfiles
                H5PALLG2.SubSys6Form()
                ' A file whose tag is not "SYS61" is treated as foreign or damaged. It is deleted
                ' and formatted anew.
                H5PALLG2.SubSys6PutH()
                FileClose(H5PKonst.DNr6Sys)
                ' After this block the system file has passed the length check and is freshly
                ' read, or it has just been rewritten.
                HFileInfoDaten.Refresh()

            End If

            ' The font setup runs only after the system file has been read or rebuilt.
            SubFontBsDruBilden()
            'Die Betriebssystmschrift nach den Par. einstellen
            SubBsFelderAkt()

            ' Hintergrundfarbe festlegen
            Me.BackColor = Color.FromArgb(HSysBsBackColorR, HSysBsBackColorG, HSysBsBackColorB)

            '----------------------
            'die Hintergrundfarben einstellen
            '----------------------

            'Gelb
            Dim RValue As Integer = 255
            ' The green and blue components complete the RGB triple 255, 201, 0.
            Dim GValue As Integer = 201
            Dim BValue As Integer = 0

            ' The colour is stored in a hidden label. Other controls copy it from there instead of
            ' repeating the numbers.
            LblFarbeGelbH6Logo.BackColor = Color.FromArgb(RValue, GValue, BValue)

            LblFarbeGelbH6Logo.Visible = False

            'Grün
            RValue = 0
            ' The same variables are reused for the second colour, 0, 119, 85.
            GValue = 119
            BValue = 85

            ' The hidden label keeps the green colour for the assignments below.
            LblFarbeGruenH6Logo.BackColor = Color.FromArgb(RValue, GValue, BValue)

            LblFarbeGruenH6Logo.Visible = False

            '----------------------
360:
            '----------------------
            LblUeberschrift.BackColor = LblFarbeGruenH6Logo.BackColor
            ' Headings get yellow text on a green background, both taken from the two
            ' colour-holder labels.
            LblUeberschrift.ForeColor = LblFarbeGelbH6Logo.BackColor

            '-----------
            LblTestUeb1.BackColor = LblFarbeGelbH6Logo.BackColor
            ' The test labels get the yellow colour as their background.
            LblTestUeb2.BackColor = LblFarbeGelbH6Logo.BackColor
            LblTestBestellung.BackColor = LblFarbeGelbH6Logo.BackColor

            ' The administrations caption uses the same colour pair as the heading.
            LblAnwNr.BackColor = LblFarbeGruenH6Logo.BackColor
            LblAnwNr.ForeColor = LblFarbeGelbH6Logo.BackColor

            ' The houses caption uses the same colour pair as well.
            LblObjNr.BackColor = LblFarbeGruenH6Logo.BackColor
            LblObjNr.ForeColor = LblFarbeGelbH6Logo.BackColor

            '----------------------
            SubH6Test()
            '----------------------

            '----------------------
420:
            '----------------------
            'Aufbau der ListView für die Anwendernummer   --- beginn
            ListViewAnwNr.Columns.Clear()

            ' The administrations list has five columns. The first has no caption and is HW18
            ' wide. The last two have width 0, so anything placed in them is not visible.
            ListViewAnwNr.Columns.Add(Nothing, H5PKonst.HW18)
            ' The number column is right-aligned, so numbers of different lengths line up.
            ListViewAnwNr.Columns.Add("Nr.", H5PKonst.HW45, HorizontalAlignment.Right)
            ' The name column takes the rest of the width. At width 1024 that is 1009 − 90 = 919
            ' pixels.
            ListViewAnwNr.Columns.Add("Name der Hausverwaltung", ListViewAnwNr.Width - H5PKonst.HW90, HorizontalAlignment.Left)
            ListViewAnwNr.Columns.Add(Nothing, 0)
            ListViewAnwNr.Columns.Add(Nothing, 0)
            ListViewAnwNr.Items.Clear()

            ' With no sorter set, rows stay in the order they are added, which is ascending number
            ' order from the loop.
            ListViewAnwNr.ListViewItemSorter = Nothing

            ' Every administration number from 1 to 99 is tried. Missing files are skipped
            ' silently.
            For Z1 = 1 To 99

                'für die Funktion FunDatei6Name()
                HDatei1 = Z1
                ' The file name is built from this result. Mid(…, 4, 3) takes three characters
                ' starting at the fourth as the extension after "H6DANW.".
                HDatei36 = FunDatei6Name(HDatei1)
                'veranlaßt, daß eine Dateiergänzeung als FileInfoDaten möglich wird.
                HFileInfoDaten = New FileInfo(H5PKonst.Haus6DatenLw & "H6DANW." & Mid(HDatei36, 4, 3))
                ' Only existing files are checked and listed.
                If HFileInfoDaten.Exists = True Then

                    'ist jede Datei auch richtig vorhanden ???
                    If HFileInfoDaten.Length <> 1024 Then
                        File.Delete(HFileInfoDaten.FullName)
                        MsgBox("Achtung !" & " Hausverwaltung Nr. " & Z1 & " " & "fehlerhaft !", MsgBoxStyle.Critical, HProgBez)
                        ' H6AnwNr is set before SubAnw6Open, so the Open, Form and PutH calls all
                        ' work with this number.
                        H6AnwNr = Z1
                        H5PALLG2.SubAnw6Open()
                        H5PALLG2.SubAnw6Form()
                        H5PALLG2.SubAnw6PutH()
                        FileClose(H5PKonst.DNr6Anw)
                        ' Refresh is needed so the attribute check below sees the new file, not
                        ' the deleted one.
                        HFileInfoDaten.Refresh()
                    End If

                    'ist die Datei immer noch "read only" ?
                    If HFileInfoDaten.Attributes <> 0 Then
                        ' Attributes are reset to Normal, so the file can be opened for writing.
                        SetAttr(HFileInfoDaten.FullName, FileAttribute.Normal)
                        HFileInfoDaten.Refresh()
                    End If

                    H6AnwNr = Z1
                    H5PALLG2.SubAnw6Open()
                    H5PALLG2.SubAnw6GetH()
                    ' The administration header has been read into shared variables, including
                    ' HAnwSKZ, before the channel is closed here.
                    FileClose(H5PKonst.DNr6Anw)
                    'ist jede Datei auch richtig vorhanden ???
                    If HAnwSKZ <> "ANW61" Then
                        MsgBox("Hausverwaltung Nr. " & H6AnwNr & " " & "fehlerhaft !", MsgBoxStyle.Critical, HProgBez)
                        H6AnwNr = Z1
                        H5PALLG2.SubAnw6Open()
                        H5PALLG2.SubAnw6Form()
                        H5PALLG2.SubAnw6PutH()
                        FileClose(H5PKonst.DNr6Anw)

                    End If

                    ' Called for each existing administration file after its checks, so each found
                    ' file becomes one row.
                    Call SubListViewAnwNrFuellen()

                End If


            Next

            ' FileClose without arguments closes every file still open through FileOpen before the
            ' next step.
            FileClose()


            ' If no valid administration was found, administration 1 is created with sample data
            ' so the list is never empty.
            If ListViewAnwNr.Items.Count = 0 Then
                'Neudatei erzeugen bei fehlendem Inhalt
                H6AnwNr = 1
                H5PALLG2.SubAnw6Open()
                H5PALLG2.SubAnw6Form()

                Select Case HStageMainVersionStr
                    Case "M"
                        ' Under stage "T" only the last of these three names is used.
                        HAnwName1 = "HAUS6.17.1 Test   Weltebex Anw"
                    Case "E"
                        HAnwName1 = "HAUS6.17.1 Test   Hausverwaltung GmbH"
                    Case "T"
                        HAnwName1 = "HAUS6.17.1 Test   Hausverwaltung"
                End Select

                HAnwName2 = Nothing
                HAnwName3 = Nothing
                HAnwName4 = Nothing
                ' The remaining address fields get fixed placeholder values. The three extra name
                ' lines stay empty.
                HAnwPLZ = "12345"
                HAnwOrt = "Verwalterstadt"
                HAnwStr = "Verwalter Str. 1"
                HAnwTel = "Tel. 012345/67890"
                HAnwEMail = "EMailAdresse@verwaltung.example"

                ' The header is written before the channel is closed, then the list is filled from
                ' the new record.
                H5PALLG2.SubAnw6PutH()
                FileClose(H5PKonst.DNr6Anw)
                SubListViewAnwNrFuellen()
            End If

            FileClose()

            If ListViewAnwNr.Items.Count > 0 Then
                ' The first row is selected. The check guards against an empty list.
                ListViewAnwNr.Items(0).Selected = True
            End If
            ' HPfeilSortAuf is appended to the "Nr." caption. The columns were cleared and rebuilt
            ' above, so the text is never appended twice.
            ListViewAnwNr.Columns(1).Text = ListViewAnwNr.Columns(1).Text & HPfeilSortAuf

            '----------------------
600:
            '----------------------
            'Aufbau der ListView für die Objektnummer   --- beginn
            ListViewObjNr.Items.Clear()
            ' The houses list has 20 columns. Eight have a width, adding up to 844 pixels at width
            ' 1024. Twelve have width 0: index 6 and indexes 9 to 19.
            ListViewObjNr.Columns.Clear()

            ListViewObjNr.Columns.Add(Nothing, H5PKonst.HW18)
            ListViewObjNr.Columns.Add("Nr.", H5PKonst.HW45, HorizontalAlignment.Right)
            ListViewObjNr.Columns.Add("Straße", H5PKonst.HW280, HorizontalAlignment.Left)
            ListViewObjNr.Columns.Add("E/M", H5PKonst.HW57, HorizontalAlignment.Center)
            ListViewObjNr.Columns.Add("Sollstellung", H5PKonst.HW111, HorizontalAlignment.Center)
            ListViewObjNr.Columns.Add("Zahlung", H5PKonst.HW111, HorizontalAlignment.Center)
            ListViewObjNr.Columns.Add(Nothing, 0)
            ListViewObjNr.Columns.Add("Sicherung", H5PKonst.HW111, HorizontalAlignment.Center)
            ListViewObjNr.Columns.Add("Abrechnung", H5PKonst.HW111, HorizontalAlignment.Center)
            ListViewObjNr.Columns.Add(Nothing, 0)
            ListViewObjNr.Columns.Add(Nothing, 0)
            ListViewObjNr.Columns.Add(Nothing, 0)
            ListViewObjNr.Columns.Add(Nothing, 0)
            ListViewObjNr.Columns.Add(Nothing, 0)
            ListViewObjNr.Columns.Add(Nothing, 0)
            ListViewObjNr.Columns.Add(Nothing, 0)
            ListViewObjNr.Columns.Add(Nothing, 0)
            ListViewObjNr.Columns.Add(Nothing, 0)
            ListViewObjNr.Columns.Add(Nothing, 0)
            ListViewObjNr.Columns.Add(Nothing, 0)

            ' With no sorter set, house rows stay in ascending number order as the loop adds them.
            ListViewObjNr.ListViewItemSorter = Nothing
            '----------------------
610:
            '----------------------
            For Z1 = 1 To 999
                '----------------------
                H6ObjNr = Z1
                'für die Funktion FunDatei6Name()
                HDatei1 = Z1
                '----------------------
612:
                '----------------------
                HDatei36 = FunDatei6Name(HDatei1)
                'veranlaßt, daß eine Dateiergänzeung als FileInfoDaten möglich wird.
                HFileInfoDaten = New FileInfo(H5PKonst.Haus6DatenLw & HDatei36 & "OBT")
                '----------------------
615:
                '----------------------
                If HFileInfoDaten.Exists = True Then
                    '----------------------
620:
                    '----------------------
622:
                    '----------------------
                    'ist die Datei immer noch "read only" ?
                    If HFileInfoDaten.Attributes <> 0 Then
                        ' The house master file is reset to Normal attributes before it is read.
                        SetAttr(HFileInfoDaten.FullName, FileAttribute.Normal)
                        HFileInfoDaten.Refresh()
                    End If
                    '----------------------
630:
                    '----------------------
                    'ist jede Datei auch richtig vorhanden ???
                    If HFileInfoDaten.Length <> 6000 Then
                        ' A house master file must be exactly 6000 bytes. Unlike an administration
                        ' file, it is not rebuilt: the house is only reported and left out of the
                        ' list.
                        MsgBox("Achtung !" & " Haus Nr. " & H6ObjNr & vbCrLf _
                              & "Dateilängenfehler in den Haus-Stammdaten !" & vbCrLf _
                              & "Haus wird nicht übernommen !", MsgBoxStyle.Critical, HProgBez)
                    Else
                        '----------------------
635:
                        '----------------------
                        H5PALLG2.SubObj6Open()
                        '----------------------
637:
                        '----------------------
                        H5PALLG2.SubObj6GetH()
                        '----------------------
638:
                        '----------------------
                        FileClose(H5PKonst.DNr6Obj)
                        '----------------------
640:
                        '----------------------
                        If HObjSKZ <> "OBJ61" Then
                            ' A house with a tag other than "OBJ61" is reported and left out, with
                            ' no change to the file.
                            MsgBox("Haus Nr. " & Z1 & " " & "mit falschem Kennzeichen !" & vbCrLf _
                                    & "Haus wird nicht übernommen !", MsgBoxStyle.Critical, HProgBez)
                        Else
                            ' If the last settlement date is not a valid date, today's date
                            ' replaces it. The change exists only in memory, because no write
                            ' follows in this method.
                            If Not IsDate(HObjlNKAbr) Then
                                MsgBox("letztes Abrechnungsdatum fehlt im Haus Nr. " & H6ObjNr.ToString, MsgBoxStyle.Critical, HProgBez)
                                HObjlNKAbr = HTagesDatumTTMMJJJJ
                            End If
                            '----------------------
650:
                            '----------------------
                            '         checken, ob alle anderen Dateien für Haus vorhanden sind.
                            '----------------------
                            HFileInfoDaten = New FileInfo(H5PKonst.Haus6DatenLw & HDatei36 & "KTO")
                            '----------------------
                            If HFileInfoDaten.Exists = False Then
                                ' Called only when the house's KTO file is missing.
                                SubVKto6Leersaetze()
                            End If
                            '----------------------
                            'ist die Datei immer noch "read only" ?
                            If HFileInfoDaten.Attributes <> 0 Then
                                ' The KTO file's attributes are reset to Normal before its size is
                                ' checked.
                                SetAttr(HFileInfoDaten.FullName, FileAttribute.Normal)
                                HFileInfoDaten.Refresh()
                            End If
                            '----------------------
655:
                            '----------------------
                            'Anzahl der Datensätze pro Gruppe und Konto , soll sein 9900 * 5 = 49500 
                            If HFileInfoDaten.Length <> 49500 Then
                                ' If the account file does not have the expected length, the house
                                ' is reported and left out, although its master record passed.
                                MsgBox("Achtung !" & " Haus Nr. " & H6ObjNr & vbCrLf _
                                  & "falsche Dateilänge der Datei für HAUS-Konten !" & vbCrLf _
                                  & "Haus wird nicht übernommen !", MsgBoxStyle.Critical, HProgBez)
                            Else
                                '----------------------
700:
                                '----------------------
                                'jetzt als Datei die Einheitendatei öffnen
                                HFileInfoDaten = New FileInfo(H5PKonst.Haus6DatenLw & HDatei36 & "EHT")
                                '----------------------
                                'ist die Datei immer noch "read only" ?
                                If HFileInfoDaten.Exists = True Then
                                    ' The EHT file has no length or tag check. If it is missing,
                                    ' the house is still listed.
                                    If HFileInfoDaten.Attributes <> 0 Then
                                        SetAttr(HFileInfoDaten.FullName, FileAttribute.Normal)
                                        HFileInfoDaten.Refresh()
                                    End If
                                End If
                                '----------------------
750:
                                '----------------------
                                'jetzt als Datei die Zahlungsdatei öffnen
                                HFileInfoDaten = New FileInfo(H5PKonst.Haus6DatenLw & HDatei36 & "ZAL")
                                '----------------------
                                'ist die Datei immer noch "read only" ?
                                If HFileInfoDaten.Exists = True Then
                                    ' The ZAL file is handled the same way: its attributes are
                                    ' reset only if it exists.
                                    If HFileInfoDaten.Attributes <> 0 Then
                                        SetAttr(HFileInfoDaten.FullName, FileAttribute.Normal)
                                        HFileInfoDaten.Refresh()
                                    End If
                                End If

                                ' Called only for houses that passed the master-file length, the
                                ' OBJ61 tag and the account-file length, so each listed house has
                                ' all three.
                                Call SubListViewObjNrFuellen()

                            End If
                        End If
                    End If
                End If

            Next
            ' The wait cursor, if one was set during loading, goes back to the default.
            Me.Cursor = Cursors.Default

            ' All remaining file channels are closed before the form becomes usable.
            FileClose()

            '---------------------------
800:
            '---------------------------
            If ListViewObjNr.Items.Count = 0 Then
                ' With no usable house, the user is told that only creating a house is possible.
                ' No row is selected.
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                & "Nur Aufruf" & vbCrLf _
                & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
                & ">Häuser bearbeiten<" & vbCrLf _
                & ">Haus erfassen< " & vbCrLf _
                & "möglich !", MsgBoxStyle.Exclamation, HProgBez)

            Else
                ' The sort mark is added to the "Nr." caption and row 0 is selected. Row 0 exists
                ' because the count is greater than 0.
                ListViewObjNr.Columns(1).Text = ListViewObjNr.Columns(1).Text & HPfeilSortAuf
                ' Selecting the first house gives the form a current house from the start.
                ListViewObjNr.Items(0).Selected = True
            End If
            '----------------------
1100:
            '----------------------
        Catch ex As Exception
            '----------------------------
            ' Fehlermeldung aufbereiten
            '----------------------------
            HSubFehlerText1 = "Fehler beim Start von HAUS6.Load !" & vbCrLf _
                             & "Fehler in Zeile = " & Err.Erl & vbCrLf _
                             & "Programmabbruch !"
            ' The error text includes Err.Erl, the numeric label last passed before the failure.
            ' An error while copying a seed file, for example, reports 148. After the message, all
            ' files are closed and End terminates the process.
            SubFehlermeldung()
            ' Schließen aller Dateien
            ' sonst kann Datei nicht mehr geöffnet werden (in Treenode)
            FileClose()
            End '   Ende des Programms aufgrund einer Fehlermeldung
        End Try
    End Sub
#End Region

End Class
