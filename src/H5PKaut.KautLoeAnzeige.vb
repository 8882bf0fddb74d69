' Deletes the deposit entries the user has selected in ListViewAnzeige, in a Haus and a Mieter
' variant that differ in which columns hold the marker, record number and slot, and in how they
' treat other rows. Rows marked "A" clear one of ten archived deposit slots in a record that is
' read, changed and written back through H5PAllg2. Rows marked "Z" pass a payment record number to
' H5PAllg2.SubZAL61626364Loeschen. All working values travel through shared H5PKonst fields, so
' each record number must be stored there before the H5PAllg2 call that uses it. Afterwards the
' list is rebuilt; any exception reports the last passed line label, closes all files and ends the
' program.
Partial Friend Class H5PKaut
    Inherits System.Windows.Forms.Form
#Region "Sub-Routines..."
    ''' <summary>
    ''' Columns used here: 8 is the marker ("A" or "Z"), 9 the record number and 10 the slot 1–10
    ''' for "A" rows. With rows A, Z and one other selected, the prompt reads " 2 Buchungen löschen
    ''' ?" and only the first two are deleted.
    ''' </summary>
    Private Sub SubKautLoeAnzeigeHaus()
        ' The numbered labels inside the Try are what Err.Erl reports in the Catch block, so they
        ' show which step failed.
        Try
100:
            'mark. Eint. mit verm. Abr. 'A' löschen
            H5PKonst.Z4 = 0
            ' Counting only; nothing changes before the user confirms below.
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
107:
                H5PKonst.HText1 = LVItemAnzeige.SubItems(8).Text
                If H5PKonst.HText1 = "A" Or H5PKonst.HText1 = "Z" Then H5PKonst.Z4 = H5PKonst.Z4 + 1
            Next LVItemAnzeige
            ' With no deletable row selected, the user gets a hint and neither the list nor any
            ' file is touched.
            If H5PKonst.Z4 = 0 Then
                MsgBox("keine Buchung zum Löschen markiert !" & Chr(13) & Chr(10) & _
                       "Die Zahlung wird in der Datums-Zeile zum Löschen markiert !", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, H5PKonst.HProgBez)
                Exit Sub
            Else
                H5PKonst.HText1 = Space(1) & H5PKonst.Z4 & " Buchungen löschen ?"
                ' Answering No leaves the list and the files unchanged.
                If MsgBox(H5PKonst.HText1, MsgBoxStyle.ApplicationModal + MsgBoxStyle.Question + MsgBoxStyle.YesNo, H5PKonst.HProgBez) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            ' Walks Items by index rather than SelectedItems, because clearing Selected changes
            ' SelectedItems.
            For H5PKonst.Z1 = 0 To ListViewAnzeige.Items.Count - 1
                If ListViewAnzeige.Items.Item(H5PKonst.Z1).Selected = True Then
                    H5PKonst.HText1 = ListViewAnzeige.Items(H5PKonst.Z1).SubItems(8).Text
                    If H5PKonst.HText1 <> "A" And H5PKonst.HText1 <> "Z" Then ListViewAnzeige.Items(H5PKonst.Z1).Selected = False
                End If
            Next H5PKonst.Z1
            ' Only the "A" and "Z" rows stay selected at this point, so each of them costs one
            ' pass.
            H5PKonst.Z2 = ListViewAnzeige.SelectedItems.Count
            ' Each outer pass deletes exactly one row, and the inner scan restarts at index 0
            ' because a removal shifts all later indexes. Example: selected rows at 2 (A) and 5
            ' (Z) give Z2 = 2; pass 1 removes index 2, the Z row moves to 4 and pass 2 finds it
            ' there.
            For H5PKonst.Z3 = 1 To H5PKonst.Z2
110:
                ' The upper bound is evaluated once when this For starts, so the Exit For after
                ' each Remove is required; carrying on would index past the shortened list.
                For H5PKonst.Z1 = 0 To ListViewAnzeige.Items.Count - 1
                    If ListViewAnzeige.Items.Item(H5PKonst.Z1).Selected = True Then
120:
                        LVItemAnzeige = ListViewAnzeige.Items(H5PKonst.Z1)
153:
154:
                        H5PKonst.HText1 = LVItemAnzeige.SubItems(8).Text
182:
                        Select Case H5PKonst.HText1
                            Case Is = "A"
185:
                                ' Column 9 holds the deposit record number. It is converted with
                                ' CInt, kept in HText1 as text and converted once more into
                                ' HEhtSatzNr.
                                H5PKonst.HText1 = CInt(LVItemAnzeige.SubItems(9).Text)
                                If IsNumeric(H5PKonst.HText1) = False Then
                                    MsgBox("Interner Fehler in der Routine SubKautLoeAnzeigeHaus, HEhtSatzNr falsch", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, H5PKonst.HProgBez)
                                    Exit Sub
                                Else
                                    H5PKonst.HEhtSatzNr = CInt(H5PKonst.HText1)
                                End If
                                ' HEhtSatzNr must be set before this Get loads the record into the
                                ' HEht fields of H5PKonst; the file is closed at once and reopened
                                ' for the write below.
                                H5PAllg2.SubEht6Open()
                                H5PAllg2.SubEht6GetH()
                                FileClose(H5PKonst.DNr6Eht)
187:
                                ' Column 10 tells which of the record's ten archived deposit slots
                                ' this row shows.
                                H5PKonst.Z5 = CInt(LVItemAnzeige.SubItems(10).Text)
200:
                                ' Clearing a slot sets the flag to "0", the date to ten spaces,
                                ' and amount and bank to 0. Example: Z5 = 3 clears only the
                                ' HEhtKautAlt03 fields; the other fields loaded by the Get are not
                                ' touched before the Put.
                                Select Case H5PKonst.Z5
                                    Case Is = 1
                                        H5PKonst.HEhtKautAlt01KZ = "0"
                                        H5PKonst.HEhtKautAlt01Dat = Space(10)
                                        H5PKonst.HEhtKautAlt01Betr = 0
                                        H5PKonst.HEhtKautAlt01Bank = 0
                                    Case Is = 2
                                        H5PKonst.HEhtKautAlt02KZ = "0"
                                        H5PKonst.HEhtKautAlt02Dat = Space(10)
                                        H5PKonst.HEhtKautAlt02Betr = 0
                                        H5PKonst.HEhtKautAlt02Bank = 0
210:
                                    Case Is = 3
                                        H5PKonst.HEhtKautAlt03KZ = "0"
                                        H5PKonst.HEhtKautAlt03Dat = Space(10)
                                        H5PKonst.HEhtKautAlt03Betr = 0
                                        H5PKonst.HEhtKautAlt03Bank = 0
                                    Case Is = 4
                                        H5PKonst.HEhtKautAlt04KZ = "0"
                                        H5PKonst.HEhtKautAlt04Dat = Space(10)
                                        H5PKonst.HEhtKautAlt04Betr = 0
                                        H5PKonst.HEhtKautAlt04Bank = 0
                                    Case Is = 5
                                        H5PKonst.HEhtKautAlt05KZ = "0"
                                        H5PKonst.HEhtKautAlt05Dat = Space(10)
                                        H5PKonst.HEhtKautAlt05Betr = 0
                                        H5PKonst.HEhtKautAlt05Bank = 0
                                    Case Is = 6
                                        H5PKonst.HEhtKautAlt06KZ = "0"
                                        H5PKonst.HEhtKautAlt06Dat = Space(10)
                                        H5PKonst.HEhtKautAlt06Betr = 0
                                        H5PKonst.HEhtKautAlt06Bank = 0
                                    Case Is = 7
                                        H5PKonst.HEhtKautAlt07KZ = "0"
                                        H5PKonst.HEhtKautAlt07Dat = Space(10)
                                        H5PKonst.HEhtKautAlt07Betr = 0
                                        H5PKonst.HEhtKautAlt07Bank = 0
                                    Case Is = 8
                                        H5PKonst.HEhtKautAlt08KZ = "0"
                                        H5PKonst.HEhtKautAlt08Dat = Space(10)
                                        H5PKonst.HEhtKautAlt08Betr = 0
                                        H5PKonst.HEhtKautAlt08Bank = 0
                                    Case Is = 9
                                        H5PKonst.HEhtKautAlt09KZ = "0"
                                        H5PKonst.HEhtKautAlt09Dat = Space(10)
                                        H5PKonst.HEhtKautAlt09Betr = 0
                                        H5PKonst.HEhtKautAlt09Bank = 0
220:
                                    Case Is = 10
                                        H5PKonst.HEhtKautAlt10KZ = "0"
                                        H5PKonst.HEhtKautAlt10Dat = Space(10)
                                        H5PKonst.HEhtKautAlt10Betr = 0
                                        H5PKonst.HEhtKautAlt10Bank = 0
                                    ' A slot outside 1–10 stops the routine: rows deleted in
                                    ' earlier passes stay deleted, and the list is not rebuilt.
                                    Case Else
                                        MsgBox("Interner Fehler in der Routine SubKautLoeAnzeigeHaus, Z5 falsch", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, H5PKonst.HProgBez)
                                        Exit Sub
                                End Select
230:
                                ' HEhtSatzNr is unchanged since the Get above, so the changed
                                ' fields go back under the record number that was read.
                                H5PAllg2.SubEht6Open()
                                H5PAllg2.SubEht6PutH()
                                FileClose(H5PKonst.DNr6Eht)
                                ' Removing the row keeps the pass count right, because the next
                                ' pass must not find this row selected again.
                                ListViewAnzeige.Items(H5PKonst.Z1).Remove()
                                Exit For
                            Case Is = "Z"
300:
                                'Zahlung löschen
                                H5PKonst.HText1 = LVItemAnzeige.SubItems(9).Text
                                If IsNumeric(H5PKonst.HText1) = True Then
320:
                                    H5PKonst.HZalSatzNr = CInt(H5PKonst.HText1)
322:
330:
                                    ' HZalSatzNr has to be set before this call, which takes no
                                    ' arguments and works from that shared field.
                                    H5PAllg2.SubZAL61626364Loeschen()
333:
                                    ListViewAnzeige.Items(H5PKonst.Z1).Remove()
                                    Exit For
                                Else
                                    ' A non-numeric payment number ends the routine; deletions
                                    ' from earlier passes remain and the rebuild is skipped.
                                    MsgBox("Interner Fehler in der Routine SubKautLoeAnzeigeHaus, Zahlungen löschen !", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, H5PKonst.HProgBez)
                                    Exit Sub
                                End If
                            ' Rows with any other marker were deselected above and never get here.
                            Case Else
                                MsgBox("Interner Fehler in der Routine SubKautLoeAnzeigeHaus, Archiv oder Zahlungen löschen !", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, H5PKonst.HProgBez)
                                Exit Sub
                        End Select
                    End If
                Next H5PKonst.Z1
400:
            Next H5PKonst.Z3
            ' Rebuilds the list once all passes are done; every earlier Exit Sub skips this
            ' rebuild.
            SubListViewAufbauStart()
            Exit Sub
        Catch ex As Exception
            ' Err.Erl gives the last numbered label passed, e.g. 230 when the failure came while
            ' writing the record back.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubKautLoeAnzeigeHaus!" &
                Chr(13) & Chr(10) & "Fehlerzeile = " & Err.Erl
            H5PAllg2.SubFehlermeldung()
            ' FileClose with no argument closes every open file, including one left open by a
            ' failure between Open and FileClose; End then terminates the application.
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Same flow for the Mieter view with columns shifted by one: 9 is the marker, 10 the record
    ''' number, 11 the slot. Unlike the Haus variant, rows with other markers are not deselected
    ''' first.
    ''' </summary>
    Private Sub SubKautLoeAnzeigeMieter()
        Try
