' Part of the dunning form that reacts to picking a house, sorting the payment display and
' pressing the refresh buttons. Selecting a house loads its object record into shared H-variables
' and sets up the menus, texts, date pickers and bank list from them. It then fills the apartment
' list and builds the table TWohZalSatzNr, which links each apartment's number pair to the payment
' record numbers found by scanning the whole ZAL6 file. SubListViewAnzeigeAufbauStart then builds
' the display from that table. Any unexpected exception shows an error text, closes all open files
' and ends the program with End.
Partial Friend Class H5PMahn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change of the house selection. All results go into form-level variables and
    ''' controls rather than return values. Later steps depend on TWohZalSatzNr, the HObj fields and
    ''' the loaded account table, so the order of the steps below matters.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
70:
        Try
            ' An empty list or a change that leaves nothing selected (the event also fires on
            ' deselection) ends the handler before any list is cleared.
            If ListViewObjNr.Items.Count = 0 Then Exit Sub ' <- - - - - -

            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub ' <- - - - - -

            ' ListViewObjNr Markierung in Spalte 1
            For Each LVItemObjNr In ListViewObjNr.Items
                ' Column 0 acts as a pointer column: only selected rows show the marker and all
                ' others are blanked, so exactly the selected houses carry it.
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next LVItemObjNr                                                            ' nächstes ListViewObjNrSatz

            ' The three dependent lists are cleared once before the loop. Inside the loop only
            ' ListViewEhtNr is cleared again, so with several selected houses it ends up showing
            ' just the last one processed.
            ListViewEhtNr.Items.Clear()
            ListViewAnzeige.Items.Clear()
            ListViewKontoauszug.Items.Clear()

            For Each LVItemObjNr In Me.ListViewObjNr.SelectedItems                      ' alle markierten ListViewObjNr-Sätze
                ' Column 1 holds the house number as text. Text that CShort cannot convert raises
                ' an exception, and the Catch block then ends the program.
                H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)

                ' The range check runs before any file access, so a number outside 1 to 999 stops
                ' the whole handler with a message. It does not skip just this house.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then                                    ' H6ObjNr von 1 - 999 erlaubt ?
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub ' <- - - - - -
                End If

                ' folgende Subroutine muss direkt vor der Bearbeitung ausgeführt werden, weil sich in der Routine auch die Datei HAUS66.LDF ändert 
                SubObj6Open()                                                           ' OBJ6-Satz holen
                ' The HObj values read below (HObjEM, address lines, texts, IBANs, last settlement
                ' date) are used only after these calls. The file is closed straight away, so each
                ' selected house opens and closes it once.
                SubObj6GetH()                                                           ' OBJ6-Satz holen
                FileClose(DNr6Obj)

140:
                ' Only "E" and "M" switch the menus. Any other HObjEM value leaves the menu state
                ' from the previous house unchanged, while the label code below treats every
                ' non-"E" value as tenants.
                If HObjEM = "E" Then
                    MnuAusEinzE.Enabled = True
                    MnuAusEinzM.Enabled = False
                    MnuAusKonto.Text = HMnuAusKontoTextE                                   ' MenüBez Konto, alle Eigentümer-Konten bearbeiten
                    MnuAusVermo.Enabled = True
                End If
