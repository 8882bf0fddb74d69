' Records a charge entry for a given month on the selected unit, counts edits, and hands the
' object list back to the start form on closing. The save handler checks the visible amount fields
' by unit type E or M and appends one record to the ZAL file through the SubZal6 routines. It then
' shows the entry in the display list and adds its texts to the booking-text list. KeyPress raises
' ZKeyPress for each edit, a save resets it, and FormClosing uses it to offer saving, calling the
' save handler directly on Yes. Escape collapses expanded lists and Enter acts as Tab.
Partial Friend Class H5PSollm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps run in a fixed order: house and selected unit present, month not yet settled, amounts
    ''' valid, record written, then list rows added. A failed check shows a message and leaves
    ''' before anything is written. FormClosing also calls this with Nothing arguments, which are
    ''' never read.
    ''' </summary>
    Private Sub ButtonSollmSp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonSollmSp.Click
        Try
22:         If ListViewObjNr.Items.Count = 0 Then Exit Sub      '004
            ' An empty object list ends silently, while an empty unit list is reported, since the
            ' house then has no unit master data.
            If ListViewEhtNr.Items.Count = 0 Then               '016
                MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
25:         If ListViewEhtNr.SelectedItems.Count = 0 Then       '025
                MsgBox("Hier fehlt die Markierung für die Wohnung !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

            ' Takes characters 4 to 10 of the picker's date text, which with a day.month.year text
            ' is the month and year; an entry month before the day following the settlement date
            ' in HObjlNKAbr is refused.
            HEingabeAbMoDate = CDate(Mid$(DTPSollmAbMo.Value, 4, 7))                        '021
            HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))             '022
            If HEingabeAbMoDate < HDateHilfTTMMJJJJ Then                                    '022
                ' The wording depends on HObjEM; a value other than M or E leaves HText1 as it was
                ' before.
                Select Case HObjEM
                    Case "M"
                        HText1 = HTextBkOderNkVoll
                    Case "E"
                        HText1 = "Hausgeld"
                End Select
                MsgBox(HText1 & " bereits abgerechnet zum " & HObjlNKAbr & " !" & vbCrLf & "siehe Stammdaten/Häuser bearbeiten!" & vbCrLf & "keine Sollstellung möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

30:         If HEhtEM = "E" Then
                ' Only visible fields are checked, and the first invalid one stops the save with
                ' its label in the message. A valid entry is written back in FunNumDru72's format,
                ' so the later CDec calls read the reformatted text.
                If TxtSollmENK.Visible = True Then
                    If IsNumeric(TxtSollmENK.Text) AndAlso FunDecOk(TxtSollmENK.Text) Then
                        HNumD = CDec(TxtSollmENK.Text)
                        TxtSollmENK.Text = FunNumDru72(HNumD)
                    Else
                        MsgBox(LblSollmENK.Text & " fehlt !", MsgBoxStyle.Critical, HProgBez)   '028
                        Exit Sub
                    End If
                End If

                If TxtSollmERueck1.Visible = True Then
                    If IsNumeric(TxtSollmERueck1.Text) AndAlso FunDecOk(TxtSollmERueck1.Text) Then
                        HNumD = CDec(TxtSollmERueck1.Text)
                        TxtSollmERueck1.Text = FunNumDru72(HNumD)
                    Else
                        MsgBox(LblSollmERueck1.Text & " fehlt !", MsgBoxStyle.Critical, HProgBez)    '028
                        Exit Sub
                    End If
                End If

                If TxtSollmERueck2.Visible = True Then
                    If IsNumeric(TxtSollmERueck2.Text) AndAlso FunDecOk(TxtSollmERueck2.Text) Then
                        HNumD = CDec(TxtSollmERueck2.Text)
                        TxtSollmERueck2.Text = FunNumDru72(HNumD)
                    Else
                        MsgBox(LblSollmERueck2.Text & " fehlt !", MsgBoxStyle.Critical, HProgBez)    '028
                        Exit Sub
                    End If
                End If

                If TxtSollmERueck3.Visible = True Then
                    If IsNumeric(TxtSollmERueck3.Text) AndAlso FunDecOk(TxtSollmERueck3.Text) Then
                        HNumD = CDec(TxtSollmERueck3.Text)
                        TxtSollmERueck3.Text = FunNumDru72(HNumD)
                    Else
                        MsgBox(LblSollmERueck3.Text & " fehlt !", MsgBoxStyle.Critical, HProgBez)    '028
                        Exit Sub
                    End If
                End If

                If TxtSollmERueck4.Visible = True Then
                    If IsNumeric(TxtSollmERueck4.Text) AndAlso FunDecOk(TxtSollmERueck4.Text) Then
                        HNumD = CDec(TxtSollmERueck4.Text)
                        TxtSollmERueck4.Text = FunNumDru72(HNumD)
                    Else
                        MsgBox(LblSollmERueck4.Text & " fehlt !", MsgBoxStyle.Critical, HProgBez)   '028
                        Exit Sub
                    End If
                End If
            End If
40:         If HEhtEM = "M" Then
                If TxtSollmMKMiete.Visible = True Then
                    If IsNumeric(TxtSollmMKMiete.Text) AndAlso FunDecOk(TxtSollmMKMiete.Text) Then
                        HNumD = CDec(TxtSollmMKMiete.Text)
                        TxtSollmMKMiete.Text = FunNumDru72(HNumD)
                    Else
                        MsgBox(LblSollmMKMiete.Text & " fehlt !", MsgBoxStyle.Critical, HProgBez)    '028
                        Exit Sub
                    End If
                End If
                If TxtSollmMGSMiete.Visible = True Then
                    If IsNumeric(TxtSollmMGSMiete.Text) AndAlso FunDecOk(TxtSollmMGSMiete.Text) Then
                        HNumD = CDec(TxtSollmMGSMiete.Text)
                        TxtSollmMGSMiete.Text = FunNumDru72(HNumD)
                    Else
                        MsgBox(LblSollmMGSMiete.Text & " fehlt !", MsgBoxStyle.Critical, HProgBez)   '028
                        Exit Sub
                    End If
                End If
                If TxtSollmMNK.Visible = True Then
                    If IsNumeric(TxtSollmMNK.Text) AndAlso FunDecOk(TxtSollmMNK.Text) Then
                        HNumD = CDec(TxtSollmMNK.Text)
                        TxtSollmMNK.Text = FunNumDru72(HNumD)
                    Else
                        MsgBox(LblSollmMNK.Text & " fehlt !", MsgBoxStyle.Critical, HProgBez)    '028
                        Exit Sub
                    End If
                End If
            End If
50:         If HEhtEM = "E" Then
                ' The sum reads all five E fields, visible or not, so a hidden field must still
                ' hold text that CDec accepts, or the Catch below ends the program.
                HNumD = CDec(TxtSollmENK.Text) + CDec(TxtSollmERueck1.Text) + CDec(TxtSollmERueck2.Text) + CDec(TxtSollmERueck3.Text) + CDec(TxtSollmERueck4.Text)
            End If
            If HEhtEM = "M" Then
                HNumD = CDec(TxtSollmMKMiete.Text) + CDec(TxtSollmMGSMiete.Text) + CDec(TxtSollmMNK.Text)
            End If
            LblSollmSummeBetr.Text = FunNumDru72(HNumD)
            ' Only a zero total stops here; single amounts may be negative, so 50 and -50 add up
            ' to 0 and are rejected, while 50 and -20 give 30 and are saved.
            If HNumD = 0 Then
                MsgBox("Beträge ?", MsgBoxStyle.Question, HProgBez)
                Exit Sub
            End If
            ' SubZal6Form is called before the HZal fields below are assigned, so the values set
            ' here are the ones present when the record is written.
            Call SubZal6Form()
            HZalSKZ = "ZAL63"
            HZalText1 = TxtSollmText1.Text
            HZalText2 = TxtSollmText2.Text
            HZalText3 = TxtSollmText3.Text
            HZalEhtNr1 = HEhtNr1
            HZalEhtNr2 = HEhtNr2
            If HEhtEM = "E" Then
                HZalENK = CDec(TxtSollmENK.Text)
                HZalERueck1 = CDec(TxtSollmERueck1.Text)
                HZalERueck2 = CDec(TxtSollmERueck2.Text)
                HZalERueck3 = CDec(TxtSollmERueck3.Text)
                HZalERueck4 = CDec(TxtSollmERueck4.Text)
            End If
            If HEhtEM = "M" Then
                HZalMKMiete = CDec(TxtSollmMKMiete.Text)
                HZalMGSMiete = CDec(TxtSollmMGSMiete.Text)
                HZalMNK = CDec(TxtSollmMNK.Text)
                ' The two HZ fields are cleared only for M units; for E units they keep whatever
                ' value they held.
                HZalEHz = 0
                HZalMHz = 0
            End If
            ' The first ten characters of the date text are the day.month.year part when day and
            ' month have two digits.
            HZalDat = Strings.Left(DTPSollmDatum.Value, 10)
            HZalAbMo = Mid$(DTPSollmAbMo.Value, 4, 7)
60:         Call SubZal6Open()
            ' File length divided by record length counts the stored records, so the new record
            ' goes after them: a 1200-byte file with 120-byte records holds 10 and gets record 11.
            ' It is computed after opening and before the write, and the file is closed right
            ' after.
            HZalSatzNr = ((FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen) + 1)
            Call SubZal6PutH()
            FileClose(DNr6Zal)
            LblSollmSpEnde.Visible = True
            LblSollmSpEnde.Text = "Sollstellung gespeichert !"
            ' Resetting the edit counter after a save keeps FormClosing from asking to save again.
            ZKeyPress = 0
            ' Without a sorter, Items.Add appends the new row at the end instead of sorting it in.
            ListViewAnzeige.ListViewItemSorter = Nothing        'V5.09
            LVItemAnzeige = ListViewAnzeige.Items.Add(Trim(HObjStr))
            HFunAnz1 = HEhtNr1
            HFunAnz2 = HEhtNr2
            HText1 = FunAnzEhtNr12(HFunAnz1, HFunAnz2)              '22.10.09
            LVItemAnzeige.SubItems.Add(HText1)
            LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))                     '06.10.09
            ' The choice of columns here follows HObjEM, while validation and stored amounts
            ' follow HEhtEM. Each row gets the unit text, the code, two E columns, three M columns
            ' and a total, with empty strings filling the columns of the other type.
            If HObjEM = "E" Then
                HNumD = HZalENK
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            Else
                LVItemAnzeige.SubItems.Add(vbNullString)
                LVItemAnzeige.SubItems.Add(vbNullString)
            End If  '006
            If HObjEM = "M" Then
                HNumD = HZalMKMiete
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HZalMGSMiete
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
200:            HNumD = HZalMNK
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            Else
                LVItemAnzeige.SubItems.Add(vbNullString)
                LVItemAnzeige.SubItems.Add(vbNullString)
                LVItemAnzeige.SubItems.Add(vbNullString)
            End If  '007
            ' The total repeats the sum of the columns of the chosen type, so for an E object it
            ' is the NK amount plus the four Rueck amounts.
            If HObjEM = "E" Then
                HNumD = HZalENK + HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4         '07.07.10
