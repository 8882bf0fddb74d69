' Event handlers for the H5PSollO form. The mouse handlers swap control colors between the two
' theme colors held by labels on Haus6Start. A selected booking text is split into three fields,
' and the unit list can be re-sorted by clicking its second column. The context menu reads the
' selected unit's house number and record number, opens another display form with that data and
' disables this form. Data reaches the opened forms only through shared H-prefixed variables, each
' tagged with the caller marker "SollO". Every guarded handler reports a failure with the last
' numeric label reached (Err.Erl), closes all files with FileClose() and ends the program with
' End.
Option Explicit On
Option Infer Off

Partial Friend Class H5PSollO
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"

#End Region

    ''' <summary>
    ''' Builds the help text in the shared Hilfe variable from a fixed sentence plus a second line
    ''' that ends with the current value of HTextBkOderNkVoll, then shows it as a popup.
    ''' </summary>
    Private Sub LblListViewAnzeigeEhtNrHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeEhtNrHilfe.Click

        Hilfe = "Hier sehen Sie alle Wohnungen, für die eine Sollstellung vorgesehen ist."

        Hilfe = Hilfe & vbNewLine &
            "Mit der Sollstellung belasten Sie die Konten mit den monatlichen Beträgen für Miete, Rücklage und " & HTextBkOderNkVoll & "."

        ' PointToScreen converts the point (900, 20), taken relative to the list's top-left
        ' corner, to screen coordinates, so the popup follows the list wherever the form is
        ' placed.
        Help.ShowPopup(Me, Hilfe, ListViewAnzeigeEhtNr.PointToScreen(New Point(900, 20)))

    End Sub

#Region "Datum"

    ''' <summary>
    ''' Refills the unit list on demand; this is the only handler here that puts rows back after a
    ''' date change has emptied the list.
    ''' </summary>
    Private Sub ButtonSollOAnzNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSollOAnzNeuEhtNr.Click

        SubListViewAnzeigeEhtNrFuellen()

    End Sub

    ''' <summary>
    ''' ListView.Clear removes both the items and the column headers, so rows for the previous date
    ''' vanish as soon as the date text changes and stay gone until the list is refilled.
    ''' </summary>
    Private Sub DTPSollODatum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles DTPSollODatum.TextChanged

        ListViewAnzeigeEhtNr.Clear()

    End Sub

#End Region

