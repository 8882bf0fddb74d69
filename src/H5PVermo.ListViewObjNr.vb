' Form logic for the property-value report screen: page-margin setup, a help popup, switching to
' other forms, sorting the object list by header click, and loading an object's data when it is
' selected. Selecting an item reads the object record, admits only objects whose type flag HObjEM
' is "E", and sets the report end date. It then loads the account master data and fills the unit
' list. Next it scans every ZAL record to build TWohZalSatzNr, which maps each unit to its record
' numbers, and hands that table to SubListViewAnzeigeAufbauStart. The routines share module-level
' H… fields, and each data file is opened, read and closed around a single record.
Partial Friend Class H5PVermo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Margins are kept in millimetres, while PageSettings uses hundredths of an inch, so each
    ''' stored value is multiplied by 100/25.4. For example, 20 mm becomes 78.74 and is rounded to
    ''' 79 in the integer margin.
    ''' </summary>
    Private Sub SeiteEinrichten_Click(sender As Object, e As EventArgs) Handles SeiteEinrichten.Click
        ' The system file opened here stays open through the dialog so SubSys6PutH can write to
        ' it; FileClose(DNr6Sys) at the end closes it after both OK and Cancel.
        SubSys6Open()
        SubSys6GetH()
        PageSetupDialog1.Document = PrintDocument1
        ' Only paper and margins can be edited; orientation and printer selection are switched
        ' off.
        PageSetupDialog1.AllowOrientation = False
        PageSetupDialog1.AllowMargins = True
        PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False
        PageSetupDialog1.EnableMetric = True
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left =
            HSysDruRandLinks * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right =
           HSysDruRandRechts * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom =
           HSysDruRandUnten * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top =
           HSysDruRandOben * 3.937007874015748
        ' On OK each margin is converted back to millimetres (×0.254, the size of one hundredth
        ' inch in mm) and stored. 79 gives 20.066, which becomes 20 in the integer margin, so the
        ' value shown next time matches the one entered.
        If PageSetupDialog1.ShowDialog() = DialogResult.OK Then
            PageSetupDialog1.PageSettings.Margins.Left =
                PageSetupDialog1.PageSettings.Margins.Left * 0.254
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left
            PageSetupDialog1.PageSettings.Margins.Right =
                PageSetupDialog1.PageSettings.Margins.Right * 0.254
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right
            PageSetupDialog1.PageSettings.Margins.Bottom =
                PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom
            PageSetupDialog1.PageSettings.Margins.Top =
                PageSetupDialog1.PageSettings.Margins.Top * 0.254
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top
            ' Written only after OK; a cancelled dialog leaves the stored margins untouched.
            SubSys6PutH()
        End If
        FileClose(DNr6Sys)
    End Sub


    Private Sub LblVermoDatumHilfe_Click(sender As Object, e As EventArgs) Handles LblVermoDatumHilfe.Click
        Hilfe = "Der Vermögensbericht wird immer zum Jahresende erstellt."
        ' The popup is placed 100 pixels right of and 20 pixels below the end-date picker's
        ' top-left corner, converted to screen coordinates.
        Help.ShowPopup(Me, Hilfe, DTPVermoDatumBis.PointToScreen(New Point(100, 20)))
    End Sub


    Private Sub MnuBuchSollKaut_Click(sender As Object, e As EventArgs) Handles MnuBuchSollKaut.Click
        ' FileClose without arguments closes every file opened with FileOpen before this form
        ' closes and the next form is shown.
        FileClose()
        Me.Close()
        H5PSollKaut.Show()
    End Sub

    ''' <summary>
    ''' Each sortable header carries a trailing arrow character (HPfeilSortAuf or HPfeilSortAb) that
    ''' records the current sort state. A click toggles the arrow and picks a sort-key number in
    ''' HSortSpalte, which is set before a new CompareByColumnA is assigned; assigning
    ''' ListViewItemSorter makes the ListView sort at once.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            ' Column 0 holds only the "►" selection marker set in SelectedIndexChanged, so it is
            ' not sortable.
            If e.Column = 0 Then Exit Sub
            ' With more items than HListViewObjNrMaxAnz, the list grows to full height and moves
            ' in front of overlapping controls. This happens before the column check, so it also
            ' happens for columns that exit without sorting.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If
6:          HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = VB.Right(HColTextGes, 1)
10:         Select Case e.Column
                ' Each column has two keys. A header ending in HPfeilSortAb, or with no arrow,
                ' gets the first key (here 1) and the Auf arrow; a header ending in HPfeilSortAuf
                ' gets the second key (here 6) and the Ab arrow. The first click therefore always
                ' uses the first key.
                Case 1
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 6
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        ' With no arrow present, HColTextOhneSortPfeil would have cut off a real
                        ' character, so the full text gets the arrow appended.
                        Case Else
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:
                ' Key pairs per column: 2 gives 19/11, 3 gives 3/14, 4 gives 9/15, 5 gives 10/16,
                ' 7 gives 12/17, and 8 gives 13/18.
                Case 2
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 11
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 3
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 14
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 4
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 15
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 9
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 9
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 5
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 16
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 10
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 10
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 7
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 17
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 12
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 12
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 8
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 18
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 13
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 13
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                ' Column 6 and any column above 8 are not sortable; exiting here leaves all
                ' headers unchanged.
                Case Else
                    Exit Sub
            End Select
