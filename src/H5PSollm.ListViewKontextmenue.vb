' Handles the events for the form's list views, context-menu items, view settings and entry
' fields. Each of the ObjNr and EhtNr lists switches between a small and a full height when
' clicked. Each collapses again when it loses focus, and it scrolls its selected row back into
' view. A row picked in the text list is split into three 15-character text boxes. The display
' menus read the record number from the last column of a selected EhtNr row, load that record and
' set a caller marker. They then disable this form and open another one. Every Try block handles
' failure the same way: it fills HSubFehlerText1, reports the error, closes all files and ends the
' program.
Partial Friend Class H5PSollm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the chosen text row into three text boxes of up to 15 characters each, so a long text
    ''' is spread across the fields.
    ''' </summary>
    Private Sub ListViewBuTexte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewBuTexte.SelectedIndexChanged

111:
        Try

            ' Both guards leave the three text boxes unchanged when the list is empty or nothing
            ' is selected.
            If ListViewBuTexte.Items.Count = 0 Then Exit Sub
            If ListViewBuTexte.SelectedItems.Count = 0 Then Exit Sub
            ' LVItemBuTexte is declared outside this method. If several rows are selected, each
            ' pass overwrites the boxes, so the last selected row is what stays visible.
            For Each LVItemBuTexte In ListViewBuTexte.SelectedItems

                ' Wertübergabe Text
                '
                HText1 = LVItemBuTexte.SubItems(0).Text
                ' Example with a 40-character text: characters 1–15 go to the first box, 16–30 to
                ' the second and 31–40 to the third. Characters after position 45 are not shown.
                ' For short texts, Mid returns an empty string once its start is past the end, so
                ' no error is raised.
                TxtSollmText1.Text = VB.Left(HText1, 15)
                TxtSollmText2.Text = Mid(HText1, 16, 15)
                TxtSollmText3.Text = Mid(HText1, 31, 15)

            Next

        Catch ex As Exception
            '*************
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewBuTexteSelectedIndex !" & vbNewLine & _
                              "Fehlerzeile = " & Err().Erl

            ' Err().Erl gives the most recent numeric label reached before the failure, so the
            ' message tells which part of the routine failed. After the message, FileClose() with
            ' no arguments closes every file opened with FileOpen, and End stops the whole
            ' application.
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Sorting on a header click always uses the first column, because HMarkierteSpalte is reset to
    ''' 0 whichever column was clicked.
    ''' </summary>
    Private Sub ListViewBuTexte_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewBuTexte.ColumnClick

        '*** Sortierung: Mandant-Nummer

        Try

            ' The list is opened to full height and brought to the front before sorting, so the
            ' re-sorted list shows in full above the neighbouring controls.
            ListViewBuTexte.Height = HListViewBuTexteHoeheVoll

            ListViewBuTexte.BringToFront()

            HMarkierteSpalte = 0

            SubListViewBuTexteSORT()

        Catch ex As Exception
            '*************
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewBuTexte.Column.Click !" & vbNewLine & _
                                      "Fehlerzeile = " & Err().Erl

            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


    ''' <summary>
    ''' Opens the account-statement form for the selected dwelling row, after checking that there is
    ''' a row to use.
    ''' </summary>
    Private Sub MnuAnzEhtKtoAuszug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtKtoAuszug.Click

        '* für markierte EHT Kontoauszug anzeigen *

        ' Steuerung: MnuAnzKtoAuszug_Click in H5PStart 

