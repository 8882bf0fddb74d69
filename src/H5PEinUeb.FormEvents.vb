' Shows a house's income-surplus view as a form that takes its size, colours, menu captions and
' fonts from Haus6Start, then stacks its controls in rows: a heading, the ObjNr/Banken/EhtNr list
' row, a date-range row, ListViewAnzeige and ListViewUSt. Load fills ListViewObjNr, but only when
' Haus6Start already lists at least one item. With KeyPreview on, the form's KeyPress handler sees
' keys first: Esc shrinks an expanded list view and Enter moves focus like Tab. It compares
' against height fields that Load sets. On closing, the ObjNr list view's columns, rows and
' selection are copied back into Haus6Start. Every handler ends the whole program after reporting
' any exception.
Option Strict Off
Option Explicit On
Partial Friend Class H5PEinUeb
    Inherits System.Windows.Forms.Form

    '*********************************************************************************************************
    '*********************************************************************************************************
    '--- Benennung SUB AUFBAU:
    '--- FileAuf()		=> signalisiert Dateiaufbau.
    '--- '				=> kann groessere Menge von abzuarbeitenden Daten aufbauen.
    '--- SUB..  		=> oeffnet einen nicht allg. Dialog.
    '******************************************************************************************
    Private Sub SubBsFelderAkt()
        '******************************************************************************************
        '--- ABBMarken: ABBAuswirk (A1)		=> Attribute hier.
33:     Try
            '--- Schriftfelder setzen:
            ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
            ' Every listed control gets the same Font object from Haus6Start.LblBsFontFelder, so
            ' one label on the start form sets the field font for this whole form.
            ListViewEhtNr.Font = Haus6Start.LblBsFontFelder.Font
            ListViewBanken.Font = Haus6Start.LblBsFontFelder.Font
            LblUeb1.Font = Haus6Start.LblBsFontFelder.Font
            LblDatumVon.Font = Haus6Start.LblBsFontFelder.Font
            DTPDatumVon.Font = Haus6Start.LblBsFontFelder.Font
            LblDatumBis.Font = Haus6Start.LblBsFontFelder.Font
            DTPDatumBis.Font = Haus6Start.LblBsFontFelder.Font
            ButtonAnzNeu.Font = Haus6Start.LblBsFontFelder.Font
            ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font
            ListViewUSt.Font = Haus6Start.LblBsFontFelder.Font

        Catch ex As Exception
            ' The message names this form and routine and appends Err.Erl, so the report shows
            ' which routine failed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            ' FileClose with no arguments closes every file opened through FileOpen before End
            ' ends the process, so no open file is left behind.
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Runs before the form closes and never sets e.Cancel, so closing always goes ahead; an
    ''' exception here ends the program instead.
    ''' </summary>
    Private Sub H5PEinUeb_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '******************************************************************************************
        '--- Fragen und Daten speichern !:
        Try
            ' Closes any files this form opened before the list data is handed back to the start
            ' form.
            FileClose()

            '--- Die 'akt' Listviews in die '6-Startformular'-Listview kopieren.
            '--- Die 'akt' Listviews löschen um ein doppeltes Aufbauen zu unterbinden:
200:        Haus6Start.ListViewObjNr.Items.Clear()
            '--- Ohne die Sortierung (kann bei NULL nicht sortieren und erzeugt so ein Fehler):
            Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing

            '--- Die Spaltenköpfe der 'akt' Listviews in die '6-Startformular'-Listview kopieren.
            '--- ObjNr:
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Columns are matched by index, so the start form's ListViewObjNr needs at least
                ' as many columns as this one; a shorter one throws and reaches the Catch, which
                ' ends the program.
                Haus6Start.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next Z1

222:        For Z1 = 0 To ListViewObjNr.Items.Count - 1
                ' LVItemObjNr and HText1 are shared fields rather than locals, so their last
                ' values remain set after this handler finishes.
                LVItemObjNr = ListViewObjNr.Items(Z1)
                '--- Der Name muss mit HText1 vorher übergeben werden !: 
                HText1 = LVItemObjNr.SubItems(0).Text