#Region "Button Farbe ändern"

    ''' <summary>
    ''' Hover colors are never hard-coded here; they are read on each event from the BackColor of
    ''' LblColorEnter and LblColorLeave on Haus6Start, so changing those two labels re-themes every
    ''' control on this form.
    ''' </summary>
    Private Sub ButtonSollOAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSollOAnzNeuEhtNr.MouseEnter

        ButtonSollOAnzNeuEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub ButtonSollOAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSollOAnzNeuEhtNr.MouseLeave

        ButtonSollOAnzNeuEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub ButtonSollOStart_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) _
        Handles ButtonSollOStart.MouseEnter

        ButtonSollOStart.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub ButtonSollOStart_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) _
        Handles ButtonSollOStart.MouseLeave

        ButtonSollOStart.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

#End Region

#Region "Label Farbe ändern"

    ''' <summary>
    ''' Help labels get the enter color on MouseEnter and the leave color back on MouseLeave further
    ''' down.
    ''' </summary>
    Private Sub LblListViewAnzeigeEhtNrHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeEhtNrHilfe.MouseEnter

        LblListViewAnzeigeEhtNrHilfe.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub LblSollOAbMoHilfe_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) _
        Handles LblSollOAbMoHilfe.MouseEnter

        LblSollOAbMoHilfe.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub LblSollODatumHilfe_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) _
        Handles LblSollODatumHilfe.MouseEnter

        LblSollODatumHilfe.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    ''' <summary>
    ''' The three text boxes return to the leave color both when focus leaves them and when the
    ''' mouse leaves, whichever happens first.
    ''' </summary>
    Private Sub TxtSollOText3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TxtSollOText3.Leave

        TxtSollOText3.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub TxtSollOText3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TxtSollOText3.MouseEnter

        TxtSollOText3.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub TxtSollOTextE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TxtSollOTextE.Leave

        TxtSollOTextE.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub TxtSollOTextE_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TxtSollOTextE.MouseEnter

        TxtSollOTextE.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub TxtSollOTextM_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TxtSollOTextM.Leave

        TxtSollOTextM.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub TxtSollOTextM_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TxtSollOTextM.MouseEnter

        TxtSollOTextM.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub LblListViewAnzeigeEhtNrHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeEhtNrHilfe.MouseLeave

        LblListViewAnzeigeEhtNrHilfe.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub LblSollOAbMoHilfe_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) _
        Handles LblSollOAbMoHilfe.MouseLeave

        LblSollOAbMoHilfe.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub LblSollODatumHilfe_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) _
        Handles LblSollODatumHilfe.MouseLeave

        LblSollODatumHilfe.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub TxtSollOText3_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) _
        Handles TxtSollOText3.MouseLeave

        TxtSollOText3.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub TxtSollOTextE_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) _
        Handles TxtSollOTextE.MouseLeave

        TxtSollOTextE.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub TxtSollOTextM_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) _
        Handles TxtSollOTextM.MouseLeave

        TxtSollOTextM.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

#End Region

#Region "ListView Bucht. Texte"

    ''' <summary>
    ''' Copies the selected booking text into the three 15-character fields E, M and 3.
    ''' </summary>
    Private Sub ListViewBuTexte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewBuTexte.SelectedIndexChanged

