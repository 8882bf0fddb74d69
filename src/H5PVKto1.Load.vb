' Sets up and drives a form for editing accounts by house: the load handler copies colours, size,
' icon and menu captions from the Haus6Start form, then lays out the controls and fills the house
' list. The input fields sit in one row, each placed at the previous control's Left plus Width,
' and the account list, the buttons and a "no account" group box are stacked below that row. The
' load handler enables KeyPreview and records the full and small heights of the house list. The
' key handler relies on both: it counts typed keys in ZKeyPress, collapses the list on Escape and
' turns Enter into Tab. Both handlers report any runtime error through SubFehlermeldung, close all
' open files and end the program.
Partial Friend Class H5PVKto1
    Inherits System.Windows.Forms.Form

#Region "Windows Form-Designer generierter Code "
#End Region

    ''' <summary>
    ''' Because Load sets KeyPreview, this handler sees every key pressed in any control of the form
    ''' before that control does.
    ''' </summary>
    Private Sub H5PVKto1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
111:    On Error GoTo ErrorHandler
        ' Any key hides the save-finished label, so it disappears as soon as the user starts
        ' typing again.
        LblVKto1SpEnde.Visible = False
        ' Only characters from the space upward are counted. Control keys other than
        ' backspace leave ZKeyPress unchanged.
        If eventArgs.KeyChar >= " " Then
            ZKeyPress = ZKeyPress + 1
        End If
        ' Asc gives the character code, and it is compared with Keys values whose numbers match
        ' those codes: Back is 8, Enter is 13 and Escape is 27.
        Select Case Asc(eventArgs.KeyChar)
            Case System.Windows.Forms.Keys.Back
                ' Backspace (code 8) lies below the space, so the test above skips it; counting it
                ' here makes deletions count as well. For example, typing "ab" and then Backspace
                ' leaves ZKeyPress at 3.
                ZKeyPress = ZKeyPress + 1
            Case System.Windows.Forms.Keys.Escape
                ' Escape acts only when the list is at its full height. At any other height the
                ' key falls through to the Exit Sub below and does nothing.
                If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                    ListViewObjNr.Height = CInt(HListViewObjNrHoeheKlein)
                    ' Shrinking the list also restores the same leave colour that the buttons use.
                    ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
                    If ListViewObjNr.SelectedItems.Count > 0 Then
310:                    HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                        ' After the list shrinks, the selected item is scrolled back into view so
                        ' it stays visible in the smaller list.
                        If HListViewObjNrIndex >= 0 Then
312:                        ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
                        End If
                    End If
                    Exit Sub
                End If
            Case System.Windows.Forms.Keys.Enter
                eventArgs.KeyChar = Chr(0)
                eventArgs.Handled = True ' Unterdruecken des Ablauftons
                ' Sends a Tab keystroke, which moves the focus to the next control in tab order.
                ' Enter therefore steps through the input fields.
                System.Windows.Forms.SendKeys.Send("{TAB}")
        End Select
        Exit Sub
ErrorHandler:
        ' Err.Erl holds the number of the last numbered line reached before the error: 111 at the
        ' start of the handler, or 310 or 312 inside the Escape branch.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        ' FileClose with no arguments closes every file opened with FileOpen. End then stops the
        ' whole application, so an error here is never recovered from.
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Every colour, size and caption is read from Haus6Start, so that form must already be loaded
    ''' when this one opens.
    ''' </summary>
    Private Sub H5PVKto1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