111:
        Try

            If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                ' A missing selection gives a message box instead of silently doing nothing,
                ' unlike the empty-list case above it.
                MsgBox("Keine Zeile für die Anzeige markiert !" & vbNewLine & _
                       "Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)

                Exit Sub

            End If

            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems

                ' The record number is taken from the last column (Columns.Count - 1). If columns
                ' are added, this keeps working only while the record number stays in the final
                ' column.
                HText1 = LVItemEhtNr.SubItems(Me.ListViewEhtNr.Columns.Count - 1).Text

                ' Rows whose last column is not numeric are skipped without a message.
                If IsNumeric(HText1) = True Then

                    ' CInt rounds a decimal text, so "12" gives record 12 and "12.5" gives 12
                    ' under banker's rounding.
                    HEhtSatzNr = CInt(HText1)

                    ' *** Daten holen ***
                    SubEht6Open()
                    ' SubEht6Open must run before SubEht6GetH, which reads record HEhtSatzNr. The
                    ' channel DNr6Eht is closed right after, so the file is not left open while
                    ' the other form is in use.
                    SubEht6GetH()
                    FileClose(DNr6Eht)
                    ' The two numbers read from the record are placed in the handover fields for
                    ' the statement form.
                    HUebergabeEht1Nr = HEhtNr1
                    HUebergabeEht2Nr = HEhtNr2

130:
                    '***
                    HAufrufKontoAnz = "Sollm"

                    ' This form is disabled so the user works only in the opened form. Show
                    ' returns without waiting for that form to close, so the loop goes on at once.
                    Me.Enabled = False
                    H5PKontoAnz.Show()

                End If

            Next

        Catch ex As Exception
            '*************
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtKtoAuszug !" & vbNewLine & _
                              "Fehlerzeile = " & Err().Erl

            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' Opens the master-data form for the selected dwelling. The lookup works the same way as the
    ''' statement menu, but no handover numbers are set; only the loaded record and the
    ''' HAufrufEhtAnz marker are left for the other form.
    ''' </summary>
    Private Sub MnuAnzEhtStamm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtStamm.Click

        '* für markierte EHT Stammdaten anzeigen *

        ' Steuerung: MnuAnzKtoAuszug_Click in H5PStart 

111:
        Try

            If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Keine Wohnung markiert !" & vbNewLine & _
                       "Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)

                Exit Sub

            End If

            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems

                HText1 = LVItemEhtNr.SubItems(Me.ListViewEhtNr.Columns.Count - 1).Text

                If IsNumeric(HText1) = True Then

                    HEhtSatzNr = CInt(HText1)

                    '*** Daten holen ***
                    SubEht6Open()
                    SubEht6GetH()
                    ' The channel is closed as soon as the record has been read, before the other
                    ' form opens.
                    FileClose(DNr6Eht)

133:
                    '***
                    HAufrufEhtAnz = "Sollm"

                    ' Disabling this form while the master-data form is shown keeps the user from
                    ' changing the selection underneath it.
                    Me.Enabled = False
                    H5PEhtAnz.Show()

                End If

            Next

        Catch ex As Exception
            '*************
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtStamm !" & vbNewLine & _
                              "Fehlerzeile = " & Err().Erl

            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' SubBsBackColor runs on the start form first, so the colour copied into this form is the
    ''' newly chosen one.
    ''' </summary>
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click

        '*** neue  Backcolor übernehmen ***

34:
        Try

            Haus6Start.SubBsBackColor()

            Me.BackColor = Haus6Start.BackColor

        Catch ex As Exception
            '*************
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsBackColor !" & vbNewLine & _
                              "Fehlerzeile = " & Err().Erl

            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' The field font is chosen and saved by the start form. SubBsFelderAkt then applies it to this
    ''' form's fields, so the order of the two calls matters.
    ''' </summary>
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click

        '*** Schriftart für Felder einstellen und in CommonSettings speichern ***

50:
        Try

            Haus6Start.SubBsSchriftFelder()

            '*** Bildschirm beeinflussen ***
            SubBsFelderAkt()

        Catch ex As Exception
            '*************
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontFelder !" & vbNewLine & _
                              "Fehlerzeile = " & Err().Erl

            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' The menu font is read back from the start form's LblBsFontMenus label after
    ''' SubBsSchriftMenus has updated it. Both menu strips get it so they stay alike.
    ''' </summary>
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click

        '*** Schriftart für Menüs einstellen und in CommonSettings speichern ***

40:
        Try

            Haus6Start.SubBsSchriftMenus()

            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font

        Catch ex As Exception
            '*************
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontMenus !" & vbNewLine & _
                              "Fehlerzeile = " & Err().Erl

            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' LblColorEnter and LblColorLeave on the start form serve as the shared colour store for hover
    ''' and focus highlighting.
    ''' </summary>
    Private Sub ListViewBuTexte_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewBuTexte.MouseLeave

        ListViewBuTexte.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub
    Private Sub ListViewBuTexte_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewBuTexte.MouseEnter

        ListViewBuTexte.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    ''' <summary>
    ''' Losing focus returns the text list to its small height, so an expanded list no longer covers
    ''' the controls below it.
    ''' </summary>
    Private Sub ListViewBuTexte_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewBuTexte.Leave

        ListViewBuTexte.BackColor = Haus6Start.LblColorLeave.BackColor

        ListViewBuTexte.Height = HListViewBuTexteHoeheKlein

    End Sub


    ''' <summary>
    ''' A click on a row shrinks the list again. Together with the column-click handler, this gives
    ''' the open-then-pick behaviour.
    ''' </summary>
    Private Sub ListViewBuTexte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewBuTexte.Click

        ListViewBuTexte.Height = HListViewBuTexteHoeheKlein
        ListViewBuTexte.BringToFront()

    End Sub


    ''' <summary>
    ''' On leaving, the object list shrinks and remembers its first selected index.
    ''' HListViewObjNrIndex is only updated when a row is selected; otherwise it keeps its earlier
    ''' value.
    ''' </summary>
    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave
        '--------------------------------------------------------------------------------

44:
        Try

            '*** ListView abgeben ***********************
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            If ListViewObjNr.SelectedItems.Count > 0 Then

                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)

                ' EnsureVisible scrolls the shrunk list so the selected row stays in sight.
                If HListViewObjNrIndex >= 0 Then ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()

            End If
            '*******************************************

            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor

        Catch ex As Exception
            '*************
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Leave !" & vbNewLine & _
                              "Fehlerzeile = " & Err().Erl

            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        '-------------------------------------------------------------------------------------

        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        '-------------------------------------------------------------------------------------

        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub
    ''' <summary>
    ''' A click toggles the height. A full list collapses, records the selection (or -1 if none),
    ''' scrolls to it and stays on top. A small list expands only when it holds more than
    ''' HListViewObjNrMaxAnz items. For example, with a limit of 5, a list of 8 items expands and a
    ''' list of 5 stays small.
    ''' </summary>
    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click
        '---------------------------------------------------------------------------------