224:            Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)
                ' Sub-items are appended in column order from 1 upward, which assumes each source
                ' row has one sub-item per column; a shorter row throws on SubItems(Z2).
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                    LVItemObjNr = ListViewObjNr.Items(Z1)
                    '--- Der Name muss mit HText1 vorher übergeben werden !: 
226:                HText1 = LVItemObjNr.SubItems(Z2).Text
228:                Haus6Start.LVItemObjNr.SubItems.Add(HText1)
                Next Z2
            Next Z1

230:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Rows were added in the same order with no sorter attached, so a source index
                ' names the same row in the start form. For example, a selected row 2 here selects
                ' row 2 there.
                Haus6Start.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next

        Catch ex As Exception
            ' Same error path as in SubBsFelderAkt, labelled FormClosing.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Only gets keys typed in child controls because Load sets KeyPreview to True; keys other than
    ''' Esc and Enter pass through unchanged.
    ''' </summary>
    Private Sub H5PEinUeb_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        '*********************************************************************************************************
        '*********************************************************************************************************
        '--- ListView-Höhen mit Esc verkleinern:
        'ETX STRG+C	= 3 
        'SO* STRG+N	= 14
        'SYN STRG+V	= 22
        'VT* STRG+K	= 11
111:    Try
            ' Asc of the typed character picks the case: 27 is Esc and 13 is Enter.
            Select Case Asc(eventArgs.KeyChar)
                ' Eingabe: 
                Case 27
                    '--- ESC:
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ' ListViewObjNr is checked first, so one Esc press shrinks at most one
                        ' list view. If ObjNr and EhtNr are both at full height, the first press
                        ' shrinks ObjNr and a second press shrinks EhtNr. If neither is at full
                        ' height, Esc does nothing.
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ' Using the start form's leave colour marks the shrunk list as no longer
                        ' the expanded one.
                        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
                        ' The smaller height can push the selected row out of view, so the first
                        ' selected row is scrolled back in; with no selection nothing scrolls.
                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:                        HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                            If HListViewObjNrIndex >= 0 Then
312:                            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                            End If
                        End If

                        ' Leaving here stops the ElseIf from shrinking ListViewEhtNr in the same
                        ' keypress.
                        Exit Sub
                    ElseIf ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                        ' Same collapse as for ListViewObjNr, reached only when ListViewObjNr was
                        ' not at full height.
                        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
                        If ListViewEhtNr.SelectedItems.Count > 0 Then
410:                        HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                            If HListViewEhtNrIndex >= 0 Then
412:                            ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                            End If
                        End If

                        Exit Sub
                    End If
                ' Enter is swallowed by clearing KeyChar and setting Handled, and SendKeys then
                ' injects a Tab. Focus therefore moves to the next control in tab order instead of
                ' the control acting on Enter.
                Case 13
                    '--- Enter:
                    ' In ListViews und TEXTFELDER:
                    eventArgs.KeyChar = Chr(0)
                    eventArgs.Handled = True
                    '--- auf   >Me.KeyPreview = true<   setzen und Tastensteuerung programmieren:
                    '--- da   >Chr(0)<   nicht zum Erfolg geführt hat !
                    SendKeys.Send("{TAB}")
            End Select

        Catch ex As Exception
            ' Same error path, labelled Form.KeyPress.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Everything here depends on Haus6Start already being loaded, since sizes, colours, captions
    ''' and fonts are all read from it.
    ''' </summary>
    Private Sub H5PEinUeb_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '*********************************************************************************************************
        '*********************************************************************************************************
