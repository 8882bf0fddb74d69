' Sets up the window for deleting single bookings. On load it copies colours, size, menu captions
' and menu-strip layout from Haus6Start, then places a header label, three list views side by
' side, a group of radio rows with delete and refresh buttons, and the main list. The controls are
' stacked from top to bottom, each one's Top taken from the bottom of the one above, and the
' object list is filled last. The print handlers share PrintDocument1: page setup edits its
' default margins and stores the result in the shared HSysDruRand fields, the preview prints when
' confirmed with OK, and BeginPrint resets SZ and HDruZ2 before every job.
Partial Friend Class H5PBuLoe
    Inherits System.Windows.Forms.Form

    '***************
    '* Sub - H5PBuLoe_Load (Handles MyBase.Load)
    '***************
    '- Änderung auf: HAUS6.17.1
    Private Sub H5PBuLoe_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The numbered labels inside this Try (120, 350, 410, 460) are what Err.Erl reports in the
        ' Catch, so the error text names the last section reached; moving code across a label
        ' changes the number shown.
        Try

120:
            ForeColor = Haus6Start.ForeColor
            BackColor = Haus6Start.BackColor
            Width = Haus6Start.Width - HW24
            Height = Haus6Start.Height
            ' SetBounds puts the form at the top-left corner and gives it the full width and
            ' height of Haus6Start.
            SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            ' With KeyPreview on, the form receives key presses before the focused control does.
            KeyPreview = True

            SubBsFelderAkt()

            ' Each caption is copied from the matching item on Haus6Start so both windows show the
            ' same menu text; a new menu item here needs its own line. MnuBuchLoe takes its text
            ' from MnuBuchBuLoe, not from an item of the same name.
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
            MnuAusMwSt.Text = Haus6Start.MnuAusMwSt.Text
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

350:
            ' MenuStrip1 takes the position, size and colours of the main window's strip. Both
            ' strips take their font from the label LblBsFontMenus, not from the strips on
            ' Haus6Start.
            MenuStrip1.Left = Haus6Start.MenuStrip1.Left
            MenuStrip1.Top = Haus6Start.MenuStrip1.Top
            MenuStrip1.Height = Haus6Start.MenuStrip1.Height
            MenuStrip1.Width = Haus6Start.MenuStrip1.Width
            MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
            MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip1.ShowItemToolTips = True

            ' MenuStrip2 copies the geometry and fore colour but keeps its own back colour.
            MenuStrip2.Left = Haus6Start.MenuStrip2.Left
            MenuStrip2.Top = Haus6Start.MenuStrip2.Top
            MenuStrip2.Height = Haus6Start.MenuStrip2.Height
            MenuStrip2.Width = Haus6Start.MenuStrip2.Width
            MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.ShowItemToolTips = True

            '------------------------------
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuBuchBuLoe.Text
            ' HProgBez is set just before this call, and the window caption is read from
            ' HMeTextProgBezAnw just after it.
            H5PALLG2.SubMeTextProgBezAnw()
            Text = HMeTextProgBezAnw
            Icon = Haus6Start.Icon
            MnuSt.BackColor = Haus6Start.MenuStrip1.BackColor
            ' Only MnuBuch gets the yellow logo colour; the other top-level menus keep the strip
            ' colour.
            MnuBuch.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            MnuAus.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor
            '===========================
            LblBuLoeUeb1.Left = 0
            ' The header's Top is the bottom of MenuStrip2 plus HH3. Every control below is
            ' positioned from this chain, so changing one height moves everything under it.
            LblBuLoeUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH3
            LblBuLoeUeb1.Height = HH45
            LblBuLoeUeb1.Width = MenuStrip2.Width
            LblBuLoeUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblBuLoeUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblBuLoeUeb1.Text = "Hier können Sie einzelne Buchungen löschen. Zum Löschen werden die Buchungen markiert." & vbNewLine & "Der aktuelle Kontostand der Banken wird duch die Löschung verändert."

            '-------------------------------------
