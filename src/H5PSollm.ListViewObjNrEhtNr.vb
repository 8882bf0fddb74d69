' Handles selection and header clicks in ListViewObjNr and ListViewEhtNr on this form, plus hover
' and leave colouring of its buttons, labels and text boxes. Picking an entry in ListViewObjNr
' validates its house number and reads that record. It then switches menus and captions by HObjEM,
' fills ListViewEhtNr and selects its first row. That selection fires the ListViewEhtNr handler,
' which reads the record whose number sits in the row's last column. Afterwards the ListViewObjNr
' handler rebuilds ListViewBuTexte from the ZAL file and lays out the ListViewAnzeige headers.
' Values reach the file routines through shared fields such as H6ObjNr, HZalSatzNr and HEhtSatzNr,
' each file is closed right after its read, and any exception ends the program after
' SubFehlermeldung.
Partial Friend Class H5PSollm
    Inherits System.Windows.Forms.Form

#Region "Deklarationsteil"

#End Region

#Region "Mausklick ListView ObjNrklicked - zB ► setzen, 18.04.2014 "
    ''' <summary>
    ''' Rebuilds everything that depends on the chosen house: the ► marker, the ListViewEhtNr rows,
    ''' ListViewBuTexte and the ListViewAnzeige columns; ListViewEhtNr, ListViewBuTexte and
    ''' ListViewAnzeige are emptied first so no rows of the previous house remain.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        'veränd. 18.04.2014 ► setzen 
        'Ab hier = Procedur wg. Mausklick ListView ObjNrklicked - Klick muss auch über Prog. ausgelöst werden können !
88:
        Try
            If ListViewObjNr.Items.Count = 0 Then Exit Sub '03.07.2014
            ' WinForms raises SelectedIndexChanged once when the old selection is dropped and
            ' again for the new one, so the empty-selection pass returns here and the work is done
            ' only once per change.
            If ListViewObjNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            ' Column 0 is kept as a marker column: the selected row gets ►, and every other row
            ' gets its marker cleared, so exactly the current choice is flagged.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next
100:        ListViewEhtNr.Items.Clear()
            '10.09.2014
            ListViewBuTexte.Items.Clear()
            ListViewAnzeige.Items.Clear()
            ' With more than one selected row the body runs per house, and the ListViewBuTexte and
            ' ListViewAnzeige layout built for the last one is what stays.
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Column 1 holds the house number; non-numeric text makes CShort throw, which
                ' lands in the Catch and ends the program.
                H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
                ' Range check 1..999 runs before any file is opened, so an invalid number leaves
                ' no file handle behind.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez) : Exit Sub '29.06.2014
                Call SubObj6Open()
                Call SubObj6GetH()
                ' The object file is closed at once; the two following menu lines test HObjEM, and
                ' a value other than E or M leaves those menus unchanged.
                FileClose(DNr6Obj)
