' Rebuilds this form's object-number list as a copy of the one on Haus6Start: first the columns,
' then every row with its subitems, then that list's first selected row. The selected position is
' stored in HListViewObjNrIndex, or -1 if none. Any exception is reported, open files are closed
' and the program ends.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing.PrinterSettings
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic

Partial Friend Class H5PVorSt
    Inherits System.Windows.Forms.Form

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'subroutine  Name :       ListViewObjNr    Part 1 ++++++++++++++
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub SubListViewObjNrFuellen()

        'calling       SubHaus   

88:
        Try

            ' Clearing first stops repeated calls from adding duplicate columns or rows, and
            ' removing the sorter keeps rows in source order so their indices match Haus6Start's.
            ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ListViewObjNr.ListViewItemSorter = Nothing

115:
            For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1

                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text,
                                   Haus6Start.ListViewObjNr.Columns(Z1).Width,
                                   Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next

            With ListViewObjNr
                .Columns(2).Width = HW240 + HW6     'Hausbezeichnung um 6 verlängern (9. Mieteinheit), da HBez 36 bei 30 abgeschnitten wird
                .Columns(4).Width = 0   'Bezeichnung
                ' Hidden columns keep their data at zero width, so subitem positions stay aligned
                ' with the source.
                For Z1 = 6 To Haus6Start.ListViewObjNr.Columns.Count - 1
                    .Columns(Z1).Width = 0   'alle überzähligen
                Next
            End With

            ' With no saved house the sub returns with columns built but no rows, and
            ' HListViewObjNrIndex keeps its previous value.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" + vbCrLf +
                       "Nur Aufruf" + vbCrLf +
                       ">Stammdaten Häuser/Konten/Wohnungen<" + vbCrLf +
                       ">Häuser bearbeiten<" + vbCrLf +
                       ">Haus erfassen< " + vbCrLf +
                       "möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

180:
            For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' Haus6Start.LVItemObjNr ends up pointing at the source's last row.
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items(Z1)        'HausConten..._Load()
                HText1 = Haus6Start.LVItemObjNr.SubItems(0).Text
                With ListViewObjNr
                    LVItemObjNr = .Items.Add(HText1)
                    For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                        HText1 = Haus6Start.LVItemObjNr.SubItems(Z2).Text
                        LVItemObjNr.SubItems.Add(HText1)
                    Next
                End With
            Next

            'Haus6Start hat  letzten Schlüssel im ListViewObjNr => ebenfalls selektieren
190:
            For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1

                ' Index Z1 addresses the same row in both lists only because rows were copied in
                ' order.
                If Haus6Start.ListViewObjNr.Items(Z1).Selected Then
                    ListViewObjNr.Items(Z1).Selected = True
                    Exit For
                End If
            Next

            If ListViewObjNr.SelectedItems.Count > 0 Then HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0) Else HListViewObjNrIndex = -1

            If HListViewObjNrIndex >= 0 Then
                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
            End If

        Catch ex As Exception

            ' Err.Erl returns the last numeric line label passed (88, 115, 180 or 190), which
            ' shows the stage that failed.
            HSubFehlerText1 = "Fehler in der Routine " + Name + ".SubListViewObjNrFuellen !" + vbCrLf +
                              "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()

            FileClose()
            End
        End Try
    End Sub

End Class