410:

            ' The full height, small height and maximum count are kept in shared fields, and the
            ' object list starts at the small height.
            HListViewObjNrHoeheVoll = CShort(HH300)
            HListViewObjNrHoeheKlein = CShort(HH120)
            HListViewObjNrMaxAnz = 4
            ListViewObjNr.Left = 0
            ListViewObjNr.Top = LblBuLoeUeb1.Top + LblBuLoeUeb1.Height + HH6
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ' The object list gets one third of the header width less HW24, and the bank list gets
            ' a fixed HW250 + HW24. The unit list takes the rest after two HW3 gaps, so the three
            ' lists together span the header exactly. For a header width of 1200, the object list
            ' gets CInt(400 − HW24).
            ListViewObjNr.Width = CInt(LblBuLoeUeb1.Width / 3 - HW24)
            ListViewBanken.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW3
            ListViewBanken.Top = ListViewObjNr.Top
            ListViewBanken.Height = ListViewObjNr.Height
            ListViewBanken.Width = HW250 + HW24
            ' The unit list shares the small height of the object list but has its own, larger
            ' full height of HH450.
            HListViewEhtNrHoeheKlein = HListViewObjNrHoeheKlein
            HListViewEhtNrHoeheVoll = CShort(HH450)
            HListViewEhtNrMaxAnz = 4
            ListViewEhtNr.Left = ListViewBanken.Left + ListViewBanken.Width + HW3
            ListViewEhtNr.Top = ListViewObjNr.Top
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            ListViewEhtNr.Width = LblBuLoeUeb1.Width - ListViewObjNr.Width - HW3 - ListViewBanken.Width - HW3

            GroupBuLoe1.Left = 0
            ' The group sits HH6 below the object list, measured from that list's small starting
            ' height.
            GroupBuLoe1.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
            GroupBuLoe1.Height = HH120 + HH18
            GroupBuLoe1.Width = LblBuLoeUeb1.Width
            GroupBuLoe1.Text = " Hier bestimmen Sie die Anzeige der Buchungen. Zum Löschen werden die einzelnen Buchungen markiert."

            RadioAlleBanken.Left = HW6
            ' This Top is measured inside the group box, not the form.
            RadioAlleBanken.Top = HH24 + HH9
            RadioAlleBanken.Height = HH24
            RadioAlleBanken.Width = HW360 + HW18
            RadioAlleBanken.BackColor = Color.WhiteSmoke
            ' Each delete button starts at the right edge of its radio button and each help label
            ' at the right edge of its button, so the rows line up. The buttons are HH3 taller
            ' than the radio buttons.
            ButtonAlleBankenLoe.Left = RadioAlleBanken.Left + RadioAlleBanken.Width
            ButtonAlleBankenLoe.Top = RadioAlleBanken.Top
            ButtonAlleBankenLoe.Height = RadioAlleBanken.Height + HH3
            ButtonAlleBankenLoe.Width = HW210 + HW18
            ButtonAlleBankenLoe.BackColor = Haus6Start.LblColorLeave.BackColor
            ButtonAlleBankenLoe.Text = " markierte Zahlungen löschen"

            LblAlleBankenHilfe.Left = ButtonAlleBankenLoe.Left + ButtonAlleBankenLoe.Width
            LblAlleBankenHilfe.Top = RadioAlleBanken.Top
            LblAlleBankenHilfe.Height = RadioAlleBanken.Height
            LblAlleBankenHilfe.Width = HW18
            RadioEineBank.Left = RadioAlleBanken.Left
            ' The radio rows are spaced by the row height plus HH6; the date row below adds HH9
            ' instead.
            RadioEineBank.Top = RadioAlleBanken.Top + RadioAlleBanken.Height + HH6
            RadioEineBank.Height = RadioAlleBanken.Height
            RadioEineBank.Width = RadioAlleBanken.Width
            ButtonEineBankLoe.Left = RadioEineBank.Left + RadioEineBank.Width
            ButtonEineBankLoe.Top = RadioEineBank.Top
            ButtonEineBankLoe.Height = RadioEineBank.Height + HH3
            ButtonEineBankLoe.Width = ButtonAlleBankenLoe.Width
            ButtonEineBankLoe.BackColor = Haus6Start.LblColorLeave.BackColor
            ButtonEineBankLoe.Text = " markierte Zahlungen löschen"

            LblEineBankHilfe.Left = ButtonEineBankLoe.Left + ButtonEineBankLoe.Width
            LblEineBankHilfe.Top = RadioEineBank.Top
            LblEineBankHilfe.Height = RadioEineBank.Height
            LblEineBankHilfe.Width = HW18

