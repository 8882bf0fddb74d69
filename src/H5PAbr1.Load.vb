' Sets up the settlement start form by copying its size, colors, menu captions and house list from
' the start form, and hands the list's rows and selection back when the form closes. Load sizes
' the form, mirrors the menu texts and places each control from the one above or beside it. It
' fills the list only when the start form already holds houses. Menu handlers close open files and
' this form before showing another form, so FormClosing's copy back runs first. Errors in the
' handlers that use On Error report the numbered line, close files and end the program.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PAbr1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every close, including the Me.Close calls in the menu handlers below, so the start
    ''' form's list is rewritten before those handlers show the next form.
    ''' </summary>
    Private Sub H5PAbr1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Err.Erl in the handler returns the most recent numbered label reached (100, 200, 222,
        ' 224, 226, 228, 230), so those labels set the line number shown in the error message.
        On Error GoTo ERRORHandler

100:    FileClose()

        'Änderungsstand des ListViewObjNr retten:
200:    Haus6Start.ListViewObjNr.Items.Clear()
        ' Removing the custom sorter keeps the added rows from being reordered by it, so each row
        ' here keeps the same index on the start form; the selection copy at the end relies on
        ' matching indexes.
        Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing

        ' Column titles are copied by position, so the start form's list needs at least as many
        ' columns as this one; otherwise the indexer throws and the error handler ends the
        ' program.
        For Z1 = 0 To ListViewObjNr.Columns.Count - 1
            Haus6Start.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
        Next Z1

222:    For Z1 = 0 To ListViewObjNr.Items.Count - 1
            ' LVItemObjNr is a shared variable that is not local to this method; it is reused for
            ' the source row and later as the loop variable of the selection copy.
            LVItemObjNr = ListViewObjNr.Items.Item(Z1)
            ' SubItems(0) holds the item's own text, which becomes the new row's first column
            ' through Items.Add.
            HText1 = LVItemObjNr.SubItems(0).Text
224:        Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)

            ' Starts at 1 because column 0 was already filled by Items.Add; with 3 columns, Z2
            ' takes 1 and 2 and adds two sub-items, so each row ends up with one entry per column.
            For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                LVItemObjNr = ListViewObjNr.Items.Item(Z1)
226:            HText1 = LVItemObjNr.SubItems(Z2).Text
228:            Haus6Start.LVItemObjNr.SubItems.Add(HText1)
            Next Z2
        Next Z1

230:    For Each LVItemObjNr In ListViewObjNr.SelectedItems
            ' Selection is mirrored by index; this works because the rows were added above in the
            ' same order.
            Haus6Start.ListViewObjNr.Items.Item(LVItemObjNr.Index).Selected = True
        Next LVItemObjNr


        Exit Sub