205:            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            Else
                HNumD = HZalMKMiete + HZalMGSMiete + HZalMNK
220:            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            End If  '008

250:        HZwString1 = TxtSollmText1.Text                     '009
            ' Each text is padded to a 15-character slot: a 5-character first text gets 10 spaces,
            ' so the second starts at position 16 and the third at 31. A text longer than its slot
            ' is not cut, so the next one starts later unless later padding catches up.
            If Len(HZwString1) < 15 Then                        '014
                HZwString1 = HZwString1 & Space(15 - (Len(HZwString1)))
            End If
            HZwString1 = HZwString1 & TxtSollmText2.Text        '010
            If Len(HZwString1) < 30 Then                        '014
                HZwString1 = HZwString1 & Space(30 - (Len(HZwString1)))
            End If
            HZwString1 = HZwString1 & TxtSollmText3.Text        '011
            If Len(HZwString1) < 45 Then                        '014
                HZwString1 = HZwString1 & Space(45 - (Len(HZwString1)))
            End If
            ' As when the list is filled, a text already in the list is not entered again, and
            ' the sort key is built from the whole padded text.
356:        SubBuTextEintragen(ListViewBuTexte, HZwString1)   '014
            ' The column index is reset to 0 before SubListViewBuTexteSORT re-sorts the text list
            ' with the new entry.
            HMarkierteSpalte = 0         'V5.09
            SubListViewBuTexteSORT()                                'V5.09
            Call SubBildschirmGrundst()
            ' Focus returns to the date picker, ready for the next entry.
            DTPSollmDatum.Focus()
        Catch ex As Exception
            ' Err.Erl gives the most recent numbered label passed in this routine, which shows
            ' where it failed. After the message all files are closed, and End stops the whole
            ' program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonSollmSp!" & vbCrLf & "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub H5PSollm_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Try