111:
        Try

            ' Selection changes also fire when the list is empty or when a selection is removed;
            ' both cases leave the three fields untouched.
            If ListViewBuTexte.Items.Count = 0 Then
                Exit Sub
            End If

            If ListViewBuTexte.SelectedItems.Count = 0 Then

                Exit Sub

            End If

            ' With several rows selected, each pass overwrites the fields, so the last selected
            ' item's text is what remains.
            For Each LVItemBuTexte In ListViewBuTexte.SelectedItems

                HText1 = LVItemBuTexte.SubItems(0).Text

                ' Example: a 40-character text gives characters 1–15 to E, 16–30 to M and 31–40 to
                ' field 3; Mid returns an empty string when the start lies past the end, and
                ' anything beyond character 45 is dropped.
                TxtSollOTextE.Text = Strings.Left(HText1, 15)
                TxtSollOTextM.Text = Mid(HText1, 16, 15)
                TxtSollOText3.Text = Mid(HText1, 31, 15)

            Next

        Catch ex As Exception

            ' Err.Erl reports the last numeric label executed; this handler has only label 111, so
            ' the message can only point at the start of the routine.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewBuTexte.SelectedIndex !" _
                  & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()

            End

        End Try

    End Sub

    ''' <summary>
    ''' A header click expands the booking-text list to its full height and brings it above
    ''' overlapping controls, then sorts it with HMarkierteSpalte reset to 0; Click and Leave shrink
    ''' it back.
    ''' </summary>
    Private Sub ListViewBuTexte_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles ListViewBuTexte.ColumnClick

        Try

            ListViewBuTexte.Height = HListViewBuTexteHoeheVoll

            ListViewBuTexte.BringToFront()

            HMarkierteSpalte = 0

            SubListViewBuTexteSORT()

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewBuTexte.Column.Click !" _
                  & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()

            End

        End Try

    End Sub

#End Region

#Region "ListView Anzeige Ehtn"

    ''' <summary>
    ''' Toggles the sort order of the unit list, but only for column index 1; any other column exits
    ''' before a header or the sorter is touched.
    ''' </summary>
    Private Sub ListViewAnzeigeEhtNr_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles ListViewAnzeigeEhtNr.ColumnClick

        Try

6:
            HColTextGes = ListViewAnzeigeEhtNr.Columns(e.Column).Text

7:
            ' Removes the last character of the header on the assumption that it is a sort arrow;
            ' the Case Else branch below appends to the full text instead, so a header without an
            ' arrow keeps its last character.
            HColTextOhneSortPfeil =
                Strings.Left(HColTextGes, (Len(HColTextGes) - 1))

8:
            HColZeichenRechts = Strings.Right(HColTextGes, 1)

100:
            ' Three states for column 1. Header ending in the up arrow: HSortSpalte 11 and the
            ' down arrow. Header ending in the down arrow: HSortSpalte 0 and the up arrow. No
            ' arrow: HSortSpalte 0 and the up arrow appended, so the first click always shows the
            ' up arrow.
            Select Case e.Column

                Case 1

                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf

                            HSortSpalte = 11
                            ' Assigning ListViewItemSorter makes the ListView sort at once, so
                            ' HSortSpalte has to be set before the new CompareByColumnA is
                            ' assigned.
                            ListViewAnzeigeEhtNr.ListViewItemSorter =
                                New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb
                            HSortSpalte = 0
                            ListViewAnzeigeEhtNr.ListViewItemSorter =
                                New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else

                            HSortSpalte = 0
                            ListViewAnzeigeEhtNr.ListViewItemSorter =
                                New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select

                Case Else

                    Exit Sub

            End Select

120:
            ' Strips an arrow from every header, including the clicked one, so at most one column
            ' shows an arrow; this has to run before the new text is written below, or the fresh
            ' arrow would be removed again.
            For Z1 = 0 To (ListViewAnzeigeEhtNr.Columns.Count - 1)

                HSortSpalte1 = ListViewAnzeigeEhtNr.Columns.Item(Z1).Text

                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)

                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewAnzeigeEhtNr.Columns.Item(Z1).Text = HSortSpalte1
                End If

            Next Z1

150:
            ' Writes the clicked header's text with the new arrow that was prepared in
            ' HColTextGes.
            ListViewAnzeigeEhtNr.Columns.Item(e.Column).Text = HColTextGes

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewAnzeigeEhtNr.ColumnClick !" _
                  & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()

            End

        End Try

    End Sub

#Region "Kontextmenu"

    ''' <summary>
    ''' Opens the master-data display for the first selected unit: the house number comes from
    ''' subitem 1 and the unit record number from the last column.
    ''' </summary>
    Private Sub MnuAnzEhtStamm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtStamm.Click

100:
        Try

            ' An empty list exits silently; a filled list without a selection gets a message
            ' instead.
            If ListViewAnzeigeEhtNr.Items.Count = 0 Then
                Exit Sub
            End If

            If ListViewAnzeigeEhtNr.SelectedItems.Count = 0 Then

                MsgBox("Keine Wohnung markiert, Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub

            End If

200:
            For Each LVItemAnzeigeEhtNr In ListViewAnzeigeEhtNr.SelectedItems

                HText1 = LVItemAnzeigeEhtNr.SubItems(1).Text

                ' A non-numeric house number is treated like a missing selection, and a numeric
                ' one must lie in 1–999; both abort before any file is opened.
                If Not IsNumeric(HText1) Then
                    MsgBox("Keine Wohnung markiert, Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                Else
                    H6ObjNr = CShort(HText1)

                    If H6ObjNr < 1 Or H6ObjNr > 999 Then
                        MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                End If

                ' The record number is always taken from whatever column is currently last, so
                ' adding a column after it would change which value is read here.
                HText2 = LVItemAnzeigeEhtNr.SubItems(ListViewAnzeigeEhtNr.Columns.Count - 1).Text

                If Not IsNumeric(HText2) Then

                    MsgBox("Keine Wohnung markiert !" & vbNewLine &
                           "Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)

                    Exit Sub

                Else

300:
                    ' The record number is stored before the open and read calls, and file DNr6Eht
                    ' is closed right after the read, so no unit file stays open while the display
                    ' form runs.
                    HEhtSatzNr = CInt(HText2)

                    SubEht6Open()
                    SubEht6GetH()

                    FileClose(DNr6Eht)

373:
                    ' The display form sees "SollO" in HAufrufEhtAnz, and this form takes no input
                    ' until it is enabled again.
                    HAufrufEhtAnz = "SollO"

                    Enabled = False

                    H5PEhtAnz.Show()

                    ' Exit For limits the action to the first selected row even when several are
                    ' selected.
                    Exit For

                End If

            Next

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnzEhtStamm!" _
                  & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()

            End

        End Try

    End Sub

    ''' <summary>
    ''' Opens the account statement for the selected unit, with the same checks as the master-data
    ''' display but with different messages.
    ''' </summary>
    Private Sub MnuAnzEhtKtoAuszug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtKtoAuszug.Click

100:
        Try

            If ListViewAnzeigeEhtNr.Items.Count = 0 Then
                Exit Sub
            End If

            If ListViewAnzeigeEhtNr.SelectedItems.Count = 0 Then

                MsgBox("Keine Zeile für die Anzeige markiert !" & vbNewLine &
                        "Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)

                Exit Sub

            End If

200:
            ' Unlike the master-data handler, this loop has no Exit For, so each selected row
            ' repeats the read and the Show call, and the hand-over variables keep the last row's
            ' values.
            For Each LVItemAnzeigeEhtNr In ListViewAnzeigeEhtNr.SelectedItems

                HText1 = LVItemAnzeigeEhtNr.SubItems(1).Text

                If Not IsNumeric(HText1) Then
                    MsgBox("Keine Zeile für die Anzeige markiert !" & vbNewLine &
                            "Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                Else
                    H6ObjNr = CShort(HText1)

                    If H6ObjNr < 1 Or H6ObjNr > 999 Then
                        MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                End If

                HText2 = LVItemAnzeigeEhtNr.SubItems(ListViewAnzeigeEhtNr.Columns.Count - 1).Text

                If Not IsNumeric(HText2) Then

                    MsgBox("Keine Wohnung markiert, Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)

                    Exit Sub

                Else

300:
                    HEhtSatzNr = CInt(HText2)

                    SubEht6Open()
                    SubEht6GetH()

                    FileClose(DNr6Eht)

                    ' HEhtNr1 and HEhtNr2 are copied into the hand-over variables after the record
                    ' has been read and its file closed.
                    HUebergabeEht1Nr = HEhtNr1
                    HUebergabeEht2Nr = HEhtNr2

                    HAufrufKontoAnz = "SollO"

                    Enabled = False

                    H5PKontoAnz.Show()

                End If

            Next

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuSollOAnzEhtKtoAuszug !" _
                  & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()

            End

        End Try
    End Sub

    ''' <summary>
    ''' Opens the property display; only the house number from subitem 1 is needed, so no unit file
    ''' is opened and no record number is checked.
    ''' </summary>
    Private Sub MnuAnzStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click

100:
        Try

            If ListViewAnzeigeEhtNr.Items.Count = 0 Then
                Exit Sub
            End If

            If ListViewAnzeigeEhtNr.SelectedItems.Count = 0 Then

                MsgBox("Keine Wohnung markiert, Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)

                Exit Sub

            End If

200:
            For Each LVItemAnzeigeEhtNr In ListViewAnzeigeEhtNr.SelectedItems

                HText1 = LVItemAnzeigeEhtNr.SubItems(1).Text

                If Not IsNumeric(HText1) Then

                    MsgBox("Keine Wohnung markiert, Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)

                    Exit Sub

                Else
                    H6ObjNr = CShort(HText1)

                    If H6ObjNr < 1 Or H6ObjNr > 999 Then
                        MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                End If

                ' HUebergabeObjNr is set before the display form is shown, and like the account
                ' handler this loop continues over all selected rows.
                HUebergabeObjNr = H6ObjNr

233:
                HAufrufObj1Anz = "SollO"

                Enabled = False

                H5PObj1Anz.Show()

            Next

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuSollOAnzStObj !" _
                  & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()

            End

        End Try

    End Sub

    ''' <summary>
    ''' Lets Haus6Start change its own background color, then copies the result to this form so that
    ''' both match.
    ''' </summary>
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsBackColor.Click

34:
        Try

            Haus6Start.SubBsBackColor()

            BackColor = Haus6Start.BackColor

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsBackColor !" _
                  & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()

            End

        End Try

    End Sub

    ''' <summary>
    ''' The field font is chosen through Haus6Start, then SubBsFelderAkt applies it to this form's
    ''' fields.
    ''' </summary>
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsFontFelder.Click

50:
        Try

            Haus6Start.SubBsSchriftFelder()

            Call SubBsFelderAkt()

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontFelder !" _
                  & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()

            End

        End Try

    End Sub

    ''' <summary>
    ''' The menu font chosen through Haus6Start is read from LblBsFontMenus and applied to both menu
    ''' strips.
    ''' </summary>
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsFontMenus.Click

40:
        Try

            Haus6Start.SubBsSchriftMenus()

            'Menustrip
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font


        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontMenus !" _
                  & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()

            End

        End Try

    End Sub

#End Region

#Region "Menue Farben ändern "

    ''' <summary>
    ''' The booking-text list follows the same enter and leave color scheme as the other controls.
    ''' </summary>
    Private Sub ListViewBuTexte_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewBuTexte.MouseEnter

        ListViewBuTexte.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub ListViewBuTexte_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewBuTexte.MouseLeave

        ListViewBuTexte.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    ''' <summary>
    ''' Leaving the list also restores its small height, undoing the expansion from a header click.
    ''' </summary>
    Private Sub ListViewBuTexte_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewBuTexte.Leave

        ListViewBuTexte.BackColor = Haus6Start.LblColorLeave.BackColor

        ListViewBuTexte.Height = HListViewBuTexteHoeheKlein

    End Sub

    ''' <summary>
    ''' Clicking an entry shrinks the list to its small height as well, so it collapses once a text
    ''' has been picked.
    ''' </summary>
    Private Sub ListViewBuTexte_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewBuTexte.Click

        ListViewBuTexte.Height = HListViewBuTexteHoeheKlein

    End Sub

    ''' <summary>
    ''' The unit list follows the same enter and leave color scheme.
    ''' </summary>
    Private Sub ListViewAnzeigeEhtNr_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewAnzeigeEhtNr.MouseEnter

        ListViewAnzeigeEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub ListViewAnzeigeEhtNr_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewAnzeigeEhtNr.MouseLeave

        ListViewAnzeigeEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

#End Region

#End Region

#Region "Click aus Fertigmeldung"

    ''' <summary>
    ''' Any mouse movement over the form hides the completion label, so it stays visible only until
    ''' the user moves the mouse.
    ''' </summary>
    Private Sub H5PSollO_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles Me.MouseMove

        LblSollOFertig.Visible = False

    End Sub

#End Region

#Region "Menue Ausgang"

    ''' <summary>
    ''' Closes every open file first, then this form, then shows H5PVermo.
    ''' </summary>
    Private Sub MnuAusVermo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click

        FileClose()
        Close()

        H5PVermo.Show()

    End Sub

    ''' <summary>
    ''' Same order as the previous handler, but the target form is H5PAltDatLoe.
    ''' </summary>
    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchAltDatLoe.Click

        FileClose()
        Close()

        H5PAltDatLoe.Show()
    End Sub

#End Region

    Partial Friend Class CompareByColumnA
        Implements IComparer

    End Class

End Class