460:
            RadioAlleSoll.Left = RadioAlleBanken.Left
            RadioAlleSoll.Top = RadioEineBank.Top + RadioEineBank.Height + HH9
            RadioAlleSoll.Height = HH30
            RadioAlleSoll.Width = RadioAlleBanken.Width

            DTPAlleSollVon.Left = RadioAlleSoll.Left + RadioAlleSoll.Width
            DTPAlleSollVon.Top = RadioAlleSoll.Top
            DTPAlleSollVon.Height = RadioAlleSoll.Height
            DTPAlleSollVon.Width = HW90
            ' ShowCheckBox lets the user leave a month bound unchecked. The From and To pickers
            ' share width, height and the month-year format.
            DTPAlleSollVon.ShowCheckBox = True
            DTPAlleSollVon.CustomFormat = "MM.yyyy"
            LblAlleSollBis.Left = DTPAlleSollVon.Left + DTPAlleSollVon.Width
            LblAlleSollBis.Top = RadioAlleSoll.Top
            LblAlleSollBis.Height = RadioAlleSoll.Height
            LblAlleSollBis.Width = HW45 + HW3
            LblAlleSollBis.BackColor = Color.WhiteSmoke
            DTPAlleSollBis.Left = LblAlleSollBis.Left + LblAlleSollBis.Width
            DTPAlleSollBis.Top = DTPAlleSollVon.Top
            DTPAlleSollBis.Height = DTPAlleSollVon.Height
            DTPAlleSollBis.Width = DTPAlleSollVon.Width
            DTPAlleSollBis.ShowCheckBox = True
            DTPAlleSollBis.CustomFormat = "MM.yyyy"

            ButtonAlleSollAnzNeu.Left = DTPAlleSollBis.Left + DTPAlleSollBis.Width
            ButtonAlleSollAnzNeu.Top = DTPAlleSollBis.Top
            ButtonAlleSollAnzNeu.Height = RadioAlleSoll.Height + HH3
            ButtonAlleSollAnzNeu.Width = HW111
            ButtonAlleSollAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
            ButtonAlleSollAnzNeu.Text = "Anzeige neu"

            ButtonAlleSollLoe.Left = ButtonAlleSollAnzNeu.Left + ButtonAlleSollAnzNeu.Width
            ButtonAlleSollLoe.Top = RadioAlleSoll.Top
            ButtonAlleSollLoe.Height = RadioAlleSoll.Height + HH3
            ButtonAlleSollLoe.Width = ButtonAlleBankenLoe.Width
            ButtonAlleSollLoe.BackColor = Haus6Start.LblColorLeave.BackColor
            ButtonAlleSollLoe.Text = "markierte Sollstellungen löschen"
            LblAlleSollHilfe.Left = ButtonAlleSollLoe.Left + ButtonAlleSollLoe.Width
            LblAlleSollHilfe.Top = DTPAlleSollBis.Top
            LblAlleSollHilfe.Height = ButtonAlleSollAnzNeu.Height
            LblAlleSollHilfe.Width = HW18
            LblAlleSollHilfe.BackColor = Color.White

            ListViewAnzeige.Left = 0
            ListViewAnzeige.Top = GroupBuLoe1.Top + GroupBuLoe1.Height + HH6
            ListViewAnzeige.Height = HH180 + HH75 + HH12
            ListViewAnzeige.Width = LblBuLoeUeb1.Width
            ' The help label sits HW33 in from the list's right edge at its top. BringToFront
            ' keeps it drawn above the list view it overlaps.
            LblListViewAnzeigeHilfe.Left = ListViewAnzeige.Left + ListViewAnzeige.Width - HW33
            LblListViewAnzeigeHilfe.Top = ListViewAnzeige.Top
            LblListViewAnzeigeHilfe.Height = HH21
            LblListViewAnzeigeHilfe.Width = HW18
            LblListViewAnzeigeHilfe.BackColor = Color.White
            LblListViewAnzeigeHilfe.BringToFront()

            LblBuLoeAnzahl.Left = ListViewAnzeige.Left
            LblBuLoeAnzahl.Top = ListViewAnzeige.Top + ListViewAnzeige.Height + HH3
            LblBuLoeAnzahl.Height = HH24
            LblBuLoeAnzahl.Width = HW290
            ' The count label starts empty.
            LblBuLoeAnzahl.Text = Nothing
            LblBuLoeAnzahl.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblBuLoeAnzahl.ForeColor = Color.Black

            '-------------------------------------
            SubListViewObjNrFuellen()
            '-------------------------------------
        Catch ex As Exception
            ' Any exception ends the program. The message carries the last label from Err.Erl,
            ' FileClose() with no argument closes all open files, and End stops the application.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Form.Load !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


    '***************
    '* SeiteEinrichten_Click
    '***************
    Private Sub SeiteEinrichten_Click( _
            ByVal eventSender As System.Object, _
            ByVal eventArgs As System.EventArgs _
            ) _
        Handles SeiteEinrichten.Click

        Try

