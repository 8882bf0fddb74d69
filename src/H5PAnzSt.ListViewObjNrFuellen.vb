' Fills this form's object-number list from the one on Haus6Start by copying its columns, rows and
' first selection, and gives the form's labels, groups, radio buttons, button and lists the font
' of Haus6Start.LblBsFontFelder. The list's row index, HListViewObjNrIndex, is set to the copied
' selection or -1. Either routine, on any exception, reports the error through SubFehlermeldung,
' closes files and ends the program.
Partial Class H5PAnzSt
    Inherits System.Windows.Forms.Form


    Private Sub SubListViewObjNrFuellen()
140:
        Try
            ' Clearing first lets repeated calls rebuild the list without doubled rows. Removing
            ' the sorter keeps rows in copy order, so row Z1 here matches row Z1 in the start list
            ' when the selection is mirrored below.
            ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ListViewObjNr.ListViewItemSorter = Nothing

115:
            For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, _
                                             Haus6Start.ListViewObjNr.Columns(Z1).Width, _
                                             Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next Z1
            ' This needs at least three columns; with fewer, the exception goes to the Catch
            ' block.
            ListViewObjNr.Columns(2).Width = HW280

118:
            ' This hides every column from index 4 on by setting its width to zero. With 7
            ' columns, 4 to 6 are hidden and 0 to 3 stay visible.
            For Z1 = 4 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns(Z1).Width = 0
            Next Z1

            ' Leaving here keeps the copied columns but no rows. HListViewObjNrIndex is not
            ' updated on this path.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine & _
                       "Nur Aufruf" & vbNewLine & _
                       ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & _
                       ">Häuser bearbeiten<" & vbNewLine & _
                       ">Haus erfassen< " & vbNewLine & _
                       "möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

180:
            ' Each source row has its text copied for every column. This assumes each row has as
            ' many sub-items as there are columns.
            For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items(Z1)

                HText1 = Haus6Start.LVItemObjNr.SubItems(0).Text
                LVItemObjNr = ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                    HText1 = Haus6Start.LVItemObjNr.SubItems(Z2).Text
                    LVItemObjNr.SubItems.Add(HText1)
                Next Z2
            Next Z1

190:
            ' Only the first selected start row is mirrored, by the same index, because both lists
            ' hold the rows in the same order.
            For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                If Haus6Start.ListViewObjNr.Items(Z1).Selected = True Then
                    ListViewObjNr.Items(Z1).Selected = True
                    Exit For
                End If
            Next Z1

            ' Takes the first selected item; with no start item selected the index is set to
            ' -1.
            If ListViewObjNr.SelectedIndices.Count > 0 Then HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0) Else HListViewObjNrIndex = -1
            If HListViewObjNrIndex >= 0 Then
                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
            End If

        Catch ex As Exception
            ' Err.Erl returns the last numeric label passed (140, 115, 118, 180 or 190), so the
            ' message shows which step failed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen!" & vbNewLine & _
                              "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            ' FileClose with no argument closes all files opened with FileOpen. End then stops the
            ' program at once.
            FileClose()
            End
        End Try
    End Sub

    Private Sub SubBsFelderAkt()
45:
        Try
            ' Every control gets the same Font object from Haus6Start.LblBsFontFelder.
            LblAnzStUeb1.Font = Haus6Start.LblBsFontFelder.Font
            ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
            GroupBox1.Font = Haus6Start.LblBsFontFelder.Font
            RadioAnzStAlleObj.Font = Haus6Start.LblBsFontFelder.Font
            RadioAnzStLeerstand.Font = Haus6Start.LblBsFontFelder.Font
            RadioAnzStAnwesenheitLang.Font = Haus6Start.LblBsFontFelder.Font
            RadioAnzStAnwesenheitKurz.Font = Haus6Start.LblBsFontFelder.Font
            RadioAnzStEigentuemerLang.Font = Haus6Start.LblBsFontFelder.Font
            RadioAnzStEigentuemerKurz.Font = Haus6Start.LblBsFontFelder.Font
            RadioAnzStMieterBetr.Font = Haus6Start.LblBsFontFelder.Font
            RadioAnzStMieterAkt.Font = Haus6Start.LblBsFontFelder.Font
            RadioAnzStMieterStaMieten.Font = Haus6Start.LblBsFontFelder.Font
            LblAnzStAnwesenheitOrtDatum.Font = Haus6Start.LblBsFontFelder.Font
            TxtAnzStAnwesenheitOrtDatum.Font = Haus6Start.LblBsFontFelder.Font
            GroupBoxEigentuemerGA15.Font = Haus6Start.LblBsFontFelder.Font
            RadioAnzStEigentuemerGA1.Font = Haus6Start.LblBsFontFelder.Font
            RadioAnzStEigentuemerGA2.Font = Haus6Start.LblBsFontFelder.Font
            RadioAnzStEigentuemerGA3.Font = Haus6Start.LblBsFontFelder.Font
            RadioAnzStEigentuemerGA4.Font = Haus6Start.LblBsFontFelder.Font
            RadioAnzStEigentuemerGA5.Font = Haus6Start.LblBsFontFelder.Font
            ButtonAnzStEigentuemerAnzNeu.Font = Haus6Start.LblBsFontFelder.Font
            LblAnzStUeb2.Font = Haus6Start.LblBsFontFelder.Font
            ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font

        Catch ex As Exception
            ' Here Err.Erl can only report label 45.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbNewLine & _
                              "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
