' Code-behind for one form: view-menu font settings, hover and focus colouring of its lists and
' radio buttons, expanding and collapsing the object-number list, switching to other forms, and
' text sorting of list columns. Colours and fonts are read from label controls on the Haus6Start
' form, which serves as the store for these display settings. State is shared through H5PKonst:
' the remembered list selection (HListViewObjNrIndex) and the column to sort by (HSortSpalte).
' Every Try block here handles errors the same way: it builds a message with Err.Erl, reports it,
' closes open files and ends the program.
Option Explicit On

Partial Friend Class H5PTermigO
    Inherits System.Windows.Forms.Form

#Region "Menüs, Untermenüs etc. (M...)"

#Region "Menü Ansicht (MnuAnsicht...)"
    ''' <summary>
    ''' Lets the user change the field font, then rewrites the form so the new setting shows at
    ''' once.
    ''' </summary>
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click

        '---------------------------------------------------------------------------------------------------------------------------------
        'Bildschirmschriftart für Felder einstellen
        '---------------------------------------------------------------------------------------------------------------------------------
50:
        ' Err.Erl returns the most recent numeric line label reached, so the label above this Try
        ' is what the error text reports as "Fehlerzeile".
        Try

            ' The start form's routine runs first, so the refresh on the next line reflects
            ' whatever that routine changed.
            Haus6Start.SubBsSchriftFelder()

            'MenuStrip neu schreiben
            Me.SubBsFelderAkt()

            Exit Sub
        Catch excerror As Exception
            '... Errorhandling in SubFehlermeldung()
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontFelder !" & vbCrLf & _
                                       "Fehlerzeile = " & CStr(Err.Erl)
            ' After the message, FileClose closes every file opened through the VB file functions
            ' and End stops the whole process, so any exception in this handler is fatal rather
            ' than recoverable.
            Call H5PALLG2.SubFehlermeldung()
            '... evtl. offene Datei(en) schließen
            Call FileClose()
            '... und Programmabbruch
            End
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user change the menu font and applies it to both menu strips of this form.
    ''' </summary>
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click

        '---------------------------------------------------------------------------------------------------------------------------------
        'Bildschirmschriftart für Menüs einstellen
        '---------------------------------------------------------------------------------------------------------------------------------
40:
        Try

            ' The start form keeps the chosen menu font on its LblBsFontMenus label, and the two
            ' lines that follow copy it from there.
            Haus6Start.SubBsSchriftMenus()

            'Schriftart in MenuStrip übertragen
            Me.MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            ' Both strips get the same font object, so the two menus always look alike.
            Me.MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font

            Exit Sub
        Catch excerror As Exception
            '... Errorhandling in SubFehlermeldung()
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontMenus !" & vbCrLf & _
                                       "Fehlerzeile = " & CStr(Err.Erl)
            Call H5PALLG2.SubFehlermeldung()
            '... evtl. offene Datei(en) schließen
            Call FileClose()
            '... und Programmabbruch
            End
        End Try
    End Sub
#End Region

#End Region

#Region "Objektfelder (ListView, Labels, Rahmen,...) " '---------------------------------------------------------------------

#Region "Objektnummern: ListViewObjNr_... "
    ''' <summary>
    ''' Each click toggles the list between its small and full heights.
    ''' </summary>
    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click

        '---------------------------------------------------------------------------------------------------------------------------------
        'ListView nach click vergrößern/verkleinern
        'vergrößern
        '---------------------------------------------------------------------------------------------------------------------------------
22:
        Try

            ' Only an exact match with the full height counts as expanded; any other height is
            ' treated as collapsed.
            If Me.ListViewObjNr.Height = Me.HListViewObjNrHoeheVoll Then
                Me.ListViewObjNr.Height = CInt(Me.HListViewObjNrHoeheKlein)
                ' Stores the first selected index in the shared H5PKonst field and scrolls that
                ' item into view, so the selection stays visible in the shortened list.
                If Me.ListViewObjNr.SelectedIndices.Count > 0 Then
                    H5PKonst.HListViewObjNrIndex = Me.ListViewObjNr.SelectedIndices.Item(0)
                    If H5PKonst.HListViewObjNrIndex >= 0 Then
                        Me.ListViewObjNr.Items.Item(H5PKonst.HListViewObjNrIndex).EnsureVisible()
                    End If
                End If
                ' Keeps the list above any controls it overlaps.
                Me.ListViewObjNr.BringToFront()
            Else
                ' The list expands only when it holds more items than HListViewObjNrMaxAnz. With a
                ' limit of 10, a list of 8 items keeps its height when clicked, while 15 items
                ' make it grow to full height.
                If Me.ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    Me.ListViewObjNr.Height = CInt(Me.HListViewObjNrHoeheVoll)
                    Me.ListViewObjNr.BringToFront()
                End If
            End If

            Exit Sub
        Catch excerror As Exception
            '... Errorhandling in SubFehlermeldung()
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" & vbCrLf & _
                                       "Fehlerzeile = " & CStr(Err.Erl)
            Call H5PALLG2.SubFehlermeldung()
            '... evtl. offene Datei(en) schließen
            Call FileClose()
            '... und Programmabbruch
            End
        End Try
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub ListViewObjNr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter

        ' The hover colour is taken from the BackColor of a label on the start form, so all forms
        ' share one highlight colour.
        Me.ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub ListViewObjNr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave

        ' This fires even while the list still has keyboard focus, so the highlight is cleared as
        ' soon as the mouse leaves.
        Me.ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter

        ' Keyboard focus uses the same highlight as mouse hover.
        Me.ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave

        '---------------------------------------------------------------------------------------------------------------------------------
        'ListView nach Verlassen wieder verkleinern
        '---------------------------------------------------------------------------------------------------------------------------------