100:
            'mark. Eint. mit UMlage 'A' löschen
            H5PKonst.Z4 = 0
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
107:
                H5PKonst.HText1 = LVItemAnzeige.SubItems(9).Text
                If H5PKonst.HText1 = "A" Or H5PKonst.HText1 = "Z" Then H5PKonst.Z4 = H5PKonst.Z4 + 1
            Next LVItemAnzeige
            If H5PKonst.Z4 = 0 Then
                MsgBox("keine Zahlung zum Löschen markiert !" & Chr(13) & Chr(10) & _
                       "Die Zahlung wird in der Datums-Zeile zum Löschen markiert !", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, H5PKonst.HProgBez)
                Exit Sub
            Else
                H5PKonst.HText1 = Space(1) & H5PKonst.Z4 & " Zahlungen löschen ?"
                If MsgBox(H5PKonst.HText1, MsgBoxStyle.ApplicationModal + MsgBoxStyle.Question + MsgBoxStyle.YesNo, H5PKonst.HProgBez) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            ' Z2 counts every selected row, including ones with other markers, so there can be
            ' more passes than deletions. Example: X at index 0 and A at index 1 selected give Z2
            ' = 2; pass 1 skips X, deletes A and exits; pass 2 only scans past X.
            H5PKonst.Z2 = ListViewAnzeige.SelectedItems.Count
            For H5PKonst.Z3 = 1 To H5PKonst.Z2
