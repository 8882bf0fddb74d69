' Handles the unit entry form: its menu commands, the save button, tab switching, and the Enter
' and Leave handlers that tidy individual text boxes. Saving runs the per-tab checks in tab order
' and then four general checks, and stops at the first failure. It then either appends a new
' record to the EHT file (mode "E") or rewrites the record of each selected list row (mode "A").
' Afterwards it refills ListViewEhtNr and reselects the saved unit. The handlers share form-level
' state: HEhtErfAend for the mode, the HFehlKz flags set by the check routines, and HNumD and
' HFunAnz1 as scratch values for number formatting.
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' FileClose with no arguments closes every file opened through FileOpen before the form
    ''' closes, so no record file stays open.
    ''' </summary>
    Public Sub MnuEht1Ende_Click(eventSender As Object, eventArgs As EventArgs) _
            Handles MnuEht1Ende.Click
        FileClose()
        Close()
    End Sub

    Public Sub MnuEht1Erf_Click(eventSender As Object, eventArgs As EventArgs) _
            Handles MnuEht1Erf.Click
        SubEht1Erf()
    End Sub

    Public Sub MnuEht1Loe_Click(eventSender As Object, eventArgs As EventArgs) _
            Handles MnuEht1Loe.Click
        SubEht1EhtLoe()
    End Sub

#Region "ButtonEht1Sp"
    ''' <summary>
    ''' Runs only while HEhtErfAend is "E" (new entry) or "A" (change); otherwise it only shows a
    ''' prompt. Every check must pass before anything is written to disk.
    ''' </summary>
    Private Sub ButtonEht1Sp_Click(eventSender As Object, eventArgs As EventArgs) _
            Handles ButtonEht1Sp.Click
20:     Try

            If HEhtErfAend <> "E" And HEhtErfAend <> "A" Then
                MsgBox("Wohnungen erfassen oder ändern ?", MsgBoxStyle.Question, HProgBez)
                Exit Sub
            End If
            ' Each tab check reports failure through HFehlKz = False. The form then switches to
            ' that tab so the user sees the faulty field, which also fires
            ' TabControl_SelectedIndexChanged and rebuilds that tab. The order 0 to 4 means the
            ' lowest faulty tab is shown.
            SubEht1Tab0Pruefen()
            If HFehlKz = False Then TabControl.SelectedIndex = 0 : Exit Sub
            SubEht1Tab1Pruefen()
            If HFehlKz = False Then TabControl.SelectedIndex = 1 : Exit Sub
            SubEht1Tab2Pruefen()
            If HFehlKz = False Then TabControl.SelectedIndex = 2 : Exit Sub
            SubEht1Tab3Pruefen()
            If HFehlKz = False Then TabControl.SelectedIndex = 3 : Exit Sub
            SubEht1Tab4Pruefen()
            If HFehlKz = False Then TabControl.SelectedIndex = 4 : Exit Sub
            ' The four general checks each set their own flag and leave the message in HFehlText.
            ' Only the first failing check is reported.
            SubEhtPruefenAllg()
            If HFehlKzSubEhtPruefenAllg = False Then
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            SubEhtPruefenStM()
            If HFehlKzSubEhtPruefenStM = False Then
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            SubEhtPruefenZ15()
            If HFehlKzSubEhtPruefenZ15 = False Then
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            SubEhtPruefenPers()
            If HFehlKzSubEhtPruefenPers = False Then
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            ' In entry mode the new record number is one past the last record. For example, a file
            ' of 5 × HEht6SatzLen bytes gives 5 + 1 = 6, so SubEht6PutH appends.
            If HEhtErfAend = "E" Then
                SubEht6Open()

                ' The file name is built the same way SubEht6Open is expected to use it. The
                ' division assumes the file length is a whole multiple of HEht6SatzLen.
                HEhtSatzNr = (FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen) + 1

                HEhtSKZ = "EHT61"
                SubEht6PutH()
                FileClose(DNr6Eht)
                ' Resets the entry menu item's highlight colour to the menu strip's colour once
                ' the new record is stored.
                MnuEht1Erf.BackColor = MenuStrip1.BackColor
            End If
            ' In change mode the same form data is written once for each selected row. The file is
            ' opened and closed for each record.
            If HEhtErfAend = "A" Then
30:             For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                    ' The last column of ListViewEhtNr holds the record number in the file. Rows
                    ' without a numeric value there are skipped silently.
                    HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                    If IsNumeric(HText1) Then
                        HEhtSatzNr = HText1
                        SubEht6Open()
                        SubEht6PutH()
                        FileClose(DNr6Eht)
                    End If
                Next
            End If
            ' The confirmation label is shown only after a save; nothing in this file hides it
            ' again.
            LblEht1SpEnde.Visible = True
            LblEht1SpEnde.Text = "Wohnung gespeichert !"
            ZKeyPress = 0