22:
        Try

            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then

                '*** ListView abgeben ***********************
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
                If ListViewObjNr.SelectedItems.Count > 0 Then HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0) Else HListViewObjNrIndex = -1
                If HListViewObjNrIndex >= 0 Then ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                ListViewObjNr.BringToFront()
                '*******************************************

            Else

                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then

                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()

                End If

            End If

        Catch ex As Exception
            '*************
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" & vbNewLine & _
                              "Fehlerzeile = " & Err().Erl

            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' Uses the same toggle as the object list, except that a collapse here does not bring the list
    ''' to the front.
    ''' </summary>
    Private Sub ListViewEhtNr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Click

10:
        Try

            If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then

                '*** ListView abgeben ***********************
                ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                ' HListViewEhtNrIndex becomes -1 when nothing is selected, which makes the
                ' EnsureVisible step below do nothing.
                If ListViewEhtNr.SelectedItems.Count > 0 Then HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0) Else HListViewEhtNrIndex = -1
                If HListViewEhtNrIndex >= 0 Then ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                '*******************************************

            Else

                If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then

                    ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                    ListViewEhtNr.BringToFront()

                End If

            End If

        Catch ex As Exception
            '*************
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Click !" & vbNewLine & _
                              "Fehlerzeile = " & Err().Erl

            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Hover and focus entry use the same highlight colour, so mouse and keyboard users get the
    ''' same cue.
    ''' </summary>
    Private Sub ListViewEhtNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseEnter
        '-------------------------------------------------------------------------------------

        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub ListViewEhtNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseLeave
        '-------------------------------------------------------------------------------------

        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub


    ''' <summary>
    ''' Enter also fires when the list gets focus by keyboard, not only by mouse.
    ''' </summary>
    Private Sub ListViewEhtNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Enter
        '------------------------------------------------------------------------------------

        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        '--------------------------------------------------------------------------------

        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    ''' <summary>
    ''' On leaving, the dwelling list shrinks and keeps its selection in view. HListViewEhtNrIndex
    ''' changes only when a row is selected.
    ''' </summary>
    Private Sub ListViewEhtNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Leave
        '-------------------------------------------------------------------------------

14:
        Try

            '*** ListView abgeben ***********************
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            If ListViewEhtNr.SelectedItems.Count > 0 Then

                HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)

                If HListViewEhtNrIndex >= 0 Then ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()

            End If
            '*******************************************

            ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor

        Catch ex As Exception
            '*************
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Leave !" & vbNewLine & _
                              "Fehlerzeile = " & Err().Erl

            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Passes the current object number H6ObjNr to the object display form and marks this form as
    ''' the caller. There is no error handling here, unlike the other menu handlers.
    ''' </summary>
    Private Sub MnuAnStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click

        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "Sollm"

        Me.Enabled = False

        H5PObj1Anz.Show()

    End Sub
    ''' <summary>
    ''' Closes all open files and then this form. If the form is still visible after Close, for
    ''' example because a closing handler cancelled it, the method stops and does not show the
    ''' calling form.
    ''' </summary>
    Private Sub MnuAusVermo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click

        '*** zurück zur aufrufenden Form ***

        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PVermo.Show()

    End Sub
    ''' <summary>
    ''' Each Enter handler below highlights its text box with the shared focus colour as soon as it
    ''' gets focus.
    ''' </summary>
    Private Sub TxtSollmENK_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmENK.Enter
        TxtSollmENK.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollmMGSMiete_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmMGSMiete.Enter
        TxtSollmMGSMiete.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollmMKMiete_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmMKMiete.Enter
        TxtSollmMKMiete.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollmMNK_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmMNK.Enter
        TxtSollmMNK.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollmERueck1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmERueck1.Enter
        TxtSollmERueck1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtSollmERueck2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSollmERueck2.Enter
        TxtSollmERueck2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtSollmERueck3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSollmERueck3.Enter
        TxtSollmERueck3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtSollmERueck4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSollmERueck4.Enter
        TxtSollmERueck4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Adds the three monthly amount fields and shows the total formatted. A field that is empty,
    ''' not numeric or rejected by FunDecOk counts as 0. For example, 500,00 plus an empty field
    ''' plus 120,50 gives 620,50.
    ''' </summary>
    Private Sub SubSollmMSumme()
        '---------------------------

23:
        Try

            '*** Summierung der Sollfelder ***

            Hilf1 = 0

            ' AndAlso means FunDecOk is only called for text that IsNumeric already accepts. CDec
            ' converts using the current culture.
            If IsNumeric(TxtSollmMKMiete.Text) = True AndAlso FunDecOk(TxtSollmMKMiete.Text) Then
                Hilf1 = Hilf1 + CDec(TxtSollmMKMiete.Text)
            End If

            If IsNumeric(TxtSollmMGSMiete.Text) = True AndAlso FunDecOk(TxtSollmMGSMiete.Text) Then
                Hilf1 = Hilf1 + CDec(TxtSollmMGSMiete.Text)
            End If

            If IsNumeric(TxtSollmMNK.Text) = True AndAlso FunDecOk(TxtSollmMNK.Text) Then
                Hilf1 = Hilf1 + CDec(TxtSollmMNK.Text)
            End If

            ' The total is built in Hilf1 and then copied to HNumD, because FunNumDru72 is given
            ' HNumD to format.
            HNumD = Hilf1

            LblSollmSummeBetr.Text = FunNumDru72(HNumD)

        Catch ex As Exception
            '*************
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubSollMSumme !" & vbNewLine & _
                              "Fehlerzeile = " & Err().Erl

            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Adds the one-off fields (ENK and the four Rueck fields) straight into HNumD, skipping the
    ''' same invalid entries as the monthly sum. It writes to the same label LblSollmSummeBetr, so
    ''' whichever sum ran last is the one shown.
    ''' </summary>
    Private Sub SubSollmESumme()
        '-----------------------