100:    Try
            Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor

            Me.Width = Haus6Start.Width
            Me.Height = Haus6Start.Height
            ' SetBounds also moves the form to the top-left corner at the start form's size, which
            ' the separate Width and Height assignments do not do.
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            ' Turns on form-level key handling, without which the KeyPress handler would not see
            ' keys typed into child controls.
            Me.KeyPreview = True

            ' Fonts are set before any layout below.
            Call SubBsFelderAkt()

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

            ' Both menu strips copy the start form's position, size and colours, so the menu rows
            ' appear where they do on the start form.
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

            '*************************************************************************************
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAusEinUeb.Text
            ' HProgBez is assigned just before this call and HMeTextProgBezAnw is read right after
            ' it, so the window title is taken only once the call has run.
            Call SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon
            MnuSt.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuBuch.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAus.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor

            '--- Kopffeldbezeichnungen ergänzen:
            '--- 1. Ueberschrift:  
            LblUeb1.Left = 0
            ' Each row's Top is the bottom of the row above plus an HH6 gap, so moving or resizing
            ' an upper control shifts everything below it.
            LblUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
            LblUeb1.Height = HH24
            LblUeb1.Width = MenuStrip2.Width
            LblUeb1.ForeColor = System.Drawing.Color.Black
            LblUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            ' This second ForeColor assignment replaces the Black set two lines above.
            LblUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblUeb1.Text = "Einnahmenüberschussrechnung eines Hauses."

            '*************************************************************************************
            '--- Alle 3 ListViews:
410:        HListViewObjNrHoeheVoll = HH300 'ca. 6 rows Items.
            ' These two heights are the only values KeyPress compares against, so Esc only shrinks
            ' a list view that is exactly HListViewObjNrHoeheVoll tall.
            HListViewObjNrHoeheKlein = HH120 'ca. 2 rows.
            '--- Maximal 4 Objekte sind wg. der Anzeige gestattet:
            HListViewObjNrMaxAnz = 4
            ListViewObjNr.Left = 0
            ListViewObjNr.Top = LblUeb1.Top + LblUeb1.Height + HH6
            ListViewObjNr.Height = (HListViewObjNrHoeheKlein)
            ' Under Option Strict Off the Double result of / is converted to Integer, rounding to
            ' the nearest whole number; a 1000-pixel heading gives 333.33, so the width is 333.
            ListViewObjNr.Width = LblUeb1.Width / 3
            ListViewBanken.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW3
            ListViewBanken.Top = ListViewObjNr.Top
            ListViewBanken.Height = ListViewObjNr.Height
            ListViewBanken.Width = HW250

            ' EhtNr reuses the ObjNr heights, so both list views expand and shrink between the
            ' same two sizes.
            HListViewEhtNrHoeheVoll = HListViewObjNrHoeheVoll
            HListViewEhtNrHoeheKlein = HListViewObjNrHoeheKlein
            '--- Maximal 4 Einheiten sind wg. der Anzeige gestattet:
            HListViewEhtNrMaxAnz = 4
            ' ObjNr, Banken and EhtNr sit left to right on one row, each separated by an HW3 gap.
            ListViewEhtNr.Left = ListViewBanken.Left + ListViewBanken.Width + HW3
            ListViewEhtNr.Top = ListViewObjNr.Top
            ListViewEhtNr.Height = (HListViewEhtNrHoeheKlein)
            ' EhtNr takes whatever width the row has left, so the row fills the heading's width.
            ' With a 900-pixel heading, ObjNr gets 300 and EhtNr gets 900 minus (300 + HW250 + 2 ×
            ' HW3).
            ListViewEhtNr.Width = LblUeb1.Width - _
                (ListViewObjNr.Width + HW3 + _
                ListViewBanken.Width + HW3)

            '*************************************************************************************
            LblDatumVon.Left = 0
            ' The date row starts under the list-view row, and its label is as wide as
            ' ListViewObjNr.
            LblDatumVon.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
            LblDatumVon.Height = HH24
            LblDatumVon.Width = ListViewObjNr.Width
            LblDatumVon.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            ' The from-date picker lines up under ListViewBanken.
            DTPDatumVon.Left = ListViewBanken.Left
            DTPDatumVon.Top = LblDatumVon.Top
            DTPDatumVon.Height = HH24
            DTPDatumVon.Width = HW105
            DTPDatumVon.ShowCheckBox = True
            DTPDatumVon.CustomFormat = "dd.MM.yyyy"

            ' The bis label, to-date picker, button and help label are chained left to right, each
            ' starting at the right edge of the one before.
            LblDatumBis.Left = DTPDatumVon.Left + DTPDatumVon.Width
            LblDatumBis.Top = LblDatumVon.Top
            LblDatumBis.Height = HH24
            LblDatumBis.Width = HW45
            LblDatumBis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            DTPDatumBis.Left = LblDatumBis.Left + LblDatumBis.Width
            DTPDatumBis.Top = DTPDatumVon.Top
            DTPDatumBis.Height = DTPDatumVon.Height
            DTPDatumBis.Width = DTPDatumVon.Width
            DTPDatumBis.ShowCheckBox = True
            DTPDatumBis.CustomFormat = "dd.MM.yyyy"

            ' The button is HH30 tall, against HH24 for the pickers, so it reaches a little lower
            ' than the rest of the date row.
            ButtonAnzNeu.Left = DTPDatumBis.Left + DTPDatumBis.Width
            ButtonAnzNeu.Top = DTPDatumVon.Top
            ButtonAnzNeu.Height = HH30
            ButtonAnzNeu.Width = HW105
            ButtonAnzNeu.Text = "Anzeige neu"
            ButtonAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor

            LblDatumBisHilfe.Left = ButtonAnzNeu.Left + ButtonAnzNeu.Width
            LblDatumBisHilfe.Top = DTPDatumBis.Top
            LblDatumBisHilfe.Height = DTPDatumBis.Height
            LblDatumBisHilfe.Width = HW18
            LblDatumBisHilfe.BackColor = System.Drawing.Color.White
            ' BringToFront keeps this small label drawn above any control that overlaps it.
            LblDatumBisHilfe.BringToFront()

            '*************************************************************************************
            ListViewAnzeige.Left = 0
            ' ListViewAnzeige spans the full heading width and is HH300 + HH30 tall.
            ListViewAnzeige.Top = LblDatumVon.Top + LblDatumVon.Height + HH6
            ListViewAnzeige.Height = (HH300 + HH30)
            ListViewAnzeige.Width = LblUeb1.Width