142:
                If HObjEM = "M" Then
                    MnuAusEinzE.Enabled = False
                    MnuAusEinzM.Enabled = True
                    MnuAusKonto.Text = HMnuAusKontoTextM                                   ' MenüBez Konto, alle Mieter-Konten bearbeiten
                    MnuAusVermo.Enabled = False
                End If

                If HObjEM = "E" Then
                    LblMahnUeb1.Text = "Alle Woh.-Eigentümer, die eine Mahnung erhalten sollen."
                    MnuAnzEhtKtoAuszug.Text = "Kontoauszug für Woh.-Eigentümer anzeigen"
                Else
                    LblMahnUeb1.Text = "Alle Mieter, die eine Mahnung erhalten sollen."
                    MnuAnzEhtKtoAuszug.Text = "Kontoauszug für Mieter anzeigen"
                End If
                ' Exactly one of the two radio buttons is set, so the stored yes/no flag decides
                ' which one the user sees.
                If HObjIhrAnsprechDruJN = False Then
                    RadioMahnIhrAnsprechDruN.Checked = True
                Else
                    RadioMahnIhrAnsprechDruJ.Checked = True
                End If
                TxtMahnIhrAnsprechZ1.Text = HObjIhrAnsprechZ1
                TxtMahnIhrAnsprechZ2.Text = HObjIhrAnsprechZ2
                TxtMahnIhrAnsprechZ3.Text = HObjIhrAnsprechZ3
                TxtMahnMahnUeb.Text = HObjMahnUeb

                TxtMahnZ1.Text = HObjMText1
                TxtMahnZ2.Text = HObjMText2
                TxtMahnZ3.Text = HObjMText3
                TxtMahnZ4.Text = HObjMText4
                TxtMahnZ5.Text = HObjMText5

                ' The default start of the dunning period is one day after the last settlement. A
                ' settlement on the last day of a month therefore gives the first day of the next
                ' month. CDate parses HObjlNKAbr using the current culture.
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))                 ' Datum in CDate HOjlnKAbr01.01.2012 + 1 Tag

                ' DateTimePicker Datumfelder füllen
                DTPMahnAlleVon.Value = HDateHilfTTMMJJJJ                                ' der Tag nach der letzten Kontoabrechnung ist die Voreinstellung
                ' The From pickers are preset and then locked, so their start is always the day
                ' after the last settlement. Only the To dates stay editable.
                DTPMahnAlleVon.Enabled = False
                DTPMahnAlleBis.Value = CDate(HTagesDatumTTMMJJJJ)                       ' das Tagesdatum ist die Voreinstellung
                DTPMahnNurVortraegeVon.Value = HDateHilfTTMMJJJJ                        ' der Tag nach der letzten Kontoabrechnung ist die Voreinstellung
                DTPMahnNurVortraegeVon.Enabled = False
                DTPMahnNurVortraegeBis.Value = CDate(HTagesDatumTTMMJJJJ)               ' das Tagesdatum ist die Voreinstellung
                DTPMahnNurMonat.Value = CDate(HTagesDatumTTMMJJJJ)                      ' Tagesdatum ist Voreinstellung -> Monat wird damit vorgegeben
                HDateZahlBis = CDate(HTagesDatumTTMMJJJJ)                               ' das Tagesdatum ist die Voreinstellung
                ' The payment deadline is preset to ten days after today, e.g. day 5 of a month
                ' gives day 15.
                HDateZahlBis = DateAdd(DateInterval.Day, 10, HDateZahlBis)              ' die ersten 10 Tage werden für das Zahlungsdatum ausgelassen 
                DTPMahnZahlDat.Value = HDateZahlBis

                ' die Indexwerte in TWohZalSatzNr werden in SubListViewAnzeigeAufbauStart vorbelegt
                ReDim TWohZalSatzNr(500, 1002)

                SubVKtoTLaden()                                                         ' VKto
                ' Without the loaded account table the record checks further down could not run,
                ' so processing stops and the apartment list stays empty.
                If HTVKtoGeladen = False Then
                    ListViewEhtNr.Items.Clear()
                    MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbCrLf & _
                           "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub ' <- - - - - -
                End If

                ' Bankkombobox füllen 
                CboMahnBanken.Items.Clear()
                ' The six IBANs are always added in bank order, so combo index n-1 belongs to bank
                ' n. The line at the end of this block relies on that.
                CboMahnBanken.Items.Add(HObjBkIBAN1)
                CboMahnBanken.Items.Add(HObjBkIBAN2)
                CboMahnBanken.Items.Add(HObjBkIBAN3)
                CboMahnBanken.Items.Add(HObjBkIBAN4)
                CboMahnBanken.Items.Add(HObjBkIBAN5)
                CboMahnBanken.Items.Add(HObjBkIBAN6)

                ' bevorzugte Bank markieren
                SubBkBevBank16()                                                        ' Bank update, wenn nur eine existiert
                ' A preferred-bank number of 0 means none is marked. Both messages are shown, then
                ' the handler stops before the combo index is set.
                If HBkBevBank16 = 0 Then
                    MsgBox("Die Kennzeichnung für die bevorzugte Bank fehlt !" & vbCrLf & _
                           "Die Bankdaten müssen vor der weiteren Verarbeitung erfasst sein, siehe Programm >Stammdaten / Häuser<", MsgBoxStyle.Exclamation, HProgBez)
                    MsgBox("Die IBAN-Nr. für die markierte Bank fehlt !", MsgBoxStyle.Exclamation, HProgBez)
                    Exit Sub ' <- - - - - - 
                End If
                ' For example, a preferred bank 3 selects index 2, which is HObjBkIBAN3. A number
                ' above 6 would exceed the six entries and raise an exception.
                CboMahnBanken.SelectedIndex = HBkBevBank16 - 1                          ' bevorzugte Bank markieren

                Cursor = Cursors.WaitCursor
                ListViewEhtNr.Items.Clear()

                ' The apartment list is rebuilt from scratch. Its columns 5 and 6 must hold
                ' numeric apartment numbers for the table setup below.
                SubListViewEhtNrFuellen()                                               ' ALLG2

                ' The cursor is reset before this early exit. The other early exits in the loop
                ' below do the same, because the normal reset happens only at the end of the
                ' handler.
                If ListViewEhtNr.Items.Count = 0 Then                                   ' ist die wohnungsliste leer ?
                    MsgBox("keine Wohnung gespeichert !" & vbCrLf & _
                           "keine Anzeige möglich !", MsgBoxStyle.Information, HProgBez)
                    Cursor = Cursors.Default
                    Exit Sub ' <- - - - - -
                End If

                ' hier wird die SatzNr der ZAL62 in die ZalAnzeigeTabelle und des Wohnungsnummer eingetragen
                ' für die ZalAnzeigeTabelle wird die Tabelle TWohZalSatzNr verwendet !
                ' im ersten Feld ist die EhtNr1 und im zweiten Feld die SatzNr eingetragen 
                ' die SatzNr wird leider in einer Datei fortlaufend genommen, deshalb müssen hier die einzelnen SatzNr in der Zeile gespeichert werden
                For Z1 = 0 To ListViewEhtNr.Items.Count - 1                             ' den Textfeldinhalt holen