140:            If HObjEM = "E" Then MnuAusEinzE.Enabled = True : MnuAusEinzM.Enabled = False : MnuAusKonto.Text = HMnuAusKontoTextE : MnuAusVermo.Enabled = True '02.09.2014
142:            If HObjEM = "M" Then MnuAusEinzE.Enabled = False : MnuAusEinzM.Enabled = True : MnuAusKonto.Text = HMnuAusKontoTextM : MnuAusVermo.Enabled = False '02.09.2014
                Cursor = Cursors.WaitCursor
                'veränd. 08.05.2014 MnuanzEhtNk.Text in = 'MnuAnzEhtKtoAuszug.Text 
                If HObjEM = "E" Then MnuAnzEhtKtoAuszug.Text = "Kontoauszug Eigentümer anzeigen" Else MnuAnzEhtKtoAuszug.Text = "Kontoauszug Mieter anzeigen"
                ' Setting Selected on row 0 raises ListViewEhtNr_SelectedIndexChanged
                ' synchronously, so the first row's record is loaded before this handler
                ' continues.
                SubListViewEhtNrFuellen()
                If ListViewEhtNr.Items.Count > 0 Then
                    ListViewEhtNr.Items(0).Selected = True
                Else
                    ' Without any rows the handler returns before ListViewBuTexte and
                    ' ListViewAnzeige are rebuilt, leaving both empty from the clears above.
                    MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbNewLine & "Keine weitere Verarbeitung möglich !" & vbNewLine & "keine Sollstellung möglich !", MsgBoxStyle.Information, HProgBez) : Cursor = Cursors.Default : Exit Sub
                End If

                Cursor = Cursors.WaitCursor
                ListViewBuTexte.Columns.Clear()
                ' The header carries HPfeilSortAb at its end; its width is the list width minus
                ' HW24 plus HW3.
                ListViewBuTexte.Columns.Add("alte Buchungstexte übernehmen, Klick hier " & HPfeilSortAb, ListViewBuTexte.Width - HW24 + HW3, HorizontalAlignment.Left)
                ListViewBuTexte.Columns.Add(Nothing, 0)
                ListViewBuTexte.Items.Clear()
                '12.08.2013
                ListViewBuTexte.ListViewItemSorter = Nothing
300:            Call SubZal6Open()
                ' Record count is file length divided by HZal6SatzLen, truncated by Int; e.g. a
                ' 1000-byte file with a record length of 100 gives 10 records, read as 1..10.
                IndZalEnd = CInt(Int(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen))
                FileClose(DNr6Zal)
320:            For IndZalAnf = 1 To IndZalEnd
                    ' HZalSatzNr is set to the loop index before the read; the file is opened and
                    ' closed again for every single record.
                    HZalSatzNr = IndZalAnf
                    Call SubZal6Open()
                    Call SubZal6GetH()
                    FileClose(DNr6Zal)
                    ' Only records whose HZalSKZ is ZAL63 or ZAL64 contribute texts; all others
                    ' fall through to the label.
                    If HZalSKZ = "ZAL63" Or HZalSKZ = "ZAL64" Then
                        HBuTextSp = True
                        ' The three text fields are joined into one string and compared against
                        ' Space(45), so an all-blank record is skipped rather than listed.
                        HZwString1 = HZalText1 & HZalText2 & HZalText3
                        ' A first character below code 32 (a control character) marks the record
                        ' as unusable and skips it.
                        If Asc(Microsoft.VisualBasic.Left(HZwString1, 1)) < 32 Then HBuTextSp = False : GoTo Muell_Ton063
                        If HZwString1 = Space(45) Then HBuTextSp = False : GoTo Muell_Ton063
                        '25.01.2016 ---
                        For IndBuTexte = 0 To ListViewBuTexte.Items.Count - 1
                            LVItemBuTexte = ListViewBuTexte.Items(IndBuTexte)
                            HZwString2 = LVItemBuTexte.SubItems(0).Text
                            If Asc(Microsoft.VisualBasic.Left(HZwString2, 1)) < 32 Then HBuTextSp = False : Continue For
                            If HZwString2 = Space(45) Then HBuTextSp = False : Continue For
                            If HZwString1 = HZwString2 Then HBuTextSp = False : Exit For
                        Next
                        If HBuTextSp = False Then GoTo Muell_Ton063
                        ' The text goes into column 0; HSortAlphaFeldAbVorgabe is the input and
                        ' HSortAlphaFeldAbAusgabe the output of SubSortAlphaFeldAb, and that
                        ' output fills the hidden column.
                        LVItemBuTexte = ListViewBuTexte.Items.Add(HZwString1)
                        HSortAlphaFeldAbVorgabe = HZwString1
                        Call SubSortAlphaFeldAb()
                        LVItemBuTexte.SubItems.Add(HSortAlphaFeldAbAusgabe)
                        '25.01.2016 ---
                    End If
