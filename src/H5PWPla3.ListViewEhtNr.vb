' Builds and runs a list of housing units where amounts are shared out, inside this form. It reads
' fixed-length records from the unit file and keeps those tagged "EHT61" that match the object's
' HEm type. Each row shows the unit number, alpha code, location, the old settlement amount and
' the new share, and a totals row comes last. Eleven zero-width columns (6–16) hold sort keys and
' the record number. A header click picks one key through HSortSpalte and installs a new
' CompareByColumnA. A selection copies the chosen row into the input fields, so the list must be
' filled before those handlers can rely on columns 1, 2, 5 and 16.
Partial Friend Class H5PWPla3
    Inherits System.Windows.Forms.Form

#Region "Variable Deklarationen"

    'Für MouseDown-Prozedur muss X und Y-Koordinate bekannt sein

#End Region
#Region "SubListViewEhtNrFuellen = Entwickelt am 11.11.2005 -----------------------------------------------------------------------------"
    ''' <summary>
    ''' Rebuilds the whole list. It checks HVKtoNr, redefines all 17 columns, clears the rows and
    ''' totals, and reads every record. It adds one row per matching record, then a summary row,
    ''' sets the allocated and remaining labels, and ends with an ascending sort by unit number.
    ''' Running totals are kept in the shared fields Hilf1 (old settlement) and HSu2 (new share).
    ''' </summary>
    Private Sub SubListViewEhtNrFuellen()

        Try

            '-----------------------------------------------------------------------------------
            'Kontonummer prüfen
            '-----------------------------------------------------------------------------------

            If HVKtoNr < 1 Or HVKtoNr > 99 Then
                ' An account number outside 1–99 stops the routine before any column or row is
                ' cleared, so the list keeps its previous contents.
                MsgBox("HAUS6-Konto-Nr. von 1 - 99 !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If



            '-----------------------------------------------------------------------------------
            'Kopfzeilen der Mieterliste definieren
            '-----------------------------------------------------------------------------------

            'Hinweis: Damit das Programm Fehler ansetzen kann, muss erst die Spaltennummer 
            'geändert werden. Dann müssen alle Spaltennummern "0" werden. Beim Ändern
            'der Reihenfolge müssen immer die ersten zwei Spalten "0" werden.


40:         ListViewEhtNr.Columns.Clear()
            ' Column 0 has no header and starts empty; SubWPla3EingabeFelderFuellen later writes
            ' the "►" marker into it. Other routines use columns 1–5 by index: the header-click
            ' handler maps 1–5 to keys, and the input fields read 1, 2 and 5.
            ListViewEhtNr.Columns.Add(Nothing, HW18)                'Spalte 0
            ListViewEhtNr.Columns.Add("Woh.", HW57 + HW6, HorizontalAlignment.Right)        'Spalte 1
            ListViewEhtNr.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)        'Spalte 2
            ListViewEhtNr.Columns.Add("Lage", HW126, HorizontalAlignment.Left)              'Spalte 3
            ListViewEhtNr.Columns.Add("alte Abrechnung EUR", HW176 - HW6, HorizontalAlignment.Right)    'Spalte 4
            ListViewEhtNr.Columns.Add("neuer Anteil EUR", HW140, HorizontalAlignment.Right)    'Spalte 5

            '-----------------------------------------------------------------------------------
            'Ausgeblendete Spalten für Suchmerkmale
            '-----------------------------------------------------------------------------------


            ListViewEhtNr.Columns.Add(Nothing, 0) 'Spalte  6 Für Sortierung Alphacode Aufsteigend
            ' Each hidden column holds the key for one sort direction. The header-click handler
            ' maps visible columns 1–5 onto these by fixed index, so adding or moving a visible
            ' column means renumbering both places.
            ListViewEhtNr.Columns.Add(Nothing, 0) 'Spalte  7 Für Sortierung Lage Aufsteigend
            ListViewEhtNr.Columns.Add(Nothing, 0) 'Spalte  8 Für Sortierung alte Abrechnung Aufsteigend
            ListViewEhtNr.Columns.Add(Nothing, 0) 'Spalte  9 Für Sortierung neuer Anteil Aufsteigend 
            ListViewEhtNr.Columns.Add(Nothing, 0) 'Spalte 10 Für Sortierung Wohnungsnummer Aufsteigend 
            ListViewEhtNr.Columns.Add(Nothing, 0) 'Spalte 11 Für Sortierung Wohnungsnummer Abfallend 
            ListViewEhtNr.Columns.Add(Nothing, 0) 'Spalte 12 Für Sortierung Alphacode Abfallend
            ListViewEhtNr.Columns.Add(Nothing, 0) 'Spalte 13 Für Sortierung Lage Abfallend
            ListViewEhtNr.Columns.Add(Nothing, 0) 'Spalte 14 Für Sortierung alte Abrechnung Abfallend
            ListViewEhtNr.Columns.Add(Nothing, 0) 'Spalte 15 Für Sortierung neuer Anteil Abfallend
            ' The record number must stay the last column, because SubWPla3EingabeFelderFuellen
            ' reads it as Columns.Count - 1; a column added after it would break that lookup.
            ListViewEhtNr.Columns.Add(Nothing, 0)   'Spalte 16 Satznummer

            '-----------------------------------------------------------------------------------
            'Aktuelle Spaltensortierung entfernen 
            '-----------------------------------------------------------------------------------

            ListViewEhtNr.Items.Clear()
            ' With the sorter removed, rows go in in file order and the comparer does not run on
            ' each insert; the sorter is set again after the summary row is added.
            ListViewEhtNr.ListViewItemSorter = Nothing      'Aktuelle Sortierung entfernen

            ' Both totals are reset on every fill, so repeated calls do not add on to earlier
            ' results.
            Hilf1 = 0                     'Summe alte Miete Wohnungseigentümer pro View
            HSu2 = 0      'Summe Anteil pro View

            LblWPla3EhtNrAnzeige.Text = Nothing
            TxtWPla3NeuerAnteil.Text = Nothing


            SubEht6Open()

            ' The record count is the file length divided by the fixed record length, truncated by
            ' Int. For example, 2050 bytes with 100-byte records gives 20, and the incomplete tail
            ' is ignored.
            HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)

            ' The file is closed after counting so that each read in the loop can open it again.
            FileClose(DNr6Eht)

            ' An empty file leaves the list with headers but no rows and no summary row, and the
            ' labels and the initial sort are skipped.
            If HEhtSatzAnz = 0 Then
                Exit Sub
            End If

            'Cursor Verhalten
            Cursor = System.Windows.Forms.Cursors.Default

            '-------------------------------------------------------------------------------
            'Sätze durchlaufen und prüfen
            '-------------------------------------------------------------------------------
            For IndEhtAnf = 1 To HEhtSatzAnz

                ' HEhtSatzNr is the record position that SubEht6GetH reads; positions run from 1
                ' to HEhtSatzAnz.
                HEhtSatzNr = IndEhtAnf