170:
                    ' Each apartment row gives its two apartment numbers from columns 5 and 6.
                    ' Together they form the key that the payment records are matched against
                    ' later.
                    LVItemEhtNr = ListViewEhtNr.Items(Z1)

180:
                    HText1 = LVItemEhtNr.SubItems(5).Text
                    ' Non-numeric text is reported as an internal error and stops processing,
                    ' rather than letting CShort throw.
                    If IsNumeric(HText1) = False Then
                        MsgBox("interner Fehler in Routine SubListViewObjNr.SelectedIndex für HEhtNr1 !", MsgBoxStyle.Critical, HProgBez)
                        Cursor = Cursors.Default
                        Exit Sub ' <- - -
                    End If
                    ZEhtNr1 = CShort(HText1)

190:
                    HText1 = LVItemEhtNr.SubItems(6).Text
                    If IsNumeric(HText1) = False Then
                        MsgBox("interner Fehler in Routine SubListViewObjNr.SelectedIndex für HEhtNr2!", MsgBoxStyle.Critical, HProgBez)
                        Cursor = Cursors.Default
                        Exit Sub ' <- - -
                    End If
                    ZEhtNr2 = CShort(HText1)

                    ' TWohZalSatzNr = (MaxTWohZalSatzNr1X, MaxTWohZalSatzNr1Y) Indexwerte für 500 Plätze in der Zeile und 1000 Zeilen  
                    For Z2 = 1 To 500                                                  ' 500 Plätze [1..500] suchen
                        ' The first row whose key column is still 0 takes the apartment pair. With
                        ' more than 500 apartments the search finds no free row and the pair is
                        ' silently not stored.
                        If TWohZalSatzNr(Z2, 1001) = 0 Then                             ' Platz gefunden ?
                            TWohZalSatzNr(Z2, 1001) = ZEhtNr1                           ' im ersten Feld die EhtNr1 eintragen
                            TWohZalSatzNr(Z2, 1002) = ZEhtNr2                           ' im zweiten ID Feld die EhtNr2 eintragen 
                            Exit For ' <- - - - - -
                        End If
                    Next Z2                                                             ' nächster Index
                Next Z1                                                                 ' nächste Zeile