112:    On Error GoTo ErrorHandler
        Me.ForeColor = Haus6Start.ForeColor
        Me.BackColor = Haus6Start.BackColor
        Me.Width = Haus6Start.Width
        Me.Height = Haus6Start.Height
        ' Places the form at the screen origin with the start form's size.
        Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
        ' Needed so that the KeyPress handler above receives keys meant for the child controls.
        Me.KeyPreview = True
        SubBsFelderAkt()
        ' =========================================================  MenuItems & Menuleiste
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
        ' This item takes its caption from the start form's MnuBuchBuLoe, whose name differs from
        ' the local one.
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
        MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
        MenuStrip1.ShowItemToolTips = True
        ' ----------------------- zweite MenuStrip und die Dropdownmenues
        MenuStrip2.Left = Haus6Start.MenuStrip2.Left
        MenuStrip2.Top = Haus6Start.MenuStrip2.Top
        MenuStrip2.Height = Haus6Start.MenuStrip2.Height
        MenuStrip2.Width = Haus6Start.MenuStrip2.Width
        MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
        MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor
        MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        MenuStrip2.ShowItemToolTips = True
        ' HProgBez must be set before SubMeTextProgBezAnw, which produces HMeTextProgBezAnw for
        ' the title bar. HProgBez also titles the message box near the end of Load.
        HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuStVKto.Text
        SubMeTextProgBezAnw()
        Me.Text = HMeTextProgBezAnw
        Me.Icon = Haus6Start.Icon
        ' MnuSt gets the yellow logo colour, while the other top-level menus take the plain bar
        ' colour.
        MnuSt.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
        MnuBuch.BackColor = Haus6Start.MenuStrip1.BackColor
        MnuAus.BackColor = Haus6Start.MenuStrip1.BackColor
        MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
        MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
        MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor
        ' ======================================================= ENDE  MenuItems & Menuleiste
        ' ======================================================= Kopfdaten & Strichinformationen
        LblVKto1Ueb1.Left = 0
        ' The header label starts directly below the second menu strip and spans its width.
        LblVKto1Ueb1.Top = MenuStrip2.Top + MenuStrip2.Height
        LblVKto1Ueb1.Height = HH30
        LblVKto1Ueb1.Width = MenuStrip2.Width
        LblVKto1Ueb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblVKto1Ueb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
        LblVKto1Ueb1.Text = "Hier bearbeiten Sie die HAUS6-Konten (Nr. 1-99) und bestimmen die Verarbeitungsart zur Verbuchung der Zahlungen."
        ' ======================================================= ENDE Kopfdaten & Strichinformationen
        ' ======================================================= ListView ObjNr & Texteingabefelder HausNr Kontonummer und Bemerkung
        HListViewObjNrHoeheVoll = HH300
        HListViewObjNrHoeheKlein = HH120
        ' Set here but not read anywhere in this file.
        HListViewObjNrMaxAnz = 4 ' Anzahl der anzuzeigenden Items
        ListViewObjNr.Left = 0
        ListViewObjNr.Top = LblVKto1Ueb1.Top + LblVKto1Ueb1.Height + HH6
        ListViewObjNr.Height = CInt(HListViewObjNrHoeheKlein)
        ListViewObjNr.Width = MenuStrip2.Width
        TxtVKto1Nr.Left = 0
        ' The input row's Top is computed from the list's small height, so the row does not move
        ' if the list height changes later.
        TxtVKto1Nr.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH12
        TxtVKto1Nr.Height = HH24
        TxtVKto1Nr.Width = HW90 + HW6
        ' From here on each control's Left is the previous control's Left plus its Width, so
        ' widening one field shifts every field to its right. A help label of width HW18 follows
        ' each input.
        LblVKto1NrHilfe.Left = TxtVKto1Nr.Left + TxtVKto1Nr.Width
        LblVKto1NrHilfe.Top = TxtVKto1Nr.Top
        LblVKto1NrHilfe.Height = TxtVKto1Nr.Height
        LblVKto1NrHilfe.Width = HW18
        TxtVKto1Kurz.Left = LblVKto1NrHilfe.Left + LblVKto1NrHilfe.Width
        TxtVKto1Kurz.Top = TxtVKto1Nr.Top
        TxtVKto1Kurz.Height = TxtVKto1Nr.Height
        TxtVKto1Kurz.Width = HW150
        CboVKto1Ver.Left = TxtVKto1Kurz.Left + TxtVKto1Kurz.Width
        CboVKto1Ver.Top = TxtVKto1Nr.Top
        CboVKto1Ver.Width = HW250
        LblCboVKto1VerHilfe.Left = CboVKto1Ver.Left + CboVKto1Ver.Width
        LblCboVKto1VerHilfe.Top = TxtVKto1Nr.Top
        LblCboVKto1VerHilfe.Height = TxtVKto1Nr.Height
        LblCboVKto1VerHilfe.Width = HW18
        TxtVKto1MwStProz.Left = LblCboVKto1VerHilfe.Left + LblCboVKto1VerHilfe.Width
        TxtVKto1MwStProz.Top = TxtVKto1Nr.Top
        TxtVKto1MwStProz.Height = TxtVKto1Nr.Height
        TxtVKto1MwStProz.Width = HW81 - HW18
        LblVKto1MwStProzHilfe.Left = TxtVKto1MwStProz.Left + TxtVKto1MwStProz.Width
        LblVKto1MwStProzHilfe.Top = TxtVKto1MwStProz.Top
        LblVKto1MwStProzHilfe.Height = TxtVKto1MwStProz.Height
        LblVKto1MwStProzHilfe.Width = HW18
        PanVKto1EM.Left = LblVKto1MwStProzHilfe.Left + LblVKto1MwStProzHilfe.Width
        PanVKto1EM.Top = TxtVKto1Nr.Top
        PanVKto1EM.Height = TxtVKto1Nr.Height
        PanVKto1EM.Width = HW165 - HW18
        ' The radio buttons are children of PanVKto1EM, so their Left of HW3 and Top of 0 are
        ' measured inside the panel.
        RadioVKto1E.Left = HW3
        RadioVKto1E.Top = 0
        RadioVKto1E.Height = TxtVKto1Nr.Height
        RadioVKto1E.Width = HW81
        RadioVKto1E.Text = "Eigent."
        RadioVKto1M.Left = RadioVKto1E.Left + RadioVKto1E.Width
        RadioVKto1M.Top = RadioVKto1E.Top
        RadioVKto1M.Height = TxtVKto1Nr.Height
        RadioVKto1M.Width = HW90
        RadioVKto1M.Text = "Mieter"
        LblVKto1AusgabenTragenHilfe.Left = PanVKto1EM.Left + PanVKto1EM.Width
        LblVKto1AusgabenTragenHilfe.Top = PanVKto1EM.Top
        LblVKto1AusgabenTragenHilfe.Height = PanVKto1EM.Height
        LblVKto1AusgabenTragenHilfe.Width = HW18
        TxtVKto1Bem.Left = LblVKto1AusgabenTragenHilfe.Left + LblVKto1AusgabenTragenHilfe.Width
        TxtVKto1Bem.Top = TxtVKto1Nr.Top
        TxtVKto1Bem.Height = TxtVKto1Nr.Height
        TxtVKto1Bem.Width = HW210
        LblVKto1BemHilfe.Left = TxtVKto1Bem.Left + TxtVKto1Bem.Width
        LblVKto1BemHilfe.Top = TxtVKto1Bem.Top
        LblVKto1BemHilfe.Height = TxtVKto1Bem.Height
        LblVKto1BemHilfe.Width = HW18
        ' ======================================================= ENDE ListView ObjNr & Texteingabefelder HausNr Kontonummer und Bemerkung
        ' ======================================================= ListView Kontonummer
        ListViewVKtoNr.Left = 0
        ' The account list starts HH3 below the input row and is as wide as the house list.
        ListViewVKtoNr.Top = TxtVKto1Nr.Top + TxtVKto1Nr.Height + HH3
        ListViewVKtoNr.Height = HH360
        ListViewVKtoNr.Width = ListViewObjNr.Width
        ' ======================================================= ENDE ListView Kontonummer
        ' =========================================================  Button Abbruch
        ButtonVKto1Abbruch.Left = CboVKto1Ver.Left
        ButtonVKto1Abbruch.Top = ListViewVKtoNr.Top + ListViewVKtoNr.Height + HH6
        ButtonVKto1Abbruch.Height = HH30
        ButtonVKto1Abbruch.Width = HW126
        ButtonVKto1Abbruch.BackColor = Haus6Start.LblColorLeave.BackColor
        ' =========================================================  Button Speichern
        ButtonVKto1Sp.Left = ButtonVKto1Abbruch.Left + ButtonVKto1Abbruch.Width + HW6
        ButtonVKto1Sp.Top = ButtonVKto1Abbruch.Top
        ButtonVKto1Sp.Height = ButtonVKto1Abbruch.Height
        ButtonVKto1Sp.Width = ButtonVKto1Abbruch.Width
        ButtonVKto1Sp.BackColor = Haus6Start.LblColorLeave.BackColor
        ' =========================================================  LblSpEnde
        LblVKto1SpEnde.Left = ButtonVKto1Sp.Left + ButtonVKto1Sp.Width + HW6
        LblVKto1SpEnde.Top = ButtonVKto1Sp.Top
        LblVKto1SpEnde.Height = ButtonVKto1Sp.Height
        LblVKto1SpEnde.Width = HW300
        LblVKto1SpEnde.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
        LblVKto1SpEnde.Visible = False
        ' =========================================================  Zaehlervariable Tastenanschlaege
        ZKeyPress = 0
        ' =========================================================  GroupBox: kein Konto vorhanden
        GroupBoxKeinKonto.Left = ListViewVKtoNr.Left + HW200
        GroupBoxKeinKonto.Top = ListViewVKtoNr.Top + HH60
        GroupBoxKeinKonto.Height = HH150
        GroupBoxKeinKonto.Width = HW440
        GroupBoxKeinKonto.Visible = True
        ' ---------------------------------------- Button KeinKontoErfassen
        ButtonKeinKontoErfassen.Left = HW9
        ButtonKeinKontoErfassen.Top = HH30
        ButtonKeinKontoErfassen.Height = HH30
        ButtonKeinKontoErfassen.Width = HW176
        ButtonKeinKontoErfassen.BackColor = Color.White
        ' ---------------------------------------- Button KeinKontoMuster
        ButtonKeinKontoMuster.Left = ButtonKeinKontoErfassen.Left
        ButtonKeinKontoMuster.Top = ButtonKeinKontoErfassen.Top + ButtonKeinKontoErfassen.Height + HH6
        ButtonKeinKontoMuster.Height = ButtonKeinKontoErfassen.Height
        ButtonKeinKontoMuster.Width = ButtonKeinKontoErfassen.Width
        ButtonKeinKontoMuster.BackColor = ButtonKeinKontoErfassen.BackColor
        ' ---------------------------------------- Button KeinKontoAbbruch
        ButtonKeinKontoAbbruch.Left = ButtonKeinKontoErfassen.Left
        ButtonKeinKontoAbbruch.Top = ButtonKeinKontoMuster.Top + ButtonKeinKontoMuster.Height + HH12
        ButtonKeinKontoAbbruch.Height = ButtonKeinKontoErfassen.Height
        ButtonKeinKontoAbbruch.Width = ButtonKeinKontoErfassen.Width
        ButtonKeinKontoAbbruch.BackColor = ButtonKeinKontoErfassen.BackColor
        ' ====================================================== ENDE: GroupBox kein Konto vorhanden
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            SubListViewObjNrFuellen()
        End If
        Exit Sub
ErrorHandler:
        ' The error path is the same as in KeyPress: Err.Erl is 112 unless a later numbered line
        ' was reached.
        HSubFehlerText1 = "Fehler im Modul H5PVKto1.Form.Load !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' BeginPrint fires once per print job before the first page, so SZ and HDruZ2 restart at 0 for
    ''' every job.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        SZ = 0
        HDruZ2 = 0
    End Sub

End Class
