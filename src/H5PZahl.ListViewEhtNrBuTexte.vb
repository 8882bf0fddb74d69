' Handles the events of the form's two list views plus the hover colouring and help pop-ups of its
' labels and text boxes. A header click on ListViewEhtNr moves a sort arrow through the clicked
' title, picks a sort index in HSortSpalte and installs a new CompareByColumnA sorter. A selection
' change on ListViewEhtNr marks the chosen row with "►" and then calls SubZahlVKto.
' ListViewBuTexte enlarges itself and hands off to SubListViewBuTexteSORT on a header click, and
' it copies a selected text in 15-character slices into TxtZahlText1 to TxtZahlText3. All hover
' handlers copy the BackColor of Haus6Start.LblColorEnter or LblColorLeave, and each list view
' handler reports an exception, closes open files and ends the program.
Partial Friend Class H5PZahl
    Inherits System.Windows.Forms.Form

#Region "Beschreibung"
    '---------------------------------------------------------------------------
    '
    '           --- DIESE PARTIAL ENTHAELT NUR HILFS-SUBS ---
    '
    '---------------------------------------------------------------------------
#End Region

#Region "SortListViewEhtNr_...."
    '---------------------------------------------------------------------------
    '
    '                      --- SORT LISTVIEW EHT-NR ---
    '
    '---------------------------------------------------------------------------
    Private Sub ListViewEhtNr_ColumnClick(ByVal sender As Object, _
                                          ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick

        ' Holds the last character of the clicked title for the arrow test; each Case branch fills
        ' it from HColZeichenRechts before comparing.
        Dim HPfeilS1 As String = Nothing

        '----
        ' Nummerierung ist durcheinander GEHALTEN !!!

4:
        ' The numeric labels inside this Try (4, 10, 12, 20, 30, 40) are what Err.Erl reports in
        ' the Catch block, so the error text shows the last labelled section that ran before the
        ' failure.
        Try


            '----
            ' sicherheitshalber NUR zur Sicherheit
            If e.Column = 0 Then        'Spalte=0 (Häkchen) NICHT sortieren
                ' Return leaves before any layout change, so a click on the check-mark column
                ' neither resizes the list nor touches any title.
                Return
            End If

            '----
            ' bei Sortierung Listview nach oben holen
            If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                ' Only a list holding more rows than HListViewEhtNrMaxAnz is moved up and
                ' stretched to its full size; shorter lists keep their place and height, and
                ' nothing in this handler restores the earlier position.
                ListViewEhtNr.Top = HListViewEhtNrTopVoll
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ' BringToFront draws the enlarged list above neighbouring controls it may now
                ' cover.
                ListViewEhtNr.BringToFront()
            End If
            '--------------------------------------
            '   Pfeil hinzufügen
            HColTextGes = ListViewEhtNr.Columns(e.Column).Text       'Spaltentitel incl. Pfeil
            ' Both derived values assume the title ends in an arrow; when it does not,
            ' HColTextOhneSortPfeil has lost a real character, so the no-arrow branches below
            ' build the title from HColTextGes instead. An empty title gives a length of -1, which
            ' Strings.Left rejects with an exception handled in the Catch block.
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)     'Spaltentitel ohne Pfeil
            HColZeichenRechts = Strings.Right(HColTextGes, 1)                    'letztes Zeichen in Spaltentitel

