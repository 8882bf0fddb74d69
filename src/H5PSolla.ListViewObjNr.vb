Partial Friend Class H5PSolla
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gives every label, input, list and button the field font of the start form, so this form
    ''' follows the font chosen there.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        Const MsgFile As String = "H5PSolla"
        Const MsgFilCod As String = "SubBsFelderAkt"
        Const MsgRtnCod As String = "400"
        On Error GoTo ERRORHandler

333:
        'BILDSCHIRMFELDER mit globaler Vorbelegung
        LblSollaUeb1.Font = Haus6Start.LblBsFontFelder.Font

        '***Haus Nummer
        ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font

        '***Sollstellung am
        LblSollaDatum.Font = Haus6Start.LblBsFontFelder.Font
        DTPSollaDatum.Font = Haus6Start.LblBsFontFelder.Font

        '***Ab Monat
        LblSollaAbMo.Font = Haus6Start.LblBsFontFelder.Font
        DTPSollaAbMo.Font = Haus6Start.LblBsFontFelder.Font

        '*** Buchungstext 1, 2 und 3
        LblSollaText1.Font = Haus6Start.LblBsFontFelder.Font
        TxtSollaText1.Font = Haus6Start.LblBsFontFelder.Font

        LblSollaText2.Font = Haus6Start.LblBsFontFelder.Font
        TxtSollaText2.Font = Haus6Start.LblBsFontFelder.Font

        LblSollaText3.Font = Haus6Start.LblBsFontFelder.Font
        TxtSollaText3.Font = Haus6Start.LblBsFontFelder.Font

        '***Anzeige Soll fertig
        LblSollaFertig.Font = Haus6Start.LblBsFontFelder.Font

        '*** Button für Sollstellung
        ButtonAnzeigeNeu.Font = Haus6Start.LblBsFontFelder.Font

        '***Anzeige Ehtn Nummer
        LblListViewAnzeigeEhtNr.Font = Haus6Start.LblBsFontFelder.Font
        ListViewAnzeigeEhtNr.Font = Haus6Start.LblBsFontFelder.Font

        '***Buchungstexte
        ListViewBuTexte.Font = Haus6Start.LblBsFontFelder.Font

        ButtonSollaStart.Font = Haus6Start.LblBsFontFelder.Font

        Exit Sub
ERRORHandler:
        ' Erl gives the last numeric label passed, such as 333, so those labels locate the failing
        ' step. FileClose() closes every open data file before End stops the whole program.
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & _
                                    vbCrLf & "Fehlerzeile = " & CStr(Err.Erl())
        Call H5PALLG2.SubFehlermeldung()
        FileClose()
        End

    End Sub

    ''' <summary>
    ''' Rebuilds the house list as a copy of the start form's list, with the same columns and items,
    ''' and selects the house selected there.
    ''' </summary>
    Private Sub SubListViewObjNrFuellen()
        Const MsgFile As String = "H5PSolla"
        Const MsgFilCod As String = "SubListViewObjNrFuellen"
        Const MsgRtnCod As String = "400"
        On Error GoTo ERRORHandler

        '*** Combobox Objekt Nummer füllen im Listview
150:
        '******** COLUMNS löschen im ListView *****************************************************
        ListViewObjNr.Columns.Clear()

        '******** Tabelle löschen in Listview*****************************************************
        ListViewObjNr.Items.Clear()

        '******** Sortierung der ListView-Objektnummer aufheben **********************************
        ListViewObjNr.ListViewItemSorter = Nothing

115:
        'COLUMN Spaltennummer und Text im ListView erzeugen
        For H5PKonst.Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count() - 1
            ' Columns keep the start form's text, width and alignment, so column indexes match.
            ' Column 1 holds the house number read on selection.
            ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(H5PKonst.Z1).Text, _
                                        Haus6Start.ListViewObjNr.Columns(H5PKonst.Z1).Width, _
                                        Haus6Start.ListViewObjNr.Columns(H5PKonst.Z1).TextAlign)
        Next

        ' With no houses stored, the list keeps its headers but stays empty and nothing is
        ' selected.
        If Haus6Start.ListViewObjNr.Items.Count() = 0 Then
            '=====================================================================
            'Tabelle enthält keine Datensätze
            '=====================================================================

            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Information, H5PKonst.HProgBez)
            Exit Sub
        End If

        '******* Kopie der ListView-Haus Items in ListView-Eigentuemersolla-Items ****************
180:
        ' Z1 and Z2 are shared counters in H5PKonst, so no routine called inside these loops may
        ' use them.
        For H5PKonst.Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count() - 1

            Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items(H5PKonst.Z1)

            ' Mit Add zufügen 
            H5PKonst.HText1 = Haus6Start.LVItemObjNr.SubItems(0).Text
            LVItemObjNr = Me.ListViewObjNr.Items.Add(H5PKonst.HText1)

            ' Subitems are copied for each column after the first, so every source item needs as
            ' many subitems as the start form has columns.
            For H5PKonst.Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count() - 1
                H5PKonst.HText1 = Haus6Start.LVItemObjNr.SubItems(H5PKonst.Z2).Text
                ' Mit Add zufügen 
                LVItemObjNr.SubItems.Add(H5PKonst.HText1)
            Next

        Next H5PKonst.Z1

200:
        'Markierten Datensatz suchen und in ListView markieren
        For H5PKonst.Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count() - 1
            If Haus6Start.ListViewObjNr.Items(H5PKonst.Z1).Selected = True Then
                ' Items were added in the start form's order while no sorter was set, so index Z1
                ' names the same house in both lists. This is why the sorter is cleared before
                ' copying.
                Me.ListViewObjNr.Items(H5PKonst.Z1).Selected = True
                Exit For
            End If
        Next

        ' The house selected in the start form's list is scrolled into view. With none selected,
        ' nothing is scrolled.
        If Me.ListViewObjNr.SelectedIndices.Count = 0 Then Exit Sub
        H5PKonst.HListViewObjNrIndex = Me.ListViewObjNr.SelectedIndices(0)
        If H5PKonst.HListViewObjNrIndex < 0 Then
            Exit Sub
        End If
        Me.ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()

        Exit Sub

ERRORHandler:
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & _
                                    vbCrLf & "Fehlerzeile = " & CStr(Err.Erl())
        Call H5PALLG2.SubFehlermeldung()
        FileClose()
        End

    End Sub

    ''' <summary>
    ''' Sorts the house list by the clicked column and switches direction on each click. The last
    ''' header character shows the direction. Column 0 holds only the selection marker and is not
    ''' sorted.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Const MsgFile As String = "H5PSolla"
        Const MsgFilCod As String = "ListViewObjNrColumnClick"
        Const MsgRtnCod As String = "400"
        On Error GoTo ERRORHandler

        '****** Tabelle sortieren in Listview *****************************************************
        '* Parameter:
        '***zu sortierende Spalte (e.Column)
        '******************************************************************************************
        If e.Column = 0 Then Exit Sub

        If Me.ListViewObjNr.Items.Count() > HListViewObjNrMaxAnz Then
            ' A list longer than HListViewObjNrMaxAnz is grown to full height and placed above
            ' overlapping controls.
            Me.ListViewObjNr.Height = HListViewObjNrHoeheVoll
            Me.ListViewObjNr.BringToFront()
        End If

6:      'Arrow UP oder Arrow Down entfernen
        H5PKonst.HColTextGes = Me.ListViewObjNr.Columns(e.Column).Text

7:      'HColTextOhneSortPfeil= letzte Spalten-Überschrift ohne Arrow Up - Down 
        ' The last header character is the direction marker. The shortened text is used only in
        ' the arrow cases, while a header without an arrow keeps its full text under Case Else.
        H5PKonst.HColTextOhneSortPfeil = VB.Left(H5PKonst.HColTextGes, Len(H5PKonst.HColTextGes) - 1)

8:      'Nur Arrow UP oder Arrow Down feststellen
        H5PKonst.HColZeichenRechts = VB.Right(H5PKonst.HColTextGes, 1)

        'Spaltennummer für Sortierung
10:
        ' Field numbers per column, descending/ascending: 1: 6/1, 2: 11/19, 3: 14/3, 4: 15/9, 5:
        ' 16/10, 7: 17/12, 8: 18/13.
        Select Case e.Column
            Case 1
                Select Case H5PKonst.HColZeichenRechts
                    Case H5PKonst.HPfeilSortAuf
                        'Feldinhalt von H bis A sortieren
                        H5PKonst.HSortSpalte = 6         'Feldnummer    sortiert von H bis A
                        ' Assigning ListViewItemSorter sorts the list at once, so HSortSpalte is
                        ' always set before the sorter. A trailing up arrow switches to the
                        ' descending field with a down arrow. A down arrow or no arrow switches to
                        ' the ascending field with an up arrow.
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                    Case H5PKonst.HPfeilSortAb
                        'Feldinhalt von A bis H sortieren
                        H5PKonst.HSortSpalte = 1         'Feldnummer    sortiert von A bis H
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                    Case Else
                        'Feldinhalt von A bis H sortieren
                        H5PKonst.HSortSpalte = 1       'Feldnummer    sortiert von A bis H
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                End Select
12:
            Case 2
                Select Case H5PKonst.HColZeichenRechts
                    Case H5PKonst.HPfeilSortAuf
                        'Feldinhalt von H bis A sortieren
                        H5PKonst.HSortSpalte = 11         'Feldnummer    sortiert von H bis A
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                    Case H5PKonst.HPfeilSortAb
                        'Feldinhalt von A bis H sortieren
                        H5PKonst.HSortSpalte = 19         'Feldnummer    sortiert von A bis H
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                    Case Else
                        'Feldinhalt von A bis H sortieren
                        H5PKonst.HSortSpalte = 19       'Feldnummer    sortiert von A bis H
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                End Select
            Case 3
                Select Case H5PKonst.HColZeichenRechts
                    Case H5PKonst.HPfeilSortAuf
                        'Feldinhalt von H bis A sortieren
                        H5PKonst.HSortSpalte = 14         'Feldnummer    sortiert von H bis A
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                    Case H5PKonst.HPfeilSortAb
                        'Feldinhalt von A bis H sortieren
                        H5PKonst.HSortSpalte = 3         'Feldnummer    sortiert von A bis H
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                    Case Else
                        'Feldinhalt von A bis H sortieren
                        H5PKonst.HSortSpalte = 3       'Feldnummer    sortiert von A bis H
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                End Select
            Case 4
                Select Case H5PKonst.HColZeichenRechts
                    Case H5PKonst.HPfeilSortAuf
                        'Feldinhalt von H bis A sortieren
                        H5PKonst.HSortSpalte = 15         'Feldnummer    sortiert von H bis A
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                    Case H5PKonst.HPfeilSortAb
                        'Feldinhalt von A bis H sortieren
                        H5PKonst.HSortSpalte = 9         'Feldnummer    sortiert von A bis H
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                    Case Else
                        'Feldinhalt von A bis H sortieren
                        H5PKonst.HSortSpalte = 9       'Feldnummer    sortiert von A bis H
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                End Select
            Case 5
                Select Case H5PKonst.HColZeichenRechts
                    Case H5PKonst.HPfeilSortAuf
                        'Feldinhalt von H bis A sortieren
                        H5PKonst.HSortSpalte = 16         'Feldnummer    sortiert von H bis A
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                    Case H5PKonst.HPfeilSortAb
                        'Feldinhalt von A bis H sortieren
                        H5PKonst.HSortSpalte = 10         'Feldnummer    sortiert von A bis H
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                    Case Else
                        'Feldinhalt von A bis H sortieren
                        H5PKonst.HSortSpalte = 10       'Feldnummer    sortiert von A bis H
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                End Select
            Case 7
                Select Case H5PKonst.HColZeichenRechts
                    Case H5PKonst.HPfeilSortAuf
                        'Feldinhalt von H bis A sortieren
                        H5PKonst.HSortSpalte = 17         'Feldnummer    sortiert von H bis A
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                    Case H5PKonst.HPfeilSortAb
                        'Feldinhalt von A bis H sortieren
                        H5PKonst.HSortSpalte = 12         'Feldnummer    sortiert von A bis H
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                    Case Else
                        'Feldinhalt von A bis H sortieren
                        H5PKonst.HSortSpalte = 12       'Feldnummer    sortiert von A bis H
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                End Select
            Case 8
                Select Case H5PKonst.HColZeichenRechts
                    Case H5PKonst.HPfeilSortAuf
                        'Feldinhalt von H bis A sortieren
                        H5PKonst.HSortSpalte = 18         'Feldnummer    sortiert von H bis A
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                    Case H5PKonst.HPfeilSortAb
                        'Feldinhalt von A bis H sortieren
                        H5PKonst.HSortSpalte = 13         'Feldnummer    sortiert von A bis H
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf
                    Case Else
                        'Feldinhalt von A bis H sortieren
                        H5PKonst.HSortSpalte = 13       'Feldnummer    sortiert von A bis H
                        Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                        'Spaltenarrow updaten
                        H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                End Select
            ' Column 6 and any column past 8 have no sort field, so the click changes nothing.
            Case Else
                Exit Sub
        End Select

        '***  entfernt  vom Spaltentext obere Pfeile
20:
        ' Every header loses its arrow before the clicked one gets its new text, so afterwards
        ' just one column shows a direction. Reversing this order would strip the arrow just set.
        For H5PKonst.Z1 = 0 To Me.ListViewObjNr.Columns.Count() - 1
            H5PKonst.HSortSpalte1 = Me.ListViewObjNr.Columns(H5PKonst.Z1).Text
            H5PKonst.HSortSpalte2 = VB.Right(H5PKonst.HSortSpalte1, 1)

            If H5PKonst.HSortSpalte2 = H5PKonst.HPfeilSortAuf Or _
                H5PKonst.HSortSpalte2 = H5PKonst.HPfeilSortAb Then
                H5PKonst.HSortSpalte1 = VB.Left(H5PKonst.HSortSpalte1, Len(H5PKonst.HSortSpalte1) - 1)
                Me.ListViewObjNr.Columns(H5PKonst.Z1).Text = H5PKonst.HSortSpalte1
            End If

        Next H5PKonst.Z1


        'upgedatetet Pfeil in Spaltentext   
110:
        Me.ListViewObjNr.Columns(e.Column).Text = H5PKonst.HColTextGes

        Exit Sub

ERRORHandler:
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" & _
                                     vbCrLf & "Fehlerzeile = " & CStr(Err.Erl())
        Call H5PALLG2.SubFehlermeldung()
        FileClose()
        End

    End Sub

    ''' <summary>
    ''' Loads the chosen house: checks its number, reads its record, sets the owner or tenant menus,
    ''' fills its flats and collects earlier booking texts from the ZAL file.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        Const MsgFile As String = "H5PSolla.vb"
        Const MsgFilCod As String = "ListViewObjNrIndexChanged"
        Const MsgRtnCod As String = "400"
        On Error GoTo ERRORHandler

