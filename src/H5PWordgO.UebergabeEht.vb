' Copies rows, columns and fonts from the Haus6Start form into this form's list views and writes
' address entries for listed Eht records through SubWordUebergabeSchreiben.
' SubListViewObjNrFuellen copies the column layout, rows and first selection of
' Haus6Start.ListViewObjNr into this form's ListViewObjNr. The two transfer routines first call
' SubWordgOUebergabeStart and stop if HOpenFileDialogOK is False. They then take the Eht record
' number from each row of ListViewAnzeige, read that record, and write it only when HEhtEM equals
' HObjEM. Every routine handles an error the same way: it shows the message and ends the whole
' application.
Option Strict Off
Option Explicit On
Partial Friend Class H5PWordgO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gives the listed controls the same Font object as Haus6Start.LblBsFontFelder.
    ''' </summary>
    Private Sub SubBsFelderAkt()

44:     Try
            LblWordgOUeb1.Font = Haus6Start.LblBsFontFelder.Font
            ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
            GroupWordgO.Font = Haus6Start.LblBsFontFelder.Font
            RadioWordgOAlle.Font = Haus6Start.LblBsFontFelder.Font
            RadioWordgOAkt.Font = Haus6Start.LblBsFontFelder.Font
            LblWordgOAnzahl.Font = Haus6Start.LblBsFontFelder.Font
            ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font
            ButtonUebergabeMarkierteEht.Font = Haus6Start.LblBsFontFelder.Font
            ButtonUebergabeAlleEht.Font = Haus6Start.LblBsFontFelder.Font

        Catch ex As Exception
            ' Err.Erl returns the last numeric label passed before the error, so the labels inside
            ' the Try locate the failing step. After the message, FileClose() closes all files
            ' opened with FileOpen and End stops the program, so no caller ever sees the
            ' exception.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbCrLf & _
                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds ListViewObjNr as a copy of Haus6Start.ListViewObjNr and sets HListViewObjNrIndex to
    ''' the copied selection, or to -1 when there is none.
    ''' </summary>
    Private Sub SubListViewObjNrFuellen()

110:    Try
            ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()

            ' With no sorter, the rows keep the order they are added in, so row Z1 here matches
            ' row Z1 of the source list in the selection loop below.
            ListViewObjNr.ListViewItemSorter = Nothing

115:        For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1   ' ListViewObjNr
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, _
                            Haus6Start.ListViewObjNr.Columns(Z1).Width, _
                            Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next
            ' Columns from index 4 onward are hidden by a width of 0 but still hold their
            ' subitems.
            ListViewObjNr.Columns(2).Width = HW330

118:        For Z1 = 4 To Haus6Start.ListViewObjNr.Columns.Count - 1   ' ListViewObjNr
                ListViewObjNr.Columns(Z1).Width = 0
            Next

            ' The columns are already copied at this point, so with no houses the headers stay and
            ' the list is left empty.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                        "Nur Aufruf" & vbCrLf & _
                        ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                        ">Häuser bearbeiten<" & vbCrLf & _
                        ">Haus erfassen< " & vbCrLf & _
                        "möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

180:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1   ' ListViewObjNr
                ' Haus6Start.LVItemObjNr belongs to the other form and is overwritten here as a
                ' temporary. Each copy gets subitem 0 as its text plus one subitem per remaining
                ' column, so 6 columns give the text and 5 subitems.
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items(Z1)   ' ListViewObjNr
                HText1 = Haus6Start.LVItemObjNr.SubItems(0).Text   ' ObjektNr
                LVItemObjNr = ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1   ' ListViewObjNr
                    HText1 = Haus6Start.LVItemObjNr.SubItems(Z2).Text
                    LVItemObjNr.SubItems.Add(HText1)
                Next
            Next

220:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1   '  ListViewObjNr
                ' Only the first selected source row is mirrored; Exit For ignores any later
                ' selections.
                If Haus6Start.ListViewObjNr.Items(Z1).Selected = True Then
                    ListViewObjNr.Items(Z1).Selected = True   ' ListViewObjNr
                    Exit For
                End If
            Next
            If ListViewObjNr.SelectedItems.Count > 0 Then HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0) Else HListViewObjNrIndex = -1   ' ListViewObjNr
            If HListViewObjNrIndex >= 0 Then
                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()   ' ListViewObjNr
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbCrLf & _
                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Writes every listed Eht record whose HEhtEM matches HObjEM and reports how many were
    ''' written.
    ''' </summary>
    Private Sub SubUebergabeAlleEht()

        Try
600:        If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("keine Wohnungen vorhanden !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            SubWordgOUebergabeStart()
            ' If this is False, nothing is read or written.
            If HOpenFileDialogOK = False Then
                Exit Sub
            End If

            ' treat Eht-Records
            Dim AnzahlUebergeben As Integer = 0
660:        For Z2 = 0 To ListViewAnzeige.Items.Count - 1
                LVItemAnzeige = ListViewAnzeige.Items(Z2)
                ' Subitem 3 must hold the numeric record number; a non-numeric value ends the run
                ' without the summary message.
                HText1 = LVItemAnzeige.SubItems(3).Text   ' Eht-Satz Nr
                If IsNumeric(HText1) = False Then
                    MsgBox("falsche Eht-Satz Nr. interner Fehler in " & _
                        Me.Name & ".SubUebergabeAlleEht!", _
                        MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                Else
                    HEhtSatzNr = CInt(HText1)   ' Eht-Satz Nr
                End If

                ' read Eht
                SubEht6Open()
                ' The file is opened, read at HEhtSatzNr and closed on DNr6Eht once per row, so no
                ' channel stays open between iterations.
                SubEht6GetH()
                FileClose(DNr6Eht)

                ' Mismatching records are skipped and not counted; for example, 5 rows with 2
                ' mismatches report 3.
                If HObjEM <> HEhtEM Then
                    ' keine EM-Eht
                    Continue For
                End If

                SubWordUebergabeSchreiben()
                AnzahlUebergeben += 1

            Next Z2

            MsgBox(AnzahlUebergeben & " Anschriften an die Datei " & vbCrLf & _
                H5PWordFileAus & vbCrLf & _
                "übergeben !", _
                MsgBoxStyle.Information, HProgBez)

            ' Closes every file still open through FileOpen at the end of the run.
            FileClose()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubUebergabeAlleEht !" & vbCrLf & _
                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Works the same way as SubUebergabeAlleEht, but only on the selected rows, and it requires at
    ''' least one selection.
    ''' </summary>
    Private Sub SubUebergabeMarkierteEht()

112:    Try
            If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("keine Wohnungen angezeigt !" & vbCrLf & _
                        "'Anzeige neu' starten!", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            If ListViewAnzeige.SelectedItems.Count = 0 Then
                MsgBox("keine Wohnungen zur Übergabe markiert !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            SubWordgOUebergabeStart()

            If HOpenFileDialogOK = False Then
                Exit Sub
            End If

            ' The wait cursor is set only after the dialog step. Both the normal end and the
            ' non-numeric exit restore it.
            Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' treat Eht-Records
            Dim AnzahlUebergeben As Integer = 0
            ' LVItemAnzeige is reused as the loop variable, and the rows are processed in
            ' SelectedItems order.
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
                HText1 = LVItemAnzeige.SubItems(3).Text   ' Eht-Satz Nr
                If IsNumeric(HText1) = False Then
                    MsgBox("Interner Fehler, falsche Eht-SatzNr. in " & _
                        Me.Name & ".SubUebergabeMarkierteEht !", MsgBoxStyle.Information, HProgBez)
                    Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                Else
                    HEhtSatzNr = CInt(HText1)   ' Eht-Satz Nr
                End If

                ' read Eht
                SubEht6Open()
                SubEht6GetH()
                FileClose(DNr6Eht)

                If HObjEM <> HEhtEM Then
                    ' keine EM-Eht
                    Continue For
                End If

                SubWordUebergabeSchreiben()
                AnzahlUebergeben += 1
            Next

            MsgBox(AnzahlUebergeben & " Anschriften an die Datei " & vbCrLf & _
                H5PWordFileAus & vbCrLf & _
                "übergeben !", _
                MsgBoxStyle.Information, HProgBez)

            Cursor = System.Windows.Forms.Cursors.Default
            FileClose()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubUebergabeMarkierteEht !" & vbCrLf & _
                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

End Class