Muell_Ton063:
                Next
                '10.09.2014

                ListViewAnzeige.Columns.Clear()
                '29.03.2016 ---
                ListViewAnzeige.Columns.Add("Straße", HW165, HorizontalAlignment.Left)
                ' ListViewAnzeige always gets nine columns: three fixed, two for E, three for M
                ' and Summe; the branch not taken adds zero-width placeholders so column indexes
                ' stay the same for either kind.
                ListViewAnzeige.Columns.Add("Woh.", HW57, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("Alpha-Code", HW90, HorizontalAlignment.Left)
                '20.04.2014
                If HObjEM = "E" Then
                    ' HTextBkOderNk7St supplies the caption prefix for this amount column and for
                    ' its counterpart in the M branch.
                    ListViewAnzeige.Columns.Add(HTextBkOderNk7St & " EUR", HW90, HorizontalAlignment.Right)
                    ListViewAnzeige.Columns.Add("Rücklagen EUR", HW111, HorizontalAlignment.Right)
                Else
                    ' Placeholders of width 0 keep indexes 3 and 4 occupied when HObjEM is not E.
                    ListViewAnzeige.Columns.Add(Nothing, 0)
                    ListViewAnzeige.Columns.Add(Nothing, 0)
                End If
                If HObjEM = "M" Then
                    ListViewAnzeige.Columns.Add("Kalt-Miete", HW81, HorizontalAlignment.Right)
                    ListViewAnzeige.Columns.Add("Garage/St.", HW81, HorizontalAlignment.Right)
                    ListViewAnzeige.Columns.Add(HTextBkOderNk7St & " EUR", HW81, HorizontalAlignment.Right)
                Else
                    ' Placeholders for indexes 5 to 7 when HObjEM is not M; a value that is
                    ' neither E nor M gets placeholders in both blocks.
                    ListViewAnzeige.Columns.Add(Nothing, 0)
                    ListViewAnzeige.Columns.Add(Nothing, 0)
                    ListViewAnzeige.Columns.Add(Nothing, 0)
                End If
                ListViewAnzeige.Columns.Add("Summe EUR", HW90 - HW6, HorizontalAlignment.Right)
                '29.03.2016 ---
            Next
            Cursor = Cursors.Default
        Catch ex As Exception
            ' Err.Erl reports the last numbered label executed (88, 100, 140, 142, 300 or 320),
            ' not the exact failing statement.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.SelectedIndex!" & vbNewLine & "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            ' FileClose without arguments closes every file opened with FileOpen, so no handle
            ' stays open before End terminates the program.
            FileClose()
            End
        End Try

    End Sub

#End Region


#Region "Maus Enter, MouseLeave, Farbe - Wohnuingsstammdaten + Bruttomiete + Nebenkosten"

    ''' <summary>
    ''' Cycles the sort of ListViewEhtNr for columns 1 to 4 through three header states, using the
    ''' last character of the header text as the current state.
    ''' </summary>
    Private Sub ListViewEhtNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
4:
        Try
            ' Column 0 is the ► marker column and is never sorted.
            If e.Column = 0 Then Exit Sub '12.08.2013
            ' With more rows than HListViewEhtNrMaxAnz, the list is first expanded to
            ' HListViewEhtNrHoeheVoll and brought to the front.
            If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then ListViewEhtNr.Height = HListViewEhtNrHoeheVoll : ListViewEhtNr.BringToFront()
6:          HColTextGes = ListViewEhtNr.Columns(e.Column).Text '12.08.2013
            ' Header text is split into everything but the last character and that last character,
            ' which is compared against the two arrow values below.
            HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)
            HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)