100:        SubListViewEhtNrFuellen()

450:        For Z1 = 0 To ListViewEhtNr.Items.Count - 1
452:            LVItemEhtNr = ListViewEhtNr.Items(Z1)
                ' Both number fields are checked on every loop pass. If either is not numeric, the
                ' handler exits without selecting any row. If the list is empty, the loop does not
                ' run.
                If IsNumeric(TxtEht1Tab0EhtNr1.Text) Then
                    HFunAnz1 = TxtEht1Tab0EhtNr1.Text
                Else
                    Exit Sub
                End If
455:            If IsNumeric(TxtEht1Tab0EhtNr2.Text) Then
                    HFunAnz2 = TxtEht1Tab0EhtNr2.Text
                Else
                    Exit Sub
                End If
                ' FunAnzEhtNr12 combines both number parts into the key compared against column 1.
                ' The first matching row is selected and the search stops.
                HText1 = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                If LVItemEhtNr.SubItems(1).Text = HText1 Then
458:                ListViewEhtNr.Items(Z1).Selected = True
                    Exit For
                End If
            Next

            ' Scrolls the reselected row into view; with no match nothing is selected and no
            ' scrolling happens.
            If ListViewEhtNr.SelectedItems.Count > 0 Then
510:            HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                If HListViewEhtNrIndex >= 0 Then
512:                ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()

                End If
            End If

        Catch ex As Exception
            ' Any exception is reported with the routine name and Err.Erl.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ButtonEht1Sp !" & vbCrLf &
                "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()
            ' Closes all open files before End stops the whole application, so a failed save never
            ' leaves the program running.
            FileClose()
            End

        End Try

    End Sub
#End Region

    ''' <summary>
    ''' CheckedChanged fires on both radio buttons when the choice flips. The Checked test makes
    ''' only the newly selected button update HEhtLeerJN and call SubEht1Tab0EM.
    ''' </summary>
    Private Sub RadioEht1Tab0LeerJ_CheckedChanged(eventSender As Object, eventArgs As EventArgs) _
           Handles RadioEht1Tab0LeerJ.CheckedChanged

        If RadioEht1Tab0LeerJ.Checked Then
            HEhtLeerJN = True
            SubEht1Tab0EM()

        End If

    End Sub

    Private Sub RadioEht1Tab0LeerN_CheckedChanged(eventSender As Object, eventArgs As EventArgs) _
            Handles RadioEht1Tab0LeerN.CheckedChanged

        If RadioEht1Tab0LeerN.Checked Then
            HEhtLeerJN = False
            SubEht1Tab0EM()

        End If

    End Sub

#Region "TabControl_SelectedIndexChanged"
    ''' <summary>
    ''' Rebuilds the contents of whichever tab becomes active. It also runs when the save button
    ''' switches tabs after a failed check.
    ''' </summary>
    Private Sub TabControl_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) _
            Handles TabControl.SelectedIndexChanged
30:     Try
            ' Indexes above 4 fall through the Select Case and nothing is rebuilt.
            Select Case TabControl.SelectedIndex
                Case 0
                    SubEht1Tab0Aufbau()
                Case 1
                    SubEht1Tab1Aufbau()
                Case 2
                    SubEht1Tab2Aufbau()
                Case 3
                    SubEht1Tab3Aufbau()
                Case 4
                    SubEht1Tab4Aufbau()
            End Select

        Catch ex As Exception
            ' Same failure path as the save button: message, close all files, end the program.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".TabControl.SelectedIndex !" & vbCrLf &
                    "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Sub
#End Region

#Region "TxtEht1Tab0EhtNr1_Leave"
    ''' <summary>
    ''' Normalises the first part of the unit number and loads default values once a non-zero number
    ''' is entered.
    ''' </summary>
    Private Sub TxtEht1Tab0EhtNr1_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab0EhtNr1.Leave

