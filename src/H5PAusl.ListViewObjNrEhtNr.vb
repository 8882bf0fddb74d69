' Handles the three list interactions on this form: choosing a house in ListViewObjNr, sorting
' ListViewEhtNr by a column header, and choosing a unit in ListViewEhtNr. Choosing a house reads
' its record, switches menu items by its E/M kind and sets the date pickers. It then loads the
' account and unit data and scans the whole payment file to build TWohZalSatzNr, which maps each
' unit to its payment record numbers before SubListViewAufbauStart runs. Each data file is opened,
' read and closed around every single read. Any exception closes all files and ends the
' application through End.
Partial Friend Class H5PAusl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For each selected house the previous payment table is discarded, so with several selected
    ''' rows only the last one's table remains when SubListViewAufbauStart is called.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        '===============================================================================
        Try
10:         If ListViewObjNr.Items.Count = 0 Then Exit Sub
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

            ' Column 0 serves only as a marker: selected rows show "►" and all others are blanked,
            ' so exactly the selected rows are flagged.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

            ' Both dependent lists are emptied before anything is reloaded, so rows from a
            ' previously chosen house cannot stay visible.
            ListViewEhtNr.Items.Clear()
            ListViewAnzeige.Items.Clear()

            For Each LVItemObjNr In ListViewObjNr.SelectedItems
120:            H6ObjNr = LVItemObjNr.SubItems(1).Text ' Hausnr.
130:            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ' The house file is opened, the record for H6ObjNr is read, and the file is closed
                ' again, so no handle stays open during the long payment scan below.
                SubObj6Open()
                SubObj6GetH()
                FileClose(DNr6Obj)

140:            If HObjEM = "E" Then
                    ' For kind "E" the E report and MnuAusVermo are enabled and the account menu
                    ' gets the E caption. Kind "M" does the reverse, and any other value leaves
                    ' the menus as they were.
                    MnuAusEinzE.Enabled = True

                    MnuAusEinzM.Enabled = False
                    MnuAusKonto.Text = HMnuAusKontoTextE
                    MnuAusVermo.Enabled = True
                End If

142:            If HObjEM = "M" Then
                    MnuAusEinzE.Enabled = False

                    MnuAusEinzM.Enabled = True
                    MnuAusKonto.Text = HMnuAusKontoTextM
                    MnuAusVermo.Enabled = False
                End If

150:            ListViewAnzeige.Items.Clear()
                Cursor = Cursors.WaitCursor

                ' The "from" date starts one day after the date held in HObjlNKAbr. For example, a
                ' stored last day of a month makes the range begin on the first of the next month.
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))
                DTPAuslDatumVon.Value = HDateHilfTTMMJJJJ
                DTPAuslDatumBis.Value = HTagesDatumTTMMJJJJ

                DTPAuslAbMoVon.Value = HDateHilfTTMMJJJJ
                ' Only the last seven characters of the current date's text are passed, which for
                ' a dd.MM.yyyy text is the month and year part.
                DTPAuslAbMoBis.Value = Strings.Right(HTagesDatumTTMMJJJJ, 7)

180:            SubVKtoTLaden()
                ' The check runs directly after SubVKtoTLaden, so a failed load stops the run
                ' before any payment is classified.
                If HTVKtoGeladen = False Then
                    MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                    Cursor = Cursors.Default
                    Exit Sub
                End If

                ' An empty unit list ends processing here, because the payment table below needs
                ' at least one unit row to hold anything.
                SubListViewEhtNrFuellen()
                If ListViewEhtNr.Items.Count = 0 Then
                    ListViewEhtNr.Items.Clear()
                    MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !" & vbCrLf & "keine Anzeige möglich !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, HProgBez)
                    Cursor = Cursors.Default
                    Exit Sub
                End If


                ' Rows 1 to 500 stand for one unit each, and row 0 is unused. Columns 1 to 1000
                ' collect payment record numbers, while columns 1001 and 1002 hold the unit's two
                ' numbers. A zero marks a free slot.
                ReDim TWohZalSatzNr(500, 1002)

200:            For Z1 = 0 To ListViewEhtNr.Items.Count - 1
                    ' Sub-items 9 and 10 carry the unit's two numbers as text. Non-numeric text
                    ' aborts the whole run rather than skipping the row.
                    LVItemEhtNr = ListViewEhtNr.Items(Z1)
                    HText1 = LVItemEhtNr.SubItems(9).Text
                    If IsNumeric(HText1) = False Then
                        MsgBox("interner Fehler in Routine SubListViewObjNr.SelecetedIndex für HEhtNr1 !", MsgBoxStyle.Critical, HProgBez)
                        Cursor = Cursors.Default
                        Exit Sub
                    Else
                        ZEhtNr1 = CShort(HText1)
                    End If
190:                HText1 = LVItemEhtNr.SubItems(10).Text
                    If IsNumeric(HText1) = False Then
                        MsgBox("interner Fehler in Routine SubListViewObjNr.SelecetedIndex für HEhtNr2!", MsgBoxStyle.Critical, HProgBez)
                        Cursor = Cursors.Default
                        Exit Sub
                    Else
                        ZEhtNr2 = CShort(HText1)
                    End If
                    ' Each unit takes the first row whose column 1001 is still zero. Once all 500
                    ' rows are used, further units get no row, and their payments are not
                    ' collected.
                    For Z2 = 1 To 500
                        If TWohZalSatzNr(Z2, 1001) = 0 Then
                            TWohZalSatzNr(Z2, 1001) = ZEhtNr1
                            TWohZalSatzNr(Z2, 1002) = ZEhtNr2
                            Exit For
                        End If
                    Next
                Next

250:            SubZal6Open()
                ' The record count is the file length divided by the record length, truncated by
                ' Int. For example, 10,000 bytes at 100 bytes per record gives records 1 to 100.
                IndZalEnd = Int(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen)
                FileClose(DNr6Zal)

                ' ****** Loop über die Zahlungsdatei ******
                For IndZalAnf = 1 To IndZalEnd
                    ' HZalSatzNr selects the record to read. The file is reopened and closed for
                    ' every record, so the counter alone drives the position.
                    HZalSatzNr = IndZalAnf
                    SubZal6Open()
                    SubZal6GetH()
                    FileClose(DNr6Zal)

                    'zunächst Zahlungen betrachten
                    If HZalSKZ = "ZAL62" Then
                        ' Only ZAL62 records are looked at. If their account number has no entry
                        ' in TVKto51, the run stops for all units, not just this payment.
                        If TVKto51(HZalVKtoNr) = False Then
                            MsgBox("Konto Nr. " & CInt(HZalVKtoNr) & " aus Zahlungsdatei fehlt in den Haus6-Konten !" & vbCrLf &
                                   "siehe Stammdaten/HAUS6-Konten bearbeiten!" & vbCrLf &
                                   "keine Anzeige für diesen Mieter möglich !", MsgBoxStyle.Critical, HProgBez)
                            Cursor = Cursors.Default
                            Exit Sub
                        Else
                            ' The category of the payment's account is looked up. Only category
                            ' 30, marked in the code as tenant account, is filed into the table.
                            HVKtoVer = TVKtoVer(HZalVKtoNr)
                        End If
                        'Nur Mieterkonto
                        If HVKtoVer = 30 Then
                            ' The scan finds the unit row whose two numbers equal the payment's
                            ' two numbers and appends the record number in the first free column.
                            ' Payments for units not in the list, or beyond 1000 per unit, are
                            ' dropped.
                            For IndWoh1 = 1 To 500
                                If TWohZalSatzNr(IndWoh1, 1001) = HZalEhtNr1 And TWohZalSatzNr(IndWoh1, 1002) = HZalEhtNr2 Then
                                    For IndZal = 1 To 1000
                                        If TWohZalSatzNr(IndWoh1, IndZal) = 0 Then
                                            TWohZalSatzNr(IndWoh1, IndZal) = HZalSatzNr
                                            Exit For
                                        End If
                                    Next
                                    Exit For
                                End If
                            Next
                        End If
                    End If

                Next

            Next

            ' The display is built once, after every selected house has been scanned, from the
            ' table filled above.
            Cursor = Cursors.Default
            SubListViewAufbauStart()

        Catch ex As Exception
            ' Erl() returns the last numeric line label passed, such as 120 or 250 in this method.
            ' It is added to the message before all files are closed and the program ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & Erl().ToString
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


    ''' <summary>
    ''' Sorts the unit list by the clicked header and toggles an arrow character at the end of that
    ''' header to show the direction.
    ''' </summary>
    Private Sub ListViewEhtNr_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
        '===================================================================================
4:
        Try
            ' Column 0 is the marker column and cannot be sorted.
            If e.Column = 0 Then Exit Sub
            ' With more rows than HListViewEhtNrMaxAnz the list is enlarged to its full height and
            ' raised above overlapping controls.
            If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ListViewEhtNr.BringToFront()
            End If

            ' The header is split into its text and its last character. The shortened text is used
            ' only in the branches where that last character is an arrow.
            HColTextGes = ListViewEhtNr.Columns(e.Column).Text ' oder event.column
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
            HColZeichenRechts = Strings.Right(HColTextGes, 1)
10:         Select Case e.Column
                ' For header n from 1 to 4, an ascending arrow switches to sort key n+4 with a
                ' descending arrow, while a descending arrow or no arrow gives key n with an
                ' ascending arrow. For example, clicking column 2 while it shows the ascending
                ' arrow sets HSortSpalte to 6. CompareByColumnA reads HSortSpalte, and assigning
                ' the sorter makes the ListView sort at once.
                Case 1 '(Ojekt )ehr-Nr. (Z Anschlußzahlung)
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 5
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil &
                                            HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil &
                                          HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:
                Case 2 '(OBjekt )Eht-Nr Anschlußzahlung-A
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil &
                                            HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 2
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil &
                                          HPfeilSortAuf
                        Case Else
                            HSortSpalte = 2
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
20:
                Case 3 '(MIEtZ/LETZVA Anschlußzahlung-A
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 7
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil &
                                            HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 3
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil &
                                          HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
30:
                Case 4
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 8
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil &
                                            HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil &
                                          HPfeilSortAuf
                        Case Else
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                ' Clicks on columns beyond 4 neither sort nor change any header.
                Case Else
                    Exit Sub
            End Select
40:         For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                ' Arrows are removed from every header first and the new text is written
                ' afterwards. In the reverse order the fresh arrow on the clicked header would be
                ' stripped again.
                HSortSpalte1 = ListViewEhtNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next
            ListViewEhtNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.ColumnClick !" & vbCrLf &
                               "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


    ''' <summary>
    ''' Marks the chosen unit and reads its record from the unit file, using the record number held
    ''' in the list's last column.
    ''' </summary>
    Private Sub ListViewEhtNr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
        '========================================================================================================
25:
        Try
            If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub

            For Each LVItemEhtNr In ListViewEhtNr.Items
                If LVItemEhtNr.Selected = False Then
                    LVItemEhtNr.SubItems(0).Text = Nothing
                Else
                    LVItemEhtNr.SubItems(0).Text = "►"
                End If
            Next


            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                ' The last column holds the unit's record number. Rows whose text there is not
                ' numeric are ignored.
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text

                If IsNumeric(HText1) = True Then
                    HEhtSatzNr = CInt(HText1)
                    SubEht6Open()
                    SubEht6GetH()
                    FileClose(DNr6Eht)
                    ' If the single-unit option was not yet checked, it is switched on and the
                    ' method returns without rebuilding the display itself. Otherwise the display
                    ' is rebuilt directly for the unit just read.
                    If RadioAuslEineEht.Checked = False Then
                        RadioAuslEineEht.Checked = True
                        Exit Sub
                    Else
                        SubListViewAufbauStart()
                    End If
                End If
            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNrSelected !" & vbCrLf &
                              "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


End Class