10:         Select Case e.Column
                Case 1 'ListViewEHTNr ObjNr
                    ' Rule per column n: an HPfeilSortAuf arrow sets HSortSpalte to n+4 and shows
                    ' HPfeilSortAb; an HPfeilSortAb arrow or no arrow sets n and shows
                    ' HPfeilSortAuf. E.g. column 3 clicked twice from plain gives 3, then 7.
                    If HColZeichenRechts = HPfeilSortAuf Then
                        HSortSpalte = 5
                        ' A new comparer instance is assigned each time; assigning
                        ' ListViewItemSorter makes WinForms sort the list immediately, after
                        ' HSortSpalte has been set.
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    ElseIf HColZeichenRechts = HPfeilSortAb Then
                        HSortSpalte = 1
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Else
                        HSortSpalte = 1
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextGes & HPfeilSortAuf
                    End If
12:
                Case 2 'ListViewEHTNr Eht Bez
                    If HColZeichenRechts = HPfeilSortAuf Then
                        HSortSpalte = 6
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    ElseIf HColZeichenRechts = HPfeilSortAb Then
                        HSortSpalte = 2
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Else
                        HSortSpalte = 2
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextGes & HPfeilSortAuf
                    End If
20:
                Case 3 'ListViewEHTNr moBeginn 
                    If HColZeichenRechts = HPfeilSortAuf Then
                        HSortSpalte = 7
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    ElseIf HColZeichenRechts = HPfeilSortAb Then
                        HSortSpalte = 3
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Else
                        HSortSpalte = 3
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextGes & HPfeilSortAuf
                    End If
30:
                Case 4 'ListViewEHTNr moEnde 
                    If HColZeichenRechts = HPfeilSortAuf Then
                        '25.01.2016
                        HSortSpalte = 8
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    ElseIf HColZeichenRechts = HPfeilSortAb Then
                        HSortSpalte = 4
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Else
                        HSortSpalte = 4
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextGes & HPfeilSortAuf
                    End If
                ' Columns 5 and above return without sorting and without touching any header.
                Case Else '5 --- LVKaution
                    Exit Sub
            End Select

            '25.01.2016 ---
