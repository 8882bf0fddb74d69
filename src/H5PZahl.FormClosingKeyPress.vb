' Handles closing and keystrokes of the H5PZahl form. On close it asks whether to save if
' keystrokes were counted, then copies the columns, rows and selection of its ListViewObjNr into
' the list view of the same name on Haus6Start. Keystrokes raise the ZKeyPress counter that the
' close handler checks, Esc shrinks an expanded list view, and Enter becomes a Tab. Errors jump to
' a block that reports Err.Erl and ends the program.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PZahl
	Inherits System.Windows.Forms.Form
	

    Private Sub H5PZahl_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim ColCntObjNr As Integer


        ' Numbered labels such as 100 and 200 give Err.Erl a value for the error message.
        On Error GoTo FehlerSub
100:    FileClose()

        ' ZKeyPress counts typed characters, so zero skips the prompt; the copy below runs
        ' whichever answer is given.
        If ZKeyPress > 0 Then
            result = MsgBox("Soll der Bildschirm noch gespeichert werden ?", MsgBoxStyle.YesNoCancel, HProgBez)
            If result = MsgBoxResult.Yes Then
                e.Cancel = True
                ' The close is cancelled before saving, so the form stays open after the save
                ' handler runs.
                ButtonZahlSp_Click(Nothing, Nothing)
            End If
            If result = MsgBoxResult.No Then
                e.Cancel = False
            End If
            If result = MsgBoxResult.Cancel Then
                e.Cancel = True
            End If
        End If

200:    Haus6Start.ListViewObjNr.Items.Clear()
        ' With no sorter, rows stay in insertion order, so indexes match the source and the
        ' selection copy below can reuse them.
        Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing

        ' Headers are copied by index, so the target needs at least as many columns as the source.
        ColCntObjNr = ListViewObjNr.Columns.Count - 1
        Z1 = 0
        Do While Z1 <= ColCntObjNr
            Haus6Start.ListViewObjNr.Columns.Item(Z1).Text = ListViewObjNr.Columns.Item(Z1).Text
            Z1 = Z1 + 1
        Loop

222:    For Z1 = 0 To ListViewObjNr.Items.Count - 1

            LVItemObjNr = ListViewObjNr.Items.Item(Z1)
            HText1 = LVItemObjNr.SubItems.Item(0).Text

224:        Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)

            ' Column 0 became the item text; columns 1 to Count-1 are appended as subitems, e.g.
            ' three columns give the text plus two subitems.
            For Z2 = 1 To ListViewObjNr.Columns.Count - 1

                LVItemObjNr = ListViewObjNr.Items.Item(Z1)

226:            HText1 = LVItemObjNr.SubItems.Item(Z2).Text

228:            Haus6Start.LVItemObjNr.SubItems.Add(HText1)

            Next Z2
        Next Z1

230:    For Each LVItemObjNr In ListViewObjNr.SelectedItems
            ' Index equality holds because rows were added in source order with no sorter.
            Haus6Start.ListViewObjNr.Items.Item(LVItemObjNr.Index).Selected = True
        Next

        Exit Sub

FehlerSub: 

        ' Err.Erl names the last numbered label reached, which places the failure.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End

    End Sub
    Private Sub H5PZahl_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

111:    On Error GoTo FehlerSub

        LblZahlSpEnde.Visible = False

        ' Only characters from space upward count as changes; Backspace is counted separately
        ' below.
        If eventArgs.KeyChar >= " " Then
            ZKeyPress = ZKeyPress + 1
        End If

        ' Backspace lies below space, so it is counted only here.
        Select Case Asc(eventArgs.KeyChar)

            Case 8 ' Backspace
                ZKeyPress = ZKeyPress + 1

            Case 27 ' Esc
                ' Only the first full-height list, in the order ObjNr, BuTexte, VKtoNr, EhtNr, is
                ' shrunk per Esc press.
                If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                    ListViewObjNr.Height = HListViewObjNrHoeheKlein
                    ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
                    Exit Sub
                End If
                If ListViewBuTexte.Height = HListViewBuTexteHoeheVoll Then
                    ListViewBuTexte.Height = HListViewBuTexteHoeheKlein
                    ListViewBuTexte.BackColor = Haus6Start.LblColorLeave.BackColor
                    Exit Sub
                End If
                If ListViewVKtoNr.Height = HListViewVKtoNrHoeheVoll Then
                    ListViewVKtoNr.Height = HListViewVKtoNrHoeheKlein
                    ListViewVKtoNr.BackColor = Haus6Start.LblColorLeave.BackColor
                    Exit Sub
                End If
                If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                    ' EhtNr also returns to its small top position and scrolls its selected row
                    ' into view; -1 means no row is selected.
                    ListViewEhtNr.Top = HListViewEhtNrTopKlein
                    ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                    ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
                    If ListViewEhtNr.SelectedIndices.Count > 0 Then
                        HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                    Else
                        HListViewEhtNrIndex = -1
                    End If
                    If HListViewEhtNrIndex >= 0 Then
                        ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                    End If
                    ListViewEhtNr.BringToFront()
                    Exit Sub
                End If

            Case 13 'Enter
                ' The Enter is discarded and replaced by a Tab, so focus moves to the next
                ' control.
                eventArgs.KeyChar = vbNullChar
                eventArgs.Handled = True
                System.Windows.Forms.SendKeys.Send("{TAB}")

        End Select

        Exit Sub

FehlerSub: 

        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End

    End Sub

End Class
