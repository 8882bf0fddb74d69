' Event handlers for a Windows Forms form that shows owner, bank and booking lists. Clicking an
' owner-list header sorts that list, and the sort state is kept as an arrow character at the end
' of the header text. Selecting banks fills the display lists one bank at a time through
' SubListViewAnzeigeAufbau, which reads the bank number from the shared field HBK. Owner rows are
' printed or previewed by loading each record from file into shared fields before the print
' document runs. Menu items hand values to other forms through shared fields and disable this form
' while those forms are open.
Imports System.Math

Partial Friend Class H5PEinUeb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The header text itself stores the sort state, so no separate flag is kept. A header with no
    ''' arrow sorts ascending on its own column and gets the up arrow. Clicking it again swaps the
    ''' up arrow for the down arrow and sorts on the column number plus four. A third click goes
    ''' back to the up arrow and the plain column. Each branch sets HSortSpalte before it assigns a
    ''' new CompareByColumnA, because setting ListViewItemSorter sorts the list at once.
    ''' </summary>
    Private Sub ListViewEhtNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick

        '* Bei Anklicken einer Spaltenüberschrift wird die Liste nach dieser Spalte sortiert !
        ' ************************************************************************************
        Try
4:
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~ bei der Spalte 0 wird gar nichts sortiert (hier ist nur ein Pfeil
            ' ~~~~zur Anzeige des ausgewählten Satzes vorgesehen !
            ' ******************************************************************************
            If e.Column = 0 Then GoTo AusgangSort

            ' Clicking a sortable header while the list holds more than HListViewEhtNrMaxAnz rows
            ' enlarges the list to its full height and brings it in front of any overlapping
            ' controls. Nothing in this handler shrinks it back.
            If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                Me.ListViewEhtNr.BringToFront()
            End If

            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~Spaltenkopf von der geklickten Spalte zwischenpeichern
            '~~~~ AUF- oder AB-Pfeil wird bereits genauso wie Text berücksichtigt
            ' ******************************************************************

            HColTextGes = ListViewEhtNr.Columns(e.Column).Text   'Spaltenkopf komplett wie er angeklickt wurde
            ' This split assumes an arrow may be the last character. HColTextOhneSortPfeil is used
            ' only in the branches where an arrow was found, so a header without an arrow keeps
            ' its full text through the Case Else path.
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, (Len(HColTextGes) - 1))   'Text, ohne letztes Zeichen
            ' Only this one character is compared against HPfeilSortAuf and HPfeilSortAb below, so
            ' a header whose real text happens to end in an arrow character would be read as
            ' already sorted.
            HColZeichenRechts = Strings.Right(HColTextGes, 1)  'letztes Zeichen

10:

            '############################################################
            '!!!! SORTIEREN LISTVIEW NACH SPALTEN und Sortierpfeil setzen
            '############################################################

            Select Case e.Column

                'Spalte 0 wurde bereits oben abgehandelt !


                'Sortierung der Spalten in Reihenfolge der Spaltenköpfe:
                '******************************************************

                Case 1                          'Sortierung nach Spalte 1 (Postleitzahl) geklickt
                    ' Example for column 1. If the header ends in HPfeilSortAuf, HSortSpalte
                    ' becomes 5 and the up arrow is swapped for the down arrow. If it ends in
                    ' HPfeilSortAb, HSortSpalte becomes 1 and the up arrow returns. With no arrow,
                    ' HSortSpalte becomes 1 and the up arrow is appended.
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf                  'wenn bereits 0 dann soll jetzt1 werden
                            HSortSpalte = 5                 ' Sortierung nach aufst. Sortierspalte
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb                   'wenn bereits 1 dann soll jetzt 0 werden
                            HSortSpalte = 1                 ' Sortierung nach aufst. Sortierspalte
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else                           'noch keine Sortierung
                            HSortSpalte = 1                 'Spalte 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:

                ' This follows the same three-state cycle as column 1: the sort alternates between
                ' column 2 and column 6.
                Case 2                               'Sortierung nach Spalte 2 (Anrede) geklickt
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf                  'wenn bereits 0 dann soll jetzt1 werden
                            HSortSpalte = 6                 ' Sortierung nach aufst. Sortierspalte
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb                   'wenn bereits 1 dann soll jetzt 0 werden
                            HSortSpalte = 2                 ' Sortierung nach aufst. Sortierspalte
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else                           'noch keine Sortierung
                            HSortSpalte = 2                 'Spalte 2
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
20:

                ' This follows the same cycle: the sort alternates between column 3 and column 7.
                Case 3                           'Sortierung nach Spalte 3 (Nachname 1) geklickt
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf                  'wenn bereits 0 dann soll jetzt1 werden
                            HSortSpalte = 7                 ' Sortierung nach aufst. Sortierspalte
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb                   'wenn bereits 1 dann soll jetzt 0 werden
                            HSortSpalte = 3                 ' Sortierung nach aufst. Sortierspalte
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else                           'noch keine Sortierung
                            HSortSpalte = 3                 'Spalte 3
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
30:

                ' This follows the same cycle: the sort alternates between column 4 and column 8.
                Case 4                           'Sortierung nach Spalte 4 (Straße) geklickt
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf                  'wenn bereits 0 dann soll jetzt1 werden
                            HSortSpalte = 8                 ' Sortierung nach aufst. Sortierspalte
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb                   'wenn bereits 1 dann soll jetzt 0 werden
                            HSortSpalte = 4                 ' Sortierung nach aufst. Sortierspalte
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else                           'noch keine Sortierung
                            HSortSpalte = 4                 'Spalte 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                ' Columns beyond 4 leave both the sort order and all header texts unchanged.
                Case Else
                    GoTo AusgangSort

            End Select

40:

            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~Alle Spaltentexte auf Pfeilzeichen untersuchen
            '~~~~ Pfeilzeichen entfernen, damit nicht untereinander verwechselt wird !
            ' *********************************************************************

            For Z1 = 0 To ListViewEhtNr.Columns.Count - 1  'Alle Spaltenköpfe
                ' Every header is stripped of a trailing arrow before the clicked header gets its
                ' new text. This leaves at most one header showing an arrow, so a stale arrow on
                ' another column cannot later be taken as that column's sort state.
                HSortSpalte1 = ListViewEhtNr.Columns.Item(Z1).Text   ' Spaltenkopftext
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)                'letztes Zeichen
                ' Or is evaluated on both sides here, but both operands are plain string
                ' comparisons, so that makes no difference.
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then   ' wenn es ein Pfeil ist, wird er abgeschnitten
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)  'Text, ohne letztes Zeichen
                    ListViewEhtNr.Columns.Item(Z1).Text = HSortSpalte1        'Text bereinigt
                End If
            Next

            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~auf den anzuzeigenden angeklickten Headertext rückstellen
            ' ~~~~ jetzt aber mit Pfeilzeichen !
            ' *********************************************************************
            ListViewEhtNr.Columns(e.Column).Text = HColTextGes

' This label is the common exit for column 0, for columns beyond 4, and for normal completion.
AusgangSort:
            Exit Sub

        Catch ex As Exception
            ' Err.Erl returns the last numeric line label passed before the exception, such as 4
            ' or 10. That tells the message roughly which stage failed. SubFehlermeldung reports
            ' the text, FileClose without arguments closes every file opened with FileOpen, and
            ' End then terminates the whole application instead of returning to the form.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                ".ListViewEhtNr.ColumnClick !" & vbCrLf & _
                "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The handler rebuilds both result lists from scratch on every selection change. Each selected
    ''' bank's bookings are appended in turn, so selecting several banks shows them together. HBK
    ''' keeps the number of the last bank processed, and later calls read it from there.
    ''' </summary>
    Private Sub ListViewBanken_SelectedIndexChanged(ByVal sender As Object, _
                                                    ByVal e As System.EventArgs) _
                                                    Handles ListViewBanken.SelectedIndexChanged
        '------------------------------------------------------------------------------
        ' Auswahl aller Buchungen eines Bankkontos ab 01.01.xx aufsteigend nach Kontoauszug und Bu.Dat
        '------------------------------------------------------------------------------

        Try
