' This form shows a per-house VAT detail listing for a chosen date range. Load takes its colours,
' size, menu captions and menu-strip geometry from Haus6Start, then lays out each control relative
' to the one before it. The house list fills only when Haus6Start already lists houses. KeyPress
' collapses the expanded house list on ESC and turns Enter into Tab, and SubMwStLoe deletes the
' selected payment rows. Each menu handler calls FileClose and closes this form before showing
' another, and every Catch reports the error line, closes files and ends the program.
Option Strict Off
Option Explicit On
Partial Friend Class H5PMwSt
	Inherits System.Windows.Forms.Form
	
	'UPGRADE_WARNING: Ereignis H5PMwSt.KeyPress kann beim Start eines Formulars ausgelöst werden. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub H5PMwSt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
22:     Try
            ' The keystroke arrives here before the focused control sees it because Load sets
            ' KeyPreview; only codes 27 and 13 are handled, and any other key passes through
            ' unchanged.
            Select Case Asc(eventArgs.KeyChar)
                Case 27 'ESC-Taste
                    ' ESC acts only while the house list is expanded to its full height; when it
                    ' is already small, ESC falls through and does nothing here.
                    If Me.ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        Me.ListViewObjNr.Height = CInt(HListViewObjNrHoeheKlein)
                        Me.ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
                        ' After shrinking, the selected house is scrolled into view so it stays
                        ' visible in the smaller list; with no selection, only the size and colour
                        ' change.
                        If Me.ListViewObjNr.SelectedItems.Count > 0 Then
310:                        HListViewObjNrIndex = Me.ListViewObjNr.SelectedIndices.Item(0)
                            If HListViewObjNrIndex >= 0 Then
312:                            Me.ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                            End If
                        End If
                        Exit Sub
                    End If
                Case 13 'Neue Zeile
                    ' Clearing the character and setting Handled keeps the Enter from reaching the
                    ' control, and the Tab that is sent instead moves focus to the next control in
                    ' tab order.
                    eventArgs.KeyChar = Chr(0)
                    eventArgs.Handled = True
                    System.Windows.Forms.SendKeys.Send("{TAB}")
                    Exit Sub
            End Select
        Catch ex As Exception
            ' Err.Erl returns the numeric line label last passed before the exception, such as 310
            ' or 312, so the message points to the failing step.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & _
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose with no arguments closes every file opened through the VB file functions
            ' before End stops the whole program at once.
            FileClose()
            End
        End Try
    End Sub

	'UPGRADE_WARNING: Ereignis H5PMwSt.Load kann beim Start eines Formulars ausgelöst werden. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub H5PMwSt_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