122:        LblSollmSpEnde.Visible = False
            ' Characters from space upward count as edits, and Backspace counts as well.
            ' Control characters do not count toward the save prompt.
            If eventArgs.KeyChar >= " " Then ZKeyPress = ZKeyPress + 1 'V5.11.1
            ' Keys.Back, Keys.Escape and Keys.Return have the values 8, 27 and 13, matching the
            ' character codes returned by Asc.
            Select Case Asc(eventArgs.KeyChar)
                Case System.Windows.Forms.Keys.Back
                    ZKeyPress = ZKeyPress + 1
                Case System.Windows.Forms.Keys.Escape
                    ' Escape shrinks only the first list found at full height, checked in the
                    ' order texts, objects, units, so each press collapses one list.
                    If ListViewBuTexte.Height = HListViewBuTexteHoeheVoll Then      '27.06.10
                        ListViewBuTexte.Height = HListViewBuTexteHoeheKlein
                    ElseIf ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ' After collapsing, the selected entry is scrolled into view so the choice
                        ' stays visible in the smaller list.
                        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor          '004
                        If ListViewObjNr.SelectedItems.Count > 0 Then       '309
310:                        HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                            If HListViewObjNrIndex >= 0 Then
312:                            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()      '005
                            End If
                        End If
                    ElseIf ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then          '16.11.09
                        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor      '004
                        If ListViewEhtNr.SelectedItems.Count > 0 Then       '409