400:
            ' Both lists are cleared here because SubListViewAnzeigeAufbau only appends. Without
            ' this step, every selection change would add duplicate rows.
            ListViewAnzeige.Items.Clear()
            ListViewUSt.Items.Clear()

            If ListViewBanken.Items.Count = 0 Then GoTo AusgangSelectedBanken

415:
            ' Column 0 of each row acts as the selection marker: selected rows get the arrow and
            ' all other rows are blanked. The marker therefore always matches the current
            ' selection.
            For Each LVItemBanken In ListViewBanken.Items
                If LVItemBanken.Selected = False Then
                    LVItemBanken.SubItems(0).Text = Nothing
                Else
                    LVItemBanken.SubItems(0).Text = "►"
                End If
            Next

            If ListViewBanken.SelectedItems.Count = 0 Then GoTo AusgangSelectedBanken

450:
            For Each LVItemBanken In ListViewBanken.SelectedItems
                HZwAlphaFeld = LVItemBanken.SubItems(2).Text    'IBAN-Nr.
                ' A missing IBAN only triggers a warning. The bookings for that bank are still
                ' displayed.
                If CBool(FunAlphaFeldPruefen(HZwAlphaFeld)) = False Then
                    MsgBox("Die IBAN-Nr. für die markierte Bank fehlt !", vbQuestion, HProgBez)
                End If
                HText1 = LVItemBanken.SubItems(1).Text      'Bk-Nr. (=lfd.Bankkontun)
                ' Text that is not numeric stops the whole handler. Rows already appended for
                ' earlier selected banks stay in the list, and later selected banks are skipped.
                ' Numeric text outside the Short range passes IsNumeric but makes CShort throw,
                ' which leads into the Catch path and ends the program.
                If IsNumeric(HText1) = False Then
                    MsgBox(" Bank-Nr. falsch ! " & vbCrLf & _
                           "Keine Anzeige für diese Bank möglich !", vbQuestion, HProgBez)
                    Exit Sub
                Else
                    HBK = CShort(HText1)    ' wird in FunBk verwendet
                End If
                ' This runs once per selected bank with HBK already set, which is why the list is
                ' cleared only at the top.
                Call SubListViewAnzeigeAufbau() 'fügt an listViewAnzeige an (nicht zu Anfang löschen !)
            Next

