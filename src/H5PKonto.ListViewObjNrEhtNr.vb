Partial Class H5PKonto
    Inherits System.Windows.Forms.Form

    ' Detailanzeigen in den Spalten

    ' für Resize-Klick

    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick

        ' die Routine ist nur für die Spalten 1 - 3

        Dim SpaltenNr As Integer

        Try

            ' Column 0 only carries the ► marker of the selected row, so clicking it does nothing.
            SpaltenNr = e.Column

            If SpaltenNr = 0 Then Exit Sub  ' die erste Spalte ist nur eine Anzeigespalte

            ' damit werden evtl. Scroll-Balken unsichtbar !
            ' breitere Spalte wird wegen der Sortierung eingefügt !

            ' mit Eintrag vom 20-11-2013

            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ' Only lists with more rows than HListViewObjNrMaxAnz are stretched to full
                ' height. Shorter lists keep their size.
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

            ' SpaltenNrn (nur die sortierbaren) sind: 1, 2, 3

6:          HColTextGes = ListViewObjNr.Columns(SpaltenNr).Text

7:          HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)

8:          HColZeichenRechts = VB.Right(HColTextGes, 1)

10:         Select Case SpaltenNr

                Case Is = 1
                    ' The last character of the header is the sort arrow. An up arrow switches to
                    ' down, a down arrow switches to up, and a header with no arrow gets an up
                    ' arrow appended. A header with empty text would make Left get a negative
                    ' length and throw, which ends the program through the Catch.
                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf

                            HSortSpalte = 6    ' bei ** a Z **
                            ' HSortSpalte is set before the sorter is assigned. Assigning
                            ' ListViewItemSorter sorts the list at once, so whatever the comparer
                            ' depends on must already be in place.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb

                            HSortSpalte = 1     ' bei ** z A **
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else   ' es ist eine Spalte mit Pfeil runter, es muss aber hinauf stehen

                            HSortSpalte = 1   ' bei ** a Z **
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select
12:

                Case Is = 2

                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf

                            HSortSpalte = 11     ' bei ** a Z **
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb

                            HSortSpalte = 19     ' bei ** z A **
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else   ' es ist eine Spalte mit Pfeil runter, es muss aber hinauf stehen

                            HSortSpalte = 19  ' bei ** a Z **
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select

                Case Is = 3

                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf

                            HSortSpalte = 14    ' bei ** a Z **
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb

                            HSortSpalte = 3     ' bei ** z A **
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else   ' es ist eine Spalte mit Pfeil runter, es muss aber hinauf stehen

                            HSortSpalte = 3  ' bei ** a Z **
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select

                Case Else

                    ' The handler leaves before any header or sorter changes, so clicks on other
                    ' columns keep the current order and arrow.
                    Exit Sub   ' die anderen Spalten sind nicht sortierbar

            End Select

            ' das Blockdiagramm ist hier nicht zu verwenden, da es ist keine allgemeine Sub Routine vorhanden

            ' Suche nach Pfeilen oben
20:         For Z1 = 0 To ListViewObjNr.Columns.Count - 1

                ' Arrows are removed from all headers, the clicked one included, and only then is
                ' the new text written back. Reversing this order would strip the arrow just set.
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)

                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then

                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1

                End If
            Next Z1

            ' die angeklickte Überschrift mit Pfeil in der Spalte anzeigen