410:                        HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                            If HListViewEhtNrIndex >= 0 Then
412:                            ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()      '004
                            End If
                        End If
                    End If
                Case System.Windows.Forms.Keys.Return
                    ' Suppressing the Enter character and sending a Tab makes Enter move focus to
                    ' the next control.
                    eventArgs.KeyChar = Chr(0)
                    eventArgs.Handled = True
                    SendKeys.Send("{TAB}")
            End Select
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


    Private Sub H5PSollm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
20:         FileClose()
            If ZKeyPress > 0 Then
                result = MsgBox("Soll der Bildschirm noch gespeichert werden ?", MsgBoxStyle.YesNoCancel, HProgBez)
                ' Yes keeps the form open and runs the save handler. A successful save resets
                ' ZKeyPress, so the next close does not ask again, while a failed check leaves
                ' both the counter and the prompt in place.
                If result = vbYes Then
                    e.Cancel = True
                    Call ButtonSollmSp_Click(Nothing, Nothing)
                End If
                If result = vbNo Then
                    e.Cancel = False
                End If
                If result = vbCancel Then
                    e.Cancel = True
                End If
            End If
200:        Haus6Start.ListViewObjNr.Items.Clear()      '004
            ' The start form's list is rebuilt from this form's list with its sorter removed, so
            ' rows keep the same order and index; this runs even when closing was cancelled above.
            Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing
            ' Headers are copied by index, which expects the start form's list to have at least as
            ' many columns as this one.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                Haus6Start.ListViewObjNr.Columns.Item(Z1).Text = ListViewObjNr.Columns.Item(Z1).Text
            Next Z1
222:        For Z1 = 0 To ListViewObjNr.Items.Count - 1
                LVItemObjNr = ListViewObjNr.Items(Z1)
                HText1 = LVItemObjNr.SubItems(0).Text
224:            Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                    LVItemObjNr = ListViewObjNr.Items(Z1)
226:                HText1 = LVItemObjNr.SubItems(Z2).Text
228:                Haus6Start.LVItemObjNr.SubItems.Add(HText1)
                Next Z2
            Next Z1
230:        For Each LVItemObjNr In ListViewObjNr.SelectedItems        '09.03.10
                ' Selection is mirrored by index, which matches only because both lists hold the
                ' same rows in the same order.
                Haus6Start.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next LVItemObjNr
        Catch ex As Exception
            ' As in the save handler, the last label passed is reported, all files are closed and
            ' the program ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
End Class