100:
        'wird aufgerufen, wenn MAUSCLICK auf LISTVIEW-Feld stattfindet
        If Me.ListViewObjNr.Items.Count() = 0 Then Exit Sub
        ' SelectedIndexChanged also fires when the old item is deselected. That event finds
        ' nothing selected and is ignored, so the reload runs once per new choice.
        If Me.ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

200:
        '*** Anzeige sollfertig löschen
        LblSollaFertig.Text = Nothing
        ' A new house hides the completion notice left from an earlier posting.
        LblSollaFertig.Visible = False
        '*** alle Pfeile löschen
        For Each LVItemObjNr In ListViewObjNr.Items
            ' Column 0 shows ► only on the selected house and is blank on all others.
            If LVItemObjNr.Selected = False Then
                LVItemObjNr.SubItems(0).Text = Nothing
            Else
                ' ALT+25B6  ►   " +9658
                LVItemObjNr.SubItems(0).Text = "►"
            End If
        Next

        '*** Buchungtexte löschen
        ListViewBuTexte.Items.Clear()

        ListViewAnzeigeEhtNr.Items.Clear()

220:
        For Each LVItemObjNr In ListViewObjNr.SelectedItems

            ' IsNumeric is tested before CShort, because a failed conversion would go to the
            ' handler and end the program.
            If Not IsNumeric(LVItemObjNr.SubItems(1).Text) Then
                MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                Exit Sub
            End If

            H5PKonst.H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
            If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
                MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                Exit Sub
            End If

            '*** olst6 data file öffnen
            Call H5PALLG2.SubObj6Open()
            ' The house record is read and its file closed again at once. HObjEM from that record
            ' selects the owner (E) or tenant (M) menus below.
            Call H5PALLG2.SubObj6GetH()
            FileClose(H5PKonst.DNr6Obj)