130:            SubEht6Open()           'Datei muss für get geschlossen sein
                SubEht6GetH()           'Satz einlesen für HAUS6
                FileClose(DNr6Eht)      'Datei schließen

                '---------------------- Haus 6 Prüfen---------------------------------------
                If HEhtSKZ <> "EHT61" Then
                    ' A record whose HEhtSKZ is not "EHT61" gets no row and adds nothing to the
                    ' totals.
                    Continue For
                End If

                'Wenn nächster Satz mit falscher Miet/Eigentumsart, dann raus
                'Ohne diese Abfrage wird zuviel angezeigt

                If HEhtEM <> HObjEM Then
                    ' A record whose HEhtEM differs from the object's HObjEM is skipped in the
                    ' same way.
                    Continue For
                End If

                '---------------------------------------------------------------------------

170:            LVItemEhtNr = ListViewEhtNr.Items.Add(CStr(Nothing))

                HFunAnz1 = HEhtNr1              'Wohnungsnummer Anfang
                HFunAnz2 = HEhtNr2              'Wohnungsnummer Ende
                ' FunAnzEhtNr12 turns the start and end unit numbers into the displayed text; the
                ' same call later produces the ascending key for column 10.
                HText1 = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                'Spalten füllen

                LVItemEhtNr.SubItems.Add(HText1)
                LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                LVItemEhtNr.SubItems.Add(Trim(HEhtLage))

                ' The amount found in HWPla3EhtManAAbr after this call is negated for display. For
                ' example, -250.00 shows as 250.00 and adds 250.00 to Hilf1.
                SubWPla3AlteAbrAnzeigen()

                HNumD = (HWPla3EhtManAAbr * -1)

                LVItemEhtNr.SubItems.Add(FunNumDru72(HNumD))               'EUR-Betrag alte Abrechnung

                Hilf1 = Hilf1 + HNumD

                ' After this call, HWPla3EhtManAWPla holds the new share, which is shown and
                ' summed into HSu2 without a sign change.
                SubWPla3AlteManASuchen()                                'Alte Miete Anteil suchen

                HNumD = HWPla3EhtManAWPla                               'Betrag in HNumD pro Ehemaliger

                LVItemEhtNr.SubItems.Add(FunNumDru72(HNumD))            'EUR-Betrag neuer Anteil

                HSu2 = HSu2 + HNumD                                     'Summe

                'Sortierfelder füllen

                LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                LVItemEhtNr.SubItems.Add(Trim(HEhtLage))

                'Betrag Aufsteigend
                HSortBetrAuf = HWPla3EhtManAAbr
                ' The ascending key uses the same negated amount as the display, so the order
                ' matches the numbers the user sees.
                HSortBetrAuf = (HSortBetrAuf * -1)
                SubSortBetrAuf(HSortBetrAuf)
                LVItemEhtNr.SubItems.Add(HSortBetrAusgabeStr)   'alte Abrechnung

                ' The new-share key is not negated, which matches its display in column 5.
                HSortBetrAuf = HWPla3EhtManAWPla
                SubSortBetrAuf(HSortBetrAuf)
                LVItemEhtNr.SubItems.Add(HSortBetrAusgabeStr)   'neuer Anteil


                'Wohnungsnummer pro Eigentümer
                HFunAnz1 = HEhtNr1                  'Wohnungsnummer Anfang
                HFunAnz2 = HEhtNr2                  'Wohnungsnummer Ende
                HText1 = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                LVItemEhtNr.SubItems.Add(HText1)

                ' Subtracting from 100 reverses the order of unit numbers 1–99 for the descending
                ' key. Units 3 and 12 become 97 and 88, so unit 12 comes first when the keys are
                ' compared in ascending order.
                HFunAnz1 = 100 - HEhtNr1           'Wohnungsnummer 
                HFunAnz2 = 100 - HEhtNr2           'Wohnungsnummer 
                HText1 = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                LVItemEhtNr.SubItems.Add(HText1)


                'Alphabetische Sortierung Alpha-Code - Abfallend 
                'vorbereiten und Ausgabewert füllen

                HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                ' SubSortAlphaFeldAb reads HSortAlphaFeldAbVorgabe and returns its result in
                ' HSortAlphaFeldAbAusgabe, so the input field must be set before each call.
                SubSortAlphaFeldAb()     'neue Zuordnung von HSortAlpha
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                'Alphabetische Sortierung Lage - Abfallend 
                'vorbereiten und Ausgabewert einfügen

                HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                SubSortAlphaFeldAb()     'neue Zuordnung von HSortAlpha
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                'Betrag Abfallend

                HSortBetrAb = HWPla3EhtManAAbr
                ' The descending key for the old settlement also uses the negated, displayed
                ' amount, matching column 8.
                HSortBetrAb = (HWPla3EhtManAAbr * -1)
                SubSortBetrAb(HSortBetrAb)
                LVItemEhtNr.SubItems.Add(HSortBetrAusgabeStr)   'alte Abrechnung

                HSortBetrAb = HWPla3EhtManAWPla
                SubSortBetrAb(HSortBetrAb)
                LVItemEhtNr.SubItems.Add(HSortBetrAusgabeStr)   'neuer Anteil

                'Satznummer als Spalte 16
                LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString)

            Next IndEhtAnf

            '-------------------------------------------------------------------------------
            'Summenzeile einspeisen
            '-------------------------------------------------------------------------------