110:        ListViewObjNr.Columns(SpaltenNr).Text = HColTextGes

        Catch ex As Exception

            ' Err.Erl reports the nearest numeric label passed before the failure, so moving or
            ' removing those labels changes where this message points.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
            ".ListViewObjNrColumnClick !" & vbCrLf & _
            "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            ' FileClose without arguments closes every file opened with FileOpen, and End then
            ' stops the whole program. Any error in this handler ends the application.
            FileClose()
            End

        End Try
    End Sub


    ''' <summary>
    ''' This handler fills the apartment list for the selected house, then stores the numbers of
    ''' that house's payment records per apartment, and finally builds the statement display.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged

        ' die Gesamtsummen (ohne Übertrag) erst dann an richtiger Stelle, wenn keine Detaillierung erfolgt ist
        ' be der Detaillierung ist die neue Zeile mit (nm) zu bezeichnen

        Try

30:         If ListViewObjNr.Items.Count = 0 Then
                Exit Sub    ' eine Vollanzeige ist nicht vorhanden, daher ist keine Kontoauszugsanzeige möglich
            End If
            If ListViewObjNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            ' die Markierung ► aus den Spalten 1 löschen

            For Each LVItemObjNr In ListViewObjNr.Items

                ' Only the selected rows keep the ► in column 0. All other rows are cleared so the
                ' marker follows the selection.
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"  ' U+25BA
                End If

            Next

            ' jetzt die ListViewEhtNr mit allen Wohnungen der markierten Objektnummer füllen

            ListViewEhtNr.Items.Clear()     ' muss hier gelöscht werden, falls das Objekt ohne Wohnungen ist 
            ListViewAnzeige.Items.Clear()     ' muss hier gelöscht werden, falls das Objekt ohne Wohnungen ist 

40:         For Each LVItemObjNr In ListViewObjNr.SelectedItems

                ' CShort throws on text that is not a number, and the Catch then ends the program.
                ' Only numbers from 1 to 999 reach the file access below.
                H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)    ' Haus Nr. ist Voraussetzung für das Laden der HAUS6-Wohnungsdaten

                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)

                    Exit Sub     ' Objektschleife

                End If

                ' im Sub werden auch die Hausdaten geladen
50:             SubObj6Open()
                ' The house file is read and closed before the menus are set. HObjEM decides which
                ' menus apply: "E" and "M" each switch a different set. Any other value leaves the
                ' menus as they were.
                SubObj6GetH()
                FileClose(DNr6Obj)


                If HObjEM = "E" Then

                    MnuAusEinzE.Enabled = True
                    MnuAusEinzM.Enabled = False

                    MnuAusKonto.Text = HMnuAusKontoTextE

                    MnuAusVermo.Enabled = True

                End If
                If HObjEM = "M" Then

                    MnuAusEinzE.Enabled = False
                    MnuAusEinzM.Enabled = True

                    MnuAusKonto.Text = HMnuAusKontoTextM

                    MnuAusVermo.Enabled = False

                End If

                LblKontoUeb1.Text = "Kontoauszug für die markierte Wohnung im gewählten Zeitraum."

                SubVKtoTLaden()

                ' Without loaded account master data, the table and the display are not built for
                ' this house.
                If HTVKtoGeladen = False Then    ' es gibt noch keine HAUS6-Konten
                    ListViewEhtNr.Items.Clear()     ' muss hier gelöscht werden, falls das Objekt ohne Wohnungen ist 

                    MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbCrLf & _
                           "Keine weitere Verarbeitung möglich !", _
                            MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

60:             ReDim TWohZalSatzNr(500, 1002)

                ' The table above is redimensioned to all zeros on every selection, so no record
                ' numbers carry over from the previous house. The period starts the day after
                ' HObjlNKAbr, so a value on the last day of a month gives the first of the next
                ' month.
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, +1, CDate(HObjlNKAbr))

                ' Anzeige füllen !
                DTPKontoAlleVon.Value = HDateHilfTTMMJJJJ
                DTPKontoAlleVon.Enabled = False

                ' --------------------------------------------------------------------

                DTPKontoAlleBis.Value = HTagesDatumTTMMJJJJ

                ' Anzeige füllen ! 
70:             DTPKontoNurVortraegeVon.Value = HDateHilfTTMMJJJJ
                ' Both start pickers hold a derived date and are disabled so the user cannot move
                ' it.
                DTPKontoNurVortraegeVon.Enabled = False  ' diese Spalte nicht ableitbar !

                DTPKontoNurVortraegeBis.Value = HTagesDatumTTMMJJJJ

                ' Anzeige füllen !
                DTPKontoNurMonat.Value = HTagesDatumTTMMJJJJ

                ' ---------------------------------------------------------------------

80:             Cursor = Cursors.WaitCursor

82:             SubListViewEhtNrFuellen()       ' die HAUS6-Ehts der objNr einlesen und in ListView anzeigen !

84:             If ListViewEhtNr.Items.Count > 0 Then
85:                 ListViewEhtNr.Items(0).Selected = True
86:
                Else
                    ' A house without apartments leaves both lists empty and stops before the
                    ' table is built.
                    ListViewEhtNr.Items.Clear()     ' muss hier gelöscht werden, falls das Objekt ohne Wohnungen ist 

90:                 MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbCrLf & _
                           "Keine weitere Verarbeitung möglich !" & vbCrLf & _
                           "keine Anzeige möglich !", MsgBoxStyle.Information, HProgBez)
                    Me.Cursor = Cursors.Default
                    Exit Sub     ' Objektschleife

                End If

                '----------------------------------------------------------------------------------------------------
                ' die Namen müssen hier nicht geladen werden, da nur ein Objekt beteiligt ist

                ' die Wohnungen sortiert in den ListViewEhtNr.Items (weiterverwendet) und der Array haben die selbe Reihenfolge

105:
                ' die Wohnungsnummern der ListViewEhtNr.Items in die Tabelle übernehmen
160:            For Z1 = 0 To ListViewEhtNr.Items.Count - 1

170:                LVItemEhtNr = ListViewEhtNr.Items(Z1)

180:                HText1 = LVItemEhtNr.SubItems(9).Text
                    ' SubItems 9 and 10 hold the two apartment number parts. Both must be numeric,
                    ' because together they are the key the payment records are matched on.
                    If Not IsNumeric(HText1) Then
                        MsgBox("interner Fehler in Routine SubListViewObjNr.SelectedIndex für HEhtNr1 !", MsgBoxStyle.Critical, HProgBez)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                    ZEhtNr1 = CShort(HText1)

190:                HText1 = LVItemEhtNr.SubItems(10).Text
                    If Not IsNumeric(HText1) Then
                        MsgBox("interner Fehler in Routine SubListViewObjNr.SelectedIndex für HEhtNr2!", MsgBoxStyle.Critical, HProgBez)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                    ZEhtNr2 = CShort(HText1)

                    ' die Wohnung in die nächste freie Zeile eintragen
                    For Z2 = 1 To 500
                        ' A row counts as free while its column 1001 is still 0. Rows are filled
                        ' in the order of ListViewEhtNr.Items, so row n belongs to the nth listed
                        ' apartment. Apartments beyond row 500 get no row.
                        If TWohZalSatzNr(Z2, 1001) = 0 Then
                            TWohZalSatzNr(Z2, 1001) = ZEhtNr1
                            TWohZalSatzNr(Z2, 1002) = ZEhtNr2
                            Exit For
                        End If
                    Next Z2

                Next Z1

                '------------------------------------------------------------------------------------------------------


                ' Hinweis:
                ' Die anzuzeigenden Sätze können nicht nach Datum vorgebildet werden, da es zwei Vorgänge gibt (ZAL62 und ZAL63),
                ' die die Vorgänge der ZAL61 beeinflussen können.

                ' die unterschiedlichen Vorgänge müssen ebenfalls hier ausgefiltert und sortiert/indiziert werden


200:            SubZal6Open()      ' ZAL-Datei öffnen
                ' die Größe der Zal-Datei ermitteln
210:            IndZalEnd = CInt(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen)   ' Achtung da dieses Datei bereits existieren muss !
                ' The file is taken as fixed 500-byte records. For example, 25,000 bytes give 50
                ' records. CInt rounds a partial tail, so 25,300 bytes give 51.
                FileClose(DNr6Zal)


                For IndZalAnf = 1 To IndZalEnd   ' Arrayvariable durchgehen

                    HZalSatzNr = IndZalAnf

                    ' The file is opened and closed again for each record. HZalSatzNr, set just
                    ' before, selects which record SubZal6GetH reads.
                    SubZal6Open()      ' ZAL-Datei öffnen
                    SubZal6GetH()      ' alle Frames lesen lt. H5HAUS6ZAL
                    FileClose(DNr6Zal)

                    ' Only ZAL62 and ZAL63 records are stored in the table. Every other record
                    ' type is passed over.
                    If HZalSKZ = "ZAL62" Or HZalSKZ = "ZAL63" Then

                        If HZalSKZ = "ZAL62" Then   ' die ZAL63 ist immer angezeigt

                            ' A ZAL62 record is kept only if its account exists in TVKto51 and has
                            ' processing type 30, 31 or 32. ZAL63 records skip these checks. Each
                            ' rejected record shows its own message, so one missing account can
                            ' raise the same message many times.
                            If TVKto51(HZalVKtoNr) = False Then
                                MsgBox("Konto Nr. " & HZalVKtoNr & " fehlt !" & vbCrLf & _
                                       "siehe Stammdaten/HAUS6-Konten bearbeiten!" & vbCrLf & _
                                       "kein Kontoauszug für diese Wohnung möglich !", _
                                       MsgBoxStyle.Critical, HProgBez)
                                Continue For ' das nächste verwendbare Konto wurde noch nicht gefunden
                            Else
                                ' VKto steht immer zur Verfügung
                                HVKtoVer = TVKtoVer(HZalVKtoNr)
                                ' Types outside 1 to 63 get their own message. Types inside that
                                ' range but not 30 to 32 are skipped without a message.
                                If HVKtoVer < 1 Or HVKtoVer > KVerMax Then
                                    MsgBox("Falsche Verarbeitungsart im HAUS6-Konto Nr. " & HZalVKtoNr & vbCrLf & _
                                           "siehe Stammdaten/HAUS6-Konten bearbeiten!" & vbCrLf & _
                                           "kein Kontoauszug für diese Wohnung möglich !", _
                                           MsgBoxStyle.Exclamation, HProgBez)
                                    Continue For ' das nächste verwendbare Konto wurde noch nicht gefunden
                                End If

                                ' es ist zu prüfen, ob das Konto eine brauchbare Verarbeitungsart enthält
                                Select Case HVKtoVer

                                    Case 30
                                        ' bei der Miete wird nur der Übetrag (ohne Offenen) ausgewiesen
                                        ' bei den Offenen bleibt es bei der Gesamtsumme

                                    Case 31
                                        ' bei der Miete wird nur der Übetrag (ohne Offenen) ausgewiesen
                                        ' bei den Offenen bleibt es bei der Gesamtsumme

                                    Case 32
                                        ' bei der Miete wird nur der Übetrag (ohne Offenen) ausgewiesen
                                        ' bei den Offenen bleibt es bei der Gesamtsumme

                                    Case Else

                                        Continue For  ' keine Verarbeitung

                                End Select

                            End If


                        End If  ' ZAL63 ist immer angezeigt, da die Zeilen sonst allein in dieser Tabelle miteinander verbunden sind

                        ' jetzt SatzNr auf die Arraystruktur verteilen (H5V0507)
                        ' zuerst auf die Wohnung, dann den ersten verfügbaren Platz finden und füllen

                        ' die Wohnungen sind in der Reihenfolge der ListViewEhtNr,Items gelistet
                        For Z1 = 1 To 500

                            ' A record is matched on both apartment number parts. A record whose
                            ' apartment has no row is not kept. Records are read in file order, so
                            ' each row's columns 1 to 1000 hold record numbers in ascending order,
                            ' and the first 0 ends the list. Records beyond column 1000 are not
                            ' stored.
                            If TWohZalSatzNr(Z1, 1001) = HZalEhtNr1 And TWohZalSatzNr(Z1, 1002) = HZalEhtNr2 _
                            Then

                                ' die SatzNr in die (chronologisch) nächste freie Spalte einordnen
                                For Z2 = 1 To 1000  ' Spaltenschleife
                                    If TWohZalSatzNr(Z1, Z2) = 0 Then

                                        TWohZalSatzNr(Z1, Z2) = HZalSatzNr
                                        Exit For   ' Spaltenschleife
                                    End If
                                Next Z2

                                Exit For   ' Wohnungsschleife
                            End If

                        Next Z1

                    End If

                Next IndZalAnf


                ' The display is built from the table just filled, so it must come after the
                ' record loop.
                SubListViewAnzeigeAufbauStart()

            Next LVItemObjNr

            '-------------------------------------------------------

            Me.Cursor = Cursors.Default

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
            ".ListViewObjNr.SelectedIndexChanged, Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()
            End

        End Try
    End Sub


    ''' <summary>
    ''' This handler works like the house list's sort handler, but here columns 1 to 4 are sortable.
    ''' </summary>
    Private Sub ListViewEhtNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick

        ' die Routine ist für alle Spalten möglich

        Dim SpaltenNr As Integer

        Try

