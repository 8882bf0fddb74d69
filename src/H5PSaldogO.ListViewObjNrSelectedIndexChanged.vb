Imports System.Math
Imports System.Data.OleDb

Imports C1.C1Excel
Imports C1.C1Excel.XLSX
Imports HAUS6Test.Haus6Start
Imports System.Runtime.InteropServices

Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports System.Drawing

Partial Friend Class H5PSaldogO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads one house. It checks the house number and sets the menus and date range by owner or
    ''' tenant type. It then fills the apartment list, scans the whole ZAL file and files each
    ''' relevant record number under its apartment before building the display. Any failed check
    ''' exits without a display.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
80:
        Try
            ' wenn Listview leer ist, dann verlasse die Routine
            If ListViewObjNr.Items.Count = 0 Then
                ' Listview ist leer, also verlasse die Routine
                Exit Sub
            End If

            ' wenn kein Listview-Eintrag markiert ist, dann verlasse die Routine
            If ListViewObjNr.SelectedItems.Count = 0 Then
                ' kein Listview-Eintrag ist markiert, also verlasse die Routine
                Exit Sub
            End If

            ' lösche alle Marker in der Spalte 0 der Listview innerhalb der Groupbox Objektauswahl
            For Each LVItemObjNr In ListViewObjNr.Items
                ' Only the selected row gets the marker, so the arrow shows which house the lists
                ' below belong to.
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    ' Marker in der Listview setzen
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

            ' leere die Listview innerhalb der Groupbox Objektauswahl
            ListViewEhtNr.Items.Clear()

            ' leere die Listview innerhalb der Groupbox "in der Auswertung"
            ListViewAnzeige.Items.Clear()

            Me.Cursor = Cursors.WaitCursor

            ' die markierte Objektzeile wird hier gelesen
            ' ich kann nur eine Objektzeile wählen, aber ich lasse die Schleife trotzdem offen für den Fall,
            ' dass ich später mehrere Objektzeilen markieren will
            ' es werden folgende Daten verarbeitet:
            '       alle Ehten des markierten Hauses
100:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' aus ListView übertragen
                H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)

                ' wenn Object HausNr kleiner als 1 oder größer als 999 oder leer ist, dann Fehler und exit
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    ' Empty or non-numeric text already makes CShort throw, which ends in the
                    ' Catch block, so only numbers reach this check.
                    MsgBox("Haus Nr. von 1 - 999 !", vbCritical, HProgBez)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If


                ' Paramterdatei öffnen
                ' wenn bei der Kopfdaten-Eingabe die Suchbegriffe Ort/Strasse/HausNrZ verändert wurden, dann werden sie gespeichert
                SubObj6Open()
                ' Object-Kp lesen
                ' die Kp-Daten wurden aus der ListviewobjNr im H5P gesetzt
                ' die Kp-Daten werden hier nicht gebraucht
                ' suchen muss aber sein, damit Array-Satznr für den Rest des Sub gefüllt wird
                SubObj6GetH()
                ' Sequentialdatei schliessen
                FileClose(DNr6Obj)


140:            If HObjEM = "E" Then
                    ' "E" shows the owner menu and enables MnuAusVermo, and "M" shows the tenant
                    ' menu without it. Any other value leaves the menus unchanged, while the label
                    ' below treats everything except "E" as tenants.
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

                ' Textlabel füllen für die Groubox in der Maske
                If HObjEM = "E" Then
                    LblSaldogOUeb1.Text = "Salden aller Woh.-Eigentümer im markierten Haus."
                Else
                    LblSaldogOUeb1.Text = "Salden aller Mieter im markierten Haus."
                End If


                ' The start date is one month after HObjlNKAbr. Both start pickers are then
                ' disabled, so the user can only move the end date.
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Month, 1, CDate(HObjlNKAbr))
                DTPSaldogOAlleVon.Value = HDateHilfTTMMJJJJ
                ' Only the last seven characters of the day's date are converted, so for a
                ' TT.MM.JJJJ value the day is dropped and the month and year remain.
                DTPSaldogOAlleBis.Value = CDate(Strings.Right(HTagesDatumTTMMJJJJ, 7))
                DTPSaldogOAlleVon.Enabled = False
                DTPSaldogONurVortraegeVon.Value = HDateHilfTTMMJJJJ
                DTPSaldogONurVortraegeBis.Value = CDate(Strings.Right(HTagesDatumTTMMJJJJ, 7))
                DTPSaldogONurVortraegeVon.Enabled = False
                DTPSaldogONurMonat.Value = CDate(Strings.Right(HTagesDatumTTMMJJJJ, 7))

                ' VKto-Tabelle laden
                SubVKtoTLaden()
                ' wenn HAUS6-Konten nicht geladen werden konnten, dann exit
                If Not HTVKtoGeladen Then
                    MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" + vbNewLine + "Keine weitere Verarbeitung möglich !", vbCritical, HProgBez)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If


                ' ListView Ehtnr füllen
                ' Array mit 0 füllen für die Zuordnung der EhtNr zu den ZalSatznr
                ReDim TWohZalSatzNr(500, 1002)

                Me.Cursor = Cursors.WaitCursor
                ' Listview ListViewEhtNr leeren
                ListViewEhtNr.Items.Clear()
                SubListViewEhtNrFuellen()

                ' wenn Array 0 ist, dann ist das Objekt leer
                If ListViewEhtNr.Items.Count = 0 Then
                    MsgBox("keine Wohnung gespeichert !" + vbNewLine + "keine Anzeige möglich !", vbInformation, HProgBez)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' Tabelleneinträge (Wohnungen) lesen für zuordnen der Zal-Satznr zur EhtNr
                ' die Variationen sind:
                '   ZalSatzNr    EhtNr1    EhtNr2
                '      123         could be zero  ist bei den Pauschalen der Fall
                '   ZalSatzNr    EhtNr1    EhtNr2
                '      123          1          0   
                Dim TWohIndex1 As Integer = ListViewEhtNr.Items.Count - 1
                ' TWohZalSatzNr, zeroed by the ReDim above, holds one row per apartment in rows 1
                ' to 500. Columns 1001 and 1002 are the EhtNr1/EhtNr2 key, and columns 1 to 1000
                ' collect the matching ZAL record numbers. Row 0 and column 0 stay unused, and a
                ' row counts as free while column 1001 is 0.
                For Z1 = 0 To TWohIndex1
170:                LVItemEhtNr = ListViewEhtNr.Items(Z1)
180:                HText1 = LVItemEhtNr.SubItems(5).Text
                    If Not IsNumeric(HText1) Then
                        MsgBox("interner Fehler in Routine " + "SubListViewObjNr.SelectedIndex für HEhtNr1 !", vbCritical, HProgBez)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                    ZEhtNr1 = CShort(HText1)
190:                HText1 = LVItemEhtNr.SubItems(6).Text
                    If Not IsNumeric(HText1) Then
                        MsgBox("interner Fehler in Routine " + "SubListViewObjNr.SelectedIndex für HEhtNr2!", vbCritical, HProgBez)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                    ZEhtNr2 = CShort(HText1)

                    ' The apartment goes into the first row whose key column is 0. With more than
                    ' 500 apartments no row is free, so the rest get no row and their records are
                    ' never collected.
                    For Z2 = 1 To 500
                        If TWohZalSatzNr(Z2, 1001) = 0 Then
                            TWohZalSatzNr(Z2, 1001) = ZEhtNr1
                            TWohZalSatzNr(Z2, 1002) = ZEhtNr2
                            Exit For
                        End If
                    Next
                Next Z1

                ' ******************************************************************************************************
                ' Zal-Datei lesen und die Salden sammeln
220:            SubZal6Open()
                ' The ZAL file is read as fixed 500-byte records numbered from 1. Int drops a
                ' trailing partial record, so a file of 125,100 bytes gives 250 records.
                IndZalEnd = CInt(Int(FileLen(Haus6DatenLw & HDatei36 + "ZAL") / HZal6SatzLen))
                ' Sequentialdatei schliessen
                FileClose(DNr6Zal)

                ' For each record the file is opened, read and closed again, with HZalSatzNr
                ' naming the record to fetch.
                For IndZalAnf = 1 To IndZalEnd

                    ' Suchbegriffe füllen
                    HZalSatzNr = IndZalAnf

                    ' ZAL-Datei öffnen
                    SubZal6Open()
                    ' ZAL-Datei lesen
                    SubZal6GetH()
                    ' ZAL-Datei schliessen
                    FileClose(DNr6Zal)

                    ' wenn die Zeile eine ZAL-Zeile ist, dann weiter
                    If HZalSKZ = "ZAL62" Or HZalSKZ = "ZAL63" Then

                        ' Prüfen ob das KtoNr im statischen Vektor steht
                        ' nur ZAL62 und ZAL63
                        If HZalSKZ = "ZAL62" Then
                            ' Prüfen ob die Konten 51 oder 65 im Konto vorhanden sind
                            If Not TVKto51(CInt(HZalVKtoNr)) Then
                                ' A single ZAL62 record with an unknown account, or with a
                                ' processing type outside 1 to 63, stops the whole run, and the
                                ' display for the house is not built.
                                MsgBox("Konto Nr. " & CStr(HZalVKtoNr) & " fehlt !" + vbNewLine + "siehe Stammdaten/HAUS6-Konten bearbeiten!" + vbNewLine +
                                       "keine Anzeige für diesen Mieter möglich !", vbCritical, HProgBez)
                                Me.Cursor = Cursors.Default
                                Exit Sub
                            End If

                            ' HVKtoVer aus der Konten-Tabelle holen
                            HVKtoVer = TVKtoVer(CInt(HZalVKtoNr))
                            If HVKtoVer < 1 Or HVKtoVer > KVerMax Then
                                MsgBox("Falsche Verarbeitungsart im HAUS6-Konto Nr. " & CStr(HZalVKtoNr) + vbNewLine + "siehe Stammdaten/HAUS6-Konten bearbeiten!" + vbNewLine +
                                       "keine Anzeige für diesen Mieter möglich !", vbExclamation, HProgBez)
                                Me.Cursor = Cursors.Default
                                Exit Sub
                            End If

                            ' nur die Salden aller Mieter aus Zal-Datei sammeln
                            Select Case HVKtoVer
                                ' Types 30, 31 and 32 fall through the Select with empty bodies
                                ' and reach the apartment lookup. Every other type skips to the
                                ' next ZAL record. ZAL63 records bypass this account check
                                ' entirely.
                                Case 30
                                Case 31
                                Case 32
                                Case Else
                                    ' springe zum Schleifenende
                                    ' Zal-Datei weiterlesen
                                    Continue For
                            End Select
                        End If

                        ' Tabelle Ehtnr durchsuchen
                        For Z1 = 1 To 500
                            ' A record is stored only under the first row whose EhtNr1 and EhtNr2
                            ' both match. Records of apartments that are not in the list are
                            ' dropped.
                            If TWohZalSatzNr(Z1, 1001) = HZalEhtNr1 And TWohZalSatzNr(Z1, 1002) = HZalEhtNr2 Then
                                ' Record numbers are stored in ascending file order. After 1000
                                ' entries for one apartment, further records find no free slot and
                                ' are not stored.
                                For Z2 = 1 To 1000
                                    If TWohZalSatzNr(Z1, Z2) = 0 Then
                                        ' freien Speicherplatz finden
                                        ' und die aktuelle Zal-Rec-Nr speichern
                                        TWohZalSatzNr(Z1, Z2) = HZalSatzNr
                                        ' Wenn die aktuelle Zal-Rec gespeichert ist, dann verlasse die Z2-Schleife
                                        Exit For
                                    End If
                                Next
                                ' Wenn die aktuelle Zal-Rec gespeichert ist, dann verlasse die Z1-Schleife
                                ' und lese die nächste Zal-Rec
                                Exit For
                            End If
                        Next

                        ' nächste Zal-Rec lesen
                    End If

                Next

                ' Radiobutton checked lösen und damit automaisch die Listview anzeigen
                RadioSaldogOAlleVon.Checked = True
                ' Setting Checked to a new value raises CheckedChanged, and the handler of
                ' RadioSaldogOAlleEht then builds the display as well. When it was already checked
                ' no event fires, so the call below is still needed.
                RadioSaldogOAlleEht.Checked = True
                ' Listview anzeigen
                SubListViewAnzeigeAufbauStart()

            Next


            ' Mauszeiger
            Me.Cursor = Cursors.Default


        Catch ex As Exception
            ' Erl reports the last numeric label passed before the error, such as 170, 190 or 220,
            ' so those labels must stay in place when code is moved. After the message all files
            ' are closed and End stops the whole program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & Erl.ToString
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Setting Checked to the value it already has raises no CheckedChanged, so the already-checked
    ''' case rebuilds the display directly.
    ''' </summary>
    Private Sub ButtonSaldogOAlleBuchungenAnzNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaldogOAlleAnzNeu.Click
        If Not RadioSaldogOAlleVon.Checked Then
            RadioSaldogOAlleVon.Checked = True
        Else
            ' Listview anzeigen
            SubListViewAnzeigeAufbauStart()
        End If

    End Sub

    Private Sub ButtonSaldogONurMonatAnzNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaldogONurMonatAnzNeu.Click
        If Not RadioSaldogONurMonat.Checked Then
            RadioSaldogONurMonat.Checked = True
        Else
            ' Listview anzeigen
            SubListViewAnzeigeAufbauStart()
        End If

    End Sub

    Private Sub ButtonSaldogONurVortraegeAnzNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaldogONurVortraegeAnzNeu.Click
        If Not RadioSaldogONurVortraegeVon.Checked Then
            RadioSaldogONurVortraegeVon.Checked = True
        Else
            ' Listview anzeigen
            SubListViewAnzeigeAufbauStart()
        End If

    End Sub

    ''' <summary>
    ''' Both the button being checked and the one being unchecked raise CheckedChanged. Only the
    ''' checked one rebuilds the display.
    ''' </summary>
    Private Sub RadioSaldogOAlleEht_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldogOAlleEht.CheckedChanged
        If RadioSaldogOAlleEht.Checked Then
            ' Listview anzeigen
            SubListViewAnzeigeAufbauStart()
        End If

    End Sub

    Private Sub RadioSaldogONurMinEht_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldogONurMinEht.CheckedChanged
        If RadioSaldogONurMinEht.Checked Then
            ' Listview anzeigen
            SubListViewAnzeigeAufbauStart()
        End If

    End Sub

    ''' <summary>
    ''' Toggles sorting for columns 1 and 3 to 6. A header ending in HPfeilSortAuf switches to the
    ''' second sort code (10 to 14) and the Ab arrow. A header with the Ab arrow or no arrow uses
    ''' the first code (0, 2, 7, 8 or 9) and the Auf arrow. Clicks on any other column change
    ''' nothing.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick
        Try
            ' Spaltentext aus Click auslesen
