' Handles events for a form with a list of houses (ListViewObjNr), a dependent display list
' (ListViewAnzeige), and menu entries that hand control to other forms. Selecting houses stores
' each house number in the shared H6ObjNr and refills the display list through
' SubListViewAnzeigeStart. The two radio buttons and the two refresh buttons trigger the same
' refill. A click on a column header in either list cycles a sort marker character at the end of
' that header, sets HSortSpalte and installs a new CompareByColumnA sorter. Menu handlers close
' all open runtime files and this form before showing the target form, and each Try block reports
' failures through HSubFehlerText1 and SubFehlermeldung before the program ends.
Partial Friend Class H5PTermigO
    Inherits System.Windows.Forms.Form

    '21-12-19 Code aus Haus6Start wegen Platzmangel in eigenes Modul ausgegliedert
    Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        ' Accounting needs at least one house in the start form's list. With none, a message names
        ' the master-data menu path to use, and this form stays open.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            ' FileClose without arguments closes every file opened with the VB FileOpen functions,
            ' so no file handle survives the switch to the next form.
            FileClose()
            Me.Close()
            H5PAbr1.Show()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same hand-over sequence as the accounting menu: close files, close this form, then
    ''' show the target form.
    ''' </summary>
    Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        FileClose()
        Me.Close()
        H5PSich1.Show()
    End Sub

    Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Me.Close()
        H5PSich2.Show()
    End Sub

    Private Sub MnuBuchSollKaut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
        FileClose()
        Me.Close()
        H5PSollKaut.Show()
    End Sub

    Private Sub ButtonAnzNeugO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeugO.Click
        ' wenn aktiv = Anzeigeliste nach unten sortieren
        If RadioTermigO.Checked = False Then
            ' Checking the radio button raises RadioTermigO_CheckedChanged, which reloads the
            ' list. When it is already checked, the Else branch reloads directly, so each click
            ' loads the list exactly once.
            RadioTermigO.Checked = True
        Else
            SubListViewAnzeigeStart()
        End If
    End Sub

    Private Sub ListViewObjNr_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        ' Objekt-Nr darf nicht sortiert werden, da Array-Nr
        Try
            If e.Column = 0 Then
                Exit Sub
            End If
            ' When the list holds more rows than HListViewObjNrMaxAnz, a column click also
            ' enlarges the list to HListViewObjNrHoeheVoll and brings it in front of overlapping
            ' controls. Nothing here shrinks it again.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If
            ' Spaltentext lesen und Pfeile für Sort. abstreifen (immer letzes Zeichen) 
6:          HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = Strings.Right(HColTextGes, 1)
10:         Select Case e.Column                                       ' bei allen Spalten incl Datum kein Type integer
                ' The last character of the header read above decides the new state. HPfeilSortAuf
                ' leads to HSortSpalte 6 and a HPfeilSortAb marker. HPfeilSortAb leads to 1 and an
                ' up marker. A header without a marker gets 1 and an up marker appended. Example:
                ' starting unmarked, the first click gives 1 with the up marker and the second
                ' gives 6 with the down marker.
                Case 1 ' Spalte Objekt
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 6 ' SubItems.Item(5).Text
                            ' HSortSpalte is already in place when the sorter is assigned, because
                            ' assigning ListViewItemSorter makes the ListView sort immediately.
                            ' Keep these two steps in this order.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 1 ' SubItems.Item(0).Text
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1 ' SubItems.Item(0).Text
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            ' With no marker present, the full header text is kept.
                            ' HColTextOhneSortPfeil would have lost a real character of the
                            ' caption here.
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select
12:
                ' Follows the same three-state cycle: 19 on the first click or after a down
                ' marker, 11 after an up marker.
                Case 2 ' Spalte Vorname
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 11
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 19
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select
                ' Uses 3 on the first click or after a down marker, and 14 after an up marker.
                Case 3 ' Spalte Name
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 14 ' SubItems.Item(13).Text
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 3 ' SubItems.Item(2).Text
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3 ' SubItems.Item(2).Text
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select
                ' Clicks on any other column leave the headers and the current order untouched.
                Case Else
                    Exit Sub
            End Select

            ' ' alle Spaltenueberschriften nach links Steigung der Pfeile loeschen 
