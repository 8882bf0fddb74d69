' These handlers drive the form's three list views: ListViewObjNr for object numbers,
' ListViewVKtoNr for accounts, and ListViewAnzeige for display rows. A header click toggles a sort
' arrow at the end of the column text. It also stores a sort key in the shared HSortSpalte, which
' a new CompareByColumnA sorter then uses. Selecting an object reads its record, sets the menus by
' its E/M flag and refills the account list. It then files every ZAL61 payment under its account
' in TVKtoZALSatzNr, warns near capacity and calls SubListViewAufbauStart. Account selection and
' the refresh buttons rebuild the display, and changing any date picker clears it.
Option Explicit On

Partial Public Class H5PObjAu
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The clicked column index only selects a branch; the sort key goes to the sorter through
    ''' HSortSpalte. Setting ListViewItemSorter to a new CompareByColumnA makes the ListView sort at
    ''' once. The header's last character records the state: an up arrow switches to the alternate
    ''' key and a down arrow, while a down arrow or no arrow switches to the base key and an up
    ''' arrow.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            Dim HColKZ As String

            ' Column 0 only holds the selection arrow, so it is never sorted.
            If e.Column = 0 Then Exit Sub

            ' A long list is stretched to full height and raised above neighbouring controls so
            ' more rows show while sorting.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

6:
            HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:
            ' The last character is always dropped, even when it is not an arrow, and that value
            ' is used only when an arrow was found. An empty header gives Left a length of -1,
            ' which raises an exception, and the Catch then ends the program.
            HColTextOhneSortPfeil = Microsoft.VisualBasic.Left _
                                    (HColTextGes, Len(HColTextGes) - 1)
8:
            HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)

10:
            Select Case e.Column
                Case 1
                    HColKZ = HColZeichenRechts
                    ' Trace for a header "X" plus an up arrow: HSortSpalte becomes 6 and the
                    ' header becomes "X" plus a down arrow. The next click gives key 1 and "X"
                    ' plus an up arrow again.
                    If HColKZ = HPfeilSortAuf Then
                        HSortSpalte = 6
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Else
                        If HColKZ = HPfeilSortAb Then
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Else
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            ' A header without an arrow is being sorted for the first time, so it
                            ' gets the base key 1 and an up arrow.
                            HColTextGes = HColTextGes & HPfeilSortAuf
                        End If
                    End If
12:
                Case 2
                    HColKZ = HColZeichenRechts
                    If HColKZ = HPfeilSortAuf Then
                        HSortSpalte = 11
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Else
                        If HColKZ = HPfeilSortAb Then
                            HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Else
                            HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                        End If
                    End If

                Case 3
                    HColKZ = HColZeichenRechts
                    If HColKZ = HPfeilSortAuf Then
                        HSortSpalte = 14
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Else
                        If HColKZ = HPfeilSortAb Then
                            HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Else
                            HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                        End If
                    End If

                ' Other columns exit before any header is touched, so their arrows and the current
                ' sort stay as they were.
                Case Else
                    Exit Sub

            End Select

20:         'Sortierpfeil aus der Spaltenüberschriftszeile eintfernen
            ' This loop strips the arrow from every header, including the clicked one. The clicked
            ' header's new text is already held in HColTextGes and is written back afterwards.
            ' Writing it before this loop would strip the new arrow straight away.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, _
                                                              Len _
                                                              (HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

110:
            ListViewObjNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            ' Err.Erl gives the last numeric line label passed, such as 6, 20 or 110, which places
            ' the failure in the routine. FileClose() without arguments closes every file opened
            ' with FileOpen before End terminates the application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name.ToString & ".ListViewObjNrColumnClick !" & vbNewLine & _
            "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            'Allgemeine Fehlermeldung
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' This uses the same three-state arrow scheme as the object list, with these key pairs
    ''' (alternate/base): column 1 → 5/1, 2 → 6/2, 3 → 7/3, 4 → 9/8.
    ''' </summary>
    Private Sub ListViewVKtoNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewVKtoNr.ColumnClick
        Try
            Dim HColKZ As String

            If e.Column = 0 Then Exit Sub

            ' Unlike the object list, the account list is always stretched here, whatever its item
            ' count.
            ListViewVKtoNr.Height = HListViewVKtoNrHoeheVoll
            ListViewVKtoNr.BringToFront()

6:
            HColTextGes = ListViewVKtoNr.Columns(e.Column).Text
7:
            HColTextOhneSortPfeil = Microsoft.VisualBasic.Left _
                                    (HColTextGes, Len(HColTextGes) - 1)
8:
            HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)