300:        LVItemEhtNr = ListViewEhtNr.Items.Add(CStr(Nothing))
            ' The summary row is added after all unit rows. Its "Summe EUR" label sits under Lage
            ' (column 3), and the two totals sit under columns 4 and 5.
            LVItemEhtNr.BackColor = System.Drawing.Color.WhiteSmoke
            LVItemEhtNr.ForeColor = System.Drawing.Color.Black
            LVItemEhtNr.SubItems.Add(CStr(Nothing))                  'Überschrift Eigentümer
            LVItemEhtNr.SubItems.Add(CStr(Nothing))               'Überschrift Wohnungsnummer
            LVItemEhtNr.SubItems.Add("Summe EUR")       'Überschrift Summe

            HNumD = Hilf1                                   'Alte Miete Werte
            LVItemEhtNr.SubItems.Add(FunNumDru72(HNumD))

            HNumD = HSu2                                    'Neue Miete Wert
            LVItemEhtNr.SubItems.Add(FunNumDru72(HNumD))

            ' Every hidden column, including column 16, gets HZwSortEndeString, so whichever key
            ' is active, the summary row is compared by this one value. Because column 16 here
            ' holds no record position from the file, selecting this row goes through the
            ' IsNumeric check in SubWPla3EingabeFelderFuellen.
            For Z3 = 6 To 16
                LVItemEhtNr.SubItems.Add(HZwSortEndeString)
            Next Z3

            HNumD = HSu2
            LblWPla3Bereits.Text = " bereits aufgeteilt EUR " & FunNumDru72(HNumD)
            ' The remainder is HSu1 minus the shares already listed. For example, 1000.00 to
            ' distribute and 750.00 already shared gives "Rest EUR 250.00".
            HNumD = HSu1 - HSu2
            LblWPla3Rest.Text = " Rest EUR " & FunNumDru72(HNumD)

            '----------------------------------------------------
            'Sortieren nach Wohnungsnummer 
            '----------------------------------------------------

            MouseHoeheY = HH15
            ' HSortSpalte must be set before the comparer is assigned, and assigning
            ' ListViewItemSorter sorts the list at once. Column 10 is the ascending unit-number
            ' key, and the arrow appended to column 1 makes the next click on that header switch
            ' to descending.
            HSortSpalte = 10            'Spalte bestimmen
            '                           //// Ausführliche Sortierung definieren und starten

            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()

            'Pfeil "so sortiert" setzen

            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & HPfeilSortAuf

            'Ersten Satz als ausgewählt kennzeichnen

            If ListViewEhtNr.Items.Count > 0 Then
                ' Selecting the first row after sorting normally raises SelectedIndexChanged,
                ' which fills the input fields from that row.
                ListViewEhtNr.Items(0).Selected = True
            Else
                MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbNewLine & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, HProgBez)
                Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

        Catch ex As Exception
            ' Err.Erl returns the last numeric label reached before the error. After the message,
            ' FileClose() closes every open file and End stops the whole application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen!" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try


    End Sub 'SubListViewEhtNrFuellen 