20:         For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Markers are stripped from every header, the clicked one included, before the
                ' clicked header receives HColTextGes. Afterwards at most one header carries a
                ' marker. Headers whose last character is neither marker keep their text.
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf _
                    Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1
            ' Uberschrift anklicken, wobei Anordnung auf/ab (Soitierpveile einfügen)
110:        ListViewObjNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            ' Err.Erl returns the most recent numeric label passed before the exception, so the
            ' message points to the failing step. After the files are closed, End stops the whole
            ' program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" & vbCrLf &
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewObjNr_SelectedIndexChanged(
    ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        ' Berechnung je markiertem Eintrag aufrufen
        Try                 ' Versuch
10:         If ListViewObjNr.Items.Count = 0 Then
                Exit Sub
            End If
            If ListViewObjNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If
            ' Column 0 of each row acts as a selection mark. Selected rows get "►" and all others
            ' are blanked, so the mark always follows the current selection.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next LVItemObjNr
            ' The display list is emptied once, before the loop. SubListViewAnzeigeStart then runs
            ' once per selected house, with H6ObjNr set to that house's number.
            ListViewAnzeige.Items.Clear()
35:         For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' CShort on non-numeric text throws and ends in the Catch block. A number outside
                ' 1 to 999 shows a message and stops the loop at that house; houses already
                ' processed keep their output.
                H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                SubListViewAnzeigeStart()
            Next LVItemObjNr
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrSelectedIndex !" & vbCrLf &
            "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when a button loses its check. The test restricts the reload to
    ''' the button that became checked.
    ''' </summary>
    Private Sub RadioTermiaO_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioTermiaO.CheckedChanged
        If RadioTermiaO.Checked = True Then
            SubListViewAnzeigeStart()
        End If
    End Sub

    Private Sub RadioTermigO_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioTermigO.CheckedChanged
        If RadioTermigO.Checked = True Then
            SubListViewAnzeigeStart()
        End If
    End Sub

    Private Sub ButtonAnzNeuaO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeuaO.Click
        ' wenn aktiv = Anzeigeliste aufsteigend sortieren
        If RadioTermiaO.Checked = False Then
            ' Setting Checked raises RadioTermiaO_CheckedChanged, which reloads the list. If it is
            ' already checked, the Else branch reloads directly, giving one load per click.
            RadioTermiaO.Checked = True
        Else
            SubListViewAnzeigeStart()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the house list, column 0 is not rejected up front. Its header is still read, and then
    ''' Case Else exits.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick
        ' Objekt-Nr darf nicht sortiert werden, da Array-Nr
        Try                 ' Versuch
6:          HColTextGes = ListViewAnzeige.Columns(e.Column).Text     ' Spaltentext lesen
7:          HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = Strings.Right(HColTextGes, 1)
100:        Select Case e.Column                    ' bei allen Spalten incl Datum kein Type integer 
                ' Dat cycles between HSortSpalte 0 (first click or after a down marker, up marker
                ' shown) and 6 (after an up marker, down marker shown).
                Case 1 ' Spalte Dat
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 6 ' SubItems.Item(5).Text
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select
                ' Example: the first click on Betrag sets 7 and appends the up marker. The second
                ' click finds the up marker, sets 8 and shows the down marker. A third click
                ' returns to 7.
                Case 2 ' Spalte Betrag
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 8 ' SubItems.Item(7).Text
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 7 ' SubItems.Item(6).Text
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 7 ' SubItems.Item(6).Text
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select
                ' Soll-Konto shows the up marker with 9 and the down marker with 10.
                Case 3 ' Spalte Soll-Konto
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 10 ' SubItems.Item(9).Text
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 9 ' SubItems.Item(8).Text
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 9 ' SubItems.Item(8).Text
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select
                ' Haben-Konto shows the up marker with 11 and the down marker with 12.
                Case 4 ' Spalte Haben-Konto
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 12 ' SubItems.Item(11).Text
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 11 ' SubItems.Item(10).Text
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 11 ' SubItems.Item(10).Text
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select
                ' Text shows the up marker with 13 and the down marker with 14.
                Case 5 ' Spalte Text
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 14 ' SubItems.Item(13).Text
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 13 ' SubItems.Item(12).Text
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 13 ' SubItems.Item(12).Text
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes + HPfeilSortAuf
                    End Select
                ' Column 0, and any column after Text, leaves headers and order as they are.
                Case Else
                    Exit Sub
            End Select
            ' alle Spaltenueberschriften nach links Steigung der Pfeile loeschen 
1600:       For Z1 = 0 To ListViewAnzeige.Columns.Count - 1   'Columns = Kopfzeile
                ' Uses the same cleanup as the house list: every trailing marker goes, then only
                ' the clicked header gets its new text.
                HSortSpalte1 = ListViewAnzeige.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf _
                   Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewAnzeige.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1
            ' Uberschrift anklicken, wobei Anordnung auf/ab (Soitierpveile einfügen)
1620:       ListViewAnzeige.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeigeColumnClick !" & vbCrLf &
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Changing the end date clears the display list, so no entries from the previous date stay
    ''' visible. The list is refilled only by a refresh button, a radio button or a house selection.
    ''' </summary>
    Private Sub DTPTermiaOBis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTermiaOBis.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub DTPTermigOBis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTermigOBis.TextChanged
        ' Clears the list on a date change in the other picker as well, for the same reason.
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub MnuAbrWPla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAbrWPla.Click
        ' Closes open files and this form before the planning form is shown.
        FileClose()
        Me.Close()
        H5PWPla1.Show()
    End Sub

    Private Sub ButtonAnzNeuaO_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeuaO.MouseEnter
        ' Hover colours come from two labels on Haus6Start, so every button here uses the colour
        ' pair defined there.
        ButtonAnzNeuaO.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonAnzNeuaO_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeuaO.MouseLeave
        ButtonAnzNeuaO.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonAnzNeugO_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeugO.MouseEnter
        ButtonAnzNeugO.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonAnzNeugO_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeugO.MouseLeave
        ButtonAnzNeugO.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Losing focus also restores the normal colour, in addition to MouseLeave.
    ''' </summary>
    Private Sub RadioTermiaO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioTermiaO.Leave
        RadioTermiaO.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioTermiaO_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioTermiaO.MouseEnter
        RadioTermiaO.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioTermigO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioTermigO.Leave
        RadioTermigO.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioTermigO_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioTermigO.MouseEnter
        RadioTermigO.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioTermigO_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioTermigO.MouseLeave
        RadioTermigO.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioTermiaO_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioTermiaO.MouseLeave
        RadioTermiaO.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub MnuAnzStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        ' Aufruf Formbox H5PObj1Anz 
        Try                             ' Versuch
            ' Nothing is shown unless at least one house row is selected.
            If ListViewObjNr.SelectedItems.Count = 0 Then       ' =0 wenn keine Zeile markiert
                MsgBox("Kein Haus markiert !" & vbCrLf & "Ein Haus anklicken !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
20:         For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Checking IsNumeric before CShort turns non-numeric text into a message instead
                ' of an exception.
                If IsNumeric(LVItemObjNr.SubItems(1).Text) = False Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ' HUebergabeObjNr and the caller tag in HAufrufObj1Anz pass the house and its
                ' origin to H5PObj1Anz. This form is disabled before the detail form is shown,
                ' blocking input here.
                HUebergabeObjNr = H6ObjNr
233:            HAufrufObj1Anz = "TermigO"
                Me.Enabled = False
                H5PObj1Anz.Show()
            Next LVItemObjNr
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzStObj !" & vbCrLf &
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        Try             ' wenn Versuch
            ' 05-01-20
34:         Haus6Start.SubBsBackColor()     ' nur in Haus6Start
            ' Haus6Start.SubBsBackColor runs first, then this form copies Haus6Start's BackColor.
            Me.BackColor = Haus6Start.BackColor
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsBackColor !" & vbCrLf &
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
End Class