110:
                ' As in the Haus variant, the scan restarts at 0 each pass and must stop after a
                ' Remove, because its bound was fixed when the loop began.
                For H5PKonst.Z1 = 0 To ListViewAnzeige.Items.Count - 1
                    If ListViewAnzeige.Items.Item(H5PKonst.Z1).Selected = True Then
120:
                        LVItemAnzeige = ListViewAnzeige.Items(H5PKonst.Z1)
153:
                        ' A row whose marker matches neither case falls through, and the scan goes
                        ' on to the next selected row in the same pass.
                        Select Case LVItemAnzeige.SubItems(9).Text
                            Case Is = "A"
185:
                                ' There is no numeric check here: a non-numeric column 10 makes
                                ' CInt throw, which ends in the Catch block.
                                H5PKonst.HEhtSatzNr = CInt(LVItemAnzeige.SubItems(10).Text)
                                H5PAllg2.SubEht6Open()
                                H5PAllg2.SubEht6GetH()
                                FileClose(H5PKonst.DNr6Eht)
187:
                                ' Column 11 picks the archived deposit slot to clear.
                                H5PKonst.Z5 = CInt(LVItemAnzeige.SubItems(11).Text)
200:
                                ' The slot fields are reset the same way as in the Haus variant.
                                Select Case H5PKonst.Z5
                                    Case Is = 1
                                        H5PKonst.HEhtKautAlt01KZ = "0"
                                        H5PKonst.HEhtKautAlt01Dat = Space(10)
                                        H5PKonst.HEhtKautAlt01Betr = 0
                                        H5PKonst.HEhtKautAlt01Bank = 0
                                    Case Is = 2
                                        H5PKonst.HEhtKautAlt02KZ = "0"
                                        H5PKonst.HEhtKautAlt02Dat = Space(10)
                                        H5PKonst.HEhtKautAlt02Betr = 0
                                        H5PKonst.HEhtKautAlt02Bank = 0