10:
            Select Case e.Column
                Case 1
                    HColKZ = HColZeichenRechts
                    If HColKZ = HPfeilSortAuf Then
                        HSortSpalte = 5
                        ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Else
                        If HColKZ = HPfeilSortAb Then
                            HSortSpalte = 1
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Else
                            HSortSpalte = 1
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                        End If
                    End If
12:
                Case 2
                    HColKZ = HColZeichenRechts
                    If HColKZ = HPfeilSortAuf Then
                        HSortSpalte = 6
                        ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Else
                        If HColKZ = HPfeilSortAb Then
                            HSortSpalte = 2
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Else
                            HSortSpalte = 2
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                        End If
                    End If

                Case 3
                    HColKZ = HColZeichenRechts
                    If HColKZ = HPfeilSortAuf Then
                        HSortSpalte = 7
                        ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Else
                        If HColKZ = HPfeilSortAb Then
                            HSortSpalte = 3
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Else
                            HSortSpalte = 3
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                        End If
                    End If
                Case 4
                    HColKZ = HColZeichenRechts
                    If HColKZ = HPfeilSortAuf Then
                        HSortSpalte = 9
                        ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Else
                        If HColKZ = HPfeilSortAb Then
                            HSortSpalte = 8
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Else
                            HSortSpalte = 8
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                        End If
                    End If

                Case Else
                    Exit Sub

            End Select

20:         'Sortierpfeil aus der Spaltenüberschriftszeile eintfernen
            For Z1 = 0 To ListViewVKtoNr.Columns.Count - 1
                HSortSpalte1 = ListViewVKtoNr.Columns(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len _
                                                              (HSortSpalte1) - 1)
                    ListViewVKtoNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

110:
            ListViewVKtoNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name.ToString & ".ListViewVKtoNrColumnClick !" & vbNewLine & _
            "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            'Allgemeine Fehlermeldung
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Column 0 of every row is rewritten so that exactly the selected rows carry the arrow. The
    ''' display and account lists are emptied before any object data is read. So every early exit
    ''' below leaves both of them empty.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        Try
100:    'Der ausgewählte Eintrag in der ersten Spale wird mit einem Pfeil markiert.

            'Keine Meldung, daß die ListView leer ist.

            If ListViewObjNr.Items.Count = 0 Then Exit Sub
            'Bei der ersten Anzeige nach dem Start des Programms ist kein Eintrag markiert.
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

            'alle markierten Einträge demarkieren.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    'Ausgewählten Eintrag markieren.
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

            'Die ListView Anzeige löschen
            ListViewAnzeige.Items.Clear()
            'Die ListView leeren
            ListViewVKtoNr.Items.Clear()

            ' Each selected item runs the whole load in turn. With several selected, the last one
            ' decides the menus, dates and table contents.
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
120:            H6ObjNr = LVItemObjNr.SubItems(1).Text
130:            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    ' Object numbers must lie from 1 to 999. Otherwise the handler stops with the
                    ' account list already cleared.
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
                    Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                ' The record file is opened, read and closed for this one object. HObjEM and
                ' HObjlNKAbr are used only after this read.
                SubObj6Open()
                SubObj6GetH()
                FileClose(DNr6Obj)

                '06.19 Einbau Pachtung und Nutzung
                '-----------------------------------------------------------------------------------------
140:            If HObjEM = "E" Then
                    ' Only "E" and "M" change the menus. Any other flag leaves the menu state from
                    ' the previously selected object.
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
                '-----------------------------------------------------------------------------------------

                ReDim TVKtoZALSatzNr(99, HTVKtoMaxAnzahl)

                'Übertragung der VKto-Nr und eventuell der mit verarbeiten VKto-Nr in die ListView
