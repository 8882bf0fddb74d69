' Event handlers for the form's list views and menus: applying a chosen menu font, sorting the
' bank list by a clicked column with an arrow marker in the header, collapsing and expanding two
' list views, tinting controls on focus and hover, and switching to other forms. The sort handler
' and the nested comparer share the field HSortSpalte, which must be set before a comparer is
' assigned. Hover and focus colours come from the BackColor of two labels on Haus6Start. Every Try
' block reports errors through HSubFehlerText1 and SubFehlermeldung, closes files and ends the
' program.
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.OleDb
Partial Friend Class H5PEinUeb
    Inherits System.Windows.Forms.Form

#Region " Windows Form-Designer generierter Code "


#End Region

#Region "Private Sub MnuAnsichtBsFontMenus.Click - Anzeige der auszuwaehlenden Menüs2"
    '************************************************************************************
    '*     Anzeige der auszuwaehlenden Menüs2
    '************************************************************************************

    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        ' The font is read from Haus6Start.LblBsFontMenus only after SubBsSchriftMenus returns, so
        ' both menu strips get whatever font that label carries once the subroutine has finished.
        Try
            '***** Aufruf der Unterroutine zur Anzeige der Schrift für die Menüline *****
40:         Haus6Start.SubBsSchriftMenus()

            '***** Bereitstellung der in der Unterroutine ausgewählten Schriftart/Gr. *****
            ' und Zuordnung für die Menüanzeigen
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        Catch ex As Exception
            ' Erl gives the number of the last numeric line label reached (here 40 if the call had
            ' begun). After the message is shown, FileClose closes all files opened by file number
            ' and End stops the whole application, so no error in this handler is recoverable.
            HSubFehlerText1 = ("Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontMenus !" & vbNewLine & "Fehlerzeile = " & Err().Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region

#Region "Private Class CompareByColumnA - Sortierung Banken-Nr"
    '********************************************************************************************************
    '*      Sortierung Banken-Nr
    '********************************************************************************************************

    Friend Class CompareByColumnA
        Implements IComparer
        ''' <summary>
        ''' Compares the text of the sub-item at index HSortSpalte in both items with
        ''' String.Compare, so the order is always ascending text order (for example "10" sorts
        ''' before "9"). An item with too few sub-items throws and takes the error path, which ends
        ''' the program.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare

            Try
22:             Compare = System.String.Compare(DirectCast(x, ListViewItem).SubItems(HSortSpalte).Text, DirectCast(y, ListViewItem).SubItems(HSortSpalte).Text)

            Catch ex As Exception
                HSubFehlerText1 = ("Fehler in der Routine H5PEinUeb.Sortierung Function Compare() !" & vbNewLine & "Fehlerzeile = " & Err().Erl)
                SubFehlermeldung()
                FileClose()
                End
            End Try
        End Function

    End Class

#End Region

''' <summary>
''' Each click on column 1 or 2 cycles the header through three states, keyed on its last character.
''' Example for column 1 with header "Bank": no arrow → sort by sub-item 1 and show "Bank" plus
''' HPfeilSortAuf; next click → sort by sub-item 4 and show HPfeilSortAb; next click → back to
''' sub-item 1 with HPfeilSortAuf.
''' </summary>
Private Sub ListViewBanken_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewBanken.ColumnClick
    Try
        ' Clicks on column 0 change neither the order nor any header.
        If e.Column = 0 Then Return
6:      HColTextGes = ListViewBanken.Columns(e.Column).Text
7:      HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)
8:      HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)
10:     Select Case e.Column
            ' HSortSpalte is set before ListViewItemSorter because assigning a sorter makes the
            ' ListView sort at once, and CompareByColumnA reads HSortSpalte during that sort. The
            ' "down" state is not a reversed comparison but an ascending sort on sub-item 4.
            Case 1
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 4
                        Me.ListViewBanken.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 1
                        Me.ListViewBanken.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 1
                        Me.ListViewBanken.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
12:
            ' Same cycle as column 1, using sub-item 5 for the down-arrow state and sub-item 2
            ' otherwise.
            Case 2
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 5
                        Me.ListViewBanken.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 2
                        Me.ListViewBanken.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 2
                        Me.ListViewBanken.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            ' Columns 3 and higher return early, so their headers keep any arrow and the current
            ' order stays.
            Case Else
                Return
        End Select

        ' *****   Entfernung der Sortierung-Zeichen aus den anderen Kopfzeilen  ***************
20:     For Z1 = 0 To ListViewBanken.Columns.Count - 1
            ' Every header ending in either arrow loses its last character, the clicked one
            ' included. HColTextGes was built from the text read before this loop, so the clicked
            ' header is then rewritten with exactly one arrow and all others end up with none.
            HSortSpalte1 = ListViewBanken.Columns.Item(Z1).Text
            HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
            If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                ListViewBanken.Columns(Z1).Text = HSortSpalte1
            End If
        Next
110:    ListViewBanken.Columns(e.Column).Text = HColTextGes

    Catch ex As Exception
        HSubFehlerText1 = ("Fehler in der Routine " & Me.Name & ".ListViewBanken.ColumnClick !" & vbNewLine & "Fehlerzeile = " & Err().Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Try
End Sub

#Region "Private Sub ListViewObjNr.Click - "

    ''' <summary>
    ''' A click toggles the height. At the full height it shrinks to the small height and scrolls
    ''' the first selected item into view. At any other height it grows only when the list holds
    ''' more than HListViewObjNrMaxAnz items, so a short list stays small.
    ''' </summary>
    Private Sub ListViewObjNr_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ListViewObjNr.Click
        Try
