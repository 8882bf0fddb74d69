' Handles mouse, focus, click and menu events of the H5PZahl form. Text boxes and list views
' switch their background between the enter and leave colors held by two labels on Haus6Start, and
' the list views ListViewBuTexte and ListViewVKtoNr switch between a small and a full height. Menu
' handlers check a selection held in shared variables (HBK, HVKtoNr, ListViewEhtNr), copy it into
' the matching HUebergabe variables, set an HAufruf variable to "Zahl", disable this form and show
' another form. Clicking a column header of ListViewVKtoNr sets HSortSpalte, installs a new
' CompareByColumnA sorter and moves a sort-marker character onto that header. Exceptions in the
' guarded handlers end in SubFehlermeldung, FileClose and End.
Partial Class H5PZahl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TxtZahlText3 is the only text box among these handlers that resets its color when keyboard
    ''' focus leaves it, and not just when the mouse pointer leaves it.
    ''' </summary>
    Private Sub TxtZahlText3_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlText3.Leave
        TxtZahlText3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlText3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlText3.MouseEnter
        ' The color is read from the Haus6Start label on every event, so a color changed on
        ' Haus6Start takes effect at the next hover with no change here.
        TxtZahlText3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlVStBetr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlVStBetr.MouseEnter
        TxtZahlVStBetr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlVStProz_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlVStProz.MouseEnter
        TxtZahlVStProz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlArbeit2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlArbeit2.MouseLeave
        ' Each MouseLeave handler restores only its own text box and does not check focus, so a
        ' focused box also turns back to the leave color when the pointer moves off it.
        TxtZahlArbeit2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlArbeit3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlArbeit3.MouseLeave
        TxtZahlArbeit3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlArbeit4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlArbeit4.MouseLeave
        TxtZahlArbeit4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlBetr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlBetr.MouseLeave
        TxtZahlBetr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlENK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlENK.MouseLeave
        TxtZahlENK.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlERueck1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlERueck1.MouseLeave
        TxtZahlERueck1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlERueck2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlERueck2.MouseLeave
        TxtZahlERueck2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlERueck3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlERueck3.MouseLeave
        TxtZahlERueck3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlERueck4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlERueck4.MouseLeave
        TxtZahlERueck4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlKESt_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlKESt.MouseLeave
        TxtZahlKESt.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlMGSMiete_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlMGSMiete.MouseLeave
        TxtZahlMGSMiete.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlMKMiete_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlMKMiete.MouseLeave
        TxtZahlMKMiete.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlMMwStBetr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlMMwStBetr.MouseLeave
        TxtZahlMMwStBetr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlMNK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlMNK.MouseLeave
        TxtZahlMNK.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlSoli_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlSoli.MouseLeave
        TxtZahlSoli.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlText1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlText1.MouseLeave
        TxtZahlText1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlText2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlText2.MouseLeave
        TxtZahlText2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlText3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlText3.MouseLeave
        TxtZahlText3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlVStBetr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlVStBetr.MouseLeave
        TxtZahlVStBetr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlVStProz_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZahlVStProz.MouseLeave
        TxtZahlVStProz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewBuTexte_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewBuTexte.MouseEnter
        ' The list view uses the same shared enter and leave colors as the text boxes.
        ListViewBuTexte.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewBuTexte_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewBuTexte.MouseLeave
        ListViewBuTexte.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewBuTexte_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewBuTexte.Leave
        ' Losing focus collapses the list back to the small height. After an expand has used
        ' BringToFront, the list would otherwise keep covering the controls beneath it.
        ListViewBuTexte.Height = HListViewBuTexteHoeheKlein
        ListViewBuTexte.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub MnuAnzJour_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnzJour.Click
        ' Only bank accounts 1 to 6 are accepted. For example, HBK = 0 (nothing marked) shows the
        ' message and returns, while HBK = 3 continues. Or evaluates both comparisons, which does
        ' no harm for plain numbers.
        If HBK < 1 Or HBK > 6 Then
            MsgBox("kein Bankkonto markiert !" & vbNewLine &
                 "Ein Bankonto anklicken !", MsgBoxStyle.Critical, HProgBez)
            Return
        End If

        ' The marked account is copied into the hand-over variable, and "Zahl" is stored as the
        ' caller tag before the journal form is shown.
        HUebergabeBk = HBK
        HAufrufJourAnz = "Zahl"
        ' Show opens the journal form modelessly. Disabling this form first keeps it from taking
        ' input while that form is open.
        Me.Enabled = False
        H5PJourAnz.Show()
    End Sub

    Private Sub MnuAnzEhtKtoAuszug_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnzEhtKtoAuszug.Click