200:            SubListViewVKtoNrFuellen()

                ' An object without account master data stops here, because the payment scan below
                ' matches payments only against rows of this list.
                If ListViewVKtoNr.Items.Count = 0 Then
                    MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbNewLine & _
                           "Keine weitere Verarbeitung möglich !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1, HProgBez)
                    Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If

                ListViewAnzeige.Items.Clear()
                Cursor = System.Windows.Forms.Cursors.WaitCursor

                'Vorbesetzung der Datum- und der Abrechnungsmonat-Anzeige
                'Datum
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))
                ' Both ranges start one day after HObjlNKAbr and end at today's date. Setting
                ' these values fires the pickers' TextChanged handlers, which clear
                ' ListViewAnzeige again. An unparsable date in CDate ends in the Catch.
                DTPObjAuDatumVon.Value = HDateHilfTTMMJJJJ
                DTPObjAuDatumBis.Value = CDate(HTagesDatumTTMMJJJJ)
                'Abr.Monat
                DTPObjAuAbMoVon.Value = HDateHilfTTMMJJJJ
                DTPObjAuAbMoBis.Value = CDate(HTagesDatumTTMMJJJJ)


                'Hier laufen die Vorbereitungen, die bei allen Neuaufbauten der ListView 
                'benötigten Werte zu berechnen, damit es beim Aufbau der Zeile keine 
                'Verzögerungen gibt.
                Cursor = System.Windows.Forms.Cursors.WaitCursor
                ListViewAnzeige.Items.Clear()

250:            'Den Bestand bis zum Datum vor "Von Datum" berechnen
                ' The record count is the file length divided by the record length, truncated by
                ' Int. For example, 2050 bytes at 100 bytes per record gives 20 records, numbered
                ' 1 to 20.
                SubZal6Open()
                'Index-Ende
                IndZalEnd = Int(FileLen(Haus6DatenLw & _
                                        HDatei36 & "ZAL") / HZal6SatzLen)
                FileClose(DNr6Zal)
                'Alle Zahlungen einlesen und TVKtoZALSatzNr() füllen
                For IndZalAnf = 1 To IndZalEnd
                    ' The file is opened and closed again for every single record, read at number
                    ' HZalSatzNr. Records whose kind is not ZAL61 are skipped.
                    HZalSatzNr = IndZalAnf
                    SubZal6Open()
                    SubZal6GetH()
                    FileClose(DNr6Zal)
                    If HZalSKZ <> "ZAL61" Then Continue For
                    'In die TVKtoZALSatzNr()-Tabelle für jede VKto.Nr. die entsprechende Buchung aufnehmen
                    '1. Prüfen, ob die VKto-Nr. in der ListViwVKtoNr vorhanden ist.
                    'Wenn nicht, Tabelle ünterspringen.
                    Dim HVKtoNrGefunden As Boolean = False
300:                For Z1 = 0 To ListViewVKtoNr.Items.Count - 1
                        'Der Eintrag in der ersten Spalte ist ein Pfeil (wird zur Kennzeichnung des 
                        'angeklickten Verwalters verwendet.
                        LVItemVKtoNr = ListViewVKtoNr.Items(Z1)
                        ' Payments for accounts not listed in ListViewVKtoNr are ignored. The
                        ' CShort conversion requires numeric text in column 1.
                        If CShort(LVItemVKtoNr.SubItems(1).Text) = HZalVKtoNr Then
                            HVKtoNrGefunden = True
                            Exit For
                        End If
                    Next
                    If HVKtoNrGefunden = False Then
                        Continue For
                    End If
                    '2.VKto-Nr ist in der Tabelle. Jetzt ist die Buchung gesucht
310:                For Z2 = 1 To HTVKtoMaxAnzahl
                        ' A value of 0 marks a free slot, and the slots start at 1. Each payment
                        ' goes into the first free slot of its account row, so the record numbers
                        ' keep file order. When all HTVKtoMaxAnzahl slots are taken, the payment
                        ' is not stored.
                        If TVKtoZALSatzNr(HZalVKtoNr, Z2) = 0 Then
                            TVKtoZALSatzNr(HZalVKtoNr, Z2) = HZalSatzNr
                            Exit For
                        End If
                    Next
                Next