100:    Try

            '********************** Allgemeine Formularbelegungen: ***********************************
            Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            Me.Width = Haus6Start.Width
            Me.Height = Haus6Start.Height
            ' SetBounds moves the form to the top-left screen corner and repeats the size from the
            ' two lines above in a single call.
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            ' Needed so the form's KeyPress handler receives ESC and Enter ahead of the focused
            ' control.
            Me.KeyPreview = True

            SubBsFelderAkt()

            '****** Statik der Menueleiste: ******
            Me.MnuSt.Text = Haus6Start.MnuSt.Text
            ' Menu captions are copied from Haus6Start rather than set here, so both forms always
            ' show the same wording.
            Me.MnuStObj.Text = Haus6Start.MnuStObj.Text
            Me.MnuStVKto.Text = Haus6Start.MnuStVKto.Text
            Me.MnuStEht.Text = Haus6Start.MnuStEht.Text
            Me.MnuStAnw.Text = Haus6Start.MnuStAnw.Text
            Me.MnuStAnz.Text = Haus6Start.MnuStAnz.Text
            Me.MnuStTermigO.Text = Haus6Start.MnuStTermigO.Text
            Me.MnuStWordgO.Text = Haus6Start.MnuStWordgO.Text

            Me.MnuBuch.Text = Haus6Start.MnuBuch.Text
            Me.MnuBuchSolla.Text = Haus6Start.MnuBuchSolla.Text
            Me.MnuBuchSollO.Text = Haus6Start.MnuBuchSollO.Text
            Me.MnuBuchSollm.Text = Haus6Start.MnuBuchSollm.Text
            Me.MnuBuchSollKaut.Text = Haus6Start.MnuBuchSollKaut.Text
            Me.MnuBuchZahl.Text = Haus6Start.MnuBuchZahl.Text
            ' This caption comes from MnuBuchBuLoe on Haus6Start, not from an item of the same
            ' name.
            Me.MnuBuchLoe.Text = Haus6Start.MnuBuchBuLoe.Text
            Me.MnuBuchAltDatLoe.Text = Haus6Start.MnuBuchAltDatLoe.Text

            Me.MnuAus.Text = Haus6Start.MnuAus.Text
            Me.MnuAusJour.Text = Haus6Start.MnuAusJour.Text
            Me.MnuAusEinzM.Text = Haus6Start.MnuAusEinzM.Text
            Me.MnuAusEinzE.Text = Haus6Start.MnuAusEinzE.Text
            Me.MnuAusAusl.Text = Haus6Start.MnuAusAusl.Text
            Me.MnuAusKaut.Text = Haus6Start.MnuAusKaut.Text
            Me.MnuAusObjAu.Text = Haus6Start.MnuAusObjAu.Text
            Me.MnuAusEinUeb.Text = Haus6Start.MnuAusEinUeb.Text
            Me.MnuAusVorSt.Text = Haus6Start.MnuAusVorSt.Text
            Me.MnuAusMwSt.Text = Haus6Start.MnuAusMwSt.Text
            Me.MnuAusKonto.Text = Haus6Start.MnuAusKonto.Text
            Me.MnuAusSaldogO.Text = Haus6Start.MnuAusSaldogO.Text
            Me.MnuAusSaldoaO.Text = Haus6Start.MnuAusSaldoaO.Text
            Me.MnuAusMahn.Text = Haus6Start.MnuAusMahn.Text
            Me.MnuAusVermo.Text = Haus6Start.MnuAusVermo.Text

            Me.MnuAbr.Text = Haus6Start.MnuAbr.Text
            Me.MnuAbrManA.Text = Haus6Start.MnuAbrManA.Text
            Me.MnuAbrAbr.Text = Haus6Start.MnuAbrAbr.Text
            Me.MnuAbrWPla.Text = Haus6Start.MnuAbrWPla.Text

            Me.MnuSich.Text = Haus6Start.MnuSich.Text
            Me.MnuSichSich1.Text = Haus6Start.MnuSichSich1.Text
            Me.MnuSichSich2.Text = Haus6Start.MnuSichSich2.Text

            '****** Menüleiste: ******
            Me.MenuStrip1.Left = Haus6Start.MenuStrip1.Left
            ' Both menu strips copy Haus6Start's position, size, colours and menu font, so menus
            ' sit in the same place when forms are swapped.
            Me.MenuStrip1.Top = Haus6Start.MenuStrip1.Top
            Me.MenuStrip1.Height = Haus6Start.MenuStrip1.Height
            Me.MenuStrip1.Width = Haus6Start.MenuStrip1.Width
            Me.MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
            Me.MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
            Me.MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            Me.MenuStrip1.ShowItemToolTips = True

            Me.MenuStrip2.Left = Haus6Start.MenuStrip2.Left
            Me.MenuStrip2.Top = Haus6Start.MenuStrip2.Top
            Me.MenuStrip2.Height = Haus6Start.MenuStrip2.Height
            Me.MenuStrip2.Width = Haus6Start.MenuStrip2.Width
            Me.MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
            Me.MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor
            Me.MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            Me.MenuStrip2.ShowItemToolTips = True

            ' HProgBez becomes the title of every message box on this form and is built from the
            ' caption of the Ausgaben MwSt menu item.
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAusMwSt.Text

            SubMeTextProgBezAnw()
            ' The window caption is read from HMeTextProgBezAnw right after SubMeTextProgBezAnw
            ' runs.
            Me.Text = HMeTextProgBezAnw '09er
            Me.Icon = Haus6Start.Icon

            Me.MnuSt.BackColor = Haus6Start.MenuStrip1.BackColor
            Me.MnuBuch.BackColor = Haus6Start.MenuStrip1.BackColor
            ' Only the Ausgaben top menu, which holds the MwSt entry this form's title is built
            ' from, gets the yellow logo colour; the other top menus keep the strip colour.
            Me.MnuAus.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            Me.MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
            Me.MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
            Me.MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor

            '****** Menü Ausgaben MwSt: ******

            '** Überschrift:
            Me.LblMwStUeb1.Left = 0
            ' Layout runs top-down: the heading sits HH6 below MenuStrip2 and spans its full
            ' width, and each later control is placed from the edges of one already placed.
            Me.LblMwStUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
            Me.LblMwStUeb1.Height = HH24
            Me.LblMwStUeb1.Width = MenuStrip2.Width
            Me.LblMwStUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            Me.LblMwStUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            Me.LblMwStUeb1.Text = "Einzelnachweis der Mehrwertsteuer für ein Haus im gewählten Zeitraum."

            '** Objektnummer-Liste:
