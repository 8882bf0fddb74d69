' Handles user interaction on the deposit form H5PKaut: sorting ListViewAnzeige by column header,
' the Delete key, expanding and collapsing the two selection lists, hover colours, and menu
' entries that switch to or open other forms. The handlers share state through module-level
' fields, not parameters. Sort codes go into H5PKonst.HSortSpalte, the chosen unit's record number
' into HEhtSatzNr, and target forms learn who called them through fields such as HAufrufKontoAnz
' set to "Kaut". Which radio button is checked steers several handlers: single-unit mode turns off
' column sorting and selects the delete routine. Every handler with a Try block treats an
' exception the same way: it builds a message, shows it through SubFehlermeldung, closes all files
' and ends the program with End.
Partial Friend Class H5PKaut
    Inherits System.Windows.Forms.Form

    '## Festlegungen Anzahl Zeichen für die Listviews für die Bildschirmausgabe

    '## Hilfetext für die einzelnen Radiobuttons anzeigen lassen
    Private Sub LblRadioEinMieterHilfe_Click(sender As Object, e As System.EventArgs) Handles LblRadioEinMieterHilfe.Click

        ' The help text is built in the shared H5PKonst.Hilfe. The popup is anchored 400 by 20
        ' pixels from the top-left of ListViewAnzeige, converted with PointToScreen because
        ' ShowPopup expects a screen position.
        H5PKonst.Hilfe = "Hier erfolgt für den markierten Mieter die Anzeige "
        H5PKonst.Hilfe += vbNewLine & "der Kautionen in der Form des Kontoauszugs."
        Help.ShowPopup(Me, H5PKonst.Hilfe, ListViewAnzeige.PointToScreen(New Point(400, 20)))

    End Sub

    ''' <summary>
    ''' Turns a header click into a sort code and a header arrow. For columns 1 to 7, a header
    ''' ending in HPfeilSortAuf gives the code 16 plus the column index (17 to 23). Otherwise the
    ''' code is 0 for column 1 and 9 plus the column index (11 to 16) for columns 2 to 7.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick

        '## Logik
        '## Wenn Sortspalte angeklickt, so wird das eingesetzte Sortierzeichen umgedreht und die Sortierung wird umgekehrt
        '## Wenn e.colum geklickt, so wird das alte Sortierzeichen entfernt

80:
        Try

            ' When the single-unit radio button is checked, header clicks are ignored: no sort
            ' code changes and no header arrow is touched.
            If RadioKautEineEht.Checked = True Then Exit Sub

            '## Sortierspalte anklicken -> Spaltenueberschrift zwischen <- und -> umdrehen

            '## Teststring merken
            '## Bearbeitung bei Ueberschrift = ColumnClick
            HColTextGes = ListViewAnzeige.Columns(e.Column).Text
            ' Splits the header into its text without the last character and that last character
            ' alone. The shortened text is used only if the Select below finds an arrow; otherwise
            ' the full text is kept and an arrow is appended.
            HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
            HColZeichenRechts = VB.Right(HColTextGes, 1)

10:
            ' Column 0 and any column past 7 fall to Case Else and leave without sorting or
            ' changing any header.
            Select Case e.Column

                '## Datum
            Case 1
                ' Three-way toggle. A header ending in the Auf arrow gives code 17 and the Ab
                ' arrow, and one ending in the Ab arrow gives code 0 and the Auf arrow. A header
                ' with no arrow, because another column was sorted last, starts at code 0 with the
                ' Auf arrow.
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        ' The code is stored in the shared field before the new comparer is
                        ' assigned, because setting ListViewItemSorter makes the ListView sort at
                        ' once.
                        H5PKonst.HSortSpalte = 17
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        H5PKonst.HSortSpalte = 0
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        H5PKonst.HSortSpalte = 0
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes += HPfeilSortAuf
                End Select

20:
            ' Same pattern with codes 18 and 11: a header ending in HPfeilSortAb switches to code
            ' 11 and gets the Auf arrow.
            Case 2        '## Bez
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        H5PKonst.HSortSpalte = 18
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        H5PKonst.HSortSpalte = 11
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        H5PKonst.HSortSpalte = 11
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes += HPfeilSortAuf
                End Select
30:

            ' Same pattern with codes 19 and 12.
            Case 3        '## BuNr
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        H5PKonst.HSortSpalte = 19
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        H5PKonst.HSortSpalte = 12
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        H5PKonst.HSortSpalte = 12
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes += HPfeilSortAuf
                End Select
40:
            ' Same pattern with codes 20 and 13.
            Case 4        '## Kto
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        H5PKonst.HSortSpalte = 20
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        H5PKonst.HSortSpalte = 13
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        H5PKonst.HSortSpalte = 13
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes += HPfeilSortAuf
                End Select