20:         For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Arrows are stripped from every header, including the clicked one. The clicked
                ' header's new text is already held in HColTextGes and is written back afterwards,
                ' so only one column ever shows an arrow.
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf _
                Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next
110:        ListViewObjNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            ' Err.Erl returns the most recent numeric line label passed (6, 20, 110 …), which
            ' locates the failure. After the message all files are closed and End terminates the
            ' program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                & ".ListViewObjNrColumnClick !" & vbNewLine _
                & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


    Private Sub ListViewObjNr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        Try
80:         If ListViewObjNr.Items.Count = 0 Then Exit Sub
            ' The event also fires when the selection is cleared; nothing is reloaded then.
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
            ' Column 0 of the selected row shows "►" and the column is blanked on all other rows.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next
            ' The result lists are cleared first so a failed or rejected load never shows figures
            ' from the previous object.
            ListViewBanken.Items.Clear()
            ListViewRueckstaende.Items.Clear()
            ListViewGuthaben.Items.Clear()
            ListViewEhtNr.Items.Clear()
            Cursor = Cursors.WaitCursor
100:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Column 1 holds the object number. Text that cannot be converted to a number
                ' raises an exception, which the Catch block handles.
                H6ObjNr = LVItemObjNr.SubItems(1).Text
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                ' The object record supplies HObjEM and HObjlNKAbr, which are used below; the file
                ' is closed right after the single read.
                SubObj6Open()
                SubObj6GetH()
                FileClose(DNr6Obj)
140:            If HObjEM = "E" Then
                    ' Menu states are switched before the type check, so an "M" object still
                    ' updates the menus even though loading stops for it.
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
                ' Only objects with type "E" are processed further; any other flag value,
                ' including empty, stops here with a message.
                If HObjEM <> "E" Then
                    MsgBox("Das Programm >" & Haus6Start.MnuAusVermo.Text _
                        & "< gilt nur für Eigentumswohnungen !", MsgBoxStyle.Critical, HProgBez)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
150:            HText1 = DateAdd(DateInterval.Year, -1, CDate(HTagesDatumTTMMJJJJ))
                ' The year is taken from the last four characters of the date one year before
                ' today, so a current date in year N gives an end date of 31.12. of year N-1.
                HText1 = VB.Right(HText1, 4)
                HText1 = "31.12." & HText1
                DTPVermoDatumBis.Value = CDate(HText1)

                ' The start picker is hidden but still carries HObjlNKAbr from the object record.
                DTPVermoDatumVon.Visible = False
                DTPVermoDatumVon.Value = HObjlNKAbr
160:            SubVKtoTLaden()
                ' SubVKtoTLaden reports through HTVKtoGeladen whether account master data exists
                ' for this object; without it none of the ZAL62 account checks below can work.
                If HTVKtoGeladen = False Then
                    MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbNewLine _
                           & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                ' ReDim without Preserve resets the table to all zeros, and zero marks a free
                ' slot. Rows 1–500 stand for one unit each, columns 1001/1002 hold the unit's two
                ' numbers, and columns 1–1000 collect ZAL record numbers. Index 0 of both
                ' dimensions is not used.
                ReDim TWohZalSatzNr(500, 1002)
                Cursor = Cursors.WaitCursor
                ListViewEhtNr.Items.Clear()
                SubListViewEhtNrFuellen()
                ' An object with no units ends loading here, since no ZAL record could be
                ' assigned.
                If ListViewEhtNr.Items.Count = 0 Then
                    MsgBox("keine Wohnung gespeichert !" & vbNewLine _
                           & "keine Anzeige möglich !", MsgBoxStyle.Information, HProgBez)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
180:            For Z1 = 0 To ListViewEhtNr.Items.Count - 1
                    LVItemEhtNr = ListViewEhtNr.Items(Z1)
                    ' Subitems 9 and 10 of each unit row hold the two numbers that identify the
                    ' unit in ZAL records; both must be numeric.
                    HText1 = LVItemEhtNr.SubItems(9).Text
                    If IsNumeric(HText1) = False Then
                        MsgBox("interner Fehler in Routine SubListViewObjNr.SelectedIndex für HEhtNr1 !", MsgBoxStyle.Critical, HProgBez)
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                    ZEhtNr1 = HText1
190:                HText1 = LVItemEhtNr.SubItems(10).Text
                    If IsNumeric(HText1) = False Then
                        MsgBox("interner Fehler in Routine SubListViewObjNr.SelectedIndex für HEhtNr2!", MsgBoxStyle.Critical, HProgBez)
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                    ZEhtNr2 = HText1
                    ' The unit's pair goes into the first row whose column 1001 is still zero. A
                    ' 501st unit finds no free row and is not stored.
                    For Z2 = 1 To 500
                        If TWohZalSatzNr(Z2, 1001) = 0 Then
                            TWohZalSatzNr(Z2, 1001) = ZEhtNr1
                            TWohZalSatzNr(Z2, 1002) = ZEhtNr2
                            Exit For
                        End If
                    Next
                Next