#End Region 'SubListViewEhtNrFuellen
#Region "ListViewEhtNr_Click = Entwickelt am xx.xx.xxxx -----------------------------------------------------------------------------"
    ''' <summary>
    ''' Both a click and a selection change lead to SubWPla3EingabeFelderFuellen, so the input
    ''' fields always reflect the current selection.
    ''' </summary>
    Private Sub ListViewEhtNr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Click

        'Eingabefelder füllen
        'Pfeil markieren in Spalte 0

        SubWPla3EingabeFelderFuellen()

    End Sub

#End Region 'ListViewEhtNr_Click
#Region "ListViewEhtNr_ColumnClick = Entwickelt am 11.11.2005 -----------------------------------------------------------------------------"
    ''' <summary>
    ''' The last character of the header text is the direction arrow. If it is the ascending arrow,
    ''' the descending key column is chosen and the arrow flips to descending. If it is the
    ''' descending arrow or there is no arrow, the ascending key column is chosen and the ascending
    ''' arrow is shown.
    ''' </summary>
    Private Sub ListViewEhtNr_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
        ' //// Ausführliche Sortierung zur Laufzeit definieren
        Try
            If e.Column = 0 Then
                Exit Sub            'Nichts tun, wenn Spalte 0 geklickt wurde
            End If


            '-------------------------------------------------------------------
            'Sortieren: Umschalten zwischen aufsteigend und abfallend
            '-------------------------------------------------------------------

