' Event handlers for one Windows Forms screen. Clicking a header of ListViewAnzeige chooses a sort
' key in HSortSpalte, installs a new CompareByColumnA sorter and moves the single sort arrow
' character to that header. Menu items open other forms (object, unit master data, account
' statement): each first writes the selected object or unit into shared hand-over variables,
' records "EinzE" as the caller and disables this form. Other menu items reapply the background
' color and fonts chosen through Haus6Start. ListViewObjNr shrinks and changes color on focus and
' mouse changes. Errors in the Try blocks are reported through SubFehlermeldung, all files are
' closed and the program ends.
Option Explicit On

#Region " Imports "


#End Region
Partial Class H5PEinzE
    Inherits System.Windows.Forms.Form

#Region " Declarations "

#End Region

#Region " SubRoutinen "
    ''' <summary>
    ''' Each header cycles between two states: a missing or descending arrow switches it to
    ''' ascending, and an ascending arrow switches it to descending. For example, clicking "ObjNr"
    ''' with no arrow gives HSortSpalte 0 and text "ObjNr" &amp; HPfeilSortAuf; the next click finds
    ''' HPfeilSortAuf at the right, so it gives HSortSpalte 12 and HPfeilSortAb; the third click
    ''' returns to 0.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick
        ' The numeric labels inside the Try feed Err.Erl, so the error message can name the last
        ' label reached before the failure.
        Try

            ' Sicherung erweiterte Zeichenkette nach Art und Reihenfolge bearbeitet
6:          HColTextGes = ListViewAnzeige.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = VB.Right(HColTextGes, 1)

100:
            ' Each visible column maps to two hidden sort columns in the item's SubItems, one per
            ' direction, instead of sorting on the displayed text. The pairs are mostly adjacent
            ' (13/14 … 27/28), but ObjNr uses 0/12, AbdNr uses 31/17 and AbdZeit uses 32/18.
            Select Case e.Column
                Case 1  ' ObjNr
                    Select Case HColZeichenRechts
                        ' A trailing HPfeilSortAuf means the column was last sorted ascending, so
                        ' the arrow is replaced with HPfeilSortAb. HColTextOhneSortPfeil is used
                        ' only in the two arrow cases, because in Case Else it would cut a real
                        ' character.
                        Case HPfeilSortAuf
                            HSortSpalte = 12 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ' HSortSpalte is set before the sorter is assigned, because assigning
                            ' ListViewItemSorter makes the ListView sort at once.
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 0  ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        ' A header without any arrow (first click) keeps its full text and gets an
                        ' ascending arrow, using the same key as the descending-to-ascending case.
                        Case Else
                            HSortSpalte = 0  ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
200:
                Case 2  ' Beg-Dat
210:
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 14 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 13 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 13 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
300:
                Case 3  ' End-Dat
310:
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 16 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 15 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 15 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
400:
                Case 4  ' AbdNr
410:
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 17 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            ' For this column the descending-to-ascending case and the first click
                            ' use column 31, while the ascending case uses 17.
                            HSortSpalte = 31 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 31 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
500:
                Case 5  ' AbdZeit
510:
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 18 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            ' As with AbdNr, the pair is not adjacent: 32 is used for the first
                            ' click and the switch to ascending, and 18 for the switch to
                            ' descending.
                            HSortSpalte = 32 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 32 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
600:
                Case 6  ' Ablesung - Datum
610:
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 20 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 19 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 19 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
700:
                Case 7  ' Var.Akt.Verbrauch
710:
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 22 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 21 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 21 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
800:
                Case 8  ' VerbrauchIn month -> V1DatumBis
810:
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 24 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 23 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 23 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
900:
                Case 9  ' VerbrauchIn year -> V2DatumBis
910:
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 26 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 25 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 25 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
920:
                Case 10 ' Habg-BK
930:
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 28 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 27 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 27 ' Sortiert wird nach die Sortierspalte im Items/SubItems
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
950:
                ' Column 0 and any column above 10 leave the sorter, the sort key and every header
                ' text unchanged, so an arrow on another column stays where it was.
                Case Else
                    Exit Sub
            End Select

            ' neue Sortierung für alle anderen Titel einsetzen