55:
        ' Losing focus always collapses the list, whatever its current height.
        Try

            Me.ListViewObjNr.Height = CInt(Me.HListViewObjNrHoeheKlein)

            ' SelectedItems and SelectedIndices have the same count, so reading index 0 from
            ' SelectedIndices is backed by this test.
            If Me.ListViewObjNr.SelectedItems.Count > 0 Then
                H5PKonst.HListViewObjNrIndex = Me.ListViewObjNr.SelectedIndices.Item(0)
                If H5PKonst.HListViewObjNrIndex >= 0 Then
                    Me.ListViewObjNr.Items.Item(H5PKonst.HListViewObjNrIndex).EnsureVisible()
                End If
            End If

            ' Resets the focus highlight set in the Enter handler.
            Me.ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor

            Exit Sub
        Catch excerror As Exception
            '... Errorhandling in SubFehlermeldung()
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Leave !" & vbCrLf & _
                                       "Fehlerzeile = " & CStr(Err.Erl)
            Call H5PALLG2.SubFehlermeldung()
            '... evtl. offene Datei(en) schließen
            Call FileClose()
            '... und Programmabbruch
            End
        End Try
    End Sub
#End Region

#Region "ListView Termine..: ListViewAnzeige_... "
    ''' <summary>
    ''' The appointment list gets the same hover highlighting as the object-number list.
    ''' </summary>
    Private Sub ListViewAnzeige_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseEnter

        Me.ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseLeave

        Me.ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
#End Region

#Region "Radiobson Termine..: Radio..._... "
    ''' <summary>
    ''' Files are closed before this form closes, and then the overview form is shown.
    ''' </summary>
    Private Sub MnuAusVermo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click

        '---------------------------------------------------------------------------------------------------------------------------------
        '... Datei schließen
        Call FileClose()

        '... Fenster schließen
        Me.Close()

        '... Übersichtsmaske anzeigen
        H5PVermo.Show()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub RadioTermigO_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioTermigO.Enter

        ' The radio buttons use the shared highlight colour when they receive focus.
        Me.RadioTermigO.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub RadioTermiaO_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioTermiaO.Enter

        Me.RadioTermiaO.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
#End Region

#End Region

#Region "Sonstige Buchungen: ICalAltBoo..._... "
    ''' <summary>
    ''' Same sequence as the other menu switch: close files, close this form, then show
    ''' H5PAltDatLoe.
    ''' </summary>
    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchAltDatLoe.Click

        '---------------------------------------------------------------------------------------------------------------------------------
        '... Datei schließen
        Call FileClose()

        '... Fenster schließen
        Me.Close()

        '... Übersichtsmaske anzeigen
        H5PAltDatLoe.Show()
    End Sub
#End Region

#Region "ListView Sortierung"
    'Klasse CompareByColumnA: Sortieren nach Spaltennummer Column (für ColumnClick_) ============================================================
    Friend Class CompareByColumnA : Implements IComparer

        ''' <summary>
        ''' Orders two ListViewItems by the text of the sub-item in column H5PKonst.HSortSpalte.
        ''' That field must be set before a sort starts, because this comparer has no column of its
        ''' own.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare

            '---------------------------------------------------------------------------------------------------------------------------------
            'ListView sortieren
            '---------------------------------------------------------------------------------------------------------------------------------
22:
            Try

                'Sortieren nach Spaltennummer Column (nach SubItems(?).Text, nicht nach Text!)
23:
                ' SubItems(0) is the item's own text, so column 0 sorts by the first column. The
                ' comparison is text-based and ascending: "10" sorts before "9" because '1' comes
                ' before '9'. String.Compare returns a negative number, zero or a positive number.
                ' If the column index is beyond an item's sub-items, the indexer throws and the
                ' handler below ends the program.
                Compare = String.Compare(CType(x, System.Windows.Forms.ListViewItem).SubItems(H5PKonst.HSortSpalte).Text, _
                                         CType(y, System.Windows.Forms.ListViewItem).SubItems(H5PKonst.HSortSpalte).Text)

            Catch excerror As Exception
                '... Errorhandling in SubFehlermeldung()
                H5PKonst.HSubFehlerText1 = "Fehler in der H5PTermigO.Routine " & "Sortierung Function Compare() !" & vbCrLf & _
                                           "Fehlerzeile = " & CStr(Err.Erl)
                ' An exception during sorting is fatal here as well: the handler reports it,
                ' closes files and ends the program.
                Call H5PALLG2.SubFehlermeldung()
                '... evtl. offene Datei(en) schließen
                Call FileClose()
                '... und Programmabbruch
                End
            End Try
        End Function
    End Class
#End Region

End Class
