' Fills the account form's two selection lists and keeps the house list in step with the start
' form Haus6Start. SubListViewEhtNrFuellen reads the unit file record by record. It keeps only
' records marked "EHT61" and builds rows with visible columns plus hidden sort-key columns, then
' sorts by column 1. SubListViewObjNrFuellen copies the house list's columns, items and first
' selection from Haus6Start, and the FormClosing handler copies items, header texts and selections
' back. Each routine reports errors through SubFehlermeldung, closes all files and ends the
' program.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Runtime.InteropServices
Partial Friend Class H5PKonto
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code"

#End Region 

    Private Sub SubListViewEhtNrFuellen() 
        Try
78:         ListViewEhtNr.Columns.Clear()
            ' The first column has no header and its item text is vbNullString, so it stays blank.
            ListViewEhtNr.Columns.Add((Nothing), HW18)
            ListViewEhtNr.Columns.Add("Woh.", (HW75 - HW9), HorizontalAlignment.Right)
            ListViewEhtNr.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Name", (HW300 + HW6), HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Lage", (HW111 + HW9), HorizontalAlignment.Left)

            ' Seven zero-width columns carry data that is not shown: the complemented unit number,
            ' three sort keys, the two number parts and the file record number, in the order the
            ' sub-items are added below.
            ListViewEhtNr.Columns.Add((Nothing), 0)
            ListViewEhtNr.Columns.Add((Nothing), 0)
            ListViewEhtNr.Columns.Add((Nothing), 0)
            ListViewEhtNr.Columns.Add((Nothing), 0)
            ListViewEhtNr.Columns.Add((Nothing), 0)
            ListViewEhtNr.Columns.Add((Nothing), 0)
            ListViewEhtNr.Columns.Add((Nothing), 0)

            ListViewEhtNr.Items.Clear() 
            ' The sorter is detached before items are added so that each Add does not trigger a
            ' resort; a new comparer is attached once the list is full.
            ListViewEhtNr.ListViewItemSorter = Nothing 

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            SubEht6Open() 

            ' The record count is the file length divided by the record length, truncated by Int;
            ' for example, 1000 bytes at 100 bytes per record gives records 1 to 10. With a count
            ' of 0 the list keeps its columns but stays empty and unsorted.
            HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)
            FileClose(DNr6Eht)
            If HEhtSatzAnz = 0 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            ' Record numbers start at 1. Each pass opens the file, reads record HEhtSatzNr into
            ' the shared HEht fields through SubEht6GetH and closes the file again.
            For IndEhtAnf = 1 To HEhtSatzAnz
                '*********************************************************************************************** 
                HEhtSatzNr = IndEhtAnf
                '*************************************************************************************************************************************************
130:            SubEht6Open()
                SubEht6GetH()
                FileClose(DNr6Eht)
                ' Records whose marker is not "EHT61" are skipped and produce no row.
                If HEhtSKZ <> "EHT61" Then
                    GoTo Nexts
                End If

170:            LVItemEhtNr = ListViewEhtNr.Items.Add(vbNullString) 
                '*****************************************************************
                HFunAnz1 = HEhtNr1
                HFunAnz2 = HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2)) 
                LVItemEhtNr.SubItems.Add(Trim$(HEhtAlphaCode))
                LVItemEhtNr.SubItems.Add(Trim$(HEhtName1) & Space(1) & Trim$(HEhtName2))
                LVItemEhtNr.SubItems.Add(Trim$(HEhtLage))
                ' The complement of both number parts is stored in a hidden column. For example, 5
                ' and 3 become 995 and 97, giving a key that runs opposite to the visible number.
                HFunAnz1 = 1000 - HEhtNr1 
                HFunAnz2 = 100 - HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2)) 

                ' Each text column gets a companion key: the text is handed to SubSortAlphaFeldAb
                ' through HSortAlphaFeldAbVorgabe, and the result is read back from
                ' HSortAlphaFeldAbAusgabe. The name key uses the same joined form as the visible
                ' name.
                HSortAlphaFeldAbVorgabe = Trim$(HEhtAlphaCode)
                SubSortAlphaFeldAb() 
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim$(HEhtName1) & Space(1) & Trim$(HEhtName2)
                SubSortAlphaFeldAb() 
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim$(HEhtLage)
                SubSortAlphaFeldAb() 
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                '*****************************************************************
                LVItemEhtNr.SubItems.Add(HEhtNr1.ToString)
                LVItemEhtNr.SubItems.Add(HEhtNr2.ToString)

                ' The file record number stays with the row in the last hidden column.
                LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString) 
Nexts:
            Next IndEhtAnf

            ' The sort column is set to 1 (Woh.) before the comparer is attached. Attaching the
            ' comparer sorts the list at once, and the header gets the ascending arrow.
            HSortSpalte = 1
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & HPfeilSortAuf
            Me.Cursor = System.Windows.Forms.Cursors.Default

        Catch ex As Exception
            ' Err.Erl gives the last numbered label passed before the error, which is why key
            ' lines carry numeric labels.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            ' All open files are closed before End terminates the whole application.
            FileClose()
            End
        End Try
    End Sub

    Private Sub SubListViewObjNrFuellen() 
        Try
56:         ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear() 

            ListViewObjNr.ListViewItemSorter = Nothing 