6:          HColTextGes = ListViewEhtNr.Columns(e.Column).Text                  'Rechts steht ein Zeichen mit Sortierrichtung
7:          HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)     'rechts steht der Pfeil

            '.Column = Spaltenindex
            Select Case e.Column


                ' Visible-to-hidden map, ascending/descending: 1 → 10/11, 2 → 6/12, 3 → 7/13, 4 →
                ' 8/14, 5 → 9/15.
                Case Is = 1  '  Wohnungsnummer

                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf              'aufsteigend
                            HSortSpalte = 11            'Spalte bestimmen
                            '                           //// Ausführliche Sortierung definieren und starten

                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb              'abfallend
                            HSortSpalte = 10            'Spalte bestimmen
                            '                           //// Ausführliche Sortierung definieren und starten

                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        ' With no arrow present, the full header text is kept and the arrow is
                        ' appended; the stripped text is used only when an arrow was there.
                        Case Else                       'keine Sortierrichtung vorhanden
                            HSortSpalte = 10            'Spalte bestimmen
                            '                           //// Ausführliche Sortierung definieren und starten

                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
1220:

                Case Is = 2  '  Alphcode

                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf              'aufsteigend
                            HSortSpalte = 12            'Spalte bestimmen
                            '                           //// Ausführliche Sortierung definieren und starten

                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb               'abfallend
                            HSortSpalte = 6             'Spalte bestimmen
                            '                           //// Ausführliche Sortierung definieren und starten

                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 6             'Spalte bestimmen
                            '                           //// Ausführliche Sortierung definieren und starten

                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
1230:

                Case Is = 3  '  Lage

                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf              'aufsteigend
                            HSortSpalte = 13            'Spalte bestimmen
                            '                           //// Ausführliche Sortierung definieren und starten

                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb               'abfallend
                            HSortSpalte = 7             'Spalte bestimmen
                            '                           //// Ausführliche Sortierung definieren und starten

                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 7             'Spalte bestimmen
                            '                           //// Ausführliche Sortierung definieren und starten

                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
1240:


                Case Is = 4  '  alte Abrechnung

                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf              'aufsteigend
                            HSortSpalte = 14            'Spalte bestimmen
                            '                           //// Ausführliche Sortierung definieren und starten

                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb               'abfallend
                            HSortSpalte = 8             'Spalte bestimmen
                            '                           //// Ausführliche Sortierung definieren und starten

                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 8             'Spalte bestimmen
                            '                           //// Ausführliche Sortierung definieren und starten

                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