50:
            ' Same pattern with codes 21 and 14.
            Case 5        '## S
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        H5PKonst.HSortSpalte = 21
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        H5PKonst.HSortSpalte = 14
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        H5PKonst.HSortSpalte = 14
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes += HPfeilSortAuf
                End Select
60:
            ' Same pattern with codes 22 and 15.
            Case 6        '## H
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        H5PKonst.HSortSpalte = 22
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        H5PKonst.HSortSpalte = 15
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        H5PKonst.HSortSpalte = 15
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes += HPfeilSortAuf
                End Select
70:
            ' Same pattern with codes 23 and 16; this is the last sortable column.
            Case 7        '## Einnahme
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        H5PKonst.HSortSpalte = 23
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        H5PKonst.HSortSpalte = 16
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        H5PKonst.HSortSpalte = 16
                        Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                        HColTextGes += HPfeilSortAuf
                End Select

            Case Else
                Exit Sub
            End Select

140:
            '## Alle Spalten durchsuchen, ob alte Sortzeichen > 1 vorh
            '## Spaltentexte aufbauen und Pfeile neu setzen
            For H5PKonst.Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                ' Strips a trailing arrow from every header, the clicked one included, so that
                ' afterwards only the clicked column carries a marker. The loop counter is the
                ' shared field H5PKonst.Z1.
                HSortSpalte1 = ListViewAnzeige.Columns(H5PKonst.Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewAnzeige.Columns(H5PKonst.Z1).Text = HSortSpalte1
                End If
            Next H5PKonst.Z1
            ' Must come after the loop, which would otherwise strip the arrow just chosen for this
            ' column.
            ListViewAnzeige.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            ' Err.Erl reports the numeric line label most recently passed in this procedure, so
            ' the message points to the section where the exception arose.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeigeColumnClick !" _
             & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened with FileOpen. End then stops
            ' the whole application, not only this form.
            FileClose()
            End                     '## Programm beenden
        End Try

    End Sub

    Private Sub ListViewAnzeige_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ListViewAnzeige.KeyDown
        ' Delete goes to the house-level or the single-unit delete routine depending on the radio
        ' button; with neither checked, the key does nothing.
        If e.KeyCode = Keys.Delete Then
            If RadioKautHaus.Checked = True Then
                SubKautLoeAnzeigeHaus()
            End If
            If RadioKautEineEht.Checked = True Then
                SubKautLoeAnzeigeMieter()
            End If
        End If

    End Sub

#Region "Menuepunkte ausfuehren"

    Private Sub MnuAusEinzE_Click(sender As Object, e As System.EventArgs) Handles MnuAusEinzE.Click

        ' The handler keeps running after Me.Close, so all files and this form are closed first,
        ' and then H5PEinzE is shown through its default instance.
        FileClose()
        Me.Close()

        H5PEinzE.Show()

    End Sub

    Private Sub MnuAbrWPla_Click(sender As Object, e As System.EventArgs) Handles MnuAbrWPla.Click
        ' Same sequence as the entry above, switching to H5PWPla1.
        FileClose()
        Me.Close()

        H5PWPla1.Show()
    End Sub

#End Region

#Region "Radio Buttons Auswahl"

    Private Sub LblRadioEinMieterHilfe_MouseEnter(sender As Object, e As System.EventArgs) Handles LblRadioEinMieterHilfe.MouseEnter
        ' Hover colours are read from labels on Haus6Start, so the forms using them share one
        ' colour scheme. Each Enter handler here has a matching handler that restores
        ' LblColorLeave.
        LblRadioEinMieterHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblRadioHausHilfe_MouseEnter(sender As Object, e As System.EventArgs) Handles LblRadioHausHilfe.MouseEnter
        LblRadioHausHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Resets the radio button colour when keyboard focus leaves it; a separate handler below does
    ''' the same when the mouse leaves.
    ''' </summary>
    Private Sub RadioKautEinMieter_Leave(sender As Object, e As System.EventArgs) Handles RadioKautEineEht.Leave
        RadioKautEineEht.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioKautEinMieter_MouseEnter(sender As Object, e As System.EventArgs) Handles RadioKautEineEht.MouseEnter
        RadioKautEineEht.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Same focus-leave reset for the house radio button.
    ''' </summary>
    Private Sub RadioKautHaus_Leave(sender As Object, e As System.EventArgs) Handles RadioKautHaus.Leave
        RadioKautHaus.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioKautHaus_MouseEnter(sender As Object, e As System.EventArgs) Handles RadioKautHaus.MouseEnter
        RadioKautHaus.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblRadioEinMieterHilfe_MouseLeave(sender As Object, e As System.EventArgs) Handles LblRadioEinMieterHilfe.MouseLeave
        LblRadioEinMieterHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblRadioHausHilfe_MouseLeave(sender As Object, e As System.EventArgs) Handles LblRadioHausHilfe.MouseLeave
        LblRadioHausHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioKautEinMieter_MouseLeave(sender As Object, e As System.EventArgs) Handles RadioKautEineEht.MouseLeave
        RadioKautEineEht.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioKautHaus_MouseLeave(sender As Object, e As System.EventArgs) Handles RadioKautHaus.MouseLeave
        RadioKautHaus.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

#End Region

#Region "ListView Klick"

    ''' <summary>
    ''' Toggles the unit list between a full and a short height. It then either switches to
    ''' single-unit mode or, if that mode is already on, calls SubListViewAufbauStart.
    ''' </summary>
    Private Sub ListViewEhtNr_Click(sender As Object, e As System.EventArgs) Handles ListViewEhtNr.Click

22:
        Try
            '## gross
            If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                '## verkleinern
                ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                ' SelectedIndices(0) is the first selected row, and -1 marks no selection so that
                ' EnsureVisible is skipped. Scrolling matters because the short list shows only a
                ' few rows and the selected one could lie outside them.
                HListViewEhtNrIndex = If(ListViewEhtNr.SelectedIndices.Count > 0, ListViewEhtNr.SelectedIndices(0), -1)
                If HListViewEhtNrIndex >= 0 Then
                    ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                End If

            Else
                ' Only a list with more rows than HListViewEhtNrMaxAnz is enlarged; a shorter list
                ' keeps its short height. BringToFront lets the tall list overlap neighbouring
                ' controls.
                If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                    '## vergroessern
                    ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                    ListViewEhtNr.BringToFront()
                End If
            End If

            '## Wenn 1 Eht markiert ist und Radiobutton noch nicht gesetzt war, Radiobutton einer Eht
            '## setzen und Anzeige und Menues aufbauen
            '## druecken. Das soll verhindern, dass nach einem Hausaufbau dieser Klick markiert wird.
            If RadioKautEineEht.Checked = False Then
                ' The click that switches modes only checks the radio button and returns, so it
                ' does not also run SubListViewAufbauStart. Only later clicks in single-unit mode
                ' reach the rebuild.
                RadioKautEineEht.Checked = True
                Exit Sub
            End If

            SubListViewAufbauStart()


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Click !" _
             & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()
            FileClose()
            End                     '## Programm beenden

        End Try

    End Sub

#End Region

#Region "Kontextmenue Eintraege"

    Private Sub MnuAnzStObj_Click(sender As Object, e As System.EventArgs) Handles MnuAnzStObj.Click
        ' Passes the current object number and the caller tag "Kaut" through shared fields. Show
        ' returns at once, so disabling this form keeps it from taking input while H5PObj1Anz is
        ' open; this handler does not enable it again.
        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "Kaut"
        Me.Enabled = False
        H5PObj1Anz.Show()

    End Sub

    Private Sub MnuAnzEhtKtoAuszug_Click(sender As Object, e As System.EventArgs) Handles MnuAnzEhtKtoAuszug.Click

11:
        Try
            ' An empty list leaves silently; a filled list with no selected row gets an error
            ' message instead.
            If ListViewEhtNr.Items.Count = 0 Then Exit Sub

            '## Pruefungen
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Keine Zeile für die Anzeige markiert !" & vbNewLine & "Mieter anklicken !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

            '## schleifen ueber Listview
            '## SelectedItem ist nur 1 Zeile, SelectedItems enthaelt alle Zeilen
            '## Zeile muss markiert sein !

            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems

                '# Achtung letzte Spalte in der Darstellung, wo die Listviewnr abgestellt ist
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                ' A non-numeric value in the last column skips that row; otherwise CInt turns, for
                ' example, "42" into record number 42 in HEhtSatzNr.
                If IsNumeric(HText1) Then
                    HEhtSatzNr = CInt(HText1)

                    '## Zugriff auf Ehtdatei ausfuehren
                    SubEht6Open()
                    ' SubEht6Open and SubEht6GetH run with HEhtSatzNr already set. Afterwards only
                    ' file number DNr6Eht is closed, leaving any other open files alone.
                    SubEht6GetH()
                    FileClose(DNr6Eht)

                    '## Kontoauszug anzeigen
                    '## Uebergabe lief auch ueber Me
                    '## Satznr ist in HEhtSatzNr gefuellt
                    HUebergabeEht1Nr = HEhtNr1
                    ' HEhtNr1 and HEhtNr2 are copied only after the SubEht6GetH call, into the
                    ' transfer fields used alongside HAufrufKontoAnz.
                    HUebergabeEht2Nr = HEhtNr2
130:
                    HAufrufKontoAnz = "Kaut"

                    ' Disabling comes before Show, so this form cannot take input while the
                    ' account display is open.
                    Me.Enabled = False
                    H5PKontoAnz.Show()

                End If
            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtKtoAuszug !" _
             & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()
            FileClose()
            End                     '## Programm beenden

        End Try

    End Sub


    Private Sub MnuAnzEhtStamm_Click(sender As Object, e As System.EventArgs) Handles MnuAnzEhtStamm.Click

120:
        Try

            ' Same emptiness and selection checks as the account-statement entry, with a message
            ' that asks for a flat instead of a tenant.
            If ListViewEhtNr.Items.Count = 0 Then Exit Sub

            '## Pruefungen
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Hier fehlt die Markierung für die Wohnung !" & vbNewLine & "Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems

                '# Achtung letzte Spalte in der Darstellung, wo die Lv-Nr abgestellt ist
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text

                ' Same record lookup as the account-statement entry. Unlike that entry, no unit
                ' numbers are copied into transfer fields; only the caller tag is set before
                ' H5PEhtAnz opens.
                If IsNumeric(HText1) Then
                    HEhtSatzNr = CInt(HText1)

                    '## Zugriff auf Ehtdatei ausfuehren
                    SubEht6Open()
                    ' The file is closed again before the display form opens, so it is not held
                    ' open while H5PEhtAnz is shown.
                    SubEht6GetH()
                    FileClose(DNr6Eht)

                    '## Anzeige der Wohnung
                    '## Uebergabe lief auch ueber Me
                    '## Satznr ist in HEhtSatzNr gefuellt
133:
                    HAufrufEhtAnz = "Kaut"

                    Me.Enabled = False
                    H5PEhtAnz.Show()

                End If
            Next LVItemEhtNr

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtStamm !" _
             & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()
            FileClose()
            End                     '## Programm beenden

        End Try

    End Sub

#End Region

#Region "Kontextmenue Bildschirm"

    Private Sub MnuAnsichtBsBackColor_Click(sender As Object, e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click

34:
        Try
            ' SubBsBackColor runs first, so Haus6Start.BackColor already holds its updated colour
            ' when this form copies it.
            Haus6Start.SubBsBackColor()
            Me.BackColor = Haus6Start.BackColor

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsBackColor !" _
             & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()
            FileClose()
            End                     '## Programm beenden

        End Try

    End Sub

    Private Sub MnuAnsichtBsFontFelder_Click(sender As Object, e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
50:
        Try
            ' Haus6Start updates its field font setting first; SubBsFelderAkt then applies it to
            ' this form's fields.
            Haus6Start.SubBsSchriftFelder()
            SubBsFelderAkt()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontFelder !" _
             & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()
            FileClose()
            End                     '## Programm beenden

        End Try

    End Sub

    Private Sub MnuAnsichtBsFontMenus_Click(sender As Object, e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click

40:
        Try

            Haus6Start.SubBsSchriftMenus()
            ' Both menu strips take the font from Haus6Start.LblBsFontMenus, so they match
            ' whatever SubBsSchriftMenus left on that label.
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontMenus !" _
             & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()
            FileClose()
            End                     '## Programm beenden

        End Try

    End Sub

#End Region

#Region "Haesliche ListViews aendern"
    Private Sub ListViewObjNr_Click(sender As Object, e As System.EventArgs) Handles ListViewObjNr.Click

25:
        Try

            ' Unlike the unit list, this list changes size only when it has more rows than
            ' HListViewObjNrMaxAnz; with fewer rows a click does nothing here.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then

                '## gross
                If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                    '## verkleinern
                    ListViewObjNr.Height = HListViewObjNrHoeheKlein
                    ' When collapsing, the first selected object row is scrolled into view, with
                    ' -1 meaning no selection. The list is still brought to front.
                    HListViewObjNrIndex = If(ListViewObjNr.SelectedIndices.Count > 0, ListViewObjNr.SelectedIndices(0), -1)
                    If HListViewObjNrIndex >= 0 Then
                        ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                    End If
                    ListViewObjNr.BringToFront()
                Else

                    If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                        '## vergroessern
                        ListViewObjNr.Height = HListViewObjNrHoeheVoll
                        ' Enlarging brings the tall list in front of neighbouring controls so its
                        ' extra rows are not hidden.
                        ListViewObjNr.BringToFront()
                    End If
                End If

            End If

        Catch ex As Exception
            ' Same error handling as the other handlers: the message names this procedure and the
            ' last numeric label passed, here 25.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" _
             & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()
            FileClose()
            End                     '## Programm beenden

        End Try

    End Sub

#End Region

End Class