115:        For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ' Header text, width and alignment of each column are taken from the start form's
                ' house list, so both lists share the same column layout.
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next Z1
            ' Column 2 is widened for this form.
            ListViewObjNr.Columns(2).Width = HW210 + HW9

            ' Columns from index 4 on are hidden by zero width, leaving only the first four
            ' visible.
            For Z1 = 4 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Item(Z1).Width = 0
            Next Z1

            ' Without any saved house the user is told where to create one; the columns are set up
            ' but no items are added.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

180:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' Sub-item 0 becomes the item text and sub-items 1 onward are appended. Each
                ' source item must have one sub-item per column.
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Item(Z1)
                HText1 = Haus6Start.LVItemObjNr.SubItems.Item(0).Text
                LVItemObjNr = ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                    HText1 = Haus6Start.LVItemObjNr.SubItems.Item(Z2).Text
                    LVItemObjNr.SubItems.Add(HText1)
                Next Z2
            Next Z1

190:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' Only the first selected house is carried over; Exit For stops after it.
                If Haus6Start.ListViewObjNr.Items.Item(Z1).Selected Then
                    ListViewObjNr.Items.Item(Z1).Selected = True
                    Exit For
                End If
            Next Z1

            ' -1 marks that nothing is selected, so EnsureVisible is skipped.
            If ListViewObjNr.SelectedIndices.Count > 0 Then HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0) Else HListViewObjNrIndex = -1
            If HListViewObjNrIndex >= 0 Then
                ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Every label, list, group box, radio button, date picker and button listed here takes the
    ''' font of Haus6Start.LblBsFontFelder, so that one label controls the font of this form's
    ''' fields.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        Try
55:         LblKontoUeb1.Font = Haus6Start.LblBsFontFelder.Font
            ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
            ListViewEhtNr.Font = Haus6Start.LblBsFontFelder.Font

            GroupKontoAVM.Font = Haus6Start.LblBsFontFelder.Font

            RadioKontoAlleVon.Font = Haus6Start.LblBsFontFelder.Font
            DTPKontoAlleVon.Font = Haus6Start.LblBsFontFelder.Font
            LblKontoAlleBis.Font = Haus6Start.LblBsFontFelder.Font
            DTPKontoAlleBis.Font = Haus6Start.LblBsFontFelder.Font
            ButtonKontoAlleAnzNeu.Font = Haus6Start.LblBsFontFelder.Font

            RadioKontoNurVortraegeVon.Font = Haus6Start.LblBsFontFelder.Font
            DTPKontoNurVortraegeVon.Font = Haus6Start.LblBsFontFelder.Font
            LblKontoNurVortraegeBis.Font = Haus6Start.LblBsFontFelder.Font
            DTPKontoNurVortraegeBis.Font = Haus6Start.LblBsFontFelder.Font
            ButtonKontoNurVortraegeAnzNeu.Font = Haus6Start.LblBsFontFelder.Font

            RadioKontoNurMonat.Font = Haus6Start.LblBsFontFelder.Font
            DTPKontoNurMonat.Font = Haus6Start.LblBsFontFelder.Font
            ButtonKontoNurMonatAnzNeu.Font = Haus6Start.LblBsFontFelder.Font

            ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub H5PKonto_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Files still open from this form are closed first.
            FileClose()

200:        Haus6Start.ListViewObjNr.Items.Clear() 

            ' The start form's sorter is detached so that the copied items keep this form's order.
            Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing 

            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Only header texts go back, which may include a sort arrow; widths on the start
                ' form stay as they were, since this form changed some of them. The column counts
                ' match because this list's columns were copied from there.
                Haus6Start.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next Z1

222:        For Z1 = 0 To ListViewObjNr.Items.Count - 1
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
                ' Selections are mapped by index, which holds because items were copied back in
                ' the same order.
                Haus6Start.ListViewObjNr.Items.Item(LVItemObjNr.Index).Selected = True
            Next LVItemObjNr

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub H5PKonto_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Try
11:         Select Case Asc(eventArgs.KeyChar)

                ' KeyChar is converted with Asc and compared with the Keys values, 27 for Escape
                ' and 13 for Return.
                Case System.Windows.Forms.Keys.Escape 
                    ' Escape collapses an expanded list back to its small height and leave colour,
                    ' keeping the selected item visible. The house list is checked first, and Exit
                    ' Sub means only one list collapses per key press.
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor 
                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:                        HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                            If HListViewObjNrIndex >= 0 Then
312:                            ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
                            End If
                        End If
                        Exit Sub
                    End If
                    If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor 
                        If ListViewEhtNr.SelectedItems.Count > 0 Then
410:                        HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                            If HListViewEhtNrIndex >= 0 Then
412:                            ListViewEhtNr.Items.Item(HListViewEhtNrIndex).EnsureVisible()
                            End If
                        End If
                        Exit Sub
                    End If

                Case System.Windows.Forms.Keys.Return 
                    ' Enter is swallowed and replaced by a Tab key, so it moves focus to the next
                    ' control instead of acting on the current one.
                    eventArgs.KeyChar = Chr(0) 
                    eventArgs.Handled = True 
                    System.Windows.Forms.SendKeys.Send("{TAB}") 

            End Select

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
