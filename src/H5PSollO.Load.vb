' Builds the form that collects a date, a month, three text lines and a list of units and booking
' texts, taking its colours, size, icon, menu captions and menu strip geometry from Haus6Start so
' that it looks like the main form. The Load handler sizes and stacks every control from shared
' height and width values such as HH24 and HW18, then fills ListViewBuTexte. The print handlers
' share PrintDocument1, and page setup reads and writes the shared margin values through the Sys6
' routines. Each menu handler closes all open files and this form before showing the next form.
' Option Strict Off allows the implicit Date-to-String and Integer-to-Boolean conversions used
' below.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles

Partial Friend Class H5PSollO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads; any exception shows an error text through SubFehlermeldung,
    ''' closes all files and ends the whole program.
    ''' </summary>
    Private Sub H5PSollO_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Err.Erl returns the last numbered label reached, so the error text reports 10 for a
        ' failure before label 30 and 30 for any failure after it.
        Try
10:         Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            Me.Width = Haus6Start.Width
            Me.Height = Haus6Start.Height
            ' Moves the form to the screen's top-left corner at the main form's size.
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            ' With KeyPreview on, the form's key events fire before those of the focused control.
            Me.KeyPreview = True

            ' SubBsFelderAkt runs before the captions are copied.
            SubBsFelderAkt()
            'BS-Felder aktualisieren, BS-Menüs in allen Menüleisten einstellen, BS-Labels ohne Label1 einstellen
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

            ' Gives both menu strips the main form's position, size and colours, and the font of
            ' Haus6Start.LblBsFontMenus.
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

            ' HProgBez must be set before SubMeTextProgBezAnw runs, because that routine supplies
            ' HMeTextProgBezAnw for the title bar; HProgBez is also the caption of the message
            ' boxes below.
            HProgBez = "HAUS6.17.1 Test  " + Haus6Start.MnuBuchSollO.Text
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon

            MnuSt.BackColor = Haus6Start.MenuStrip1.BackColor
            ' Only the booking menu takes the yellow logo colour; every other top menu takes the
            ' strip colour.
            MnuBuch.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            MnuAus.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor

            'hier Typische Positionsaufteilung der SollO-Maske