10:
            ' Columns 1 to 4 share one rule: an up arrow in the title means the next sort uses
            ' index column plus 4 and the title gets the down arrow; a down arrow or no arrow
            ' means the index equals the column and the title gets the up arrow. Example: three
            ' clicks on column 3, starting without an arrow, give HSortSpalte 3 (up arrow), then 7
            ' (down arrow), then 3 (up arrow) again.
            Select Case e.Column

                '--------------------------------------------------------------------------
                Case 1      'Spalte "Straße.."
                    'Abfrage, ob der Spaltentitel als letztes Zeichen den 
                    'Auf-Pfeil aufweist
                    'Wenn JA, dann den richtigen Text für Auf-TextkeySortCriteria 
                    'in den Spaltentitel schreiben
                    HPfeilS1 = HColZeichenRechts          'HPfeiSort = letztes Zeichen Spaltentitel
                    ' HSortSpalte is set before the sorter is assigned, because assigning
                    ' ListViewItemSorter makes the ListView sort at once, so any value the
                    ' comparer reads must already be in place. A new CompareByColumnA instance is
                    ' created on every click.
                    If HPfeilS1 = HPfeilSortAuf Then       'Abfrage NACH Pfeil "Auf"
                        HSortSpalte = 5                  'Spalte nach der sortiert wird
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                        ' The new title is only prepared in HColTextGes here; it is written back
                        ' after the stripping loop below, which would otherwise remove the new
                        ' arrow again.
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Else
                        If HPfeilS1 = HPfeilSortAb Then    'Abfrage NACH Pfeil "Ab"
                            ' A down arrow leads to the same index as a title without an arrow;
                            ' only the title building differs, since the old arrow is replaced
                            ' instead of kept.
                            HSortSpalte = 1                'Spalte nach der sortiert wird
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Else                             'Abfrage OHNE Pfeil
                            ' Without an arrow the up arrow is appended to the full title, so its
                            ' last real character survives.
                            HSortSpalte = 1              'Spalte nach der sortiert wird
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                        End If
                    End If
12:

                '--------------------------------------------------------------------------
                Case 2    'Spalte "Einheit"
                    'Abfrage, ob der Spaltentitel als letztes Zeichen den 
                    'Auf-Pfeil aufweist
                    'Wenn JA, dann den richtigen Text für Auf-TextkeySortCriteria 
                    'in den Spaltentitel schreiben
                    HPfeilS1 = HColZeichenRechts
                    ' Same three-way rule as column 1, with 6 as the index used after an up arrow
                    ' and 2 otherwise.
                    If HPfeilS1 = HPfeilSortAuf Then       'Abfrage NACH Pfeil "Auf"
                        HSortSpalte = 6                  'Spalte nach der sortiert wird
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Else
                        If HPfeilS1 = HPfeilSortAb Then    'Abfrage NACH Pfeil "Ab"
                            HSortSpalte = 2                'Spalte nach der sortiert wird
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Else                             'Abfrage OHNE Pfeil
                            HSortSpalte = 2              'Spalte nach der sortiert wird
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                        End If
                    End If
20:

                '--------------------------------------------------------------------------
                Case 3    'Spalte "Einh.-Bez."
                    'Abfrage, ob der Spaltentitel als letztes Zeichen den 
                    'Auf-Pfeil aufweist
                    'Wenn JA, dann den richtigen Text für Auf-TextkeySortCriteria 
                    'in den Spaltentitel schreiben
                    HPfeilS1 = HColZeichenRechts
                    ' Same rule again, with 7 after an up arrow and 3 otherwise.
                    If HPfeilS1 = HPfeilSortAuf Then       'Abfrage NACH Pfeil "Auf"
                        HSortSpalte = 7                  'Spalte nach der sortiert wird
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Else
                        If HPfeilS1 = HPfeilSortAb Then    'Abfrage NACH Pfeil "Ab"
                            HSortSpalte = 3                'Spalte nach der sortiert wird
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Else                             'Abfrage OHNE Pfeil
                            HSortSpalte = 3              'Spalte nach der sortiert wird
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                        End If
                    End If
30:

                '--------------------------------------------------------------------------
                Case 4   'Spalte "OpFrist"
                    'Abfrage, ob der Spaltentitel als letztes Zeichen den 
                    'Auf-Pfeil aufweist
                    'Wenn JA, dann den richtigen Text für Auf-TextkeySortCriteria 
                    'in den Spaltentitel schreiben
                    HPfeilS1 = HColZeichenRechts
                    ' Same rule for the last sortable column, with 8 after an up arrow and 4
                    ' otherwise.
                    If HPfeilS1 = HPfeilSortAuf Then      'Abfrage NACH Pfeil "Auf"
                        HSortSpalte = 8                  'Spalte nach der sortiert wird
                        ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Else
                        If HPfeilS1 = HPfeilSortAb Then    'Abfrage NACH Pfeil "Ab"
                            HSortSpalte = 4                'Spalte nach der sortiert wird
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Else                             'Abfrage OHNE Pfeil
                            HSortSpalte = 4              'Spalte nach der sortiert wird
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                        End If
                    End If

                '--------------------------------------------------------------------------
                Case Else    'alle anderen Spalten in denen das Listview anw. wird
                    ' Any other column leaves without changing a title or the sorter; a resize
                    ' done above for a long list stays in effect.
                    Exit Sub

            End Select

            '--------------------------------------