240:
            '*** Eigentumer/Mieter anzeigen
            If H5PKonst.HObjEM = "E" Then
                ' Any HObjEM other than E or M leaves these four menu items as the previous house
                ' set them.
                MnuAusEinzE.Enabled = True
                MnuAusEinzM.Enabled = False
                MnuAusKonto.Text = H5PKonst.HMnuAusKontoTextE
                MnuAusVermo.Enabled = True
            End If

            If H5PKonst.HObjEM = "M" Then
                MnuAusEinzE.Enabled = False
                MnuAusEinzM.Enabled = True
                MnuAusKonto.Text = H5PKonst.HMnuAusKontoTextM
                MnuAusVermo.Enabled = False
            End If
            '==========  Menuefelder dynamisch ============================
            If H5PKonst.HObjEM = "E" Then
                ' Here every value other than E gets the tenant text.
                MnuAnzEhtKtoAuszug.Text = "Kontoauszug Eigentümer anzeigen"
            Else
                MnuAnzEhtKtoAuszug.Text = "Kontoauszug Mieter anzeigen"
            End If

            Me.Cursor = Cursors.WaitCursor
            Call SubListViewAnzeigeEhtNrFuellen()

            'ListViewAnzeigeEhtNr OLST61 enthält keine Datensätze
            If ListViewAnzeigeEhtNr.Items.Count = 0 Then
                ' A house without flats stops before any texts are loaded. The cursor is reset
                ' here because Exit Sub leaves the loop.
                MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbCrLf & _
                       "Keine weitere Verarbeitung möglich !" & vbCrLf & _
                       "keine Sollstellung möglich !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Me.Cursor = Cursors.Default
            Me.Cursor = Cursors.WaitCursor
            '*** vorhandene Buchungstexe einlesen
            ListViewBuTexte.Columns.Clear()

            ' The header carries the down arrow. The second column has width 0 and holds the sort
            ' key built below.
            ListViewBuTexte.Columns.Add("alte Buchungstexte übernehmen, Klick hier " & H5PKonst.HPfeilSortAb, _
                                        ListViewBuTexte.Width - H5PKonst.HW24 + H5PKonst.HW3, _
                                        HorizontalAlignment.Left)
            ListViewBuTexte.Columns.Add(Nothing, 0)

            ListViewBuTexte.Items.Clear()

            'Sortierung aufgheben
            ListViewBuTexte.ListViewItemSorter = Nothing