AusgangSelectedBanken:
            Exit Sub

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                ".ListViewBanken.Selected !" & vbCrLf & _
                "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The popup appears at an offset of 800 by 10 pixels from the top-left corner of ListViewUSt,
    ''' converted to screen coordinates so that it follows the list wherever the form is placed.
    ''' </summary>
    Private Sub LblListViewUStHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewUStHilfe.Click
        Hilfe = "Zur Vorbereitung der USt.-Erklärung im System der Ist-Versteuerung"
        Hilfe = Hilfe & vbCrLf & "finden Sie hier alle Zahlungen zusammengefasst."
        Help.ShowPopup(Me, Hilfe, ListViewUSt.PointToScreen(New System.Drawing.Point(800, 10)))

    End Sub

    ''' <summary>
    ''' This uses the same placement as the USt help, anchored to ListViewAnzeige with a vertical
    ''' offset of 20 pixels.
    ''' </summary>
    Private Sub LblListViewAnzeigeHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.Click
        Hilfe = "Die Einnahmenüberschussrechnung zeigt alle gebuchten Zahlungen" & _
        " des gewählten Bankkontos "
        Hilfe = Hilfe & vbCrLf & "oder aller Bankkonten."
        Help.ShowPopup(Me, Hilfe, ListViewAnzeige.PointToScreen(New System.Drawing.Point(800, 20)))

    End Sub

    ''' <summary>
    ''' Changing the end date clears both result lists, so rows computed for the old date range are
    ''' never shown next to the new one. The lists stay empty until they are rebuilt through a bank
    ''' selection or ButtonAnzNeu.
    ''' </summary>
    Private Sub DTPDatumBis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPDatumBis.TextChanged
        ListViewAnzeige.Items.Clear()
        ListViewUSt.Items.Clear()
    End Sub

    ''' <summary>
    ''' The start date follows the same rule as the end date.
    ''' </summary>
    Private Sub DTPDatumVon_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPDatumVon.TextChanged
        ListViewAnzeige.Items.Clear()
        ListViewUSt.Items.Clear()
    End Sub

    ''' <summary>
    ''' Each selected owner row gets its own preview dialog, so with three rows selected the user
    ''' sees three previews in turn. Printing happens only for previews the user closes with OK. The
    ''' record number is taken from the last column of the row.
    ''' </summary>
    Private Sub DruckvorschauWoh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DruckvorschauWoh.Click

        Try
5:
            ' Eigentümer einer Wohneinheit in ein Adressetikett eintragen
            ' *********************************************************************************	
            If ListViewEhtNr.Items.Count = 0 Then GoTo AusgangDruckvorschauWoh

            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Für die Druckausgabe müssen die Woh.-Eigentümer markiert sein!", vbCritical, HProgBez)
                GoTo AusgangDruckvorschauWoh
            End If

15:
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                '**************************************************
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text   'Übergabearray
                ' A record number that is not numeric ends the loop, so any rows after it are
                ' neither previewed nor printed.
                If IsNumeric(HText1) = False Then
                    MsgBox("Interner Fehler in " & Me.Name & ".DruckVorschauWoh !")
                    GoTo AusgangDruckvorschauWoh
                Else
                    HEhtSatzNr = CInt(HText1)
                End If
                ' HEhtSatzNr is set before the file is opened and read. The file is closed again
                ' straight after each read, so it is not held open while a dialog is showing.
                Call SubEht6Open()                                      'Datei HS6Eht wird geöffnet
                Call SubEht6GetH()
                FileClose(DNr6Eht)                                      'Datei HS6Eht wird geschlossen
                ' The address is built from the shared fields just loaded. PrintDocument1 then
                ' prints whatever this step left behind for the current row.
                Call SubDruAnschriftWohBilden()
                PrintPreviewDialog1.Document = PrintDocument1
                PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)

                ' dem Druckdokument wird von hier der Focus übergeben und der Druck gestartet
                '**************************************************************************
                If PrintPreviewDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    PrintDocument1.Print()
                End If
            Next

AusgangDruckvorschauWoh:
            Exit Sub

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                ".DruckvorschauWoh !" & vbCrLf & _
                "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' A single printer dialog covers all selected rows, so its settings apply to every label. Each
    ''' selected row is then printed directly with no preview, using the same load-record,
    ''' build-address, print sequence as the preview handler.
    ''' </summary>
    Private Sub DruckenWoh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DruckenWoh.Click

        Try