40:

            ' Arrows are stripped from every title, including the clicked one, and only after that
            ' is the clicked title set from HColTextGes, so at most one header shows an arrow
            ' after each click.
            For Z1 = 0 To ListViewEhtNr.Columns.Count - 1                  'Spaltentitel ohne Pfeil
                HSortSpalte1 = ListViewEhtNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                ' A title counts as marked only when its last character equals one of the two
                ' arrow values; such a title is shortened by one character.
                If HSortSpalte2 = HPfeilSortAuf _
                    Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next

            '--------------------------------------
            ListViewEhtNr.Columns(e.Column).Text = HColTextGes         'Pfeil wieder drauf setzen

            ' Jumps past the Catch block to the single exit at ENDE.
            GoTo ENDE

        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed: a failure while splitting the title
            ' reports 4, a failure in the stripping loop reports 40.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.ColumnClick !" & vbCrLf _
                                & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened with FileOpen, and End then
            ' terminates the whole application, so an error here never returns to the form.
            FileClose()
            End
        End Try

ENDE:
        Exit Sub
    End Sub


    ''' <summary>
    ''' Runs on every selection change, so it can also run while no row is selected; then every
    ''' marker is cleared and SubZahlVKto is still called.
    ''' </summary>
    Private Sub ListViewEhtNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged

        '---SPEICHERN IN LISTVIEW-AUSWAHL-FELDER
23:
        Try                     'Schleife zur Anzeige "►" im ersten Feld = Anzeige des ausgewählten Kontos
            For Each LVItemEhtNr In ListViewEhtNr.Items
                If Not LVItemEhtNr.Selected Then        'wenn NICHT in ListView-Feld angeklickt
                    ' SubItems(0) is the item's own text in the first column, so the marker
                    ' replaces whatever was shown there and unselected rows are left blank.
                    LVItemEhtNr.SubItems(0).Text = Nothing
                Else
                    LVItemEhtNr.SubItems(0).Text = "►"
                End If
            Next


            ' Called only after every row's marker matches the current selection.
            SubZahlVKto()           'Routine in H5PZahlCollection / Zuordnung Eht-Text zu Listview-Nummer

        Catch ex As Exception
            ' The only label in this handler is 23, so Err.Erl reports 23 for any failure here.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.SelectedIndex !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

        Exit Sub
    End Sub
#End Region