100:    Try
            TxtEht1Tab0EhtNr1.BackColor = Haus6Start.LblColorLeave.BackColor

            ' HEhtNr1 is cleared first so a rejected entry leaves it at 0.
            HEhtNr1 = 0
            TxtEht1Tab0EhtNr1.Text = VB.Trim(TxtEht1Tab0EhtNr1.Text)
            ' More than 3 characters clears the field. For example, "1234" becomes empty, is not
            ' numeric, becomes 0 and skips the defaults.
            If Len(TxtEht1Tab0EhtNr1.Text) > 3 Then TxtEht1Tab0EhtNr1.Text = Nothing

            If IsNumeric(TxtEht1Tab0EhtNr1.Text) Then
                HFunAnz1 = TxtEht1Tab0EhtNr1.Text
            Else
                HFunAnz1 = 0
            End If
            ' The field is replaced by its FunAnz3N form, and HEhtNr1 is read back from that
            ' formatted text.
            TxtEht1Tab0EhtNr1.Text = FunAnz3N(HFunAnz1)
            HEhtNr1 = TxtEht1Tab0EhtNr1.Text
            ' A zero number means no unit was given, so SubEht1ErfWerteVorgabe is not called.
            If HEhtNr1 = 0 Then
                Exit Sub
            Else

                SubEht1ErfWerteVorgabe()

            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".TxtEht1Tab0EhtNr1" & vbCrLf &
                    "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Sub
#End Region
#Region "TxtEht1Tab0EhtNr2_Leave"
    ''' <summary>
    ''' Same normalisation for the second number part, limited to 2 characters and formatted with
    ''' FunAnz2N. It triggers no defaults and does not change HEhtNr2 beyond clearing it to 0.
    ''' </summary>
    Private Sub TxtEht1Tab0EhtNr2_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab0EhtNr2.Leave

        Try