40:         For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                ' Strips the arrow from every header, including the clicked one; HColTextGes was
                ' computed from the text before stripping, so writing it back afterwards leaves
                ' the arrow only on the clicked column.
                HSortSpalte1 = ListViewEhtNr.Columns(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next
            '25.01.2016 ---
            ListViewEhtNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            ' Same error path as the house handler: message, close all files, end the program.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewEhtNr.ColumnClick !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' Loads the record of the chosen row: the ► marker is moved as in ListViewObjNr, then the
    ''' row's last column supplies the record number for SubEht6GetH.
    ''' </summary>
    Private Sub ListViewEhtNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
        'veränd. 18.04.2014 ► setzen 
        Try
500:        If ListViewEhtNr.Items.Count = 0 Then Exit Sub '03.07.2014
            ' Returns on the deselect pass that precedes each new selection.
            If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub
            'if 05.08.2013
            For Each LVItemEhtNr In ListViewEhtNr.Items
                If LVItemEhtNr.Selected = False Then
                    LVItemEhtNr.SubItems(0).Text = Nothing
                Else
                    LVItemEhtNr.SubItems(0).Text = "►"
                End If
            Next
            ' SubBildschirmGrundst runs before the record read and also when the row carries no
            ' numeric record number.
            Call SubBildschirmGrundst()
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                ' The record number is always taken from the last column, whatever number of
                ' columns the list has.
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                ' A non-numeric value skips the read silently, so HEhtSatzNr keeps its previous
                ' value.
                If IsNumeric(HText1) Then
                    HEhtSatzNr = CInt(HText1)
                    Call SubEht6Open()
                    Call SubEht6GetH()
                    ' The file is closed after every read, so each selected row opens it afresh.
                    FileClose(DNr6Eht)
                End If
                '15.08.2013 
            Next
            'end 05.08.2013

        Catch ex As Exception
            ' Err.Erl here can only report label 500 or 0.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewEhtNr.Selected !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Hover colours are read from Haus6Start.LblColorEnter and LblColorLeave on each event, so
    ''' changing those labels' BackColor changes the highlight on every control below.
    ''' </summary>
    Private Sub ButtonSollmSp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSollmSp.MouseEnter
        ButtonSollmSp.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonSollmSp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSollmSp.MouseLeave
        ButtonSollmSp.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' The two help labels have MouseEnter here and MouseLeave further down as a pair.
    ''' </summary>
    Private Sub LblSollmAbMoHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSollmAbMoHilfe.MouseEnter
        LblSollmAbMoHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblSollmDatumHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSollmDatumHilfe.MouseEnter
        LblSollmDatumHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Each text box has a MouseEnter here and a matching MouseLeave below that resets to
    ''' LblColorLeave.
    ''' </summary>
    Private Sub TxtSollmENK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmENK.MouseEnter
        TxtSollmENK.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollmERueck1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmERueck1.MouseEnter
        TxtSollmERueck1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollmERueck2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmERueck2.MouseEnter
        TxtSollmERueck2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollmERueck3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmERueck3.MouseEnter
        TxtSollmERueck3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollmERueck4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmERueck4.MouseEnter
        TxtSollmERueck4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollmMGSMiete_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmMGSMiete.MouseEnter
        TxtSollmMGSMiete.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollmMKMiete_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmMKMiete.MouseEnter
        TxtSollmMKMiete.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollmMNK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmMNK.MouseEnter
        TxtSollmMNK.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' TxtSollmText1 to 3 also reset their colour on Leave, the focus-loss event, besides
    ''' MouseLeave.
    ''' </summary>
    Private Sub TxtSollmText1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmText1.Leave
        TxtSollmText1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtSollmText1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmText1.MouseEnter
        TxtSollmText1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollmText2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmText2.Leave
        TxtSollmText2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtSollmText2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmText2.MouseEnter
        TxtSollmText2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollmText3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmText3.Leave
        TxtSollmText3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtSollmText3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmText3.MouseEnter
        TxtSollmText3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' Resets the help label to the leave colour; pairs with its MouseEnter above.
    ''' </summary>
    Private Sub LblSollmAbMoHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSollmAbMoHilfe.MouseLeave
        LblSollmAbMoHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblSollmDatumHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSollmDatumHilfe.MouseLeave
        LblSollmDatumHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Resets TxtSollmENK when the pointer leaves, undoing its MouseEnter colour.
    ''' </summary>
    Private Sub TxtSollmENK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmENK.MouseLeave
        TxtSollmENK.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    ''' <summary>
    ''' The four TxtSollmERueck boxes each reset to the same leave colour.
    ''' </summary>
    Private Sub TxtSollmERueck1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmERueck1.MouseLeave
        TxtSollmERueck1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtSollmERueck2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmERueck2.MouseLeave
        TxtSollmERueck2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtSollmERueck3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmERueck3.MouseLeave
        TxtSollmERueck3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtSollmERueck4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmERueck4.MouseLeave
        TxtSollmERueck4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' TxtSollmMGSMiete, TxtSollmMKMiete and TxtSollmMNK reset here, pairing with their MouseEnter
    ''' handlers above.
    ''' </summary>
    Private Sub TxtSollmMGSMiete_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmMGSMiete.MouseLeave
        TxtSollmMGSMiete.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtSollmMKMiete_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmMKMiete.MouseLeave
        TxtSollmMKMiete.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtSollmMNK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmMNK.MouseLeave
        TxtSollmMNK.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    ''' <summary>
    ''' Handles pointer exit; Leave above covers focus loss, so either event restores the leave
    ''' colour.
    ''' </summary>
    Private Sub TxtSollmText1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmText1.MouseLeave
        TxtSollmText1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtSollmText2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmText2.MouseLeave
        TxtSollmText2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtSollmText3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollmText3.MouseLeave
        TxtSollmText3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

#End Region

End Class