#Region "SortListViewBuTexte_..."
    '---------------------------------------------------------------------------
    '
    '                      --- ListViewBuTexte_COLUMNCLICK ---
    '
    '---------------------------------------------------------------------------

    Private Sub ListViewBuTexte_ColumnClick(ByVal sender As Object, _
                                          ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewBuTexte.ColumnClick

111:
        ' e.Column is not read, so a click on any header, column 0 included, causes the same
        ' resize and the same call.
        Try

            ' Only the height changes, unlike ListViewEhtNr, and it happens on every click,
            ' whatever the row count.
            ListViewBuTexte.Height = HListViewBuTexteHoeheVoll
            ListViewBuTexte.BringToFront()

            '----
            HMarkierteSpalte = 0                'Spalte ist markiert (Farbe) und Rückwärts-Sort.
            ' HMarkierteSpalte is reset to 0 directly before the call, so the sort routine always
            ' runs with that value after a header click.
            SubListViewBuTexteSORT()


        Catch ex As Exception
            ' Both BuTexte handlers use label 111, so the routine name in the message, not
            ' Err.Erl, tells them apart.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewBuTexteColumnClick !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

        Exit Sub
    End Sub


    Private Sub ListViewBuTexte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewBuTexte.SelectedIndexChanged

111:
        Try

            ' Both guards return before any text box is touched, so an empty list or a deselection
            ' leaves TxtZahlText1 to TxtZahlText3 unchanged.
            If ListViewBuTexte.Items.Count = 0 Then Exit Sub

            If ListViewBuTexte.SelectedItems.Count = 0 Then Exit Sub

            '----------------------------------------------------------------
            'Routine zum Übernehmen des markierten Textes in Buchungstext-Feld
            For Each LVItemBuTexte In ListViewBuTexte.SelectedItems
                ' The first column's text is cut into three 15-character pieces starting at
                ' positions 1, 16 and 31. A 40-character text gives 15, 15 and 10 characters; a
                ' 20-character text leaves TxtZahlText3 empty because Mid returns an empty string
                ' when the start lies past the end; characters beyond the 45th are dropped. With
                ' several rows selected, each pass overwrites the boxes, so the last item in
                ' SelectedItems wins.
                HText1 = LVItemBuTexte.SubItems(0).Text

                '---
                'Eingabe TEXT1
                TxtZahlText1.Text = Strings.Left(HText1, 15)

                '---
                'Eingabe TEXT2
                TxtZahlText2.Text = Mid(HText1, 16, 15)

                '---
                'Eingabe TEXT3
                TxtZahlText3.Text = Mid(HText1, 31, 15)
            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewBuTexte.SelectedIndex !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

        Exit Sub
    End Sub
#End Region

#Region "LblColor...Hilfe_Getfocus / LostFocus"
    '------------------------------------------------------------------------------------------------------------------------------------
    '--- LblColorHilfe_Enter u. LblColorHilfe_Leave = Hintergrundfarbe von Farbe LblColorEnter zu LblColorLeave setzen oder umgekehrt
    '------------------------------------------------------------------------------------------------------------------------------------

    Private Sub ButtonZahlSp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                               Handles ButtonZahlSp.MouseEnter
        ' The hover colour is read from the Haus6Start label at every event, so changing
        ' LblColorEnter or LblColorLeave recolours every hover effect in this class.
        ButtonZahlSp.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonZahlSp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                               Handles ButtonZahlSp.MouseLeave
        ' MouseLeave sets the LblColorLeave colour rather than the button's colour from before
        ' MouseEnter, so the button ends with that colour after any hover.
        ButtonZahlSp.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub LblZahlMGSMieteHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlMGSMieteHilfe.Click

        ' The pop-up appears only when HEhtEM is "M"; for any other value the click does nothing.
        If HEhtEM = "M" Then        'nur für Mieter
            ' Hilfe is built by appending lines joined with vbCrLf; a double vbCrLf leaves a blank
            ' line between paragraphs.
            Hilfe = "Angezeigt wird je Mieter der zu zahlende Betrag für die Garagen/Stelplatzmiete."
            Hilfe = Hilfe & vbCrLf & vbCrLf & "Der Betrag wird aus den Wohnungs-Stammdaten entnommen."
            Hilfe = Hilfe & vbCrLf & "Bei Mietern muss die Summe aus Kaltmiete und Garagenmiete und NK" _
                                    & " den Zahlungsbetrag ergeben."
            Hilfe = Hilfe & vbCrLf & "Wenn der tatsächliche Zahlungsbetrag nicht der erwarteten Zahlung" _
                                    & " entspricht,"
            Hilfe = Hilfe & vbCrLf & "werden die Betragsfelder von Ihnen verändert, anschließend wird" _
                                    & " die Zahlung gespeichert."
            Hilfe = Hilfe & vbCrLf & "Die Veränderungen bei abweichender Zahlung beziehen sich nur auf" _
                                    & " diesen Zahlungsvorgang"
            Hilfe = Hilfe & vbCrLf & "und lassen die Stammdaten unberührt."
            Hilfe = Hilfe & vbCrLf & vbCrLf & "Bei Mietern wird immer mit Brutto-Beträgen einschl. MwSt. " _
                                    & "gearbeitet."

            ' ShowPopup places the text at the screen position of point (100, 20) inside
            ' ListViewEhtNr, so the pop-up follows that list and not the clicked label.
            Help.ShowPopup(Me, Hilfe, ListViewEhtNr.PointToScreen(New System.Drawing.Point(100, 20)))
        End If

    End Sub

    Private Sub LblZahlMNKHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlMNKHilfe.Click

        If HEhtEM = "M" Then        'nur für Mieter
            ' HTextBkOderNkVoll is inserted into the first sentence, so this pop-up's wording
            ' depends on that field's value at click time.
            Hilfe = "Angezeigt wird je Mieter der zu zahlende Betrag für die " & HTextBkOderNkVoll _
                                   & " einschl. Heizung."
            Hilfe = Hilfe & vbCrLf & vbCrLf & "Der Betrag wird aus den Wohnungs-Stammdaten entnommen."
            Hilfe = Hilfe & vbCrLf & "Bei Mietern muss die Summe aus Kaltmiete und Garagenmiete und " _
                                   & "NK den Zahlungsbetrag ergeben."
            Hilfe = Hilfe & vbCrLf & "Wenn der tatsächliche Zahlungsbetrag nicht der erwarteten Zahlung" _
                                   & " entspricht,"
            Hilfe = Hilfe & vbCrLf & "werden die Betragsfelder von Ihnen verändert, anschließend wird " _
                                   & "die Zahlung gespeichert."
            Hilfe = Hilfe & vbCrLf & "Die Veränderungen bei abweichender Zahlung beziehen sich nur auf" _
                                   & " diesen Zahlungsvorgang"
            Hilfe = Hilfe & vbCrLf & "und lassen die Stammdaten unberührt."
            Hilfe = Hilfe & vbCrLf & vbCrLf & "Bei Mietern wird immer mit Brutto-Beträgen einschl. MwSt. " _
                                   & "erfasst."

            Help.ShowPopup(Me, Hilfe, ListViewEhtNr.PointToScreen(New System.Drawing.Point(100, 20)))
        End If

    End Sub

    Private Sub LblZahlMMwStBetrHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlMMwStBetrHilfe.Click

        ' Same condition and same position as the other two help labels; this text has three lines
        ' without a blank line.
        If HEhtEM = "M" Then        'nur für Mieter
            Hilfe = "Bei Mietern wird immer mit Brutto-Beträgen einschl. MwSt. gearbeitet."
            Hilfe = Hilfe & vbCrLf & "Der Mehrwertsteuerbetrag wird aus dem Zahlungsbetrag heraus " _
                                    & "gerechnet."
            Hilfe = Hilfe & vbCrLf & "Der MwSt.-Prozentsatz ergibt sich aus dem gewählten HAUS6-Konto."
            Help.ShowPopup(Me, Hilfe, ListViewEhtNr.PointToScreen(New System.Drawing.Point(100, 20)))
        End If

    End Sub


    ''' <summary>
    ''' Each label with a MouseEnter handler in this group also has a MouseLeave partner further
    ''' down that sets the LblColorLeave colour.
    ''' </summary>
    Private Sub LblListViewZahlAltHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewZahlAltHilfe.MouseEnter
        LblListViewZahlAltHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlAbMoHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                Handles LblZahlAbMoHilfe.MouseEnter
        LblZahlAbMoHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlArbeit24Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                Handles LblZahlArbeit24Hilfe.MouseEnter
        LblZahlArbeit24Hilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlBetrHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                Handles LblZahlBetrHilfe.MouseEnter
        LblZahlBetrHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlDatumHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                Handles LblZahlDatumHilfe.MouseEnter
        LblZahlDatumHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlENKHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                Handles LblZahlENKHilfe.MouseEnter
        LblZahlENKHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlERueck1Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlERueck1Hilfe.MouseEnter
        LblZahlERueck1Hilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlKEStHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlKEStHilfe.MouseEnter
        LblZahlKEStHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' For MGSMiete, MNK and MMwStBetr the label also has a Click handler above; the hover colour
    ''' changes whatever HEhtEM holds, although the pop-up appears only for "M".
    ''' </summary>
    Private Sub LblZahlMGSMieteHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlMGSMieteHilfe.MouseEnter
        LblZahlMGSMieteHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlMKMieteHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                               Handles LblZahlMKMieteHilfe.MouseEnter
        LblZahlMKMieteHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlMMwStBetrHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlMMwStBetrHilfe.MouseEnter
        LblZahlMMwStBetrHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlMNKHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlMNKHilfe.MouseEnter
        LblZahlMNKHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlSoliHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlSoliHilfe.MouseEnter
        LblZahlSoliHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlSpHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                               Handles LblZahlSpHilfe.MouseEnter
        LblZahlSpHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlUeb1Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlUeb1Hilfe.MouseEnter
        LblZahlUeb1Hilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlVStBetrHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                               Handles LblZahlVStBetrHilfe.MouseEnter
        LblZahlVStBetrHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlVStProzHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                               Handles LblZahlVStProzHilfe.MouseEnter
        LblZahlVStProzHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    '---
    Private Sub LblListViewZahlAltHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewZahlAltHilfe.MouseLeave
        ' Each MouseLeave handler sets the LblColorLeave colour rather than restoring the earlier
        ' one, so the label always ends with that colour after a hover.
        LblListViewZahlAltHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlAbMoHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                Handles LblZahlAbMoHilfe.MouseLeave
        LblZahlAbMoHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlArbeit24Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                Handles LblZahlArbeit24Hilfe.MouseLeave
        LblZahlArbeit24Hilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlBetrHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                Handles LblZahlBetrHilfe.MouseLeave
        LblZahlBetrHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlDatumHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                Handles LblZahlDatumHilfe.MouseLeave
        LblZahlDatumHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlENKHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                Handles LblZahlENKHilfe.MouseLeave
        LblZahlENKHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlERueck1Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlERueck1Hilfe.MouseLeave
        LblZahlERueck1Hilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlKEStHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlKEStHilfe.MouseLeave
        LblZahlKEStHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub LblZahlMGSMieteHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlMGSMieteHilfe.MouseLeave
        LblZahlMGSMieteHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlMKMieteHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                               Handles LblZahlMKMieteHilfe.MouseLeave
        LblZahlMKMieteHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlMMwStBetrHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlMMwStBetrHilfe.MouseLeave
        LblZahlMMwStBetrHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlMNKHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlMNKHilfe.MouseLeave
        LblZahlMNKHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlSoliHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlSoliHilfe.MouseLeave
        LblZahlSoliHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlSpHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                               Handles LblZahlSpHilfe.MouseLeave
        LblZahlSpHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlUeb1Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlUeb1Hilfe.MouseLeave
        LblZahlUeb1Hilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlVStBetrHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                               Handles LblZahlVStBetrHilfe.MouseLeave
        LblZahlVStBetrHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlVStProzHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                               Handles LblZahlVStProzHilfe.MouseLeave
        LblZahlVStProzHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
#End Region

#Region "T x t . . _MouseEnter  /  ..RModify _MouseEnter"
    '--------------------------------------------------
    '       TxT(Boxen) MOUSE ENTER
    '--------------------------------------------------
    Private Sub TxtZahlArbeit2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlArbeit2.MouseEnter
        ' The text boxes take the same LblColorEnter colour as the help labels when the pointer
        ' enters them.
        TxtZahlArbeit2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlArbeit3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlArbeit3.MouseEnter
        TxtZahlArbeit3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlArbeit4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlArbeit4.MouseEnter
        TxtZahlArbeit4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlBetr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlBetr.MouseEnter
        TxtZahlBetr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlENK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlENK.MouseEnter
        TxtZahlENK.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlERueck1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlERueck1.MouseEnter
        TxtZahlERueck1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlERueck2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlERueck2.MouseEnter
        TxtZahlERueck2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlERueck3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlERueck3.MouseEnter
        TxtZahlERueck3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlERueck4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlERueck4.MouseEnter
        TxtZahlERueck4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlKESt_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlKESt.MouseEnter
        TxtZahlKESt.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlMGSMiete_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlMGSMiete.MouseEnter
        TxtZahlMGSMiete.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlMKMiete_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlMKMiete.MouseEnter
        TxtZahlMKMiete.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlMMwStBetr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlMMwStBetr.MouseEnter
        TxtZahlMMwStBetr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlMNK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlMNK.MouseEnter
        TxtZahlMNK.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlSoli_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlSoli.MouseEnter
        TxtZahlSoli.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    '--------------------------------------------------
    '       TxT(Boxen) ENTER LEAVE
    '--------------------------------------------------
    Private Sub TxtZahlText1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlText1.Leave
        ' Leave is a focus event, so the colour goes back to LblColorLeave only when the box loses
        ' input focus; moving the pointer away alone keeps the MouseEnter colour.
        TxtZahlText1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtZahlText1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlText1.MouseEnter
        TxtZahlText1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' TxtZahlText2 works the same way: losing focus, not the pointer leaving, resets its colour.
    ''' </summary>
    Private Sub TxtZahlText2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlText2.Leave
        TxtZahlText2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtZahlText2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlText2.MouseEnter
        TxtZahlText2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
#End Region

End Class