44:         TxtEht1Tab0EhtNr2.BackColor = Haus6Start.LblColorLeave.BackColor

            HEhtNr2 = 0
            TxtEht1Tab0EhtNr2.Text = VB.Trim(TxtEht1Tab0EhtNr2.Text)
            If TxtEht1Tab0EhtNr2.TextLength > 2 Then TxtEht1Tab0EhtNr2.Text = Nothing

            If IsNumeric(TxtEht1Tab0EhtNr2.Text) Then
                ' Reuses HFunAnz1 as scratch, overwriting the value left by the first number
                ' field.
                HFunAnz1 = TxtEht1Tab0EhtNr2.Text
            Else
                HFunAnz1 = 0
            End If
            TxtEht1Tab0EhtNr2.Text = FunAnz2N(HFunAnz1)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".TxtEht1Tab0EhtNr2.Leave" & vbCrLf &
                    "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Trims on Enter and uppercases on Leave, so the stored country code has no padding and is
    ''' upper case.
    ''' </summary>
    Private Sub TxtEht1Tab0Land_Enter(sender As Object, e As EventArgs) _
           Handles TxtEht1Tab0Land.Enter

        TxtEht1Tab0Land.BackColor = Haus6Start.LblColorEnter.BackColor
        TxtEht1Tab0Land.Text = VB.Trim(TxtEht1Tab0Land.Text)

    End Sub

    Private Sub TxtEht1Tab0Land_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab0Land.Leave

        TxtEht1Tab0Land.Text = VB.UCase(TxtEht1Tab0Land.Text)
        TxtEht1Tab0Land.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    ''' <summary>
    ''' Each numeric Leave handler in this file follows the same pattern. Text counts only if both
    ''' IsNumeric and FunDecOk accept it; otherwise it becomes 0. The field is then rewritten in a
    ''' fixed display format.
    ''' </summary>
    Private Sub TxtEht1Tab1ELNK_Leave(eventSender As Object, eventArgs As EventArgs) _
           Handles TxtEht1Tab1ELNK.Leave

        TxtEht1Tab1ELNK.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1ELNK.Text) AndAlso FunDecOk(TxtEht1Tab1ELNK.Text) Then
            HNumD = TxtEht1Tab1ELNK.Text
        Else
            HNumD = 0
        End If
        ' Rewriting with FunNumDru72 means any invalid input shows as a formatted zero instead of
        ' the typed text.
        TxtEht1Tab1ELNK.Text = FunNumDru72(HNumD)
        ' Changing this amount refreshes the EL total, as leaving TxtEht1Tab1ELRueck1 does.
        SubEht1Tab1ELSumme()
    End Sub

    Private Sub TxtEht1Tab1ELRueck1_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab1ELRueck1.Leave

        TxtEht1Tab1ELRueck1.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1ELRueck1.Text) AndAlso FunDecOk(TxtEht1Tab1ELRueck1.Text) Then
            HNumD = TxtEht1Tab1ELRueck1.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab1ELRueck1.Text = FunNumDru72(HNumD)
        SubEht1Tab1ELSumme()
    End Sub

    ''' <summary>
    ''' Only this field refreshes the EV total through SubEht1Tab1EVSumme.
    ''' </summary>
    Private Sub TxtEht1Tab1EVNK_Leave(eventSender As Object, eventArgs As EventArgs) _
           Handles TxtEht1Tab1EVNK.Leave

        TxtEht1Tab1EVNK.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1EVNK.Text) AndAlso FunDecOk(TxtEht1Tab1EVNK.Text) Then
            HNumD = TxtEht1Tab1EVNK.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab1EVNK.Text = FunNumDru72(HNumD)
        SubEht1Tab1EVSumme()

    End Sub

    ''' <summary>
    ''' The Tab 1 fields from here on are formatted only; no totals are recalculated.
    ''' </summary>
    Private Sub TxtEht1Tab1MahnGeb_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab1MahnGeb.Leave

        TxtEht1Tab1MahnGeb.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1MahnGeb.Text) AndAlso FunDecOk(TxtEht1Tab1MahnGeb.Text) Then
            HNumD = TxtEht1Tab1MahnGeb.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab1MahnGeb.Text = FunNumDru72(HNumD)

    End Sub

    Private Sub TxtEht1Tab1MLNK_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab1MLNK.Leave

        TxtEht1Tab1MLNK.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1MLNK.Text) AndAlso FunDecOk(TxtEht1Tab1MLNK.Text) Then
            HNumD = TxtEht1Tab1MLNK.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab1MLNK.Text = FunNumDru72(HNumD)

    End Sub

    Private Sub TxtEht1Tab1MUmlAusf_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab1MUmlAusf.Leave

        TxtEht1Tab1MUmlAusf.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1MUmlAusf.Text) AndAlso FunDecOk(TxtEht1Tab1MUmlAusf.Text) Then
            HNumD = TxtEht1Tab1MUmlAusf.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab1MUmlAusf.Text = FunNumDru72(HNumD)

    End Sub

    Private Sub TxtEht1Tab1MVKGSMiete_Leave(eventSender As Object, eventArgs As EventArgs) _
           Handles TxtEht1Tab1MVKGSMiete.Leave

        TxtEht1Tab1MVKGSMiete.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1MVKGSMiete.Text) AndAlso FunDecOk(TxtEht1Tab1MVKGSMiete.Text) Then
            HNumD = TxtEht1Tab1MVKGSMiete.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab1MVKGSMiete.Text = FunNumDru72(HNumD)

    End Sub

    Private Sub TxtEht1Tab1MVNK_Leave(eventSender As Object, eventArgs As EventArgs) _
           Handles TxtEht1Tab1MVNK.Leave

        TxtEht1Tab1MVNK.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1MVNK.Text) AndAlso FunDecOk(TxtEht1Tab1MVNK.Text) Then
            HNumD = TxtEht1Tab1MVNK.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab1MVNK.Text = FunNumDru72(HNumD)

    End Sub
    ''' <summary>
    ''' Tab 2 fields use the same check and format pattern with no follow-up totals.
    ''' </summary>
    Private Sub TxtEht1Tab2EhtAnz_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab2EhtAnz.Leave

        TxtEht1Tab2EhtAnz.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab2EhtAnz.Text) AndAlso FunDecOk(TxtEht1Tab2EhtAnz.Text) Then
            HNumD = TxtEht1Tab2EhtAnz.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab2EhtAnz.Text = FunNumDru72(HNumD)

    End Sub

    ''' <summary>
    ''' The GA1 to GA5 fields are formatted with FunNumDru73 instead of FunNumDru72, unlike the
    ''' other numeric fields.
    ''' </summary>
    Private Sub TxtEht1Tab2GA1_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab2GA1.Leave

        TxtEht1Tab2GA1.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab2GA1.Text) AndAlso FunDecOk(TxtEht1Tab2GA1.Text) Then
            HNumD = TxtEht1Tab2GA1.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab2GA1.Text = FunNumDru73(HNumD)

    End Sub
    Private Sub TxtEht1Tab2GA2_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab2GA2.Leave

        TxtEht1Tab2GA2.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab2GA2.Text) AndAlso FunDecOk(TxtEht1Tab2GA2.Text) Then
            HNumD = TxtEht1Tab2GA2.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab2GA2.Text = FunNumDru73(HNumD)

    End Sub

    Private Sub TxtEht1Tab2GA3_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab2GA3.Leave

        TxtEht1Tab2GA3.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab2GA3.Text) AndAlso FunDecOk(TxtEht1Tab2GA3.Text) Then
            HNumD = TxtEht1Tab2GA3.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab2GA3.Text = FunNumDru73(HNumD)

    End Sub

    Private Sub TxtEht1Tab2GA4_Leave(eventSender As Object, eventArgs As EventArgs) _
          Handles TxtEht1Tab2GA4.Leave

        TxtEht1Tab2GA4.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab2GA4.Text) AndAlso FunDecOk(TxtEht1Tab2GA4.Text) Then
            HNumD = TxtEht1Tab2GA4.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab2GA4.Text = FunNumDru73(HNumD)

    End Sub

    Private Sub TxtEht1Tab2GA5_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab2GA5.Leave

        TxtEht1Tab2GA5.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab2GA5.Text) AndAlso FunDecOk(TxtEht1Tab2GA5.Text) Then
            HNumD = TxtEht1Tab2GA5.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab2GA5.Text = FunNumDru73(HNumD)

    End Sub
    ''' <summary>
    ''' HNumD is shared scratch for every numeric handler; its value after a Leave is that of the
    ''' last field left.
    ''' </summary>
    Private Sub TxtEht1Tab2GarAnz_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab2GarAnz.Leave

        TxtEht1Tab2GarAnz.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab2GarAnz.Text) AndAlso FunDecOk(TxtEht1Tab2GarAnz.Text) Then
            HNumD = TxtEht1Tab2GarAnz.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab2GarAnz.Text = FunNumDru72(HNumD)

    End Sub
    Private Sub TxtEht1Tab2NFl_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab2NFl.Leave

        TxtEht1Tab2NFl.BackColor = Haus6Start.LblColorLeave.BackColor

        If IsNumeric(TxtEht1Tab2NFl.Text) AndAlso FunDecOk(TxtEht1Tab2NFl.Text) Then
            HNumD = TxtEht1Tab2NFl.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab2NFl.Text = FunNumDru72(HNumD)
    End Sub
    Private Sub TxtEht1Tab2Proz1_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab2Proz1.Leave

        TxtEht1Tab2Proz1.BackColor = Haus6Start.LblColorLeave.BackColor

        If IsNumeric(TxtEht1Tab2Proz1.Text) AndAlso FunDecOk(TxtEht1Tab2Proz1.Text) Then
            HNumD = TxtEht1Tab2Proz1.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab2Proz1.Text = FunNumDru72(HNumD)
    End Sub
    Private Sub TxtEht1Tab2Proz2_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab2Proz2.Leave

        TxtEht1Tab2Proz2.BackColor = Haus6Start.LblColorLeave.BackColor

        If IsNumeric(TxtEht1Tab2Proz2.Text) AndAlso FunDecOk(TxtEht1Tab2Proz2.Text) Then
            HNumD = TxtEht1Tab2Proz2.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab2Proz2.Text = FunNumDru72(HNumD)
    End Sub

    Private Sub TxtEht1Tab2QM_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab2QM.Leave

        TxtEht1Tab2QM.BackColor = Haus6Start.LblColorLeave.BackColor

        If IsNumeric(TxtEht1Tab2QM.Text) AndAlso FunDecOk(TxtEht1Tab2QM.Text) Then
            HNumD = TxtEht1Tab2QM.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab2QM.Text = FunNumDru72(HNumD)
    End Sub

    Private Sub TxtEht1Tab2StpAnz_Leave(eventSender As Object, eventArgs As EventArgs) _
            Handles TxtEht1Tab2StpAnz.Leave

        TxtEht1Tab2StpAnz.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab2StpAnz.Text) AndAlso FunDecOk(TxtEht1Tab2StpAnz.Text) Then
            HNumD = TxtEht1Tab2StpAnz.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab2StpAnz.Text = FunNumDru72(HNumD)
    End Sub

    ''' <summary>
    ''' Both salutation fields are trimmed on Enter and given the Enter highlight colour; they have
    ''' no Leave handler in this file.
    ''' </summary>
    Private Sub TxtEht1Tab0Anrede1_Enter(sender As Object, e As EventArgs) _
            Handles TxtEht1Tab0Anrede1.Enter

        TxtEht1Tab0Anrede1.Text = VB.Trim(TxtEht1Tab0Anrede1.Text)
        TxtEht1Tab0Anrede1.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub TxtEht1Tab0Anrede2_Enter(sender As Object, e As EventArgs) _
           Handles TxtEht1Tab0Anrede2.Enter

        TxtEht1Tab0Anrede2.Text = VB.Trim(TxtEht1Tab0Anrede2.Text)
        TxtEht1Tab0Anrede2.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
End Class