20:
            ' Eigentümer einer Wohneinheit in ein Adressetikett eintragen
            ' *********************************************************************************	
            If ListViewEhtNr.Items.Count = 0 Then GoTo AusgangDruckenWoh

            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Für die Druckausgabe müssen die Woh.-Eigentümer markiert sein!", vbCritical, HProgBez)
                GoTo AusgangDruckenWoh
            End If

            '*Printdialog *** Drucker Dialogfenster
            '***************************************
            PrintDialog1.Document = PrintDocument1
            ' These options enable selection, print-to-file and page ranges. Because the dialog's
            ' Document is PrintDocument1, the user's choices end up in that document's printer
            ' settings.
            PrintDialog1.AllowSelection = True
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = True
            ' Cancelling the dialog prints nothing and leaves the selection unchanged.
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                    '**************************************************

                    HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text   'Übergabearray
                    ' A record number that is not numeric stops printing for that row and all
                    ' remaining rows. Labels already sent to the printer are not affected.
                    If IsNumeric(HText1) = False Then
                        MsgBox("hier interner Fehler in " & Me.Name & ".DruckenWoh !")
                        GoTo AusgangDruckenWoh
                    Else
                        HEhtSatzNr = CInt(HText1)
                    End If
                    Call SubEht6Open()                                      'Datei HS6Eht wird geöffnet
                    Call SubEht6GetH()
                    FileClose(DNr6Eht)                                      'Datei HS6Eht wird geschlossen
                    Call SubDruAnschriftWohBilden()
                    ' The line counter is reset before each Print call so that every label's print
                    ' job starts counting lines from zero.
                    HDruZ2 = 0                                      ' Druckzeilenzähler Zeile 2

                    ' dem Druckdokument wird von hier der Focus übergeben und der Druck gestartet
                    '**************************************************************************
                    PrintDocument1.Print()     ' von hier aus !

                Next
            End If 'If PrintDialog1.ShowDialog()