30:         LblSollOUeb1.Left = 0
            LblSollOUeb1.Top = MenuStrip2.Top + MenuStrip2.Height
            LblSollOUeb1.Height = HH24
            LblSollOUeb1.Width = MenuStrip2.Width
            LblSollOUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblSollOUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblSollOUeb1.Text = Haus6Start.MnuBuchSollO.Text

            LblSollODatum.Left = 0
            LblSollODatum.Top = LblSollOUeb1.Top + LblSollOUeb1.Height + HH6
            LblSollODatum.Height = HH24
            LblSollODatum.Width = HW300
            LblSollODatum.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            ' The input column starts where the label column ends, at HW300.
            DTPSollODatum.Left = LblSollODatum.Left + LblSollODatum.Width
            DTPSollODatum.Top = LblSollODatum.Top
            DTPSollODatum.Height = LblSollODatum.Height
            DTPSollODatum.Width = HW126
            DTPSollODatum.ShowCheckBox = True
            DTPSollODatum.CustomFormat = "dd.MM.yyyy"
            ' Starts the date picker on the value held in HTagesDatumTTMMJJJJ.
            DTPSollODatum.Value = HTagesDatumTTMMJJJJ

            LblSollODatumHilfe.Left = DTPSollODatum.Left + DTPSollODatum.Width
            LblSollODatumHilfe.Top = DTPSollODatum.Top
            LblSollODatumHilfe.Height = HH24
            LblSollODatumHilfe.Width = HW18

            LblSollOAbMo.Left = 0
            ' The label above is HH24 tall, so this row sits directly under it with no gap.
            LblSollOAbMo.Top = LblSollODatum.Top + HH24
            LblSollOAbMo.Height = HH24
            LblSollOAbMo.Width = LblSollODatum.Width
            LblSollOAbMo.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            DTPSollOAbMo.Left = DTPSollODatum.Left
            DTPSollOAbMo.Top = LblSollOAbMo.Top
            DTPSollOAbMo.Height = HH24
            DTPSollOAbMo.Width = DTPSollODatum.Width
            DTPSollOAbMo.ShowCheckBox = True
            DTPSollOAbMo.CustomFormat = "MM.yyyy"
            ' The month is cut from the date's text: for 15.03.2024 rendered as dd.MM.yyyy, Mid
            ' from position 4 for 7 characters gives "03.2024", which CDate reads as a month and
            ' year.
            DTPSollOAbMo.Value = CDate(VB.Mid(DTPSollODatum.Value, 4, 7))

            LblSollOAbMoHilfe.Left = DTPSollOAbMo.Left + DTPSollOAbMo.Width
            LblSollOAbMoHilfe.Top = DTPSollOAbMo.Top
            LblSollOAbMoHilfe.Height = HH24
            LblSollOAbMoHilfe.Width = HW18

            LblSollOTextE.Left = 0
            LblSollOTextE.Top = LblSollOAbMo.Top + LblSollOAbMo.Height + HH6
            LblSollOTextE.Height = HH30
            LblSollOTextE.Width = LblSollODatum.Width
            LblSollOTextE.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtSollOTextE.Left = DTPSollODatum.Left
            TxtSollOTextE.Top = LblSollOTextE.Top
            TxtSollOTextE.Height = LblSollOTextE.Height
            ' The text boxes reach HW18 further than the date pickers, so they also cover the
            ' column of the help labels.
            TxtSollOTextE.Width = DTPSollODatum.Width + HW18

            LblSollOTextM.Left = 0
            LblSollOTextM.Top = LblSollOTextE.Top + LblSollOTextE.Height
            LblSollOTextM.Height = LblSollOTextE.Height
            LblSollOTextM.Width = LblSollODatum.Width
            LblSollOTextM.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtSollOTextM.Left = DTPSollODatum.Left
            TxtSollOTextM.Top = LblSollOTextM.Top
            TxtSollOTextM.Height = LblSollOTextM.Height
            TxtSollOTextM.Width = TxtSollOTextE.Width

            LblSollOText3.Left = 0
            LblSollOText3.Top = LblSollOTextM.Top + LblSollOTextM.Height
            LblSollOText3.Height = LblSollOTextE.Height
            LblSollOText3.Width = LblSollODatum.Width
            LblSollOText3.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtSollOText3.Left = DTPSollODatum.Left
            TxtSollOText3.Top = LblSollOText3.Top
            TxtSollOText3.Height = LblSollOText3.Height
            TxtSollOText3.Width = TxtSollOTextE.Width

            ButtonSollOStart.Left = LblSollODatum.Left
            ButtonSollOStart.Top = LblSollOText3.Top + LblSollOText3.Height + HH6
            ButtonSollOStart.Height = HH30
            ' Spans the label column plus the text box column.
            ButtonSollOStart.Width = LblSollOTextE.Width + TxtSollOTextE.Width
            ButtonSollOStart.BackColor = Haus6Start.LblColorLeave.BackColor
            ButtonSollOStart.ForeColor = Color.Black

            LblListViewAnzeigeEhtNr.Left = LblSollODatum.Left
            LblListViewAnzeigeEhtNr.Top = ButtonSollOStart.Top + ButtonSollOStart.Height + HH3
            LblListViewAnzeigeEhtNr.Height = HH24
            LblListViewAnzeigeEhtNr.Width = LblSollOUeb1.Width
            LblListViewAnzeigeEhtNr.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblListViewAnzeigeEhtNr.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblListViewAnzeigeEhtNr.Text = "Sollstellungen sind für folgende Einheiten vorgesehen:  "

            ' Placed over the last HW18 of the header label; BringToFront keeps it drawn above
            ' that label.
            LblListViewAnzeigeEhtNrHilfe.Left = LblListViewAnzeigeEhtNr.Left + LblListViewAnzeigeEhtNr.Width - HW18
            LblListViewAnzeigeEhtNrHilfe.Top = LblListViewAnzeigeEhtNr.Top
            LblListViewAnzeigeEhtNrHilfe.Height = LblListViewAnzeigeEhtNr.Height
            LblListViewAnzeigeEhtNrHilfe.Width = HW18
            LblListViewAnzeigeEhtNrHilfe.BringToFront()

            ListViewAnzeigeEhtNr.Left = LblSollODatum.Left
            ListViewAnzeigeEhtNr.Top = LblListViewAnzeigeEhtNr.Top + LblListViewAnzeigeEhtNr.Height + HH3
            ' The list is HH300 plus HH60 tall.
            ListViewAnzeigeEhtNr.Height = HH300 + HH60
            ListViewAnzeigeEhtNr.Width = LblSollOUeb1.Width

            ' Left edge is the label, date picker and help label widths added up, plus an HW6 gap,
            ' so the button sits to the right of the date row.
            ButtonSollOAnzNeuEhtNr.Left = LblSollODatum.Width + DTPSollODatum.Width + LblSollODatumHilfe.Width + HW6
            ButtonSollOAnzNeuEhtNr.Top = DTPSollODatum.Top
            ButtonSollOAnzNeuEhtNr.Height = HH30
            ButtonSollOAnzNeuEhtNr.Width = HW126
            ButtonSollOAnzNeuEhtNr.Text = "Anzeige neu"

            ' The booking text list shares the button's left edge and starts at the first text box
            ' row.
            ListViewBuTexte.Left = ButtonSollOAnzNeuEhtNr.Left
            ListViewBuTexte.Top = TxtSollOTextE.Top
            ListViewBuTexte.Height = HListViewBuTexteHoeheKlein
            ListViewBuTexte.Width = HW330

            ' Sits level with the start button and as wide as ListViewBuTexte.
            LblSollOFertig.Left = ListViewBuTexte.Left
            LblSollOFertig.Top = ButtonSollOStart.Top
            LblSollOFertig.Height = ButtonSollOStart.Height
            LblSollOFertig.Width = ListViewBuTexte.Width
            LblSollOFertig.Text = Nothing
            LblSollOFertig.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblSollOFertig.ForeColor = Color.Black
            ' 0 converts to False, so the label stays hidden after loading.
            LblSollOFertig.Visible = 0

            ' Fills the booking text list only after all sizes and positions have been set.
            SubListViewBuTexteFuellen()

            Cursor = System.Windows.Forms.Cursors.Default

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".Load !" + vbCrLf + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Closes every file opened through VB file numbers before the form closes.
    ''' </summary>
    Public Sub MnuSollOEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSollOEnde.Click
        FileClose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each Enter handler trims the box's text and marks the focused box with the LblColorEnter
    ''' colour.
    ''' </summary>
    Private Sub TxtSollOText3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtSollOText3.Enter
        Me.TxtSollOText3.Text = Trim(TxtSollOText3.Text)
        Me.TxtSollOText3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollOTextE_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtSollOTextE.Enter
        Me.TxtSollOTextE.Text = Trim(TxtSollOTextE.Text)
        Me.TxtSollOTextE.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollOTextM_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtSollOTextM.Enter
        Me.TxtSollOTextM.Text = Trim(TxtSollOTextM.Text)
        Me.TxtSollOTextM.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' Keeps the month picker in step with the date picker whenever the calendar closes or the
    ''' focus leaves.
    ''' </summary>
    Private Sub DTPSollODatum_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPSollODatum.CloseUp
        ' Takes the last seven characters of the date's text: 15.03.2024 gives "03.2024", which
        ' sets the month picker to March 2024.
        DTPSollOAbMo.Value = VB.Right(DTPSollODatum.Value, 7)
    End Sub

    Private Sub DTPSollODatum_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPSollODatum.Leave
        DTPSollOAbMo.Value = VB.Right(DTPSollODatum.Value, 7)
    End Sub

    ''' <summary>
    ''' Loads the saved settings, shows the page setup dialog with margins only, saves the margins
    ''' if the user confirms, and closes the settings file in both cases.
    ''' </summary>
    Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        ' SubSys6Open and SubSys6GetH must run first so the HSysDruRand values hold the stored
        ' margins.
        SubSys6Open()
        SubSys6GetH()

        PageSetupDialog1.Document = PrintDocument1

        ' Orientation and printer choice are locked; only paper and margins can change.
        PageSetupDialog1.AllowOrientation = False
        PageSetupDialog1.AllowMargins = True
        PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False
        PageSetupDialog1.EnableMetric = True

        ' Margins take hundredths of an inch; multiplying a millimetre value by 100 / 25.4
        ' converts it, so 10 mm becomes 39.37, stored as 39.
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748

        If PageSetupDialog1.ShowDialog() = DialogResult.OK Then
            ' Multiplying by 0.254 turns hundredths of an inch back into millimetres: 39 gives
            ' 9.906, which rounds to 10 when stored as an Integer margin, and that value goes into
            ' HSysDruRandLinks.
            PageSetupDialog1.PageSettings.Margins.Left = PageSetupDialog1.PageSettings.Margins.Left * 0.254
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left
            PageSetupDialog1.PageSettings.Margins.Right = PageSetupDialog1.PageSettings.Margins.Right * 0.254
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right
            PageSetupDialog1.PageSettings.Margins.Bottom = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom
            PageSetupDialog1.PageSettings.Margins.Top = PageSetupDialog1.PageSettings.Margins.Top * 0.254
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top

            ' Writes the changed margins back only on OK.
            SubSys6PutH()
        End If
        ' Closes the settings file whether or not the dialog was confirmed.
        FileClose(DNr6Sys)
    End Sub

    ''' <summary>
    ''' Shows the preview of PrintDocument1 in a window HW900 by HH540 and prints only if the dialog
    ''' returns OK.
    ''' </summary>
    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click

        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
        If PrintPreviewDialog1.ShowDialog() = DialogResult.OK Then
            ' HDruZ2 is zeroed before each Print call, here and in Drucken_Click.
            HDruZ2 = 0
            PrintDocument1.Print()
        End If

    End Sub

    ''' <summary>
    ''' Lets the user choose a printer, a selection, some pages or a file, then prints
    ''' PrintDocument1 with HDruZ2 reset; a failure reports label 111, closes all files and ends the
    ''' program.
    ''' </summary>
    Private Sub Drucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drucken.Click
        Try