500:        LblListViewAnzeigeHilfe.Left = ListViewAnzeige.Left + ListViewAnzeige.Width - HW33
            ' The help label sits on the top edge of ListViewAnzeige, HW33 in from its right edge,
            ' over the list's top-right corner.
            LblListViewAnzeigeHilfe.Top = ListViewAnzeige.Top
            LblListViewAnzeigeHilfe.Height = HH21
            LblListViewAnzeigeHilfe.Width = HW18
            LblListViewAnzeigeHilfe.BringToFront()
            ' The help label is white, in contrast to the form's background.
            LblListViewAnzeigeHilfe.BackColor = System.Drawing.Color.White

            '*************************************************************************************
            ListViewUSt.Left = 0
            ' The tax list is placed under ListViewAnzeige with only an HH3 gap and has the same
            ' width.
            ListViewUSt.Top = ListViewAnzeige.Top + ListViewAnzeige.Height + HH3
            ListViewUSt.Height = HH75
            ListViewUSt.Width = ListViewAnzeige.Width
520:        LblListViewUStHilfe.Left = ListViewUSt.Left + ListViewUSt.Width - HW33
            ' Placed the same way as the ListViewAnzeige help label, over the top-right corner of
            ' ListViewUSt.
            LblListViewUStHilfe.Top = ListViewUSt.Top
            LblListViewUStHilfe.Height = HH21
            LblListViewUStHilfe.Width = HW18
            LblListViewUStHilfe.BringToFront()
            LblListViewUStHilfe.BackColor = System.Drawing.Color.White

            '*************************************************************************************
            If (Haus6Start.ListViewObjNr.Items.Count = 0) Then
                ' With no item in the start form's ListViewObjNr, the user is told that only
                ' creating a house is possible and the fill step is skipped. The form stays open
                ' with its list views empty.
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & _
                       ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & _
                       ">Häuser bearbeiten<" & vbNewLine & _
                        ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.Exclamation, HProgBez)
                '--- Nicht < Me.Close() > benutzen !, um einen richtigen Abbruch zu provozieren:
                Exit Sub
            End If

            '--- SubListViewObjNrFuellen:
            SubListViewObjNrFuellen()

        Catch ex As Exception
            ' Same error path, labelled Load.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
End Class