6:          HColTextGes = ListViewAnzeige.Columns(e.Column).Text

            ' Spaltentext teilen
7:          HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)

            ' letztes Zeichen des Spaltentextes ermitteln und auswerten
8:          HColZeichenRechts = Strings.Right(HColTextGes, 1)


100:        Select Case e.Column
                Case 1 ' Spalte 1 = Konto Nr.
310:                Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 10
                            ' Assigning ListViewItemSorter sorts the list at once, so HSortSpalte
                            ' is set before it.
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' füge in Spaltentext das letzte Zeichen (Sortpfeil) an
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' füge in Spaltentext das letzte Zeichen (Sortpfeil) an
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        ' Without an arrow the whole header text is kept, because
                        ' HColTextOhneSortPfeil would cut off a real character.
                        Case Else
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' füge in Spaltentext das letzte Zeichen (Sortpfeil) an
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

400:

                    ' *************************************************************************************************************************************
                Case 3
410:                Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 11
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' füge in Spaltentext das letzte Zeichen (Sortpfeil) an
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb
                            HSortSpalte = 2
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' füge in Spaltentext das letzte Zeichen (Sortpfeil) an
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 2
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' füge in Spaltentext das letzte Zeichen (Sortpfeil) an
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select


500:

                Case 4
510:                Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 12
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' füge in Spaltentext das letzte Zeichen (Sortpfeil) an
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb
                            HSortSpalte = 7
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' füge in Spaltentext das letzte Zeichen (Sortpfeil) an
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 7
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' füge in Spaltentext das letzte Zeichen (Sortpfeil) an
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

