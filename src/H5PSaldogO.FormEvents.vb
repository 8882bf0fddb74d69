' The form edits its own copy of the house list kept in Haus6Start. SubListViewObjNrFuellen copies
' the columns, rows and first selected row from Haus6Start.ListViewObjNr into the local
' ListViewObjNr. The FormClosing handler writes the rows, column captions and selection back. The
' KeyPress handler shrinks the expanded list on Esc and turns Enter into Tab. Each handler reports
' an exception through SubFehlermeldung, closes open files and ends the program.
Option Strict Off
Option Explicit On
Partial Friend Class H5PSaldogO
	Inherits System.Windows.Forms.Form
    '
    Private Sub SubListViewObjNrFuellen()
        '
        Dim AnzSpalte As Integer
        Try
            '
            ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ' With no sorter, rows keep their insertion order, so row Z1 here is row Z1 in
            ' Haus6Start and the selection copy below can use the same index.
            ListViewObjNr.ListViewItemSorter = Nothing
            '
            'ListView Spaltenbreite festlegen und ColumnHeader zuweisen
115:        AnzSpalte = Haus6Start.ListViewObjNr.Columns.Count - 1
            For Z1 = 0 To AnzSpalte
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next Z1
            ' The columns are already copied at this point, so an empty source leaves a list with
            ' headers and no rows.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            '
            'Datenzeilen in ListView einfügen
180:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items(Z1)
                HText1 = Haus6Start.LVItemObjNr.SubItems(0).Text
                LVItemObjNr = ListViewObjNr.Items.Add(HText1)
                ' Every source row is assumed to have one subitem per column; a shorter row raises
                ' an exception and ends the program.
                For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                    HText1 = Haus6Start.LVItemObjNr.SubItems(Z2).Text
                    LVItemObjNr.SubItems.Add(HText1)
                Next Z2
            Next Z1
            '
            'Lisview-Selektion kopieren
190:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' Only the first selected source row is carried over, because Exit For stops the
                ' loop.
                If Haus6Start.ListViewObjNr.Items(Z1).Selected Then
                    ListViewObjNr.Items(Z1).Selected = True
                    Exit For
                End If
            Next Z1
            '
            If ListViewObjNr.SelectedIndices.Count > 0 Then
                ' HListViewObjNrIndex is shared with the Esc handling in KeyPress, which scrolls
                ' the same row back into view.
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                If HListViewObjNrIndex >= 0 Then
                    'Zeile sichtbar machen
                    ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            End If
        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed, e.g. 180 if the failure happened while
            ' rows were being copied.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewObjNrFuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub 'SubListViewObjNrFuellen
    '
    '------------------------------------------------------------------------------------------------------------
    '
    Private Sub H5PSaldogO_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '
        Try
            ' Closes all files opened with FileOpen before the list is copied back.
            FileClose()
            '
            'ListView zurückkopieren
            '-----------------------
            '
200:        Haus6Start.ListViewObjNr.Items.Clear()
            ' The sorter is removed so the rows added below keep this form's order and the
            ' index-based selection copy stays aligned.
            Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing
            '
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Only captions are written back; widths and alignment in Haus6Start stay as they
                ' were, and its column count must be at least this form's.
                Haus6Start.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next Z1
            '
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
            '
230:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Rows were appended in the same order, so a local index such as 3 selects the
                ' fourth row in Haus6Start too.
                Haus6Start.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next LVItemObjNr
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".FormClosing !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub 'H5PSaldogO_FormClosing
    '
    '------------------------------------------------------------------------------------------------------------
    '
    Private Sub H5PSaldogO_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        '
112:
        Try
            Select Case Asc(eventArgs.KeyChar)
                Case 27         'Esc
                    ' Esc only acts while the list is at full height: it shrinks it, restores the
                    ' inactive color and keeps the selected row visible.
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:                        HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                            If HListViewObjNrIndex >= 0 Then
312:                            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                            End If
                        End If
                    End If
                Case 13
                    ' Clearing the key and setting Handled stops the form's own Enter processing,
                    ' and the sent Tab moves focus to the next control.
                    eventArgs.KeyChar = ChrW(0)
                    eventArgs.Handled = True
                    SendKeys.Send("{TAB}")
            End Select
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub 'H5PSaldogO_KeyPress
End Class