300:
            Call H5PALLG2.SubZal6Open()

            ' The ZAL file is read as fixed 500-byte records numbered from 1, and Int drops a
            ' trailing partial record, so a file of 12,345 bytes gives 24 records (24 × 500 =
            ' 12,000).
            H5PKonst.IndZalEnd = CInt(Int(FileLen(H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & "ZAL") / H5PKonst.HZal6SatzLen))

            FileClose(H5PKonst.DNr6Zal)

            '*** Lese Sätze und lade
320:
            ' The file is opened and closed around every single read, so no ZAL handle stays open
            ' between records.
            For H5PKonst.IndZalAnf = 1 To H5PKonst.IndZalEnd

                H5PKonst.HZalSatzNr = H5PKonst.IndZalAnf
                Call H5PALLG2.SubZal6Open()
                Call H5PALLG2.SubZal6GetH()
                FileClose(H5PKonst.DNr6Zal)

                ' Only ZAL63 and ZAL64 records supply booking texts; all other records are passed
                ' over.
                If H5PKonst.HZalSKZ = "ZAL63" Or H5PKonst.HZalSKZ = "ZAL64" Then

                    'Satzweise checken, ob Satz verarbeitet werden muß
                    H5PKonst.HBuTextSp = True
                    ' A joined text that starts with a control character (code below 32) or equals
                    ' 45 blanks is not offered.
                    HZwString1 = H5PKonst.HZalText1 & H5PKonst.HZalText2 & H5PKonst.HZalText3

                    ' '==== Satz verarbeiten ? =================================================
                    If Asc(VB.Left(HZwString1, 1)) < 32 Then
                        'Sätze mit Steuerzeichen am Anfang nicht verarbeiten
                        H5PKonst.HBuTextSp = False
                    ElseIf HZwString1 = Space(45) Then
                        'Sätze mit reinen Blanktext nicht verarbeiten
                        H5PKonst.HBuTextSp = False
                    Else
                        'Prüfen, ob BuText schon vorhanden im ListView
                        For H5PKonst.IndBuTexte = 0 To ListViewBuTexte.Items.Count - 1

                            'Wertabruf aus dem listView1
                            LVItemBuTexte = ListViewBuTexte.Items(H5PKonst.IndBuTexte)
                            ' Joined texts are compared exactly, so of identical texts only the
                            ' first one in file order is kept.
                            HZwString2 = LVItemBuTexte.SubItems(0).Text

                            If Asc(VB.Left(HZwString2, 1)) < 32 Then
                                H5PKonst.HBuTextSp = False
                            ElseIf HZwString2 = Space(45) Then
                                H5PKonst.HBuTextSp = False
                            ElseIf HZwString1 = HZwString2 Then
                                'Bu-Texte vergleichen: ist der Text schon vorhanden ?
                                H5PKonst.HBuTextSp = False
                                Exit For
                            End If
                        Next

                        'Satz verarbeiten
                        If H5PKonst.HBuTextSp = False Then GoTo LESEZAL63_64XXX

                        'BuTexte laden
                        LVItemBuTexte = ListViewBuTexte.Items.Add(HZwString1)

                        'Daten sortieren von A -> H  "Ab Datum" 
                        H5PKonst.HSortAlphaFeldAbVorgabe = HZwString1
                        ' The result goes into the hidden second column as the sort key. The
                        ' visible text stays as read.
                        Call H5PALLG2.SubSortAlphaFeldAb()
                        LVItemBuTexte.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)
                    End If

                End If
LESEZAL63_64XXX:

            Next H5PKonst.IndZalAnf

340:
            HMarkierteSpalte = 0
            ' Sorting runs once after all records are loaded, not after each added text.
            Call SubListViewBuTexteSORT()
            Me.Cursor = Cursors.Default
        Next LVItemObjNr

        Exit Sub

ERRORHandler:
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & _
                                     vbCrLf & "Fehlerzeile = " & Err.Erl.ToString()
        Call H5PALLG2.SubFehlermeldung()
        FileClose()
        End

    End Sub


End Class
