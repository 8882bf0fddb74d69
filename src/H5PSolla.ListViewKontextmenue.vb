' Handles header sorting, context-menu actions and display behaviour for the lists on the H5PSolla
' form. The header sort reads the last character of column 0's caption to choose between two arrow
' markers. It stores an index in the shared HSortSpalte before assigning a new CompareByColumnA
' sorter, which reads that index. The menu handlers take a record number from the last column of
' each selected row of ListViewAnzeigeEhtNr and load that record. They then fill shared hand-over
' variables, set a caller tag "Solla", disable this form and show a detail form. Every Catch
' builds a message for SubFehlermeldung, closes all files and ends the program.
Imports System.Collections
Imports System.Windows.Forms
Imports microsoft.VisualBasic
Partial Class H5PSolla
    Inherits System.Windows.Forms.Form

    '*******************************************************
    ' Subroutine Sortierung ListView
    ' Schaltfläche Überschrift
    '*******************************************************
    Private Sub SubListViewBuTexteSORT()
        Try
            ' Only column 0 gets sorted; for any other marked column the routine returns without
            ' changing the header or the order.
            If HMarkierteSpalte <> 0 Then
                Exit Sub
            End If
3:          HColTextGes = ListViewBuTexte.Columns(HMarkierteSpalte).Text
            '*** Sortierpfeil ermitteln
            '*** 2 Leerzeichen + Pfeil !
4:          HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)
5:          HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)
            '*****
12:
            ' The last caption character decides the next state. A header without either arrow
            ' constant falls into Case Else and is treated as unsorted.
            Select Case HColZeichenRechts
                ' Example: a caption of "Text" followed by HPfeilSortAuf matches here. HSortSpalte
                ' becomes 1 and the caption becomes "Text" followed by HPfeilSortAb.
                Case HPfeilSortAuf         ' aufsteigend Pfeil nach oben
                    '*** Pfeilanzeige   1=ab  0=auf
                    HSortSpalte = 1   '*** 1 = absteigend
                    '**** Pfeil absteigend anhängen ********
                    ListViewBuTexte.ListViewItemSorter = New CompareByColumnA
                    ' HColTextOhneSortPfeil drops only the final character, so the arrow constants
                    ' are matched and swapped as single characters. With an empty caption, Left
                    ' gets a length of -1, which raises an error and leads into the Catch.
                    HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb 'absteigend Pfeil nach unten
                Case HPfeilSortAb          ' absteigend Pfeil nach unten
                    '*** Pfeilanzeige   1=ab  0=auf
                    HSortSpalte = 0   '*** 0 = aufsteigend
                    '**** Pfeil aufsteigend anhängen ********
                    ListViewBuTexte.ListViewItemSorter = New CompareByColumnA
                    ' The next click on this header matches the HPfeilSortAuf case again, so
                    ' repeated clicks alternate between the two arrows.
                    HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf 'aufsteigend Pfeil nach oben
                Case Else
                    '*** Pfeilanzeige   1=ab  0=auf
                    HSortSpalte = 0   '*** 0 = aufsteigend
                    '**** Pfeil aufsteigend anhängen ********
                    ListViewBuTexte.ListViewItemSorter = New CompareByColumnA
                    ' Here no arrow is stripped, because the caption had none; the arrow is
                    ' appended to the full text.
                    HColTextGes = HColTextGes & HPfeilSortAuf  'aufsteigend Pfeil nach oben
            End Select

            '*** Spaltenüberschrift in Listview zuweisen
            ListViewBuTexte.Columns(0).Text = HColTextGes
        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed before the exception, which places the
            ' failure within the routine.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewBuTexteSort !" & vbNewLine & _
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened with FileOpen before End stops
            ' the whole application.
            FileClose()
            End
        End Try
    End Sub

    '*******************************************************
    ' Sortiermodul
    '*******************************************************
    Friend Class CompareByColumnA
        Implements IComparer
        ''' <summary>
        ''' Orders two ListViewItems by the text of the subitem at index HSortSpalte, using
        ''' culture-sensitive String.Compare. HSortSpalte is shared state, so it has to be set
        ''' before the sorter is assigned, as SubListViewBuTexteSORT does.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare

24:
            Try