70:
            ' System Lesen
            H5PALLG2.SubSys6Open()
            ' The system values, including the HSysDruRand margins, are read before they are used
            ' below.
            H5PALLG2.SubSys6GetH()

            ' 2 neu
            PageSetupDialog1.Document = PrintDocument1
            PageSetupDialog1.AllowOrientation = False
            PageSetupDialog1.AllowMargins = True
            PageSetupDialog1.AllowPaper = True
            PageSetupDialog1.AllowPrinter = False
            PageSetupDialog1.EnableMetric = True

            ' The stored margins are in millimetres, and PageSettings margins are in hundredths of
            ' an inch, so each value is multiplied by 3.937…, the reciprocal of 0.254. For
            ' example, 20 mm becomes 78.74, which CInt rounds to 79.
            PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = CInt(HSysDruRandLinks * 3.937007874015748)
            PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = CInt(HSysDruRandRechts * 3.937007874015748)
            PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = CInt(HSysDruRandUnten * 3.937007874015748)
            PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = CInt(HSysDruRandOben * 3.937007874015748)
80:
            ' On OK, each margin is converted back and written both into PageSettings and into the
            ' shared field before SubSys6PutH is called. For example, 79 × 0.254 = 20.066 becomes
            ' 20 mm. On Cancel, the fields keep their old values.
            If PageSetupDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' Randeinstellungen von 100stel Zoll in mm umrechnen
                PageSetupDialog1.PageSettings.Margins.Left = CInt(PageSetupDialog1.PageSettings.Margins.Left * 0.254)
                HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left
                PageSetupDialog1.PageSettings.Margins.Right = CInt(PageSetupDialog1.PageSettings.Margins.Right * 0.254)
                HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right
                PageSetupDialog1.PageSettings.Margins.Bottom = CInt(PageSetupDialog1.PageSettings.Margins.Bottom * 0.254)
                HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom
                PageSetupDialog1.PageSettings.Margins.Top = CInt(PageSetupDialog1.PageSettings.Margins.Top * 0.254)
                HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top
                H5PALLG2.SubSys6PutH()
            End If
            ' DNr6Sys is closed on both the OK and the Cancel path.
            FileClose(DNr6Sys)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler In der Routine " & Name & ".SeiteEinrichten !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    '***************
    '* Druckerschrift_Click
    '***************
    '- Leere Sub mit Leben gefüllt am 20.12.2012
    Private Sub Druckerschrift_Click( _
            ByVal eventSender As System.Object, _
            ByVal eventArgs As System.EventArgs _
            ) _
        Handles Druckerschrift.Click

        ' HComDia1 is set to "DS" before H5PComDia1 is shown. Show is not modal, so this handler
        ' returns at once.
        HComDia1 = "DS"
        H5PComDia1.Show()

    End Sub

    '***************
    '* Druckvorschau Click
    '***************
    Private Sub Druckvorschau_Click( _
            ByVal eventSender As System.Object, _
            ByVal eventArgs As System.EventArgs _
            ) _
        Handles Druckvorschau.Click

        Try
20:
            ' The preview uses the same PrintDocument1 as printing, so both go through the same
            ' page handlers and counters.
            PrintPreviewDialog1.Document = PrintDocument1
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH510)
            If PrintPreviewDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' HDruZ2 is cleared before the real print; BeginPrint clears it again when the job
                ' starts.
                HDruZ2 = 0
                PrintDocument1.Print()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler In der Routine " & Name & ".Druckvorschau !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    '***************
    '* PrintDocument1_BeginPrint
    '***************
    Private Sub PrintDocument1_BeginPrint( _
            ByVal eventSender As System.Object, _
            ByVal eventArgs As System.Drawing.Printing.PrintEventArgs _
            ) _
        Handles PrintDocument1.BeginPrint
        ' Startwert für die Adressen auf aktuelle Druckseite.
        SZ = 0
        ' BeginPrint fires at the start of every job, for preview rendering and real printing
        ' alike, so each run starts SZ and HDruZ2 at zero.
        HDruZ2 = 0

    End Sub

End Class