1250:


                Case Is = 5  '  neuer Anteil

                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf              'aufsteigend
                            HSortSpalte = 15            'Spalte bestimmen
                            '                           //// Ausführliche Sortierung definieren und starten

                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb               'abfallend
                            HSortSpalte = 9             'Spalte bestimmen
                            '                           //// Ausführliche Sortierung definieren und starten

                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 9             'Spalte bestimmen
                            '                           //// Ausführliche Sortierung definieren und starten

                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select


                ' Clicks on columns 6–16 change neither the sorting nor any header.
                Case Else
                    Exit Sub
            End Select


            '-------------------------------------------------------------------
            'Sortierrichtung von allen anderen Spalten löschen
            '-------------------------------------------------------------------

1600:       For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                ' Arrows are stripped from every header, including the clicked one, so afterwards
                ' only the clicked column shows an arrow. HColTextGes was built before this loop,
                ' so the stripping does not affect it.
                HSortSpalte1 = ListViewEhtNr.Columns(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

            '-------------------------------------------------------------------
            'Anzeige Spalte mit Überschrift und Richtungspfeil
            '-------------------------------------------------------------------

1620:       ListViewEhtNr.Columns(e.Column).Text = HColTextGes


        Catch ex As Exception
            ' Errors here are handled like those in the fill routine: report, close all files, end
            ' the application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.ColumnClick !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub 'ListViewEhtNr_ColumnClick

#End Region 'ListViewEhtNr_ColumnClick
#Region "ListViewEhtNr_MouseMove = Entwickelt am 22.10.2005 -----------------------------------------------------------------------------"
    Private Sub ListViewEhtNr_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEhtNr.MouseMove
        ' The pointer position relative to the list is kept in shared fields for other routines of
        ' the form; the fill routine overwrites MouseHoeheY with HH15 before its initial sort.
        MouseBreiteX = e.X              'X-Koordinate
        MouseHoeheY = e.Y               'Y-Koordinate 
    End Sub
#End Region

#Region "SubWPla3EingabeFelderFuellen = Entwickelt am 11.11.2005 -----------------------------------------------------------------------------"
    ''' <summary>
    ''' Brings the input area in line with the selection. It marks the selected rows in column 0 and
    ''' checks the account number. It then rebuilds the input fields and copies the unit text, alpha
    ''' code and new share of the selected row into them, keeping the share in HWPla3Betr.
    ''' </summary>
    Private Sub SubWPla3EingabeFelderFuellen()

        Try

            '-------------------------------------------------------------------
            'Pfeil alle löschen und Pfeil "Satz markiert" setzen in Spalte 0
            '-------------------------------------------------------------------

100:        If ListViewEhtNr.Items.Count = 0 Then
                Exit Sub
            End If

            ' SubItems(0) is the item's own text, that is column 0; every unselected row is
            ' cleared so that only selected rows carry the marker.
            For Each LVItemEhtNr In ListViewEhtNr.Items

                If LVItemEhtNr.Selected = False Then

                    LVItemEhtNr.SubItems(0).Text = Nothing

                Else

                    '-------------------------------------------------------------------
                    'Pfeil "Satz markiert" in Spalte 0  
                    '-------------------------------------------------------------------

                    LVItemEhtNr.SubItems(0).Text = "►"

                End If
            Next LVItemEhtNr

            ' The account number comes from column 1 of LVItemVKtoNr, an item of another list, and
            ' is converted implicitly. If it falls outside 1–99, the routine stops after setting
            ' the markers and leaves the input fields as they were.
            HVKtoNr = LVItemVKtoNr.SubItems(1).Text

            If HVKtoNr < 1 Or HVKtoNr > 99 Then
                Exit Sub

            End If

            SubWPla3EingabeFelderAufbau()


            ' If several rows are selected, each one overwrites the fields in turn, so the last
            ' one processed decides what is shown.
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems

                'Satznummer suchen
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text

                ' A non-numeric last column, which can occur on a row not built from a file
                ' record, hides the input fields through SubWPla3EingabefelderFalse.
                If IsNumeric(HText1) = False Then
                    SubWPla3EingabefelderFalse()
                    Exit Sub
                End If


                LblWPla3EhtNrAnzeige.Text = LVItemEhtNr.SubItems(1).Text
                LblWPla3AlphaCodeAnzeige.Text = LVItemEhtNr.SubItems(2).Text
                ' Column 5 already holds the share formatted by FunNumDru72. Assigning it to HNumD
                ' converts the text back to a number, which is kept in HWPla3Betr and formatted
                ' again for the text box.
                HNumD = LVItemEhtNr.SubItems(5).Text
                HWPla3Betr = HNumD
                TxtWPla3NeuerAnteil.Text = FunNumDru72(HNumD)


            Next LVItemEhtNr

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWPla3EingabeFelderFuellen()!" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub 'SubWPla3EingabeFelderFuellen

#End Region 'SubWPla3EingabeFelderFuellen
#Region "ListViewEhtNr_SelectedIndexChanged = Entwickelt am 22.10.2005 --------------------------------------------------------------------------"
    Private Sub ListViewEhtNr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
        ' Selection changes from the keyboard or from code refresh the fields just as a mouse
        ' click does.
        SubWPla3EingabeFelderFuellen()
    End Sub
#End Region

#Region "LblWPla3SpHilfe_Click = Hilfetext Speichern Wohnung-----------------------------------------------------------------------------"
    Private Sub LblWPla3SpHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblWPla3SpHilfe.Click
        HILFE = "Der gespeicherte Betrag erscheint im Wirtschaftsplan."
        HILFE = HILFE & vbNewLine & "Für alte Mieter/Woh.-Eigentümer wird der Betrag auf Null gesetzt."
        ' The help text appears as a popup anchored 100 by 20 pixels from the save button's
        ' top-left corner, in screen coordinates.
        Help.ShowPopup(Me, HILFE, ButtonWPla3Sp.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub
#End Region


#Region "Button-Sp, Vor und Zurück"
    Private Sub ButtonWPla3Sp_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWPla3Sp.MouseEnter
        ' Hover colours are read from labels on Haus6Start, so every button shown here uses the
        ' same colour pair on enter and leave.
        ButtonWPla3Sp.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonWPla3Sp_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWPla3Sp.MouseLeave
        ButtonWPla3Sp.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ButtonWPla3Vor_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWPla3Vor.MouseEnter
        ButtonWPla3Vor.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonWPla3Vor_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWPla3Vor.MouseLeave
        ButtonWPla3Vor.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonWPla3Zurueck_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWPla3Zurueck.MouseEnter
        ButtonWPla3Zurueck.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonWPla3Zurueck_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWPla3Zurueck.MouseLeave
        ButtonWPla3Zurueck.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
#End Region

#Region "SubWPla3EingabefelderFalse = Entwickelt am 12.01.2004 - > vereinfacht i.d.v. für Haus 3, 4, 5 am 18.08.2006"
    ''' <summary>
    ''' Hides each input control listed below and sets ZKeyPress back to 0.
    ''' </summary>
    Private Sub SubWPla3EingabefelderFalse()
        'Eingabefelder per Steuerschalter invisible
        'Siehe Sub WPla3EingabeFelderAufbau
        LblWPla3EhtNr.Visible = False
        LblWPla3EhtNrAnzeige.Visible = False
        LblWPla3AlphaCode.Visible = False
        LblWPla3AlphaCodeAnzeige.Visible = False
        LblWPla3NeuerAnteil.Visible = False
        TxtWPla3NeuerAnteil.Visible = False
        LblWPla3SpHilfe.Visible = False
        ButtonWPla3Sp.Visible = False
        ZKeyPress = 0
    End Sub
#End Region 'SubWPla3EingabefelderFalse

End Class