200:
                SubZal6Open()                                                           ' ZAL6-Datei öffnen
                ' The record count is the file length divided by the record size, e.g. 12000 bytes
                ' with 120-byte records gives 100. CInt rounds the quotient, and record numbers
                ' run from 1.
                IndZalEnd = CInt((FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen))
                FileClose(DNr6Zal)
                ' Every record is read with its own open, read and close cycle. The record number
                ' is set in HZalSatzNr before the read, and the read fills the HZal fields used
                ' below.
                For IndZalAnf = 1 To IndZalEnd
                    ' IndZalAnf enthält hier die gesuchte ZalSatzNr
                    HZalSatzNr = IndZalAnf

                    SubZal6Open()                                                       ' ZAL6-Datei öffnen
                    SubZal6GetH()                                                       ' ZAL6-Satz holen
                    FileClose(DNr6Zal)

                    ' es werden die Sätze mit HZalVorMon = alterMonat gesucht, die Datensätze konnten nur bis zum 
                    ' Vortag bzw. 01.01.1910 sein.

                    ' bei der Mahnung werden nur die speziellen Zahlungen nicht gebucht
                    If HZalSKZ <> "ZAL62" And HZalSKZ <> "ZAL63" Then Continue For         ' nur bebuchen

                    ' Datensatz prüfen Konten 30, 31 und 32
                    If HZalSKZ = "ZAL62" Then
                        ' Only ZAL62 and ZAL63 records get this far. For ZAL62 the account must
                        ' exist in the loaded table and its processing type must lie in 1 to
                        ' KVerMax, otherwise the whole run stops. ZAL63 records skip these checks.
                        If TVKto51(HZalVKtoNr) = False Then
                            MsgBox("Konto Nr. " & HZalVKtoNr & " fehlt !" & vbCrLf & _
                                   "siehe Stammdaten/HAUS6-Konten bearbeiten!" & vbCrLf & _
                                   "keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                            Cursor = Cursors.Default
                            Exit Sub '<<- - - - - - -
                        End If
                        ' The processing type comes from the account table, indexed by the
                        ' record's account number. It is not taken from the record itself.
                        HVKtoVer = TVKtoVer(HZalVKtoNr)                                 ' Kontoart aus TVKto holen
                        If HVKtoVer < 1 Or HVKtoVer > KVerMax Then
                            MsgBox("Falsche Verarbeitungsart im HAUS6-Konto Nr. " & HZalVKtoNr & vbCrLf & _
                                   "siehe Stammdaten/HAUS6-Konten bearbeiten!" & vbCrLf & _
                                   "keine weitere verarbeitung möglich !", MsgBoxStyle.Exclamation, HProgBez)
                            Cursor = Cursors.Default
                            Exit Sub ' <- - - - - -
                        End If

                        ' sonderbehandlung Mahngebühr in der ZalListe unter ZalText1 oder 2 nach String "Mahngebühr"suchen
                        Select Case HVKtoVer
                            ' The empty cases 30, 31 and 32 let the record fall through to the
                            ' table update below.
                            Case 32
                            Case 31
                            Case 30
                            Case Else
                                ' A ZAL62 record with any other valid processing type is skipped
                                ' without a message.
                                Continue For ' - - - - - -
                        End Select
                    End If

                    ' die Indexwerte in TWohZalSatzNr ändern !
                    ' TWohZalSatzNr = (MaxTWohZalSatzNr1X, MaxTWohZalSatzNr1Y) Indexwerte für 501 Plätze in der Zeile und 1003 Zeilen  
                    ' hier muss nach der ZalEhtNr1 in der 501 Spalte und der ZalEhtNr2 in der 502 Spalte gesucht werden
                    For Z1 = 1 To 500
                        ' Records are matched to apartments only through the pair of apartment
                        ' numbers. A record whose pair is not in the table is dropped. Because of
                        ' the Exit For after the match, only the first row with a given pair
                        ' receives records.
                        If TWohZalSatzNr(Z1, 1001) = HZalEhtNr1 And TWohZalSatzNr(Z1, 1002) = HZalEhtNr2 Then
                            For Z2 = 1 To 1000                                          ' 1000 Plätze [1..1000] suchen
                                If TWohZalSatzNr(Z1, Z2) = 0 Then                       ' Platz gefunden ?
                                    ' The record number goes into the first free column of that
                                    ' row. After 1000 entries for one apartment, further records
                                    ' are not stored.
                                    TWohZalSatzNr(Z1, Z2) = HZalSatzNr
                                    Exit For '<<- - - - - -
                                End If
                            Next Z2                                                     ' nächster Index
                            Exit For ' <- - - - - -
                        End If
                    Next Z1                                                             ' nächster Index
                Next IndZalAnf

                ' TWohZalSatzNr enthält alle ZAL6-SatzNr, die in ListViewAnzeige angezeigt werden müssen
                SubListViewAnzeigeAufbauStart()
            Next
            ' Only a run that reaches the end restores the cursor here. The early exits reset it
            ' themselves where they set it.
            Cursor = Cursors.Default

        Catch ex As Exception
            ' Err.Erl gives the most recent numeric label passed before the error, e.g. 200 if a
            ' read of the payment file failed. FileClose without arguments closes every file
            ' opened with FileOpen, and End then stops the application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & Err.Erl.ToString
            SubFehlermeldung()
            FileClose()
            End                                                                         ' Programm abbrechen
        End Try
    End Sub


    ''' <summary>
    ''' Clicking a header toggles the sort of ListViewAnzeige. The current direction is stored only
    ''' as the last character of the header text.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick

        ' Clicked Column (int), is the index of the column to be sorted
        Try
            ' bei Anzeige > ListViewAnzeigeMaxAnz wieder groß machen
            If ListViewAnzeige.Items.Count > HListViewAnzeigeMaxAnz Then
                ' A shortened display is first restored to full height and brought forward
                ' whenever it holds more rows than the limit.
                ListViewAnzeige.Height = HListViewAnzeigeHoeheVoll
                ListViewAnzeige.BringToFront()
            End If

6:
            ' The header is split into its text without the last character and the last character
            ' itself. The split is done even when no arrow is present.
            HColTextGes = ListViewAnzeige.Columns(e.Column).Text
7:
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
8:
            HColZeichenRechts = Strings.Right(HColTextGes, 1)

100:
            ' Only columns 1, 3, 4, 5 and 6 can be sorted. A click on any other header exits
            ' before any header text changes.
            Select Case e.Column
                Case 1                                                                  ' EhtNr1
310:
                    Select Case HColZeichenRechts
                        ' For each column there are two codes in HSortSpalte, one for ascending
                        ' and one for descending. For column 1, ascending sets 0 and descending
                        ' sets 10. An ascending arrow switches to descending and replaces the
                        ' arrow. A descending arrow, or no arrow at all, leads to ascending with
                        ' the ascending arrow.
                        Case HPfeilSortAuf
                            HSortSpalte = 10
                            ' HSortSpalte is set before the new comparer is assigned. In Windows
                            ' Forms, assigning ListViewItemSorter sorts the items straight away.
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 0
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 0
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
400:
                Case 3                                                                  ' ObjNr
410:
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 11
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 2
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 2
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
500:
                Case 4                                                                  ' Belegdat
510:
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 12
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 7
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 7
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
600:
                Case 5                                                                  ' BuchDat
610:
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 13
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 8
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 8
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
700:
                Case 6                                                                  ' Betrag
710:
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 14
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 9
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 9
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case Else
                    Exit Sub ' <- - - - - -
            End Select

            ' alle Pfeile in den Spaltenüberschriften entfernen
1600:
            ' Arrows are stripped from every header, the clicked one included. The new text was
            ' already built in HColTextGes before this loop, so afterwards only the clicked column
            ' shows an arrow.
            For Z1 = 0 To Me.ListViewAnzeige.Columns.Count - 1                          ' Spaltenüberschriften wiederholen 
                HSortSpalte1 = Me.ListViewAnzeige.Columns(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then      ' letztes Zeichen (HColTextOhneSortPfeil raus)
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    Me.ListViewAnzeige.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1
1620:
            ' Writing the new text last means that the arrow on this header shows the direction of
            ' the next click.
            Me.ListViewAnzeige.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeigeColumnClick !" & vbCrLf & _
                              "Fehlerzeile = " & Err.Erl.ToString
            SubFehlermeldung()
            FileClose()
            End                                                                         ' Programm abbrechen
        End Try

    End Sub

    ''' <summary>
    ''' If the radio button is not checked yet, setting it raises CheckedChanged, and that handler
    ''' rebuilds the display. Setting an already checked button does not raise the event, so in that
    ''' case the rebuild is called directly.
    ''' </summary>
    Private Sub ButtonMahnAlleAnzNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMahnAlleAnzNeu.Click

        ' in RadioMahnAlleVon_CheckedChanged wird später der Eintrag in der ListViewAnzeige gemacht
        If RadioMahnAlleVon.Checked = False Then                                    ' muss abgefragt werden, sonst wird nicht neu angezeigt
            RadioMahnAlleVon.Checked = True ' <- - - - - -
        Else
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the button for all items, here for the view limited to one month.
    ''' </summary>
    Private Sub ButtonMahnNurMonatAnzNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMahnNurMonatAnzNeu.Click

        If RadioMahnNurMonat.Checked = False Then                                    ' muss abgefragt werden, sonst wird nicht neu angezeigt
            RadioMahnNurMonat.Checked = True ' <- - - - - -
        Else
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, here for the view limited to carried-forward balances.
    ''' </summary>
    Private Sub ButtonMahnNurVortraegeAnzNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMahnNurVortraegeAnzNeu.Click

        If RadioMahnNurVortraegeVon.Checked = False Then                                    ' muss abgefragt werden, sonst wird nicht neu angezeigt
            RadioMahnNurVortraegeVon.Checked = True ' <- - - - - -
        Else
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    ''' <summary>
    ''' Adds one text-only row to the account statement. The row is filled from HZalDat and
    ''' HZalText2oder3, so the caller must have loaded the payment record before calling this.
    ''' </summary>
    Private Sub SubListViewKontoauszugAufbauText23()
        Try

            ' Text2 = HZalText2oder3 mit Ergänzungen
            HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))           ' 43651
            ' The first column holds the number of days between HDate1900 and the payment date,
            ' formatted by FunNumDru60. A date that CDate cannot parse ends the program through
            ' the Catch block.
            LVItemKontoauszug = ListViewKontoauszug.Items.Add(FunNumDru60(HNumI))   ' FunNumDru60 ->NumI60, die letzen 3 Stellen mit Punkt
            ' ListViewKontoauszug.Items.Add (kompletter Satz, alle Spaltenwerte)
            ' die Übersicht wiederholen
            LVItemKontoauszug.SubItems.Add(vbNullString)
            ' After the first cell the row gets 16 subitems: the text sits at subitem index 3, and
            ' "|" separators sit at indexes 4, 7, 10 and 13. The empty cells keep the row aligned
            ' with the statement's columns.
            LVItemKontoauszug.SubItems.Add(vbNullString)
            LVItemKontoauszug.SubItems.Add(HZalText2oder3)
            LVItemKontoauszug.SubItems.Add("|")                                     ' "|"
            LVItemKontoauszug.SubItems.Add(vbNullString)
            LVItemKontoauszug.SubItems.Add(vbNullString)
            LVItemKontoauszug.SubItems.Add("|")                                     ' "|"
            LVItemKontoauszug.SubItems.Add(vbNullString)
            LVItemKontoauszug.SubItems.Add(vbNullString)
            LVItemKontoauszug.SubItems.Add("|")                                     ' "|"
            LVItemKontoauszug.SubItems.Add(vbNullString)
            LVItemKontoauszug.SubItems.Add(vbNullString)
            LVItemKontoauszug.SubItems.Add("|")                                     ' "|"
            LVItemKontoauszug.SubItems.Add(vbNullString)
            LVItemKontoauszug.SubItems.Add(vbNullString)
            LVItemKontoauszug.SubItems.Add(vbNullString)
        Catch ex As Exception
            ' Like the other handlers, any exception here is reported, all open files are closed
            ' and the program ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewKontoauszugAufbauText23 !" & vbCrLf & _
                              "Fehlerzeile = " & Err.Erl.ToString
            SubFehlermeldung()
            FileClose()
            End                                                                         ' Programm abbrechen
        End Try
    End Sub

End Class