1600:
            ' Strips a trailing arrow from every header, including the clicked one, so that at
            ' most one header carries an arrow afterwards. This must run before the write below;
            ' writing the new header text first would remove the arrow just added.
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                HSortSpalte1 = ListViewAnzeige.Columns(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                ' Only the last character is tested, so a header whose own text ends in an arrow
                ' character would also lose that character.
                If HSortSpalte2 = HPfeilSortAuf Or _
                    HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewAnzeige.Columns(Z1).Text = HSortSpalte1
                End If
            Next

            'Sortierpfeil einsetzen
1620:
            ' HColTextGes was already built from the text read before the stripping loop, so it
            ' holds exactly one arrow.
            ListViewAnzeige.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            ' Any exception, including one from VB.Left when a header text is empty and the length
            ' becomes negative, ends here.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                ".ListViewAnzeigeColumnClick !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened through FileOpen; End then
            ' stops the whole application, so no error in this handler is recoverable.
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Not wrapped in Try. H6ObjNr is handed to H5PObj1Anz through HUebergabeObjNr, and this form
    ''' stays disabled until that form enables it again.
    ''' </summary>
    Private Sub MnuAnzStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        'zu H5PObj1Anz springen -> EinzE
        HUebergabeObjNr = H6ObjNr
        ' The caller tag "EinzE" is set together with disabling this form, before the other form
        ' is shown, so that form can tell which screen to return to.
        HAufrufObj1Anz = "EinzE" : Enabled = False
        H5PObj1Anz.Show()

    End Sub
    Private Sub MnuAnzEhtStamm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtStamm.Click
        Try
20:
            ' An empty unit list silently does nothing; only a non-empty list without a selection
            ' produces the message.
            If Me.ListViewEhtNr.Items.Count = 0 Then
            Else
                If Me.ListViewEhtNr.SelectedItems.Count = 0 Then
                    MsgBox("Hier fehlt die Markierung für die Wohnung !" & vbNewLine & _
                           "Wohnung anklicken in der Anzeige aller Wohnungen oben rechts!", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                Else
50:
                    ' Loops over every selected row. With several selected, each pass overwrites
                    ' HEhtSatzNr and calls Show again.
                    For Each LVItemEhtNr In Me.ListViewEhtNr.SelectedItems
                        ' Übergabe Markierte Zeile -> H3aEhtAnz
                        HText1 = LVItemEhtNr.SubItems(Me.ListViewEhtNr.Columns.Count - 1).Text
                        ' The record number is read from the last subitem, at index Columns.Count
                        ' - 1. Rows whose value there is not numeric are skipped without a
                        ' message.
                        If IsNumeric(HText1) Then
                            ' CInt rounds rather than truncates, so a text such as "12.5" gives 12
                            ' and "13.5" gives 14, because VB rounds halves to even.
                            HEhtSatzNr = CInt(HText1)
                            ' Ehtdat holen lokal
                            SubEht6Open()
                            SubEht6GetH()
                            FileClose(DNr6Eht)

173:
                            ' The target form runs with this form disabled and receives the data
                            ' only through shared variables such as HEhtSatzNr.
                            HAufrufEhtAnz = "EinzE" : Enabled = False
                            H5PEhtAnz.Show()
                        End If
                    Next LVItemEhtNr
                End If
            End If
            Exit Sub
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtStamm !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub MnuAnzEhtKtoAuszug_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnzEhtKtoAuszug.Click
        Try
70:
            ' Same selection rules as the unit master-data menu: an empty list does nothing, and a
            ' list with no selection shows a message and leaves.
            If Me.ListViewEhtNr.Items.Count = 0 Then
            Else
                If Me.ListViewEhtNr.SelectedItems.Count = 0 Then
                    MsgBox("Keine Zeile für die Anzeige markiert !" & vbNewLine & _
                           "Wohnung anklicken in der Anzeige aller Wohnungen oben rechts!", MsgBoxStyle.Critical, _
                           HProgBez)
                    Exit Sub
                Else
                    For Each LVItemEhtNr In Me.ListViewEhtNr.SelectedItems
                        ' Übergabe Markierte Zeile -> H3aEhtAnz
                        HText1 = LVItemEhtNr.SubItems(Me.ListViewEhtNr.Columns.Count - 1).Text
                        If IsNumeric(HText1) Then
                            HEhtSatzNr = CInt(HText1)
                            ' Ehtdat holen lokal
                            SubEht6Open()
                            SubEht6GetH()
                            FileClose(DNr6Eht)
                            ' The two unit numbers available after the record read are copied into
                            ' the hand-over variables that H5PKontoAnz receives.
                            HUebergabeEht1Nr = HEhtNr1
                            HUebergabeEht2Nr = HEhtNr2

130:
                            ' Enabled is set to False before Show, matching the other menus, so
                            ' the user works only in the statement form until control comes back.
                            HAufrufKontoAnz = "EinzE" : Enabled = False
                            H5PKontoAnz.Show()
                        End If
                    Next LVItemEhtNr
                End If
            End If
            Exit Sub
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtKtoAuszug !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        Try
34:
            ' The color dialog logic lives in Haus6Start, which must be called first so that its
            ' BackColor already holds the new choice before it is copied.
            Haus6Start.SubBsBackColor()
            Me.BackColor = Haus6Start.BackColor

            Exit Sub
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsBackColor !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        Try
50:
            ' After Haus6Start stores the new field font, SubBsFelderAkt applies it to this form's
            ' fields.
            Haus6Start.SubBsSchriftFelder()
            SubBsFelderAkt()

            Exit Sub
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontFelder !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        Try
40:
            ' Both menu strips take the font from Haus6Start.LblBsFontMenus after
            ' SubBsSchriftMenus has updated it.
            Haus6Start.SubBsSchriftMenus()
            Me.MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            Me.MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font

            Exit Sub
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontMenus !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' When focus leaves, the list returns to its small height and the leave color, the counterpart
    ''' of the enlarged state used while it is in use.
    ''' </summary>
    Private Sub ListViewObjNr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave
        Try
55:
            Me.ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ' Shrinking can push the selected row out of view, so the first selected index is
            ' stored in HListViewObjNrIndex and scrolled back into sight.
            If Me.ListViewObjNr.SelectedItems.Count > 0 Then
                HListViewObjNrIndex = Me.ListViewObjNr.SelectedIndices(0)
                If HListViewObjNrIndex >= 0 Then
                    Me.ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            End If

            Me.ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
            Exit Sub
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Leave !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Mouse entry only recolors the list; its height is changed by the focus handling, not here.
    ''' </summary>
    Private Sub ListViewObjNr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        Me.ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Resets the list to the leave color, even if the list still has focus.
    ''' </summary>
    Private Sub ListViewObjNr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        Me.ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
#End Region

End Class