330:            'Buchungsanzahl der Konten im Haus prüfen
                ' The used slots of accounts 1 to 99 are counted to see how close each one is to
                ' the table limit.
                Dim VKto As Integer
                Dim Index As Integer
                Dim Anzahl As Integer
                VKto = 0
                Index = 0
                Anzahl = 0
332:            For VKto = 1 To 99
                    Anzahl = 0
335:                'zunächst die Anzahl der Buchungen feststellen
                    For Index = 1 To HTVKtoMaxAnzahl
                        ' Free slots are skipped, so the count is the number of stored payment
                        ' record numbers.
                        If TVKtoZALSatzNr(VKto, Index) = 0 Then Continue For
                        Anzahl = Anzahl + 1
                    Next
                    'Wenn Grenze 95% erreicht ist, Warnung ausgeben
                    If Anzahl > HTVKtoMaxAnzahl * 0.95 Then
                        ' The warning appears when the count exceeds 95 % of HTVKtoMaxAnzahl. For
                        ' a limit of 200 the threshold is 190, so 191 payments trigger it. The
                        ' label texts are overwritten for each account over the threshold, so the
                        ' last such account is the one shown.
                        GroupWarnung.Visible = True
                        LblWarnung1.Text = "Das HAUS6-Konto " & VKto & Space(1) & Trim(TVKtoKurz(VKto)) & " enthält " & Anzahl & " Zahlungsbuchungen."
                        LblWarnung2.Text = "Die Kapazitätsgrenze für die interne Verarbeitung ist bald erreicht."
                        LblWarnung3.Text = "Löschen Sie alle Buchungen aus früheren Jahren."
                        LblWarnung4.Text = "Weitere Hinweise finden Sie im Handbuch im Abscnitt >Buchungen löschen<."
                    End If
                Next