5:          SpaltenNr = e.Column

            If SpaltenNr = 0 Then Exit Sub  ' die erste Spalte ist nur eine Anzeigespalte

            ' damit werden evtl. Scroll-Balken unsichtbar
            ' breitere Spalte wird wegen der Sortierung eingefügt

            ' mit Eintrag vom 20-11-2013

            If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                ' Only lists with more rows than HListViewEhtNrMaxAnz are stretched to full
                ' height.
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ListViewEhtNr.BringToFront()
            End If


            HColTextGes = ListViewEhtNr.Columns(SpaltenNr).Text
            HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
            HColZeichenRechts = VB.Right(HColTextGes, 1)
10:         Select Case SpaltenNr

                Case Is = 1

                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf

                            HSortSpalte = 5      ' bei ** a Z **
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb

                            HSortSpalte = 1     ' bei ** z A **
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else   ' es ist eine Spalte mit Pfeil runter, es muss aber hinauf stehen

                            HSortSpalte = 1    ' bei ** a Z **
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select
12:

                Case Is = 2

                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf

                            HSortSpalte = 6    ' bei ** a Z **
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb

                            HSortSpalte = 2     ' bei ** z A **
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else   ' es ist eine Spalte mit Pfeil runter, es muss aber hinauf stehen

                            HSortSpalte = 2  ' bei ** a Z **
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select