30:     Try
            ' With no dwelling rows there is nothing to hand over, so the handler warns, resets
            ' the cursor to the default and leaves before any shared variable is changed.
            If ListViewEhtNr.Items.Count = 0 Then
                MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbNewLine &
                       "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Exclamation, HProgBez)
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Both dwelling numbers are passed on exactly as they are held in HEhtNr1 and HEhtNr2,
            ' without further checks.
            HUebergabeEht1Nr = HEhtNr1
            HUebergabeEht2Nr = HEhtNr2

130:        HAufrufKontoAnz = "Zahl"
            Me.Enabled = False
            H5PKontoAnz.Show()
        Catch ex As Exception
            ' The message names the routine and appends Err.Erl. SubFehlermeldung reports it,
            ' FileClose() with no argument closes every file opened through FileOpen, and End
            ' stops the whole application. Any exception in this handler therefore ends the
            ' program.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnzEhtKontoAuszug !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnzObjAu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnzObjAu.Click
        Try
120:        If HVKtoNr < 1 Or HVKtoNr > 99 Then
                ' This is reached when HVKtoNr lies outside 1 to 99, for example 0 when no account
                ' row is chosen. Unlike the bank-account check, the handler leaves without any
                ' message.
                Exit Sub
            End If

            ' The chosen account number is handed over and the caller tag set before the form is
            ' disabled and H5PObjAuAnz is shown.
            HUebergabeVKtoNr = HVKtoNr

173:        HAufrufObjAuAnz = "Zahl"
            Me.Enabled = False
            H5PObjAuAnz.Show()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnzeigeAusgaben !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnzEhtStamm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnzEhtStamm.Click
111:    Try
            ' An empty dwelling list ends the handler silently. Only the case of rows present but
            ' none selected produces a message.
            If ListViewEhtNr.Items.Count = 0 Then
                Exit Sub
            End If

            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Keine Wohnung markiert !" & vbNewLine &
                       "Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

            ' Every selected row is processed in turn, and each numeric row runs the open, read
            ' and show steps.
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                ' The last column of the row holds the record key, and Columns.Count - 1 is that
                ' column's index. A row with fewer subitems than columns makes SubItems throw, and
                ' the catch below ends the program.
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                ' A row whose key text is not numeric is skipped without a message, and no form is
                ' shown for it.
                If IsNumeric(HText1) Then
                    HEhtSatzNr = CInt(HText1)
                    ' HEhtSatzNr must be set before these calls. The steps run in the order open,
                    ' get, close, so file number DNr6Eht is already closed when the display form
                    ' opens.
                    SubEht6Open()
                    SubEht6GetH()
                    FileClose(DNr6Eht)

133:                HAufrufEhtAnz = "Zahl"
                    ' As in the other menu handlers, the caller tag is set and this form disabled
                    ' before the modeless Show.
                    Me.Enabled = False
                    H5PEhtAnz.Show()
                End If
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnzEhtStamm !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsBackColor.Click
34:     Try
            ' The Haus6Start routine runs first, and this form then copies Haus6Start.BackColor,
            ' so the color chosen there is taken over here at once.
            Haus6Start.SubBsBackColor()
            Me.BackColor = Haus6Start.BackColor
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsBackColor !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsFontFelder.Click
50:     Try
            ' The field fonts are first set on Haus6Start, then SubBsFelderAkt applies them to
            ' this form's fields. Reversing the two calls would apply the old setting.
            Haus6Start.SubBsSchriftFelder()
            SubBsFelderAkt()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontFelder !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsFontMenus.Click
40:     Try
            ' The menu font is read from LblBsFontMenus only after SubBsSchriftMenus has run, so
            ' both menu strips get the new font.
            Haus6Start.SubBsSchriftMenus()
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontMenus !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewBuTexte_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewBuTexte.Click
        ' The list collapses only when it is exactly at the full height. Any other height, small
        ' or otherwise, expands it and brings it to the front so it lies over neighbouring
        ' controls.
        If ListViewBuTexte.Height = HListViewBuTexteHoeheVoll Then
            ListViewBuTexte.Height = HListViewBuTexteHoeheKlein
        Else
            ListViewBuTexte.Height = HListViewBuTexteHoeheVoll
            ListViewBuTexte.BringToFront()
        End If
    End Sub

    Private Sub ListViewVKtoNr_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewVKtoNr.MouseEnter
        ListViewVKtoNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewVKtoNr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewVKtoNr.Click
        ' Uses the same toggle as ListViewBuTexte_Click, with the HListViewVKtoNr height values.
        If ListViewVKtoNr.Height = HListViewVKtoNrHoeheVoll Then
            ListViewVKtoNr.Height = HListViewVKtoNrHoeheKlein
        Else
            ListViewVKtoNr.Height = HListViewVKtoNrHoeheVoll
            ListViewVKtoNr.BringToFront()
        End If
    End Sub

    Private Sub ListViewVKtoNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewVKtoNr.SelectedIndexChanged
        ' SelectedIndexChanged also fires when a row is deselected. Moving from one row to another
        ' can therefore run SubZahlVKto twice, once with no row selected.
        SubZahlVKto()
    End Sub

    Private Sub ListViewVKtoNr_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles ListViewVKtoNr.ColumnClick