ERRORHandler:
        ' An error while adding a sub-item, for example, reports 226 or 228 as the failing line.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        ' Closes all files opened with VB file numbers before End stops the whole application.
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Load sets KeyPreview to True, so this handler sees keys before the focused control does.
    ''' </summary>
    Private Sub H5PAbr1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Asc of the key character is compared with Keys.Escape (27) and Keys.Return (13), whose
        ' values equal those character codes.
        On Error GoTo ERRORHandler
111:    Select Case Asc(eventArgs.KeyChar)
            Case System.Windows.Forms.Keys.Escape
                ' Escape only has an effect while the list is at exactly its full height; it then
                ' collapses the list and restores its normal background color.
                If Me.ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                    Me.ListViewObjNr.Height = HListViewObjNrHoeheKlein
                    Me.ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
                    ' Without a selection there is nothing to scroll to, and SelectedIndices(0)
                    ' would throw.
                    If Me.ListViewObjNr.SelectedItems.Count > 0 Then
310:                    HListViewObjNrIndex = Me.ListViewObjNr.SelectedIndices(0)
                        ' SelectedIndices(0) is the lowest selected index; EnsureVisible scrolls
                        ' that row into the shrunken list's visible area.
                        If HListViewObjNrIndex >= 0 Then
312:                        Me.ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
                        End If
                    End If
                    Exit Sub
                End If
            Case System.Windows.Forms.Keys.Return
                eventArgs.KeyChar = "" 'Vermeide Piepton
                eventArgs.Handled = True 'Vermeide Piepton
                ' Sends a Tab so that Enter moves focus to the next control in tab order, the same
                ' as pressing Tab.
                System.Windows.Forms.SendKeys.Send("{TAB}")
        End Select
        Exit Sub
ERRORHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    Private Sub H5PAbr1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ERRORHandler

10:     Me.ForeColor = Haus6Start.ForeColor
        Me.BackColor = Haus6Start.BackColor
        Me.Width = Haus6Start.Width
        Me.Height = Haus6Start.Height
        ' Moves the form to the top-left corner while keeping the width and height just copied
        ' from the start form.
        Me.SetBounds(0, 0, Width, Height)

        KeyPreview = True

        SubBsFelderAkt()

        ' Menu captions are taken from the matching items on the start form, so both forms show
        ' the same texts.
        MnuSt.Text = Haus6Start.MnuSt.Text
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

        MenuStrip1.Left = Haus6Start.MenuStrip1.Left
        MenuStrip1.Top = Haus6Start.MenuStrip1.Top
        MenuStrip1.Height = Haus6Start.MenuStrip1.Height
        MenuStrip1.Width = Haus6Start.MenuStrip1.Width
        MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
        MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
        ' Both menu strips take their font from a label on the start form rather than from the
        ' start form's menu strips.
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

        ' HProgBez is assigned before SubMeTextProgBezAnw is called; HMeTextProgBezAnw, read right
        ' after, becomes the title, and the menu handlers below use HProgBez as the message box
        ' caption.
        HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAbrAbr.Text
        SubMeTextProgBezAnw()
        Me.Text = HMeTextProgBezAnw
        Me.Icon = Haus6Start.Icon

        MnuSt.BackColor = Haus6Start.MenuStrip1.BackColor
        MnuBuch.BackColor = Haus6Start.MenuStrip1.BackColor
        MnuAus.BackColor = Haus6Start.MenuStrip1.BackColor
        ' Only the settlement menu gets the yellow logo color; the other top-level menus take the
        ' menu strip color.
        MnuAbr.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
        MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
        MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor

        LblAbr1Oben1.Left = 0
        ' The layout is built top-down: each Top is the Top plus Height of the control above plus
        ' a gap, so changing one height shifts everything placed after it.
        LblAbr1Oben1.Top = MenuStrip2.Top + MenuStrip2.Height + HH3
        LblAbr1Oben1.Height = HH24
        LblAbr1Oben1.Width = MenuStrip2.Width
        LblAbr1Oben1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblAbr1Oben1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

410:    HListViewObjNrHoeheVoll = HH300
        ' The list starts at the small height; the Escape handler collapses it back to this value
        ' from the full height.
        HListViewObjNrHoeheKlein = HH180
        HListViewObjNrMaxAnz = 7
        ListViewObjNr.Left = 0
        ListViewObjNr.Top = LblAbr1Oben1.Top + LblAbr1Oben1.Height
        ListViewObjNr.Height = HListViewObjNrHoeheKlein
        ListViewObjNr.Width = LblAbr1Oben1.Width
        '-----------------------------------------------------------------------

        LblAbr1Von.Left = 0
        ' Positioned from the list's small height, so the controls below are laid out for the
        ' collapsed list.
        LblAbr1Von.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH18
        LblAbr1Von.Height = HH24 + HH3
        LblAbr1Von.Width = HW210
        LblAbr1Von.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
        '-----------------------------------------------------------------------

        DTPAbr1Von.Left = LblAbr1Von.Left + LblAbr1Von.Width
        ' The date row runs left to right, each control's Left being the previous control's Left
        ' plus Width: label, picker, helper label, label, picker, helper label.
        DTPAbr1Von.Top = LblAbr1Von.Top
        DTPAbr1Von.Height = HH24
        DTPAbr1Von.Width = HW105
        DTPAbr1Von.ShowCheckBox = True
        ' CustomFormat is used only while the picker's Format property is Custom; ShowCheckBox
        ' lets the user leave the date unchecked.
        DTPAbr1Von.CustomFormat = "MM.yyyy"
        '-----------------------------------------------------------------------

        LblAbr1VonHilfe.Left = DTPAbr1Von.Left + DTPAbr1Von.Width
        LblAbr1VonHilfe.Top = DTPAbr1Von.Top
        LblAbr1VonHilfe.Height = DTPAbr1Von.Height
        LblAbr1VonHilfe.Width = HW18
        '-----------------------------------------------------------------------

        LblAbr1Bis.Left = LblAbr1VonHilfe.Left + LblAbr1VonHilfe.Width
        LblAbr1Bis.Top = LblAbr1Von.Top
        LblAbr1Bis.Height = DTPAbr1Von.Height
        LblAbr1Bis.Width = HW57
        LblAbr1Bis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
        '-----------------------------------------------------------------------

        DTPAbr1Bis.Left = LblAbr1Bis.Left + LblAbr1Bis.Width
        DTPAbr1Bis.Top = LblAbr1Bis.Top
        DTPAbr1Bis.Height = HH24
        DTPAbr1Bis.Width = DTPAbr1Von.Width
        DTPAbr1Bis.ShowCheckBox = True
        DTPAbr1Bis.CustomFormat = "MM.yyyy"
        '-----------------------------------------------------------------------

        LblAbr1BisHilfe.Left = DTPAbr1Bis.Left + DTPAbr1Bis.Width
        LblAbr1BisHilfe.Top = DTPAbr1Bis.Top
        LblAbr1BisHilfe.Height = DTPAbr1Bis.Height
        LblAbr1BisHilfe.Width = HW18
        '-----------------------------------------------------------------------

        GroupAbr1PE.Left = 0
        ' The option group sits one gap below the date row and spans the same width as the header
        ' label.
        GroupAbr1PE.Top = LblAbr1Von.Top + LblAbr1Von.Height + HH18
        GroupAbr1PE.Height = HH300
        GroupAbr1PE.Width = LblAbr1Oben1.Width
        '-----------------------------------------------------------------------

        RadioAbr1P.Left = HW6
        RadioAbr1P.Top = HH30
        RadioAbr1P.Height = HH24
        RadioAbr1P.Text = "Probeabrechnung"
        '-----------------------------------------------------------------------

        LblAbr1P1.Left = RadioAbr1P.Left + HW33
        LblAbr1P1.Top = RadioAbr1P.Top + HH24
        LblAbr1P1.Height = HH21
        ' The explanation labels are indented HW33 from the radio button and share this width.
        LblAbr1P1.Width = HW900 + HW45
        LblAbr1P1.Text = "Die Probeabrechnung können Sie für alle oder einzelne Wohnungen erstellen."
        '-----------------------------------------------------------------------

        LblAbr1P2.Left = LblAbr1P1.Left
        LblAbr1P2.Top = LblAbr1P1.Top + LblAbr1P1.Height
        LblAbr1P2.Height = HH21
        LblAbr1P2.Width = LblAbr1P1.Width
        LblAbr1P2.Text = "Die Daten bleiben unverändert und können von Ihnen noch geändert werden."
        '-----------------------------------------------------------------------

        LblAbr1P3.Left = LblAbr1P1.Left
        LblAbr1P3.Top = LblAbr1P2.Top + LblAbr1P2.Height
        LblAbr1P3.Height = HH21
        LblAbr1P3.Width = LblAbr1P1.Width
        LblAbr1P3.Text = "Anschließend können Sie die Probeabrechnung beliebig oft wiederholen."
        '-----------------------------------------------------------------------

        RadioAbr1E.Left = RadioAbr1P.Left
        ' The final-settlement option sits HH12 below the last trial-run explanation line.
        RadioAbr1E.Top = LblAbr1P3.Top + LblAbr1P3.Height + HH12
        RadioAbr1E.Height = RadioAbr1P.Height
        RadioAbr1E.Text = "endgültige Abrechnung"
        '-----------------------------------------------------------------------

        LblAbr1E1.Left = LblAbr1P1.Left
        LblAbr1E1.Top = RadioAbr1E.Top + HH24
        LblAbr1E1.Height = HH21
        LblAbr1E1.Width = LblAbr1P1.Width
        LblAbr1E1.Text = "Nach der Probeabrechnung muss immer noch eine endgültige Abrechnung gefahren werden."
        '-----------------------------------------------------------------------

        LblAbr1E2.Left = LblAbr1E1.Left
        LblAbr1E2.Top = LblAbr1E1.Top + LblAbr1E1.Height
        LblAbr1E2.Height = HH21
        LblAbr1E2.Width = LblAbr1P1.Width
        LblAbr1E2.Text = "Die endgültige Abrechnung wird für alle Wohnungen erstellt."
        '-----------------------------------------------------------------------

        LblAbr1E3.Left = LblAbr1E1.Left
        LblAbr1E3.Top = LblAbr1E2.Top + LblAbr1E2.Height
        LblAbr1E3.Height = HH21
        LblAbr1E3.Width = LblAbr1P1.Width
        ' HTextBkOderNkVoll is inserted into the sentence, so this label's text depends on a value
        ' set outside this method.
        HText1 = "Die Vorträge für " & HTextBkOderNkVoll
        LblAbr1E3.Text = HText1 & " in den Wohnungs-Stammdaten werden verändert."
        '-----------------------------------------------------------------------

        LblAbr1E4.Left = LblAbr1E1.Left
        LblAbr1E4.Top = LblAbr1E3.Top + LblAbr1E3.Height
        LblAbr1E4.Height = HH21
        LblAbr1E4.Width = LblAbr1P1.Width
        LblAbr1E4.Text = "Die Buchungen (Zahlungen und Sollstellungen) bleiben für die Auswertung erhalten und werden später von Ihnen gelöscht."
        '-----------------------------------------------------------------------

        LblAbr1E5.Left = LblAbr1E1.Left
        LblAbr1E5.Top = LblAbr1E4.Top + LblAbr1E4.Height
        LblAbr1E5.Height = HH21
        LblAbr1E5.Width = LblAbr1P1.Width
        LblAbr1E5.Text = "Eine Wiederholung der Abrechnung kann nur nach einer Rücksicherung stattfinden,"
        '-----------------------------------------------------------------------

        LblAbr1E6.Left = LblAbr1E1.Left
        LblAbr1E6.Top = LblAbr1E5.Top + LblAbr1E5.Height
        LblAbr1E6.Height = HH21
        LblAbr1E6.Text = "deshalb sollten Sie vor dem Start noch eine Sicherung vornehmen."
        '-----------------------------------------------------------------------

        ButtonAbr1SichStart.Left = LblAbr1E6.Left + LblAbr1E6.Width + HW6
        ' LblAbr1E6 gets no Width here, so the button's Left depends on whatever width that label
        ' already has.
        ButtonAbr1SichStart.Top = LblAbr1E6.Top
        ButtonAbr1SichStart.Height = HH30
        ButtonAbr1SichStart.Width = HW176
        ButtonAbr1SichStart.BackColor = Haus6Start.LblColorLeave.BackColor
        ButtonAbr1SichStart.ForeColor = System.Drawing.Color.Black
        '-----------------------------------------------------------------------

        ButtonAbr1Vor.Left = HW450
        ' The forward button has a fixed Left and sits HH9 below the option group, matching the
        ' backup button's width.
        ButtonAbr1Vor.Top = GroupAbr1PE.Top + GroupAbr1PE.Height + HH9
        ButtonAbr1Vor.Height = HH30
        ButtonAbr1Vor.Width = ButtonAbr1SichStart.Width
        ButtonAbr1Vor.BackColor = Haus6Start.LblColorLeave.BackColor
        ButtonAbr1Vor.ForeColor = System.Drawing.Color.Black

        ' Preselects the trial run, which the labels describe as leaving the data unchanged and
        ' repeatable.
        RadioAbr1P.Checked = True
        '-----------------------------------------------------------------------

        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            ' With no house in the start form's list, the user is warned and the list here stays
            ' empty; the form itself remains open.
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
            "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
             ">Häuser bearbeiten<" & vbCrLf & _
             ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Exclamation, HProgBez)
            Exit Sub
        Else
            ' Reached only when the start form holds at least one house.
            Call SubListViewObjNrFuellen()
        End If

        Exit Sub

ERRORHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    Public Sub MnuAbr1Ende_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbr1Ende.Click
        ' Me.Close raises FormClosing, which copies the list back to the start form.
        FileClose()
        Me.Close()
    End Sub

    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        ' Files are closed and this form is closed, with its list copied back, before the next
        ' form is shown.
        FileClose()
        Me.Close()
        H5PObj1.Show()
    End Sub

    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        FileClose()
        Me.Close()
        H5PVKto1.Show()
    End Sub

    Private Sub MnuStEht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStEht.Click
        FileClose()
        Me.Close()
        H5PEht1.Show()
    End Sub

    Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        H5PAnw.Show()
    End Sub

    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
        ' Same guard as in Load but with the Critical icon; the target form is opened only when
        ' the start form holds at least one house, otherwise this form stays open.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & _
             ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
             ">Häuser bearbeiten<" & vbCrLf & _
             ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            FileClose()
            Me.Close()
            H5PAnzSt.Show()
        End If
    End Sub

    Public Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
        ' Same house guard as the previous handler, here leading to H5PTermigO.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & _
             ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
             ">Häuser bearbeiten<" & vbCrLf & _
             ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            FileClose()
            Me.Close()
            H5PTermigO.Show()
        End If
    End Sub

    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
        ' Same house guard, leading to H5PWordgO.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & _
             ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
             ">Häuser bearbeiten<" & vbCrLf & _
             ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            FileClose()
            Me.Close()
            H5PWordgO.Show()
        End If
    End Sub

    ''' <summary>
    ''' Only warns when no house is stored; when houses exist, this handler does nothing else.
    ''' </summary>
    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click
        On Error GoTo ERRORHandler

111:    If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
             ">Häuser bearbeiten<" & vbCrLf & _
             ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If

        ' Without this exit, the code would fall through into the error handler.
        Exit Sub
ERRORHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuBuch !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End

    End Sub

End Class