600:

                Case 5
610:                Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 13
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' füge in Spaltentext das letzte Zeichen (Sortpfeil) an
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb
                            HSortSpalte = 8
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' füge in Spaltentext das letzte Zeichen (Sortpfeil) an
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 8
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' füge in Spaltentext das letzte Zeichen (Sortpfeil) an
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

700:

                Case 6 ' Spalte 6 = HZ Linix
710:                Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 14
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' füge in Spaltentext das letzte Zeichen (Sortpfeil) an
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb
                            HSortSpalte = 9
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' füge in Spaltentext das letzte Zeichen (Sortpfeil) an
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 9
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' füge in Spaltentext das letzte Zeichen (Sortpfeil) an
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select


                Case Else
                    Exit Sub

            End Select


            ' lösche alle sonstigen Sortpfeile vor dem Spaltentext
1600:       For Z1 = 0 To ListViewAnzeige.Columns.Count - 1

                ' Spaltenüberschrift teilen und auf Pfeil prüfen
                HSortSpalte1 = ListViewAnzeige.Columns(Z1).Text
                ' Arrows are stripped from every header, the clicked one included, before the new
                ' header text is written. Reversing the order would strip the new arrow again.
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If (HSortSpalte2 = HPfeilSortAuf) Or (HSortSpalte2 = HPfeilSortAb) Then
                    ' lösche den Pfeilausdruck, wenn der Spaltentext PfeilText enthält
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewAnzeige.Columns(Z1).Text = HSortSpalte1
                End If
            Next

            ' Pfeil in den aktuellen Spaltentext ausgeben