111:        PrintDialog1.Document = PrintDocument1

            PrintDialog1.AllowSelection = True
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = True
            If PrintDialog1.ShowDialog() = DialogResult.OK Then
                HDruZ2 = 0
                PrintDocument1.Print()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".Drucken !" + vbCrLf + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Sets HComDia1 to "DS" before Show, so code in H5PComDia1 that runs while it is shown sees
    ''' that value.
    ''' </summary>
    Private Sub Druckerschrift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub


    ''' <summary>
    ''' Each menu handler closes all files and this form before showing its target form.
    ''' </summary>
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        FileClose()
        Me.Close()
        H5PObj1.Show()
    End Sub

    ''' <summary>
    ''' Without at least one house in Haus6Start.ListViewObjNr, only a message naming the menu path
    ''' for entering a house appears, and this form stays open; the same check guards the Eht, Anz
    ''' and WordgO handlers.
    ''' </summary>
    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click

        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" + vbCrLf +
            "Nur Aufruf" + vbCrLf +
            ">Stammdaten Häuser/Konten/Wohnungen<" + vbCrLf +
               ">Häuser bearbeiten<" + vbCrLf +
                    ">Haus erfassen< " + vbCrLf +
                         "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()
            Me.Close()
            H5PVKto1.Show()
        End If

    End Sub

    Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click

        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" + vbCrLf +
            "Nur Aufruf" + vbCrLf +
            ">Stammdaten Häuser/Konten/Wohnungen<" + vbCrLf +
               ">Häuser bearbeiten<" + vbCrLf +
                    ">Haus erfassen< " + vbCrLf +
                         "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()
            Me.Close()
            H5PEht1.Show()
        End If

    End Sub

    ''' <summary>
    ''' Opens H5PAnw without the house check used by the other handlers.
    ''' </summary>
    Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        H5PAnw.Show()
    End Sub

    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click

        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" + vbCrLf +
            "Nur Aufruf" + vbCrLf +
            ">Stammdaten Häuser/Konten/Wohnungen<" + vbCrLf +
               ">Häuser bearbeiten<" + vbCrLf +
                    ">Haus erfassen< " + vbCrLf +
                         "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()
            Me.Close()
            H5PAnzSt.Show()
        End If

    End Sub


    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click

        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" + vbCrLf +
            "Nur Aufruf" + vbCrLf +
            ">Stammdaten Häuser/Konten/Wohnungen<" + vbCrLf +
               ">Häuser bearbeiten<" + vbCrLf +
                    ">Haus erfassen< " + vbCrLf +
                         "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()
            Me.Close()
            H5PWordgO.Show()
        End If

    End Sub
End Class