22:         If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
                If ListViewObjNr.SelectedItems.Count > 0 Then
                    HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                    If HListViewObjNrIndex >= 0 Then ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
                ' BringToFront is called only in the collapse branch and after growing. A click
                ' that leaves a short list small does not change the z-order.
                ListViewObjNr.BringToFront()
            Else
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()
                End If
            End If

        Catch ex As Exception
            HSubFehlerText1 = ("Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" & vbNewLine & "Fehlerzeile = " & Err().Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region

#Region "Private Sub ListViewObjNrNr.Leave - "

    ''' <summary>
    ''' Losing focus always collapses the list, whatever its height. It keeps the first selected
    ''' item visible and restores the leave colour set by the Enter handler.
    ''' </summary>
    Private Sub ListViewObjNr_Leave(ByVal sender As System.Object, ByVal e As EventArgs) Handles ListViewObjNr.Leave
        Try
22:         ListViewObjNr.Height = HListViewObjNrHoeheKlein
            If ListViewObjNr.SelectedItems.Count > 0 Then
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                If HListViewObjNrIndex >= 0 Then ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
            End If
            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor

        Catch ex As Exception
            HSubFehlerText1 = ("Fehler in der Routine " & Me.Name & ".ListViewObjNrNr.Leave !" & vbNewLine & "Fehlerzeile = " & Err().Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region
#Region "Private Sub ListViewObjNr.MouseEnter - "

    ''' <summary>
    ''' The hover and focus handlers all write the same BackColor, so the last of Enter, Leave,
    ''' MouseEnter or MouseLeave decides the colour. Moving the mouse out of a focused list shows
    ''' the leave colour while the list still has focus.
    ''' </summary>
    Private Sub ListViewObjNr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
#End Region
#Region "Private Sub ListViewObjNr.MouseLeave - "

    Private Sub ListViewObjNr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
#End Region
#Region "Private Sub ListViewObjNr.Enter - "

    Private Sub ListViewObjNr_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
#End Region

#Region "Private Sub ListViewEhtNr.Click -  Größe auf voll = Verkleinerung auf 4 Zeilen - Größe auf 4 Zeilen = Vergrößerung"

    ''' <summary>
    ''' Same toggle as ListViewObjNr_Click, using the EhtNr height and count fields. Unlike that
    ''' handler, BringToFront runs after every click, even when nothing is resized.
    ''' </summary>
    Private Sub ListViewEhtNr_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ListViewEhtNr.Click
        Try
10:         If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                If ListViewEhtNr.SelectedItems.Count > 0 Then
                    HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                    If HListViewEhtNrIndex >= 0 Then ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                End If
            Else
                ' With HListViewEhtNrMaxAnz items or fewer, the list never grows, because the
                ' small height already shows them.
                If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
            End If
            ListViewEhtNr.BringToFront()

        Catch ex As Exception
            HSubFehlerText1 = ("Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Click !" & vbNewLine & "Fehlerzeile = " & Err().Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

#End Region
#Region "Private Sub ListViewEhtNr.Enter - "

    Private Sub ListViewEhtNr_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Enter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
#End Region
#Region "Private Sub ListViewEhtNr.Leave - "

    ''' <summary>
    ''' Mirrors ListViewObjNr_Leave: collapses, keeps the selection visible and resets the colour.
    ''' </summary>
    Private Sub ListViewEhtNr_Leave(ByVal sender As System.Object, ByVal e As EventArgs) Handles ListViewEhtNr.Leave
        Try
55:         ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            If ListViewEhtNr.SelectedItems.Count > 0 Then
                HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                If HListViewEhtNrIndex >= 0 Then ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
            End If
            ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor

        Catch ex As Exception
            HSubFehlerText1 = ("Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Leave !" & vbNewLine & "Fehlerzeile = " & Err().Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region
#Region "Private Sub ListViewEhtNr.MouseEnter - "

    ''' <summary>
    ''' Pointer hover tints the list even when it lacks focus. The tint then stays until MouseLeave
    ''' or Leave.
    ''' </summary>
    Private Sub ListViewEhtNr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseEnter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
#End Region
#Region "Private Sub ListViewEhtNr.MouseLeave - "

    Private Sub ListViewEhtNr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseLeave
        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
#End Region
#Region " Private ListViewAnzeige_MouseEnter - "

    ''' <summary>
    ''' ListViewAnzeige and ListViewUSt change colour only on hover. Focus changes have no colour
    ''' handlers, so tabbing into them leaves their colour unchanged.
    ''' </summary>
    Private Sub ListViewAnzeige_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
#End Region
#Region " Private ListViewAnzeige_MouseLeave - "

    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
#End Region
#Region " Private ListViewUSt_MouseEnter - "

    Private Sub ListViewUSt_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewUSt.MouseEnter
        ListViewUSt.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
#End Region
#Region " Private ListViewUSt_MouseLeave - "

    Private Sub ListViewUSt_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewUSt.MouseLeave
        ListViewUSt.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
#End Region

#Region "Private Sub ListViewBanken.MouseLeave - "

    ''' <summary>
    ''' ListViewBanken reacts to both hover and focus, with the same last-event-wins colouring as
    ''' ListViewObjNr.
    ''' </summary>
    Private Sub ListViewBanken_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewBanken.MouseLeave
        ListViewBanken.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
#End Region
#Region "Private Sub ListViewBanken.MouseEnter - "

    Private Sub ListViewBanken_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewBanken.MouseEnter
        ListViewBanken.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
#End Region
#Region "Private Sub ListViewBanken.Leave - "

    Private Sub ListViewBanken_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewBanken.Leave
        ListViewBanken.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub
#End Region
#Region "Private Sub ListViewBanken.Enter - "

    Private Sub ListViewBanken_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewBanken.Enter
        ListViewBanken.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
#End Region

#Region "Private Sub MnuAusVermo.Click"
    '********************************************************************************************************
    '*      Aufruf Vermögensberechnung
    '********************************************************************************************************

    Private Sub MnuAusVermo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click
        ' FileClose runs before this form closes, so no file number stays open when control passes
        ' to the default instance of H5PVermo.
        FileClose()
        Close()
        H5PVermo.Show()
    End Sub
#End Region
#Region "Private Sub MnuBuchAltDatLoe.Click"
    '********************************************************************************************************
    '*      Löschen alternativer Datenbestand
    '********************************************************************************************************

    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchAltDatLoe.Click
        ' Same hand-over as MnuAusVermo_Click, opening H5PAltDatLoe instead.
        FileClose()
        Close()
        H5PAltDatLoe.Show()
    End Sub
#End Region

End Class
