' Window for splitting a planned amount by hand across the units listed in ListViewEhtNr, saving
' each new share to the unit's record and keeping a totals row and two summary labels current.
' Load lays the controls out from the measures and colours of Haus6Start, hides the input fields
' and fills the account list. Typed characters are counted in ZKeyPress; a save resets the count,
' and FormClosing offers to save while it is above zero. The two navigation buttons close this
' window and open the next or previous one only if the close was not cancelled. Every handler
' sends errors to a shared routine, reports the last numbered label via Err.Erl, closes all files
' and ends the program.
Partial Friend Class H5PWPla3
    Inherits System.Windows.Forms.Form

    Private Sub ButtonWPla3Sp_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles ButtonWPla3Sp.Click
        Try
100:
            If IsNumeric(TxtWPla3NeuerAnteil.Text) = True AndAlso FunDecOk(TxtWPla3NeuerAnteil.Text) Then
                HNumD = CDec(TxtWPla3NeuerAnteil.Text)
                ' The validated value is written back through FunNumDru72, so the box shows the
                ' same formatted figure as the list rows.
                TxtWPla3NeuerAnteil.Text = FunNumDru72(HNumD)
                ' HWPla3Betr keeps the amount for the loop below, because HNumD is reused as
                ' scratch for formatting.
                HWPla3Betr = HNumD
            Else
                MsgBox(LblWPla3NeuerAnteil.Text & " prüfen !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If

120:

            ' The same amount is given to each selected unit, so selecting several rows sets them
            ' all to one share.
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems()
                HNumD = HWPla3Betr
                ' The record number is read from whichever column is last, so new columns can be
                ' added before it without changing this line.
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                ' The last column holds the record number of the unit. If it is not numeric the
                ' row is skipped and keeps its amount; the other selected units are still handled.
                If IsNumeric(HText1) = False Then
                    HEhtSatzNr = 0
                    Continue For
                Else
                    HEhtSatzNr = CInt(HText1)
                End If
                LVItemEhtNr.SubItems(5).Text = FunNumDru72(HNumD)     'neuer Anteil an EhtNr zuweisen

                ' For each unit the record file is opened, its record handled by the three calls
                ' in this order, and DNr6Eht closed again, so the file is never left open between
                ' units.
                SubEht6Open()
                SubEht6GetH()
                SubWPla3ManAWPlaBetr()
                SubEht6PutH()
                FileClose(DNr6Eht)

                ' Clearing the counter after a save stops FormClosing from asking again. If no
                ' selected row has a numeric record number, this line is never reached and the
                ' prompt still appears.
                ZKeyPress = 0

                'Zeile Su summieren
                Hilf1 = 0D 'Vorjahr
                HSu2 = 0D 'Planjahr
                ' The last row is the totals row and is left out of the sums. With 4 rows, rows 0
                ' to 2 are added and row 3 receives the totals. Any non-numeric cell in columns 4
                ' or 5 makes CDec throw, which ends the program through the Catch block.
                For Z1 = 0 To ListViewEhtNr.Items.Count - 2
                    LVItemEhtNr = ListViewEhtNr.Items(Z1)
                    Hilf1 = Hilf1 + CDec(LVItemEhtNr.SubItems(4).Text)
                    HSu2 = HSu2 + CDec(LVItemEhtNr.SubItems(5).Text)
                Next Z1

                LVItemEhtNr = ListViewEhtNr.Items(ListViewEhtNr.Items.Count - 1)
                HNumD = Hilf1
                LVItemEhtNr.SubItems(4).Text = FunNumDru72(HNumD)
                HNumD = HSu2
                LVItemEhtNr.SubItems(5).Text = FunNumDru72(HNumD)

                HNumD = HSu2
                LblWPla3Bereits.Text = " bereits aufgeteilt EUR " & FunNumDru72(HNumD)
                ' The rest is HSu1 less the new planned total, e.g. 1000.00 minus 750.00 gives
                ' Rest EUR 250.00.
                HNumD = HSu1 - HSu2
                LblWPla3Rest.Text = " Rest EUR " & FunNumDru72(HNumD)
                ListViewEhtNr.Focus()
            Next LVItemEhtNr
        Catch ex As Exception
            ' Err.Erl gives the last numbered label passed, so 100 means the input check failed
            ' and 120 means the failure happened inside the unit loop.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                ".ButtonWPla3Sp!" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ButtonWPla3Vor_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles ButtonWPla3Vor.Click
        Try
80:
            If HObjEM = "E" Then 'Eigentümerplan
                ' Files are closed before the form, because closing the form can itself trigger a
                ' save.
                FileClose()
                Close()
                ' When FormClosing cancels the close, the form stays visible and the next window
                ' is not opened. With an HObjEM value other than E or M the button does nothing.
                If Visible Then Exit Sub
                H5PWPla4.Show()
                Exit Sub
            End If
            If HObjEM = "M" Then 'Miteigentümeriste
                FileClose()
                Close()
                If Visible Then Exit Sub
                H5PWPla5.Show()
                Exit Sub
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                ".ButtonWPla3Vor !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ButtonWPla3Zurueck_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles ButtonWPla3Zurueck.Click
        Try
25:
            ' Same close-then-check pattern as the forward button, returning to H5PWPla1 only when
            ' the close went through.
            FileClose()
            Close()
            If Visible Then Exit Sub
            H5PWPla1.Show()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                  ".ButtonWPla3Zurueck !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub H5PWPla3_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
122:
            ' Files are closed before the prompt, so a save chosen here reopens the record file
            ' itself.
            FileClose()
            If ZKeyPress > 0 Then
                result = MsgBox("Soll der Bildschirm noch gespeichert werden ?", MsgBoxStyle.YesNoCancel, HProgBez)    '2 für Cancel
                If result = MsgBoxResult.Yes Then
                    ' After saving the close is still cancelled, so the user stays on this window
                    ' and a calling button sees it as still visible. If the amount fails the
                    ' check, only the message appears and nothing is saved.
                    e.Cancel = True
                    ButtonWPla3Sp_Click(Nothing, Nothing)
                End If
                If result = MsgBoxResult.No Then
                    e.Cancel = False
                End If
                If result = MsgBoxResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                  ".FormClosing !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub H5PWPla3_KeyPress(eventSender As System.Object, eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        Try
111:

            ' Every character from blank upward counts as an edit. Control keys, except
            ' Backspace, do not.
            If CStr(eventArgs.KeyChar) >= " " Then ZKeyPress = ZKeyPress + 1
            ' Keys.Back and Keys.Enter equal the character codes 8 and 13, so comparing them with
            ' Asc works.
            Select Case Asc(eventArgs.KeyChar)
                Case Keys.Back
                    ZKeyPress = ZKeyPress + 1
                Case Keys.Escape

                ' Enter is swallowed and replaced by a Tab, moving the focus to the next field
                ' instead of triggering a button.
                Case Keys.Enter
                    eventArgs.KeyChar = ChrW(0)
                    eventArgs.Handled = True
                    SendKeys.Send("{TAB}")

            End Select

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                    ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub H5PWPla3_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load

        Try
150:

            Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            Me.Width = Haus6Start.Width
            Me.Height = Haus6Start.Height
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            ' KeyPreview lets the form's KeyPress handler see keys typed into any child control,
            ' which the edit counter depends on.
            Me.KeyPreview = True

            SubBsFelderAkt()


            MenuStrip2.Left = Haus6Start.MenuStrip1.Left
            MenuStrip2.Top = Haus6Start.MenuStrip1.Top
            MenuStrip2.Height = Haus6Start.MenuStrip1.Height
            MenuStrip2.Width = Haus6Start.MenuStrip1.Width
            MenuStrip2.ForeColor = Haus6Start.MenuStrip1.ForeColor
            MenuStrip2.BackColor = Haus6Start.MenuStrip1.BackColor

            ' HProgBez becomes the title of every message box on this form.
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAbrWPla.Text
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon

            LblWPla3Oben1.Text = HWPlaLblOben1            'H5PKONST
            LblWPla3Oben1.Left = 0
            LblWPla3Oben1.Top = HH30
            LblWPla3Oben1.Height = HH24
            LblWPla3Oben1.Width = MenuStrip2.Width
            LblWPla3Oben1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblWPla3Oben1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            LblWPla3Oben2.Left = 0
            LblWPla3Oben2.Top = LblWPla3Oben1.Top + LblWPla3Oben1.Height
            LblWPla3Oben2.Height = HH24
            LblWPla3Oben2.Width = LblWPla3Oben1.Width
            LblWPla3Oben2.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblWPla3Oben2.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblWPla3Oben2.Text = "Hier erfolgt die manuelle Aufteilung der " &
                "geplanten Ausgaben für die Eigentümer. " &
                "Sie markieren zunächst das HAUS6-Konto."

            ListViewVKtoNr.Left = 0
            ' Controls are stacked top to bottom; each Top is derived from the one above, so
            ' changing one height shifts everything beneath it.
            ListViewVKtoNr.Top = LblWPla3Oben2.Top + LblWPla3Oben2.Height + HH6
            ListViewVKtoNr.Height = HH120
            ListViewVKtoNr.Width = LblWPla3Oben1.Width - HW3

            LblWPla3Su.Left = 0
            LblWPla3Su.Top = ListViewVKtoNr.Top + ListViewVKtoNr.Height + HH3
            LblWPla3Su.Height = HH24
            LblWPla3Su.Width = HW330
            LblWPla3Su.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblWPla3Su.Text = "Ausgaben Wirtschaftsplan EUR"

            LblWPla3SuHilfe.Left = LblWPla3Su.Left + LblWPla3Su.Width - HW18
            LblWPla3SuHilfe.Top = LblWPla3Su.Top
            LblWPla3SuHilfe.Height = HH24
            LblWPla3SuHilfe.Width = HW18

            LblWPla3Bereits.Left = LblWPla3Su.Left + LblWPla3Su.Width
            LblWPla3Bereits.Top = LblWPla3Su.Top
            LblWPla3Bereits.Height = HH24
            LblWPla3Bereits.Width = HW330
            LblWPla3Bereits.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblWPla3Bereits.Text = "bereits aufgeteilt EUR"

            LblWPla3BereitsHilfe.Left = LblWPla3Bereits.Left + LblWPla3Bereits.Width - HW18
            LblWPla3BereitsHilfe.Top = LblWPla3Bereits.Top
            LblWPla3BereitsHilfe.Height = HH24
            LblWPla3BereitsHilfe.Width = HW18

            LblWPla3Rest.Left = LblWPla3Bereits.Left + LblWPla3Bereits.Width + HW3
            LblWPla3Rest.Top = LblWPla3Su.Top
            LblWPla3Rest.Height = HH24
            LblWPla3Rest.Width = HW57 + HW111
            LblWPla3Rest.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblWPla3Rest.Text = "Rest EUR"

            LblWPla3ListViewEhtNr.Left = 0
            LblWPla3ListViewEhtNr.Top = LblWPla3Su.Top + LblWPla3Su.Height + HH6
            LblWPla3ListViewEhtNr.Height = 2 * HW24
            LblWPla3ListViewEhtNr.Width = LblWPla3Su.Width + LblWPla3Bereits.Width
            LblWPla3ListViewEhtNr.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblWPla3ListViewEhtNr.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblWPla3ListViewEhtNr.Text = "Sie markieren eine Wohnung. Rechts sehen Sie die Eingabefelder"

            ListViewEhtNr.Left = 0
            ListViewEhtNr.Top = LblWPla3ListViewEhtNr.Top + LblWPla3ListViewEhtNr.Height
            ListViewEhtNr.Height = HH300
            ListViewEhtNr.Width = LblWPla3ListViewEhtNr.Width

            LblWPla3Eingabe.Left = ListViewEhtNr.Left + ListViewEhtNr.Width + HW3
            LblWPla3Eingabe.Top = LblWPla3ListViewEhtNr.Top
            LblWPla3Eingabe.Height = LblWPla3ListViewEhtNr.Height
            LblWPla3Eingabe.Width = MenuStrip2.Width - ListViewEhtNr.Width - HW6
            LblWPla3Eingabe.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblWPla3Eingabe.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblWPla3Eingabe.Text = "Die Eingabe des Betrages erfolgt im Feld > neuer Anteil EUR< ohne Minus-Vorzeichen."

            ButtonWPla3Zurueck.Left = ListViewEhtNr.Left + ListViewEhtNr.Width - HW165 - HW165
            ButtonWPla3Zurueck.Top = ListViewEhtNr.Top + ListViewEhtNr.Height + HH12
            ButtonWPla3Zurueck.Height = HH30
            ButtonWPla3Zurueck.Width = HW165
            ButtonWPla3Zurueck.BackColor = Haus6Start.LblColorLeave.BackColor
            ButtonWPla3Zurueck.ForeColor = Color.Black

            ButtonWPla3Vor.Left = ListViewEhtNr.Left + ListViewEhtNr.Width - HW165
            ButtonWPla3Vor.Top = ButtonWPla3Zurueck.Top
            ButtonWPla3Vor.Height = ButtonWPla3Zurueck.Height
            ButtonWPla3Vor.Width = HW165
            ButtonWPla3Vor.BackColor = Haus6Start.LblColorLeave.BackColor
            ButtonWPla3Vor.ForeColor = Color.Black


            ' The input fields and the save button stay hidden when the form opens. Assigning 0 to
            ' Visible converts to False.
            LblWPla3EhtNr.Visible = 0
            LblWPla3EhtNrAnzeige.Visible = 0
            LblWPla3AlphaCode.Visible = 0
            LblWPla3AlphaCodeAnzeige.Visible = 0
            LblWPla3NeuerAnteil.Visible = 0
            TxtWPla3NeuerAnteil.Visible = 0
            LblWPla3SpHilfe.Visible = 0
            ButtonWPla3Sp.Visible = 0

            ' The counter starts at zero so that opening and closing the form without typing does
            ' not prompt for a save.
            ZKeyPress = 0

            SubListViewVKtoNrFuellen()
            ' The first account is selected only if the list has items; with an empty list nothing
            ' is selected and the unit list stays as it is.
            If ListViewVKtoNr.Items.Count > 0 Then
                ListViewVKtoNr.Items(0).Selected = True
            End If


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                  ".Form.Load !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


End Class