AusgangDruckenWoh:
            Exit Sub

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                ".Drucken Woh !" & vbCrLf & _
                "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try


    End Sub

    ''' <summary>
    ''' The display is rebuilt with whatever HBK and date range are current. HBK keeps the value
    ''' left by the last bank selection.
    ''' </summary>
    Private Sub ButtonAnzNeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeu.Click
        Call SubListViewAnzeigeAufbau()
    End Sub

    Private Sub ButtonAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeu.MouseEnter
        ' The hover colours are read from labels on Haus6Start. Changing those labels changes the
        ' highlight for every button and help label here.
        ButtonAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeu.MouseLeave
        ButtonAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' The help labels use the same enter and leave colour pair as ButtonAnzNeu.
    ''' </summary>
    Private Sub LblDatumBisHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblDatumBisHilfe.MouseEnter
        LblDatumBisHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblListViewAnzeigeHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.MouseEnter
        LblListViewAnzeigeHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblListViewUStHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewUStHilfe.MouseEnter
        LblListViewUStHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblDatumBisHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblDatumBisHilfe.MouseLeave
        LblDatumBisHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblListViewAnzeigeHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.MouseLeave
        LblListViewAnzeigeHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblListViewUStHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewUStHilfe.MouseLeave
        LblListViewUStHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    '*****************************************************************************************************
    '* Eigentümer Namen = Eht. gewählt
    '*****************************************************************************************************
    Private Sub ListViewEhtNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                Handles ListViewEhtNr.SelectedIndexChanged

        Try
25:
            ' When the selection becomes empty, the handler returns early, so the arrow markers
            ' from the previous selection stay in column 0.
            If ListViewEhtNr.Items.Count = 0 Then GoTo AusgangListViewEhtNrSelectedIndex
            If ListViewEhtNr.SelectedItems.Count = 0 Then GoTo AusgangListViewEhtNrSelectedIndex

            ' Column 0 shows the arrow on selected owner rows and is blank on all others. This
            ' mirrors the marking in the bank list.
            For Each LVItemEhtNr In ListViewEhtNr.Items
                If LVItemEhtNr.Selected = False Then
                    LVItemEhtNr.SubItems(0).Text = Nothing
                Else
                    LVItemEhtNr.SubItems(0).Text = "►"
                End If

            Next

AusgangListViewEhtNrSelectedIndex:
            Exit Sub

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                ".ListViewEhtNrSelected !" & vbCrLf & _
                "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try


    End Sub

    ' ********************************************************************************************
    ' *****************************************************************************************
    Private Sub MnuAnzStObj_Click(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        Try

112:
            ' anzeigen der Stammdaten  ( einschließlich Banken, ohne weitere Recherchenmöglichkeiten
            '*********************************************************************************
            If ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                       "Nur Aufruf" & vbCrLf & _
                       ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                       ">Häuser bearbeiten<" & vbCrLf & _
                       ">Haus erfassen< " & vbCrLf & _
                        "möglich !", vbExclamation, HProgBez)
                GoTo Ausgangz112
            End If

            ' The object number is handed over through a shared field because Show passes no
            ' arguments.
            HUebergabeObjNr = H6ObjNr               'Übergabe Objekt-Nr.

133:
            ' HAufrufObj1Anz records which form made the call. This form is then disabled, because
            ' Show is modeless and would otherwise leave this form usable alongside the called
            ' one.
            HAufrufObj1Anz = "EinUeb"
            Me.Enabled = False
            H5PObj1Anz.Show()

Ausgangz112:

            Exit Sub

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                ".MnuAnzStObj !" & vbCrLf & _
                "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub MnuAnzJour_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzJour.Click

        Try
            ' Bank-Journalanzeige
            ' *************************************
160:

            ' HBK of 0 stands for all banks, for which no journal can be shown.
            If HBK = 0 Then
                MsgBox("Bank-Journal nicht für alle Banken möglich !", vbCritical, HProgBez)
                GoTo AusgangAnzJour
            End If

            ' Only bank numbers up to 6 get past this check. For example, selecting a bank row
            ' whose number column reads 3 sets HBK to 3, which is then handed over as
            ' HUebergabeBk.
            If HBK > 6 Then   ' weitere Banken Nr. 7-9 nicht berücksichtigt
                MsgBox("Kein Bankkonto markiert !" & vbCrLf & _
                    "Ein Bankonto anklicken !", vbCritical, HProgBez)
                GoTo AusgangAnzJour
            End If

            HUebergabeBk = HBK   ' Bank-Nr. zwischenspeichern

173:
            ' This uses the same hand-over pattern as the master-data menu: the caller tag is set,
            ' this form is disabled, and the journal form is shown modelessly.
            HAufrufJourAnz = "EinUeb"
            Me.Enabled = False
            H5PJourAnz.Show()


AusgangAnzJour:
            Exit Sub

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                ".MnuAnzeigeBankJournal !" & vbCrLf & _
                "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click

        ' Hintergrundfarbe der Bildschirmanzeige einstellen
        ' *************************************************
        '*********************************************************************
        '* Initial wird "BackColor" auf "LightGray" eingestellt !
        '*********************************************************************
        Try
34:
            ' The colour is chosen on Haus6Start first and then copied here, so this call must
            ' come before the assignment to take the new colour.
            Call Haus6Start.SubBsBackColor()
            Me.BackColor = Haus6Start.BackColor

            Exit Sub

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                ".MnuAnsichtBsBackColor !" & vbCrLf & _
                "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


    '*****************************************************************************************************
    '* Ändern der Schriftarten in den FELDERN !
    '*****************************************************************************************************
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                                            Handles MnuAnsichtBsFontFelder.Click

        '******************************************************************
        ' Schriftart und Schriftgröße der Darstellung in der!!!
        '   Auswahl von erlaubten Schriftarten, Farben und Größen, wie
        '           Word oder Excel !
        '*****************************************************************
        Try
50:
            ' The font choice is made and stored through Haus6Start. SubBsFelderAkt then applies
            ' it to this form's fields, so the order of the two calls matters.
            Call Haus6Start.SubBsSchriftFelder()
            Call SubBsFelderAkt()

            Exit Sub

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                ".MnuAnsichtBsFontFelder !" & vbCrLf & _
                "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