1620:       ListViewAnzeige.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeigeColumnClick !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Changing the end date clears the list, so no result for the previous range stays visible
    ''' until the display is rebuilt.
    ''' </summary>
    Private Sub DTPSaldogOAlleBis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPSaldogOAlleBis.TextChanged
        ListViewAnzeige.Items.Clear()

    End Sub
    Private Sub DTPSaldogONurVortraegeBis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPSaldogONurVortraegeBis.TextChanged
        ListViewAnzeige.Items.Clear()

    End Sub


    Private Sub LblListViewAnzeigeHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.Click
        Hilfe = "Die Anzeige können Sie nach allen Spalten sortieren."
        Help.ShowPopup(Me, Hilfe, ListViewAnzeige.PointToScreen(New Point(700, 20)))

    End Sub

    ''' <summary>
    ''' All open files are closed before this form closes and the next form opens.
    ''' </summary>
    Private Sub MnuAusEinzE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusEinzE.Click
        ' End-Routine in Haus6Start
        FileClose()
        Me.Close()

        ' Maske aufrufen
        H5PEinzE.Show()

    End Sub

    Private Sub DTPSaldogONurMonat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPSaldogONurMonat.TextChanged
        ListViewAnzeige.Items.Clear()

    End Sub

    Private Sub MnuAbrWPla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbrWPla.Click
        ' End-Routine in Haus6Start
        FileClose()
        Me.Close()

        ' Maske aufrufen
        H5PWPla1.Show()

    End Sub

    Private Sub ButtonSaldogONurVortraegeAnzNeu_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaldogONurVortraegeAnzNeu.MouseEnter
        ButtonSaldogONurVortraegeAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub ButtonSaldogONurVortraegeAnzNeu_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaldogONurVortraegeAnzNeu.MouseLeave
        ButtonSaldogONurVortraegeAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub ButtonSaldogONurMonatAnzNeu_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaldogONurMonatAnzNeu.MouseEnter
        ButtonSaldogONurMonatAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub ButtonSaldogONurMonatAnzNeu_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaldogONurMonatAnzNeu.MouseLeave
        ButtonSaldogONurMonatAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub ButtonSaldogOAlleAnzNeu_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaldogOAlleAnzNeu.MouseEnter
        ButtonSaldogOAlleAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub ButtonSaldogOAlleAnzNeu_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaldogOAlleAnzNeu.MouseLeave
        ButtonSaldogOAlleAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub LblListViewAnzeigeHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.MouseEnter
        LblListViewAnzeigeHilfe.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    Private Sub LblSaldogOAlleBisHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSaldogOAlleBisHilfe.MouseEnter
        LblSaldogOAlleBisHilfe.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    Private Sub LblSaldogONurMonatHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSaldogONurMonatHilfe.MouseEnter
        LblSaldogONurMonatHilfe.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    Private Sub LblSaldogONurVortraegeBisHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSaldogONurVortraegeBisHilfe.MouseEnter
        LblSaldogONurVortraegeBisHilfe.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    ''' <summary>
    ''' The highlight set on MouseEnter is reset only when the control loses focus, not when the
    ''' mouse leaves it.
    ''' </summary>
    Private Sub RadioSaldogOAlle_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldogOAlleVon.Leave
        ' Das Leave-Ereignis wird oft zum Ausführen von Überprüfungen, z. B. der Validierung von Benutzereingaben, verwendet
        RadioSaldogOAlleVon.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub RadioSaldogOAlle_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldogOAlleVon.MouseEnter
        RadioSaldogOAlleVon.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub


    Private Sub RadioSaldogOAlleEht_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldogOAlleEht.Leave
        ' Das Leave-Ereignis wird oft zum Ausführen von Überprüfungen, z. B. der Validierung von Benutzereingaben, verwendet
        RadioSaldogOAlleEht.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub RadioSaldogOAlleEht_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldogOAlleEht.MouseEnter
        RadioSaldogOAlleEht.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub


    Private Sub RadioSaldogONurMonat_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldogONurMonat.Leave
        ' Das Leave-Ereignis wird oft zum Ausführen von Überprüfungen, z. B. der Validierung von Benutzereingaben, verwendet
        RadioSaldogONurMonat.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub RadioSaldogONurMonat_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldogONurMonat.MouseEnter
        RadioSaldogONurMonat.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub


    Private Sub RadioSaldogONurMinEht_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldogONurMinEht.Leave
        ' Das Leave-Ereignis wird oft zum Ausführen von Überprüfungen, z. B. der Validierung von Benutzereingaben, verwendet
        RadioSaldogONurMinEht.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub RadioSaldogONurMinEht_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldogONurMinEht.MouseEnter
        RadioSaldogONurMinEht.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
End Class