20:

                Case Is = 3

                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf

                            HSortSpalte = 7      ' bei ** a Z **
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb

                            HSortSpalte = 3     ' bei ** z A **
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else   ' es ist eine Spalte mit Pfeil runter, es muss aber hinauf stehen

                            HSortSpalte = 3  ' bei ** a Z **
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select
30:

                Case Is = 4

                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf

                            HSortSpalte = 8      ' bei ** a Z **
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb

                            HSortSpalte = 4     ' bei ** z A **
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else   ' es ist eine Spalte mit Pfeil runter, es muss aber hinauf stehen

                            HSortSpalte = 4  ' bei ** a Z **
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select

                Case Else
                    ' Leaving here keeps the headers and the current order unchanged.
                    Exit Sub   ' weitere Spalten sind nicht sortierbar

            End Select

            ' das Blockdiagramm ist hier nicht zu verwenden, da es ist keine allgemeine Sub Routine vorhanden

            ' Suche nach Pfeilen oben
40:         For Z1 = 0 To ListViewEhtNr.Columns.Count - 1

                HSortSpalte1 = ListViewEhtNr.Columns(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)

                ' Every arrow is stripped before the clicked header gets its new text, so only one
                ' column ever shows an arrow.
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then

                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns(Z1).Text = HSortSpalte1

                End If
            Next Z1

            ' die angeklickte Überschrift mit Pfeil in der Spalte anzeigen

            ListViewEhtNr.Columns(SpaltenNr).Text = HColTextGes

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
            ".ListViewEhtNrColumnClick !" & vbCrLf & _
            "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()
            End

        End Try
    End Sub

    ''' <summary>
    ''' If the option is not yet checked, this handler only checks it and builds nothing itself. If
    ''' it is already checked, the display is rebuilt with the current dates.
    ''' </summary>
    Private Sub ButtonKontoAlleAnzNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKontoAlleAnzNeu.Click

        If RadioKontoAlleVon.Checked = False Then
            RadioKontoAlleVon.Checked = True
        Else
            SubListViewAnzeigeAufbauStart()
        End If

    End Sub


    ''' <summary>
    ''' Same rule as the other button, for the single-month option.
    ''' </summary>
    Private Sub ButtonKontoNurMonatAnzNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKontoNurMonatAnzNeu.Click

        If RadioKontoNurMonat.Checked = False Then
            RadioKontoNurMonat.Checked = True
        Else
            SubListViewAnzeigeAufbauStart()
        End If

    End Sub

    ''' <summary>
    ''' Same rule as the other buttons, for the carry-forward option.
    ''' </summary>
    Private Sub ButtonKontoNurVortraegeAnzNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKontoNurVortraegeAnzNeu.Click

        If RadioKontoNurVortraegeVon.Checked = False Then
            RadioKontoNurVortraegeVon.Checked = True
        Else
            SubListViewAnzeigeAufbauStart()
        End If

    End Sub

End Class