22:
        Try

            '*** Summierung der Sollfelder ***

            HNumD = 0

            If IsNumeric(TxtSollmENK.Text) = True AndAlso FunDecOk(TxtSollmENK.Text) Then
                HNumD = HNumD + CDec(TxtSollmENK.Text)
            End If

            If IsNumeric(TxtSollmERueck1.Text) = True AndAlso FunDecOk(TxtSollmERueck1.Text) Then
                HNumD = HNumD + CDec(TxtSollmERueck1.Text)
            End If

            If IsNumeric(TxtSollmERueck2.Text) = True AndAlso FunDecOk(TxtSollmERueck2.Text) Then
                HNumD = HNumD + CDec(TxtSollmERueck2.Text)
            End If

            If IsNumeric(TxtSollmERueck3.Text) = True AndAlso FunDecOk(TxtSollmERueck3.Text) Then
                HNumD = HNumD + CDec(TxtSollmERueck3.Text)
            End If

            If IsNumeric(TxtSollmERueck4.Text) = True AndAlso FunDecOk(TxtSollmERueck4.Text) Then
                HNumD = HNumD + CDec(TxtSollmERueck4.Text)
            End If

            LblSollmSummeBetr.Text = FunNumDru72(HNumD)

        Catch ex As Exception
            '*************
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubSollmESumme !" & vbNewLine & _
                              "Fehlerzeile = " & Err().Erl

            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
    ''' <summary>
    ''' Cancel resets the screen to its starting state, clears ZKeyPress and puts the cursor back in
    ''' the date picker for new input.
    ''' </summary>
    Private Sub ButtonSollmAbbruch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSollmAbbruch.Click
        '-------------------------------------------------------------------------------------

        SubBildschirmGrundst()
        ZKeyPress = 0
        DTPSollmDatum.Focus()

    End Sub
    Private Sub ButtonSollmAbbruch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSollmAbbruch.MouseEnter
        '---------------------------------------------------------------------------------------------

        ButtonSollmAbbruch.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    Private Sub ButtonSollmAbbruch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSollmAbbruch.MouseLeave
        '---------------------------------------------------------------------------------------------

        ButtonSollmAbbruch.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub
    ''' <summary>
    ''' Uses the same close-then-switch order as the return menu: if closing this form was
    ''' cancelled, the old-data form is not opened.
    ''' </summary>
    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchAltDatLoe.Click
        '-------------------------------------------------------------------------------------------

        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PAltDatLoe.Show()

    End Sub
#Region "Sortierverfahren uralt nach MS!!!!"
    'http://support.microsoft.com/default.aspx?scid=kb;EN-US;319401
    '***************************************

    Friend Class CompareByColumnA
        Implements IComparer

        ''' <summary>
        ''' Compares two ListViewItem objects by the text in column HSortSpalte, so that column must
        ''' be set before a sort starts. String.Compare returns a negative, zero or positive value
        ''' and compares as text: "10" sorts before "9".
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
                                       Implements IComparer.Compare
22:
            ' An object that is not a ListViewItem, or a row with fewer columns than HSortSpalte
            ' requires, leads into the Catch, which reports the error and ends the program.
            Try
                Compare = String.Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text, _
                                         CType(y, ListViewItem).SubItems(HSortSpalte).Text)

            Catch ex As Exception
                '*************
                HSubFehlerText1 = "Fehler in der Routine H5PSollm.Sortierung Function " & _
                                  "Compare() !" & vbNewLine & _
                                  "Fehlerzeile = " & Err().Erl
                SubFehlermeldung()
                FileClose()
                End
            End Try

        End Function
    End Class
#End Region

End Class