4:      Try
            ' The list is expanded on every header click, before the column is checked. Ignored
            ' columns (0, or 5 when HObjEM = "M") still leave it expanded.
            ListViewVKtoNr.Height = HListViewVKtoNrHoeheVoll
            ListViewVKtoNr.BringToFront()

            ' This exit comes before the sort and before any header text changes, so the markers
            ' stay as they were.
            If HObjEM = "M" And e.Column = 5 Then Exit Sub ' Sortierung der Spalte 5 (Umlage Konto) nur für Haus

            ' The last character of the header is treated as the sort marker, and everything
            ' before it as the bare title. An empty header makes Len - 1 negative, VB.Left then
            ' throws, and the catch ends the program.
            HColTextGes = ListViewVKtoNr.Columns(e.Column).Text

7:          HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)

8:          HColZeichenRechts = VB.Right(HColTextGes, 1)

10:         Select Case e.Column
                ' Each sortable column has an ascending key and an inverted key in HSortSpalte:
                ' 1→1/7, 2→2/8, 3→3/9, 4→10/11, 5→12/13, 6→14/15. For example, if the column 2
                ' header ends in HPfeilSortAuf, HSortSpalte becomes 8 and the header gets
                ' HPfeilSortAb. The next click sets 2 and HPfeilSortAuf again.
                Case 1
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 7  ' Invertieren der Sortierung
                            ' HSortSpalte is set before the new sorter is assigned, and assigning
                            ' ListViewItemSorter makes the ListView sort at once. A fresh
                            ' CompareByColumnA instance is created on every click.
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 1
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        ' The header carries no marker yet, so the first click on a column always
                        ' sorts ascending. The full text is kept, because its last character is
                        ' part of the title.
                        Case Else
                            HSortSpalte = 1
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:
                Case 2
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 8  ' Invertieren der Sortierung
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 2
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 2
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 3
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 9  ' Invertieren der Sortierung
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 3
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 4
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 11  ' Invertieren der Sortierung
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 10
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 10
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                ' Column 5 is reached here only when HObjEM is not "M".
                Case 5
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 13  ' Invertieren der Sortierung
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 12
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 12
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 6
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 15  ' Invertieren der Sortierung
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 14
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 14
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                ' Column 0 and any column beyond 6 leave without re-sorting and without touching
                ' any header.
                Case Else
                    Exit Sub
            End Select

            ' Löschen der Pfeile der anderen Spalten
20:         For Z1 = 0 To ListViewVKtoNr.Columns.Count - 1
                ' Strips a trailing marker from every column, the clicked one included. This must
                ' run before the clicked header is written back below, or the marker just chosen
                ' would be removed again. Afterwards only one column carries a marker.
                HSortSpalte1 = ListViewVKtoNr.Columns(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewVKtoNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next

110:        ListViewVKtoNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            ' The same fatal error path as the menu handlers: report, close all files, end the
            ' program.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewVKtoNr.ColumnClick !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewVKtoNr_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewVKtoNr.MouseLeave
        ' The pointer leaving only restores the color. The height is reset only when focus leaves
        ' the list.
        ListViewVKtoNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewVKtoNr_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewVKtoNr.Leave
        ' Losing focus collapses the list and restores the leave color, just as
        ' ListViewBuTexte_Leave does.
        ListViewVKtoNr.Height = HListViewVKtoNrHoeheKlein
        ListViewVKtoNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonListViewVKtoNr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonListViewVKtoNr.Click
        ' Wird noch nicht benötigt

        If ListViewVKtoNr.Height = HListViewVKtoNrHoeheVoll Then
            ' The button uses the same height toggle as a click on the list itself.
            ListViewVKtoNr.Height = HListViewVKtoNrHoeheKlein
        Else
            ListViewVKtoNr.Height = HListViewVKtoNrHoeheVoll
            ListViewVKtoNr.BringToFront()
        End If
    End Sub

    Private Sub ButtonListViewVKtoNr_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonListViewVKtoNr.MouseEnter
        ' Only the hover color is set for the button.
        ButtonListViewVKtoNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

End Class
