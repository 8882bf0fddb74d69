' Holds event code for a form whose list views, radio buttons and date pickers let the user pick
' objects, banks and a date range. SubBsFelderAkt gives its controls the main form Haus6Start's
' shared field font. On closing, the form copies its object-number list back into Haus6Start's
' list, including column headers and selection. Enter is turned into Tab, and Escape collapses
' whichever of the two list views is expanded. Every handler reports errors with the last numeric
' line label reached, closes open files and ends the application.
Option Strict Off
Option Explicit On
Partial Friend Class H5PBuLoe
    Inherits System.Windows.Forms.Form

    Private Sub SubBsFelderAkt()

56:     Try
            ' The font is taken from a label on Haus6Start, so every control shown here matches
            ' the field font set there.
            LblBuLoeUeb1.Font = Haus6Start.LblBsFontFelder.Font
            ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
            ListViewBanken.Font = Haus6Start.LblBsFontFelder.Font
            ListViewEhtNr.Font = Haus6Start.LblBsFontFelder.Font
            GroupBuLoe1.Font = Haus6Start.LblBsFontFelder.Font
            RadioAlleBanken.Font = Haus6Start.LblBsFontFelder.Font
            RadioEineBank.Font = Haus6Start.LblBsFontFelder.Font
            RadioAlleSoll.Font = Haus6Start.LblBsFontFelder.Font
            DTPAlleSollVon.Font = Haus6Start.LblBsFontFelder.Font
            LblAlleSollBis.Font = Haus6Start.LblBsFontFelder.Font
            DTPAlleSollBis.Font = Haus6Start.LblBsFontFelder.Font
            ButtonAlleSollAnzNeu.Font = Haus6Start.LblBsFontFelder.Font
            ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font
            LblBuLoeAnzahl.Font = Haus6Start.LblBsFontFelder.Font

        Catch ex As Exception
            ' Err.Erl returns the last numbered label passed before the failure, for example 56
            ' here, so the message locates the step.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End 'NotFalsch!!!
        End Try

    End Sub

    Private Sub H5PBuLoe_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

100:    Try
            FileClose()

200:        Haus6Start.ListViewObjNr.Items.Clear()
            ' The sorter is cleared so that Add keeps this form's order, which the index-based
            ' selection copy below depends on.
            Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing

            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Headers are copied by position, so Haus6Start's list needs at least as many
                ' columns, or the error path ends the program.
                Haus6Start.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next Z1

222:        For Z1 = 0 To ListViewObjNr.Items.Count - 1 Step 1
                LVItemObjNr = ListViewObjNr.Items(Z1)
                HText1 = LVItemObjNr.SubItems(0).Text
224:            Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)

                ' Sub-item 0 is the item text already passed to Add, so copying starts at column
                ' 1.
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                    LVItemObjNr = ListViewObjNr.Items(Z1)
226:                HText1 = LVItemObjNr.SubItems(Z2).Text
228:                Haus6Start.LVItemObjNr.SubItems.Add(HText1)
                Next Z2

            Next Z1

            'Selected-Properties überprüfen + danach in das HauptProgramm schreiben
230:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' The same index is selected in the main list, which works only because both lists
                ' now hold the items in identical order.
                Haus6Start.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next LVItemObjNr

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End 'NotFalsch!!!
        End Try
    End Sub

    Private Sub H5PBuLoe_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

111:    Try
            Select Case Asc(eventArgs.KeyChar)
                Case 13 'Enter
                    ' Clearing the character and marking it handled stops the default Enter
                    ' handling, and the sent Tab moves focus to the next control.
                    eventArgs.KeyChar = Chr(0)
                    eventArgs.Handled = True
                    SendKeys.Send("{TAB}")
                Case 27 'Escape
                    ' A height equal to the full value serves as the expanded flag, and ElseIf
                    ' makes the object list win if both are expanded.
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor

                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:                        HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                            If HListViewObjNrIndex >= 0 Then
312:                            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                            End If
                        End If
                    ElseIf ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor

                        If ListViewEhtNr.SelectedItems.Count > 0 Then
410:                        HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices.Item(0)
                            If HListViewEhtNrIndex >= 0 Then
412:                            ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                            End If
                        End If
                    End If
            End Select

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End 'NotFalsch!!!
        End Try
    End Sub

End Class