410:        HListViewObjNrHoeheVoll = CShort(HH300)
            ' Two heights are stored so KeyPress can tell whether the list is expanded by
            ' comparing against HListViewObjNrHoeheVoll.
            HListViewObjNrHoeheKlein = CShort(HH120)
            HListViewObjNrMaxAnz = 4 'Nur 4 Zeilen sichtbar.
            Me.ListViewObjNr.Left = 0
            Me.ListViewObjNr.Top = LblMwStUeb1.Top + LblMwStUeb1.Height + HH6
            ' The house list takes half the heading width; the date controls start HW18 to the
            ' right of it.
            Me.ListViewObjNr.Width = CInt(LblMwStUeb1.Width / 2)
            ' The list starts at the small height, and ListViewAnzeige is positioned from that
            ' small height, so an expanded list covers the top of the payment list.
            Me.ListViewObjNr.Height = CInt(HListViewObjNrHoeheKlein)
            '** Anzeige Zeitraum:
440:        Me.LblMwStVon.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW18
            Me.LblMwStVon.Top = ListViewObjNr.Top
            Me.LblMwStVon.Height = HH24
            Me.LblMwStVon.Width = HW330
            Me.LblMwStVon.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            ' The help label overlays the rightmost HW18 of LblMwStVon rather than sitting beside
            ' it.
            Me.LblMwStVonHilfe.Left = LblMwStVon.Left + LblMwStVon.Width - HW18
            Me.LblMwStVonHilfe.Top = LblMwStVon.Top
            Me.LblMwStVonHilfe.Height = HH24
            Me.LblMwStVonHilfe.Width = HW18
            Me.LblMwStVonHilfe.BackColor = System.Drawing.Color.White

            '**
            Me.DTPMwStDatumVon.Left = LblMwStVon.Left
            Me.DTPMwStDatumVon.Top = LblMwStVon.Top + LblMwStVon.Height + HW3
            Me.DTPMwStDatumVon.Height = HH30
            Me.DTPMwStDatumVon.Width = HW126
            Me.DTPMwStDatumVon.ShowCheckBox = True
            ' ShowCheckBox lets the user leave a bound unchecked, and the custom format takes
            ' effect only if Format is set to Custom elsewhere.
            Me.DTPMwStDatumVon.CustomFormat = "dd.MM.yyyy"
            Me.LblMwStBis.Left = DTPMwStDatumVon.Left + DTPMwStDatumVon.Width
            Me.LblMwStBis.Top = DTPMwStDatumVon.Top
            Me.LblMwStBis.Height = DTPMwStDatumVon.Height
            Me.LblMwStBis.Width = HW57
            Me.LblMwStBis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            Me.DTPMwStDatumBis.Left = LblMwStBis.Left + LblMwStBis.Width
            Me.DTPMwStDatumBis.Top = DTPMwStDatumVon.Top
            Me.DTPMwStDatumBis.Height = DTPMwStDatumVon.Height
            ' The "bis" picker takes whatever width is left, so von-picker, "bis" label and
            ' bis-picker together end flush with LblMwStVon's right edge: HW330 minus HW126 minus
            ' HW57.
            Me.DTPMwStDatumBis.Width = LblMwStVon.Width - DTPMwStDatumVon.Width - LblMwStBis.Width
            Me.DTPMwStDatumBis.ShowCheckBox = True
            Me.DTPMwStDatumBis.CustomFormat = "dd.MM.yyyy"
            Me.ButtonMwStAnzNeu.Left = LblMwStVon.Left
            Me.ButtonMwStAnzNeu.Top = DTPMwStDatumVon.Top + DTPMwStDatumVon.Height + HH6
            Me.ButtonMwStAnzNeu.Height = DTPMwStDatumVon.Height
            Me.ButtonMwStAnzNeu.Width = DTPMwStDatumVon.Width
            Me.ButtonMwStAnzNeu.Text = "Anzeige neu"
            Me.ButtonMwStAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
            Me.ButtonMwStAnzNeu.ForeColor = System.Drawing.Color.Black
            '** ListView Zahlungen:
            Me.ListViewAnzeige.Left = 0
            Me.ListViewAnzeige.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH3
            Me.ListViewAnzeige.Height = HH450
            Me.ListViewAnzeige.Width = LblMwStUeb1.Width
            ' Emptiness is tested on Haus6Start's house list, not this form's; with no houses only
            ' a warning appears and the list stays empty.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                "Nur Aufruf" & vbCrLf & _
                ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                ">Häuser bearbeiten<" & vbCrLf & _
                ">Haus erfassen< " & vbCrLf & _
                "möglich !", MsgBoxStyle.Exclamation, HProgBez)
            Else
                SubListViewObjNrFuellen()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbCrLf & _
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected payment rows, identified by a numeric record number in the last column;
    ''' date rows carry non-numeric text there and are never deleted.
    ''' </summary>
    Private Sub SubMwStLoe()
        Try