340:            If RadioObjAuAlleKonten.Checked = False And RadioObjAuEinKonto.Checked = False Then
                    ' When neither account mode is chosen yet, the defaults become single account
                    ' and date range before the display is built.
                    RadioObjAuEinKonto.Checked = True
                    RadioObjAuDatum.Checked = True
                End If

                'Nur für Zeitraeume-->ListView wird daher in der Routine aufgebaut 
                SubListViewAufbauStart()
            Next
            ' The default cursor is restored here, after all selected items.
            Cursor = System.Windows.Forms.Cursors.Default

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name.ToString & ".ListViewObjNr.SelectedIndexChanged !" & vbNewLine & _
               "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            'Allgemeine Fehlermeldung
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' The arrow marking mirrors the object list, so the arrow in column 0 follows the selection.
    ''' </summary>
    Private Sub ListViewVKtoNr_SelectedIndexChanged(ByVal Sender As Object, ByVal e As System.EventArgs) Handles ListViewVKtoNr.SelectedIndexChanged
        Try
120:    'Der ausgewählte Eintrag in der ersten Spale wird mit einem Pfeil markiert.

            'Keine Meldung, daß die ListView leer ist.
            If ListViewVKtoNr.Items.Count = 0 Then Exit Sub
            'Bei der ersten Anzeige nach dem Start des Programms ist kein Eintrag markiert.
            If ListViewVKtoNr.SelectedItems.Count = 0 Then Exit Sub

            'alle markierten Einträge demarkieren.
            For Each LVItemVKtoNr In ListViewVKtoNr.Items
                If LVItemVKtoNr.Selected = False Then
                    LVItemVKtoNr.SubItems(0).Text = Nothing
                Else
                    'Ausgewählten Eintrag markieren.
                    LVItemVKtoNr.SubItems(0).Text = "►"
                End If
            Next


            'Wenn das RadioObjAuEinKonto-Kästchen nicht markiert ist (kein Häkchen drin) erfolgt eine Fehlermeldung
            'und das Kästchen wird markiert
            If RadioObjAuEinKonto.Checked = False Then
                ' Checking the radio raises its CheckedChanged event. This handler then returns
                ' without calling SubListViewAufbauStart itself.
                RadioObjAuEinKonto.Checked = True    'Das RadioObjAuEinKonto-Kästchen markieren; löst den CheckedChanged-Event aus
                Exit Sub
            End If
            SubListViewAufbauStart()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name.ToString & ".ListViewVKtoNr.SelectedIndexChanged !" & vbNewLine & _
               "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            'Allgemeine Fehlermeldung
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' The Delete key in the display list hands over to SubObjAuLoe.
    ''' </summary>
    Private Sub ListViewAnzeige_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewAnzeige.KeyDown
        If e.KeyCode = Keys.Delete Then
            SubObjAuLoe()
        End If
    End Sub
    ''' <summary>
    ''' Any change to a date picker empties the display so it never shows rows for a range other
    ''' than the one set. A refresh button rebuilds it.
    ''' </summary>
    Private Sub DTPObjAuAbMoBis_TextChanged(ByVal Sender As System.Object, ByVal e As System.EventArgs) _
        Handles DTPObjAuAbMoBis.TextChanged

        ListViewAnzeige.Items.Clear()
    End Sub
    Private Sub DTPObjAuAbMoVon_TextChanged(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles DTPObjAuAbMoVon.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub
    Private Sub DTPObjAuDatumBis_TextChanged(ByVal Sender As Object, ByVal e As System.EventArgs) Handles DTPObjAuDatumBis.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub
    Private Sub DTPObjAuDatumVon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPObjAuDatumVon.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub
    ''' <summary>
    ''' When the month mode is not yet active, the button only checks its radio. When it is already
    ''' active, the display is rebuilt directly.
    ''' </summary>
    Private Sub ButtonObjAuAbMoAnzNeu_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles ButtonObjAuAbMoAnzNeu.Click
        'RadioObjAuAbMo markieren und ","wenn markiert"" Anzeige neu aufbauen
        If RadioObjAuAbMo.Checked = False Then
            RadioObjAuAbMo.Checked = True
        Else
            SubListViewAufbauStart()
        End If
    End Sub
    ''' <summary>
    ''' This mirrors the month button for the date-range mode.
    ''' </summary>
    Private Sub ButtonObjAuDatumAnzNeu_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles ButtonObjAuDatumAnzNeu.Click
        'RadioObjAuDatum markieren und ","wenn markiert"" Anzeige neu aufbauen
        If RadioObjAuDatum.Checked = False Then
            RadioObjAuDatum.Checked = True
        Else
            SubListViewAufbauStart()
        End If
    End Sub
    ''' <summary>
    ''' All open files are closed before this form closes and H5PEinzE is shown.
    ''' </summary>
    Private Sub MnuAusEinzE_Click(ByVal Sender As Object, ByVal E As System.EventArgs) Handles MnuAusEinzE.Click
        FileClose()
        Me.Close()
        H5PEinzE.Show()
    End Sub
    ''' <summary>
    ''' Same switch as above, closing files and this form and then showing H5PWPla1.
    ''' </summary>
    Private Sub MnuAbrWPla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbrWPla.Click
        FileClose()
        Me.Close()
        H5PWPla1.Show()
    End Sub
    ''' <summary>
    ''' The hover colours come from labels on Haus6Start, so changing those labels restyles this
    ''' button.
    ''' </summary>
    Private Sub ButtonObjAuDatumAnzNeu_MouseEnter(ByVal Sender As Object, ByVal E As System.EventArgs) Handles ButtonObjAuDatumAnzNeu.MouseEnter
        'Hintergrundfarbe vom Button "Anzeige aktualisieren" Teil 1
        ButtonObjAuDatumAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonObjAuDatumAnzNeu_MouseLeave(ByVal Sender As Object, ByVal E As System.EventArgs) Handles ButtonObjAuDatumAnzNeu.MouseLeave
        'Hintergrundfarbe vom Button "Anzeige aktualisieren" Teil 2
        ButtonObjAuDatumAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
End Class