210:
                                    Case Is = 3
                                        H5PKonst.HEhtKautAlt03KZ = "0"
                                        H5PKonst.HEhtKautAlt03Dat = Space(10)
                                        H5PKonst.HEhtKautAlt03Betr = 0
                                        H5PKonst.HEhtKautAlt03Bank = 0
                                    Case Is = 4
                                        H5PKonst.HEhtKautAlt04KZ = "0"
                                        H5PKonst.HEhtKautAlt04Dat = Space(10)
                                        H5PKonst.HEhtKautAlt04Betr = 0
                                        H5PKonst.HEhtKautAlt04Bank = 0
                                    Case Is = 5
                                        H5PKonst.HEhtKautAlt05KZ = "0"
                                        H5PKonst.HEhtKautAlt05Dat = Space(10)
                                        H5PKonst.HEhtKautAlt05Betr = 0
                                        H5PKonst.HEhtKautAlt05Bank = 0
                                    Case Is = 6
                                        H5PKonst.HEhtKautAlt06KZ = "0"
                                        H5PKonst.HEhtKautAlt06Dat = Space(10)
                                        H5PKonst.HEhtKautAlt06Betr = 0
                                        H5PKonst.HEhtKautAlt06Bank = 0
                                    Case Is = 7
                                        H5PKonst.HEhtKautAlt07KZ = "0"
                                        H5PKonst.HEhtKautAlt07Dat = Space(10)
                                        H5PKonst.HEhtKautAlt07Betr = 0
                                        H5PKonst.HEhtKautAlt07Bank = 0
                                    Case Is = 8
                                        H5PKonst.HEhtKautAlt08KZ = "0"
                                        H5PKonst.HEhtKautAlt08Dat = Space(10)
                                        H5PKonst.HEhtKautAlt08Betr = 0
                                        H5PKonst.HEhtKautAlt08Bank = 0
                                    Case Is = 9
                                        H5PKonst.HEhtKautAlt09KZ = "0"
                                        H5PKonst.HEhtKautAlt09Dat = Space(10)
                                        H5PKonst.HEhtKautAlt09Betr = 0
                                        H5PKonst.HEhtKautAlt09Bank = 0