220:            SubZal6Open()
                ' The record count is the file length divided by the record length, and Int drops
                ' a trailing partial record. For example, 10 000 bytes with 200-byte records gives
                ' 50 records, read as numbers 1 to 50.
                IndZalEnd = Int(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen)
                FileClose(DNr6Zal)
                For IndZalAnf = 1 To IndZalEnd
                    ' HZalSatzNr is set before each open and read, and the file is closed after
                    ' every single record.
                    HZalSatzNr = IndZalAnf
                    SubZal6Open()
                    SubZal6GetH()
                    FileClose(DNr6Zal)
                    ' Only ZAL62 and ZAL63 records are collected. ZAL63 records go straight to
                    ' matching; ZAL62 records must first pass the account checks.
                    If HZalSKZ = "ZAL62" _
                   Or HZalSKZ = "ZAL63" Then
                        If HZalSKZ = "ZAL62" Then
                            ' A ZAL62 record whose account is missing from the master data stops
                            ' the whole load, not just that record.
                            If TVKto51(HZalVKtoNr) = False Then
                                MsgBox("Konto Nr. " & HZalVKtoNr & " fehlt !" & vbNewLine _
                                    & "siehe Stammdaten/HAUS6-Konten bearbeiten!" & vbNewLine _
                                    & "keine Anzeige für dieses Konto möglich !", MsgBoxStyle.Critical, HProgBez)
                                Cursor = Cursors.Default
                                Exit Sub
                            End If
                            HVKtoVer = TVKtoVer(HZalVKtoNr)
                            ' The processing type must lie between 1 and KVerMax. Only types 30,
                            ' 31 and 32 are kept, and other valid types skip the record through
                            ' Continue For.
                            If HVKtoVer < 1 Or HVKtoVer > KVerMax Then
                                MsgBox("Falsche Verarbeitungsart im HAUS6-Konto Nr. " & HZalVKtoNr & vbNewLine _
                                    & "siehe Stammdaten/HAUS6-Konten bearbeiten!" & vbNewLine _
                                    & "keine Anzeige für dieses Konto möglich !", MsgBoxStyle.Exclamation, HProgBez)
                                Cursor = Cursors.Default
                                Exit Sub
                            End If
                            Select Case HVKtoVer
                                Case 30, 31, 32
                                Case Else
                                    Continue For
                            End Select
                        End If
                        ' The record number is added to the first free slot of the row whose unit
                        ' pair matches the record's pair. Records for units not in the list are
                        ' ignored, and records beyond 1000 per unit are not stored.
                        For Z1 = 1 To 500
                            If TWohZalSatzNr(Z1, 1001) = HZalEhtNr1 _
                            And TWohZalSatzNr(Z1, 1002) = HZalEhtNr2 Then
                                For Z2 = 1 To 1000
                                    If TWohZalSatzNr(Z1, Z2) = 0 Then
                                        TWohZalSatzNr(Z1, Z2) = HZalSatzNr
                                        Exit For
                                    End If
                                Next
                                Exit For
                            End If
                        Next
                    End If
                Next
                ' Runs only after every ZAL record has been assigned, so the display sees the
                ' complete table for this object.
                SubListViewAnzeigeAufbauStart()
            Next
            Cursor = Cursors.Default
        Catch ex As Exception
            ' Same handling as in the column-click routine: report the labelled line, close all
            ' files and end the program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                 & ".ListViewObjNr.SelectedIndexChanged !" & vbNewLine _
                 & "Fehlerzeile = " & Err.Erl.ToString
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


    Private Sub MnuAusEinzE_Click(sender As Object, e As EventArgs) Handles MnuAusEinzE.Click
        FileClose()
        Me.Close()
        H5PEinzE.Show()
    End Sub

    ''' <summary>
    ''' Changing the end date clears the three result lists so no figures for the old date remain
    ''' visible. The unit list and TWohZalSatzNr are kept, and setting DTPVermoDatumBis.Value during
    ''' a load also triggers this handler.
    ''' </summary>
    Private Sub DTPVermoDatumBis_TextChanged(sender As Object, e As EventArgs) Handles DTPVermoDatumBis.TextChanged
        ListViewBanken.Items.Clear()
        ListViewRueckstaende.Items.Clear()
        ListViewGuthaben.Items.Clear()
    End Sub

    Private Sub MnuAbrWPla_Click(sender As Object, e As EventArgs) Handles MnuAbrWPla.Click
        FileClose()
        Me.Close()
        H5PWPla1.Show()
    End Sub
End Class