25:
                ' A row with fewer subitems than HSortSpalte + 1 makes SubItems throw, which ends
                ' the program through the Catch below.
                Return String.Compare( _
                    CType(x, ListViewItem).SubItems(CInt(HSortSpalte)).Text, _
                    CType(y, ListViewItem).SubItems(CInt(HSortSpalte)).Text)
            Catch ex As Exception
                HSubFehlerText1 = "Fehler in der Routine H5PSolla.Sortierung Function Compare() !" _
                    & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
                SubFehlermeldung()
                FileClose()
                End
            End Try
        End Function    ' Compare
    End Class   'CompareByColumnA

    '*******************************************************
    ' Schaltfläche auswerten
    '*******************************************************

    Private Sub MnuAnzEhtKtoAuszug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtKtoAuszug.Click
111:
        Try
            '*** prüfen, ob Saldenliste von der Summenzeile gestartet wird
            If ListViewAnzeigeEhtNr.Items.Count = 0 Then
                ' An empty list means there is nothing to act on, so the menu does nothing.
                Exit Sub
            End If
            '*** prüfen ob Markierung in der Saldenliste
            If ListViewAnzeigeEhtNr.SelectedItems.Count = 0 Then
                ' With rows present but none selected, the user is told to click a row and nothing
                ' is loaded.
                MsgBox("Keine Zeile für die Anzeige markiert !" & vbNewLine & _
                       "Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            '****** Mehrfachzuordnung auswerten ******
            For Each LVItemAnzeigeEhtNr In ListViewAnzeigeEhtNr.SelectedItems
                '*** Nummer auslesen ***
                HText1 = LVItemAnzeigeEhtNr.SubItems(ListViewAnzeigeEhtNr.Columns.Count - 1).Text
                '*** Nummer auf Zahl prüfen
                If IsNumeric(HText1) Then
                    ' Only numeric texts get here; for example "12" gives record 12. Non-numeric
                    ' rows are skipped without a message, and a value too large for Integer raises
                    ' an error into the Catch.
                    HEhtSatzNr = CInt(HText1)
                    ' Open, read and close run in this order for each selected row. Closing
                    ' DNr6Eht right after the read keeps the file from staying open while the
                    ' other form is shown.
                    SubEht6Open()
                    SubEht6GetH()
                    FileClose(DNr6Eht)
                    ' The two numbers read for the record are handed to the statement form through
                    ' shared variables.
                    HUebergabeEht1Nr = HEhtNr1
                    HUebergabeEht2Nr = HEhtNr2
                    '*** Kontoauszug-Control aufrufen
330:                HAufrufKontoAnz = "Solla"
                    '*** aufrufendes Formular deaktivieren
                    Me.Enabled = False
                    '*** Kontoauszug-Control aufrufen
                    H5PKontoAnz.Show()
                End If
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuSollaAnzEhtKtoAuszug !" & vbNewLine & _
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            ' Closes all open files before End, so none stay open after the error.
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Works like the statement menu: each numeric selected row is read and the record display form
    ''' is shown. No hand-over numbers are copied here.
    ''' </summary>
    Private Sub MnuAnzEhtStamm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtStamm.Click
111:
        Try
            '*** prüfen, ob Saldenliste von der Summenzeile gestartet wird
            If ListViewAnzeigeEhtNr.Items.Count = 0 Then
                Exit Sub
            End If
            '*** prüfen ob Markierung in Saldenliste
            If ListViewAnzeigeEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Keine Wohnung markiert !" & vbNewLine & _
                       "Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            '****** Mehrfachzuordnung auswerten ******
            For Each LVItemAnzeigeEhtNr In ListViewAnzeigeEhtNr.SelectedItems
                '*** Nummer auslesen ***
                HText1 = LVItemAnzeigeEhtNr.SubItems(ListViewAnzeigeEhtNr.Columns.Count - 1).Text
                '*** Nummer auf Zahl prüfen
                If IsNumeric(HText1) Then
                    HEhtSatzNr = CInt(HText1)
                    SubEht6Open()
                    SubEht6GetH()
                    ' The file is closed before H5PEhtAnz is shown. The form stays disabled after
                    ' this handler returns, since nothing here re-enables it.
                    FileClose(DNr6Eht)
                    '*** Eht-Anzeige-Control aufrufen
133:                HAufrufEhtAnz = "Solla"
                    '*** aufrufendes Formular deaktivieren
                    Me.Enabled = False
                    '*** Eht-Anzeige-Control aufrufen
                    H5PEhtAnz.Show()
                End If
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuSollaAnzEhtStamm !" & vbNewLine & _
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' SubBsBackColor runs on the start form, and this form then copies the start form's resulting
    ''' BackColor so both match.
    ''' </summary>
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        Try
34:         Haus6Start.SubBsBackColor()
            '*** akt. Hintergrundfarbe dieser Form zuordnen
            Me.BackColor = Haus6Start.BackColor
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsBackColor !" & vbNewLine & _
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        Try
            '*** Bildschirmschrift-Menü aufrufen
50:         Haus6Start.SubBsSchriftFelder()
            ' After the field font is chosen on the start form, SubBsFelderAkt applies it to this
            ' form's fields.
            SubBsFelderAkt()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontFelder !" & vbNewLine & _
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        Try
            '*** Bildschirmschrift-Menü aufrufen
40:         Haus6Start.SubBsSchriftMenus()
            '*** neuen Font der Form zuordnen
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            ' The menu font is kept in a label on the start form; both menu strips copy it so they
            ' stay alike.
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontMenus !" & vbNewLine & _
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewBuTexte_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewBuTexte.Leave
        ' Leaving the list always shrinks it back to its small height, whatever size a click gave
        ' it.
        ListViewBuTexte.Height = HListViewBuTexteHoeheKlein
        ' The enter and leave colours are read from the BackColor of two labels on the start form.
        ListViewBuTexte.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewBuTexte_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewBuTexte.MouseLeave
        ListViewBuTexte.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewBuTexte_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewBuTexte.MouseEnter
        ListViewBuTexte.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Opens the object master-data display for the current H6ObjNr. The caller tag "Solla" is set
    ''' and this form is disabled before showing it.
    ''' </summary>
    Private Sub MnuAnzStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        '*** Stammdatenanzeige aufrufen
        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "Solla"
        '*** aufrufendes Formular deaktivieren
        Me.Enabled = False
        H5PObj1Anz.Show()
    End Sub

    Private Sub ListViewBuTexte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewBuTexte.Click
        ListViewBuTexte.Height = HListViewBuTexteHoeheKlein
    End Sub

    ''' <summary>
    ''' Each click toggles the object list between full and small height. It grows only when it
    ''' holds more than HListViewObjNrMaxAnz items. For example, with a maximum of 5 and 8 items, a
    ''' small list grows; with 4 items it stays small.
    ''' </summary>
    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click
22:
        Try
            '*** Klick bei der Anzeige auf nur einen Datensatz --> Anzeigefläche verkleinern
            '*** Klick bei der Anzeige auf mehr als einen Datensatz --> Anzeigefläche vergrößern
            '*** märkten Index ermitteln und sichern
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                '*** Anzeigefläche verkleinern, indem Platzhaltermarkierung in der Objektanzeige deaktiviert wird
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
                If ListViewObjNr.SelectedIndices.Count > 0 Then
                    ' SelectedIndices.Item(0) is the first selected row. It is saved so that row
                    ' can be scrolled into view once the list is small.
                    HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                    '*** Markierung einschalten
                    If HListViewObjNrIndex >= 0 Then
                        ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                    End If
                End If
                ' BringToFront keeps the list above neighbouring controls when its height changes.
                ListViewObjNr.BringToFront()
            Else
                ' sind mehr Objekte für die Anzeige markiert, wird die Platzhaltermarkierung aktiviert
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()
                End If
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" & vbNewLine & _
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Shrinks the object list when it loses focus. The selected row stays visible and the list
    ''' returns to the leave colour.
    ''' </summary>
    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave
        Try
            '*** Objekte-Listview verkleinern
55:         ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ' The count is checked first because SelectedIndices.Item(0) would throw on an empty
            ' selection.
            If ListViewObjNr.SelectedItems.Count > 0 Then
                '*** märkten Index ermitteln und sichern
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                If HListViewObjNrIndex >= 0 Then
                    ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            End If
            '*** Hintergrundfarbe der ListView einschalten
            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Leave !" & vbNewLine & _
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeigeEhtNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeigeEhtNr.MouseEnter
        ListViewAnzeigeEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeigeEhtNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeigeEhtNr.MouseLeave
        ListViewAnzeigeEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub H5PSolla_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' Any mouse movement over the form hides the "finished" label.
        LblSollaFertig.Visible = False
    End Sub

    Private Sub MnuAusVermo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click
        ' All files are closed before this form closes and the target form opens. Close comes
        ' before Show, so the new form opens after this one is gone.
        FileClose()
        Me.Close()
        H5PVermo.show()
    End Sub

    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchAltDatLoe.Click
        ' Same sequence as the menu above, leading to the form that deletes old data.
        FileClose()
        Me.Close()
        H5PAltDatLoe.Show()
    End Sub
End Class