100:        Z4 = 0
            ' The first pass only counts deletable rows, so the confirmation can give the number
            ' and a selection of date rows alone is rejected.
            For Each LVItemAnzeige In Me.ListViewAnzeige.SelectedItems
107:            HText1 = LVItemAnzeige.SubItems(Me.ListViewAnzeige.Columns.Count - 1).Text
                If IsNumeric(HText1) = True Then
                    Z4 = Z4 + 1
                End If
            Next
            If Z4 = 0 Then
                MsgBox("keine Zahlung zum Löschen markiert !" & vbCrLf & _
                        "Die Zahlung wird in der Datums-Zeile zum Löschen markiert !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            HText1 = Space(1) & Z4 & " Zahlungen löschen ?"
            If MsgBox(HText1, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, HProgBez) = MsgBoxResult.No Then
                Exit Sub
            End If
            ' The outer loop runs once per selected row, date rows included, and each pass rescans
            ' from index 0 and deletes the first selected payment it finds.
            Z2 = Me.ListViewAnzeige.SelectedItems.Count : For Z3 = 1 To Z2
110:            For Z1 = 0 To Me.ListViewAnzeige.Items.Count - 1
                    ' Example: date row at 2 and payments at 3 and 5 are selected, so Z2 = 3. Pass
                    ' 1 skips 2 and deletes 3, shifting 5 to 4. Pass 2 skips 2 and deletes 4. Pass
                    ' 3 finds only the date row and ends.
                    If Me.ListViewAnzeige.Items.Item(Z1).Selected = True Then
                        LVItemAnzeige = Me.ListViewAnzeige.Items.Item(Z1)
                        '** ZalSatzNr
117:                    HText1 = LVItemAnzeige.SubItems(Me.ListViewAnzeige.Columns.Count - 1).Text
120:                    If IsNumeric(HText1) = True Then
                            ' HZalSatzNr is how the record number reaches SubZAL61626364Loeschen,
                            ' which takes no argument, so it must be set before that call.
                            HZalSatzNr = CInt(HText1)
135:                        Call SubZAL61626364Loeschen()
137:                        Me.ListViewAnzeige.Items.Item(Z1).Remove()
                            ' Leaving right after Remove is required: the loop's upper bound was
                            ' fixed on entry and later indices have shifted, so going on would
                            ' skip rows or run past the end.
                            Exit For
                        Else                        '** Datum
138:
                        End If
                    End If
140:
                Next
            Next Z3
            '*** Anzeige aktualisieren:
148:        Call SubListViewAnzeigeAufbau()
            ' The payment list has just been rebuilt by SubListViewAnzeigeAufbau, so rows removed
            ' above are gone from the display too.
            Me.Cursor = System.Windows.Forms.Cursors.Default

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubMwStLoe !" & vbCrLf & _
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    '****** Allgemeine Menüinhalte Anfang: ******

    Public Sub MnuMwStEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuMwStEnde.Click
        ' Closing all VB file handles before the form closes keeps no file open once this view is
        ' gone.
        FileClose()
        Me.Close()
    End Sub
    Public Sub MnuMwStLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuMwStLoe.Click
        ' The MwSt delete menu item only forwards to SubMwStLoe, which asks for confirmation
        ' before anything is removed.
        SubMwStLoe()
    End Sub

    '****** Menü Stammdaten Anfang: ******

    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        ' Every navigation handler follows the same order: close files, close this form, then show
        ' the target form's default instance.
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
        ' This and the other handlers that need a saved house refuse navigation when Haus6Start's
        ' house list is empty, showing a critical message and keeping this form open.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                    "Nur Aufruf" & vbCrLf & _
                    ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                    ">Häuser bearbeiten<" & vbCrLf & _
                    ">Haus erfassen< " & vbCrLf & _
                    "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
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
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                    "Nur Aufruf" & vbCrLf & _
                    ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                    ">Häuser bearbeiten<" & vbCrLf & _
                    ">Haus erfassen< " & vbCrLf & _
                    "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PAnzSt.Show()
    End Sub

    Public Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                    "Nur Aufruf" & vbCrLf & _
                    ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                    ">Häuser bearbeiten<" & vbCrLf & _
                    ">Haus erfassen< " & vbCrLf & _
                    "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PTermigO.Show()
    End Sub

    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                    "Nur Aufruf" & vbCrLf & _
                    ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                    ">Häuser bearbeiten<" & vbCrLf & _
                    ">Haus erfassen< " & vbCrLf & _
                    "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PWordgO.Show()
    End Sub
    '****** Menü Stammdaten Ende ******

    '****** Menü Buchen Anfang: ******

    Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click
        ' Booking handlers switch forms without the house check that some master-data handlers
        ' perform.
        FileClose()
        Me.Close()
        H5PSolla.Show()
    End Sub

    Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click
        FileClose()
        Me.Close()
        H5PSollO.Show()
    End Sub

    Public Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
        FileClose()
        Me.Close()
        H5PSollm.Show()
    End Sub

    Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Me.Close()
        H5PZahl.Show()
    End Sub

    Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Me.Close()
        H5PBuLoe.Show()
    End Sub

    '****** Menü Buchen Ende ******

    '****** Menü Ausgaben Anfang: ******

    Public Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
        ' The output handlers use the same close-then-show order, so only one of these forms is
        ' open at a time.
        FileClose()
        Me.Close()
        H5PJour.Show()
    End Sub
    Public Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click
        FileClose()
        Me.Close()
        H5PEinzM.Show()
    End Sub
    Public Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click
        FileClose()
        Me.Close()
        H5PAusl.Show()
    End Sub
    Public Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click
        FileClose()
        Me.Close()
        H5PKaut.Show()
    End Sub
    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Me.Close()
        H5PObjAu.Show()
    End Sub
    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Me.Close()
        H5PEinUeb.Show()
    End Sub
    '****** Menü Ausgaben Ende ******

End Class
