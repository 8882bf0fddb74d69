' Handles the form-level work of H5PEinzE: applying one shared font to its controls, copying its
' object-number list back to Haus6Start when the form closes, and handling the Escape and Enter
' keys. The close handler uses Haus6Start's ListViewObjNr and LVItemObjNr fields as its target.
' Every Catch builds a message containing Err.Erl, calls SubFehlermeldung, closes all files and
' ends the whole program. Err.Erl is the last numeric line label passed before the error, such as
' 66 or 224.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PEinzE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gives the labels, list views, group boxes and buttons of this form the font held by
    ''' Haus6Start.LblBsFontFelder.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        Const HSubBsName As String = ".SubBsFelderAkt("
        '========================================================

66:
        Try

            'Byte-Label
            LblEinzEUeb1.Font = Haus6Start.LblBsFontFelder.Font

            'ListView
            ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
            ListViewEhtNr.Font = Haus6Start.LblBsFontFelder.Font

            'GroupBox
            GroupEinzEAbrjVorjAlle.Font = Haus6Start.LblBsFontFelder.Font
            GroupEinzEAlleEineEht.Font = Haus6Start.LblBsFontFelder.Font
            GroupEinzEDatumAbMo.Font = Haus6Start.LblBsFontFelder.Font

            'Button
            ButtonAnzNeuDatum.Font = Haus6Start.LblBsFontFelder.Font
            ButtonAnzNeuAbMo.Font = Haus6Start.LblBsFontFelder.Font

            'ListView
            ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & HSubBsName & ") !" & vbNewLine & "Fehlerzeile = " & Err.Erl

            Call SubFehlermeldung()

            ' Closes every file opened through VB file numbers before End stops the application.
            FileClose()

            End

        End Try

    End Sub

    ''' <summary>
    ''' Mirrors this form's ListViewObjNr into Haus6Start.ListViewObjNr, copying column headers,
    ''' rows and selection.
    ''' </summary>
    Private Sub H5PEinzE_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '*********************************************************************************************

        Try

            FileClose() 'Alle Dateien schliessen

            '***************************************************************************
200:
            ' The target's rows are removed and its sorter is cleared before adding, so rows keep
            ' this list's order and the indices reused below line up one-to-one.
            Haus6Start.ListViewObjNr.Items.Clear()
            Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing

            'Überschriften übergeben
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Haus6Start's list needs at least as many columns as this list, or Columns(Z1)
                ' throws and the Catch ends the program.
                Haus6Start.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next Z1

222:
            For Z1 = 0 To ListViewObjNr.Items.Count - 1

                LVItemObjNr = ListViewObjNr.Items.Item(Z1)  'Objekt-Nr lesen

                'TEXT
                HText1 = LVItemObjNr.SubItems(0).Text

224:
                ' The first column becomes the item text, and the loop from column 1 appends the
                ' remaining cells as subitems.
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)

                ' A row with fewer subitems than there are columns makes SubItems(Z2) throw.
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1

                    LVItemObjNr = ListViewObjNr.Items.Item(Z1)  'Objekt-Nr lesen

226:
                    'TEXT
                    HText1 = LVItemObjNr.SubItems(Z2).Text

228:
                    Haus6Start.LVItemObjNr.SubItems.Add(HText1)

                Next Z2

            Next Z1

230:
            'Ausgewählte Datensätze markieren
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' The index taken from this list is valid on the target because every row was
                ' copied in the same order.
                Haus6Start.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbNewLine & "Fehlerzeile = " & Err.Erl

            Call SubFehlermeldung()

            FileClose()

            End

        End Try

    End Sub

    Private Sub H5PEinzE_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        '******************************************************************************************************************************************************

100:
        Try

            ' Keys.Escape (27) and Keys.Enter (13) equal the character codes of those keys, so Asc
            ' of the typed char can be compared with them directly.
            Select Case Asc(eventArgs.KeyChar)

                Case System.Windows.Forms.Keys.Escape  'Escape-Taste

                    ' A list at its full height counts as expanded, so it is shrunk to the small
                    ' height and given the leave colour again.
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor

                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:
                            ' After shrinking, the first selected row is scrolled back into view.
                            HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                            If HListViewObjNrIndex >= 0 Then
312:
                                ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
                            End If
                        End If

                        ' Exit Sub makes each Escape press collapse only one list, the object list
                        ' before the unit list.
                        Exit Sub
                    End If

                    If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor

                        If ListViewEhtNr.SelectedItems.Count > 0 Then
410:
                            HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices.Item(0)
                            If HListViewEhtNrIndex >= 0 Then
412:
                                ListViewEhtNr.Items.Item(HListViewEhtNrIndex).EnsureVisible()
                            End If
                        End If

                        Exit Sub
                    End If

                Case System.Windows.Forms.Keys.Enter   'RETURN-Taste

                    ' Clearing the char and setting Handled stops Enter from reaching the control,
                    ' and the simulated Tab then moves focus to the next control.
                    eventArgs.KeyChar = ChrW(0)
                    eventArgs.Handled = True
                    'Tab-Taste simulieren
                    System.Windows.Forms.SendKeys.Send("{TAB}")

            End Select

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & Err.Erl

            Call SubFehlermeldung()

            FileClose()

            End

        End Try

    End Sub


End Class
