' Asks on closing whether to save keyed-in changes, then copies the object-number list view
' (column headers, rows, sub-items and selection) into the matching list view on Haus6Start. The
' key handler counts edits in ZKeyPress, turns Enter into Tab, and uses Escape to shrink whichever
' enlarged list view is open. Both handlers report any exception through SubFehlermeldung, close
' files and end the program.
Partial Friend Class H5PSollKaut
    Inherits System.Windows.Forms.Form

#Region " Variablen"

    'Allgemeine Variablen

#End Region 'Variablen 

#Region " Ereignisprozeduren"

    Private Sub H5PSollKaut_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Abspeichern Sollkautionsstammsätze und Laden der Soll-Kaut-Daten in das Hauptmenü 

        Try

125:        FileClose()

            ' ZKeyPress is above zero only after counted keystrokes; Yes keeps the form open and
            ' runs the save button handler, No lets it close, Cancel keeps it open.
            If ZKeyPress > 0 Then
                result = MsgBox("Soll der Bildschirm noch gespeichert werden ?", MsgBoxStyle.YesNoCancel, HProgBez)
                If result = MsgBoxResult.Yes Then
                    e.Cancel = True
                    ButtonSollKautSp_Click(Nothing, Nothing)
                End If
                If result = MsgBoxResult.No Then
                    e.Cancel = False
                End If
                If result = MsgBoxResult.Cancel Then
                    e.Cancel = True
                End If
            End If

200:        Haus6Start.ListViewObjNr.Items.Clear()
            ' With a sorter set, Items.Add would re-sort the rows, so indices would no longer
            ' match the source list and the selection copy below would mark the wrong rows.
            Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing
            ' Headers are copied by position, so Haus6Start's list view needs at least as many
            ' columns as this one.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                Haus6Start.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next Z1

222:        For Z1 = 0 To ListViewObjNr.Items.Count - 1
                ' Sub-item 0 holds the row's own text and creates the row; the inner loop starting
                ' at 1 appends the remaining columns in order.
                LVItemObjNr = ListViewObjNr.Items(Z1)
                HText1 = LVItemObjNr.SubItems.Item(0).Text
224:            Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                    LVItemObjNr = ListViewObjNr.Items(Z1)
226:                HText1 = LVItemObjNr.SubItems.Item(Z2).Text
228:                Haus6Start.LVItemObjNr.SubItems.Add(HText1)
                Next Z2
            Next Z1

230:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Selection is mirrored by index, which holds only because rows were added in the
                ' same order without a sorter.
                Haus6Start.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next

        Catch ex As Exception
            ' Err.Erl gives the number label of the last numbered line reached, such as 200 or
            ' 224, to locate the failure.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            'Ausgabe Fehlertext, Beenden
            FileClose()
            End
        End Try
    End Sub

    Private Sub H5PSollKaut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

111:
        Try
            ' Any key press, counted or not, hides this label.
            LblSollKautSpEnde.Visible = False

            ' Only characters from space upward count as input; Backspace is counted separately
            ' below.
            If e.KeyChar >= " " Then ZKeyPress = ZKeyPress + 1
            Select Case Asc(e.KeyChar)
                Case 13 'Carriage Return, Enter
                    ' Enter is swallowed and replaced by Tab, so it moves focus to the next
                    ' control instead of reaching the focused control.
                    e.KeyChar = ChrW(0)
                    e.Handled = True
                    SendKeys.Send("{TAB}")
                Case 8 'Backspace 
                    ZKeyPress = ZKeyPress + 1
                ' Only the first list view found at full height is shrunk per Escape; with BuTexte
                ' and ObjNr both enlarged, the first Escape shrinks BuTexte and a second one
                ' shrinks ObjNr.
                Case 27 'Escape, Esc
                    'Originalhöhe Listview restoren
                    If ListViewBuTexte.Height = HListViewBuTexteHoeheVoll Then
                        ListViewBuTexte.Height = HListViewBuTexteHoeheKlein
                        ListViewBuTexte.BackColor = Haus6Start.LblColorLeave.BackColor
                        Exit Sub
                    End If
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
                        ' After shrinking, the first selected row is scrolled back into view so
                        ' the selection stays visible.
                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:                        HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                            If HListViewObjNrIndex >= 0 Then
312:                            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                            End If
                        End If
                        Exit Sub
                    End If
                    If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
                        ' Same shrink-and-scroll step as for ObjNr, using the unit-number list
                        ' view's own heights and index field.
                        If ListViewEhtNr.SelectedItems.Count > 0 Then
410:                        HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                            If HListViewEhtNrIndex >= 0 Then
412:                            ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                            End If
                        End If
                        Exit Sub
                    End If
            End Select


        Catch ex As Exception
            ' Same reporting as in FormClosing, with this routine's name so the message tells the
            ' two handlers apart.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            'Ausgabe Fehlertext, Beenden
            FileClose()
            End
        End Try
    End Sub

#End Region 'Ereignisprozeduren

End Class