220:
                                    Case Is = 10
                                        H5PKonst.HEhtKautAlt10KZ = "0"
                                        H5PKonst.HEhtKautAlt10Dat = Space(10)
                                        H5PKonst.HEhtKautAlt10Betr = 0
                                        H5PKonst.HEhtKautAlt10Bank = 0
                                    ' A slot outside 1–10 stops the routine without rebuilding the
                                    ' list.
                                    Case Else
                                        MsgBox("Interner Fehler in der Routine SubKautLoeAnzeigeMieter, Z1 falsch", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, H5PKonst.HProgBez)
                                        Exit Sub
                                End Select
230:
                                ' Writes the record back under the HEhtSatzNr read above.
                                H5PAllg2.SubEht6Open()
                                H5PAllg2.SubEht6PutH()
                                FileClose(H5PKonst.DNr6Eht)
                                ListViewAnzeige.Items(H5PKonst.Z1).Remove()
                                Exit For
                            Case Is = "Z"
300:
                                'Zahlung löschen
                                H5PKonst.HText1 = LVItemAnzeige.SubItems(10).Text
                                ' A "Z" row with a non-numeric number is neither deleted nor
                                ' reported; it stays selected and is skipped again in later
                                ' passes.
                                If IsNumeric(H5PKonst.HText1) = True Then
320:
                                    H5PKonst.HZalSatzNr = CInt(H5PKonst.HText1)
322:
330:
                                    ' HZalSatzNr must be set before this call, as in the Haus
                                    ' variant.
                                    H5PAllg2.SubZAL61626364Loeschen()
333:
                                    ListViewAnzeige.Items(H5PKonst.Z1).Remove()
                                    Exit For
                                End If
                        End Select
390:
                    End If
                Next H5PKonst.Z1
400:
            Next H5PKonst.Z3
            ' Rebuilds the list after the last pass; each Exit Sub above skips this.
            SubListViewAufbauStart()
            Exit Sub
        Catch ex As Exception
            ' The reported line is the last numbered label passed before the exception.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubKautLoeAnzeigeMieter!" &
                Chr(13) & Chr(10) & "Fehlerzeile = " & Err.Erl
            H5PAllg2.SubFehlermeldung()
            ' Closes every file still open before End terminates the application.
            FileClose()
            End
        End Try
    End Sub
#End Region

#Region "Komponenten..."
#End Region
End Class
