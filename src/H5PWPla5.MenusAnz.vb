' Partial code for this form: it supplies a column comparer for sorting list views, switches
' control background colors as the mouse moves over them or focus enters them, and handles two
' display menu items. The first menu item opens the house master-data screen and the second opens
' the apartment master-data screen. Each menu handler stores the data to pass on in shared
' variables and names this form as the caller. It then disables this form and shows the other
' screen. On any runtime error, the handlers report the last numeric line label reached, close all
' open files and end the program.
Option Strict Off
Option Explicit On

Partial Friend Class H5PWPla5
    Inherits System.Windows.Forms.Form

    Friend Class CompareByColumnA
        Implements IComparer
        ''' <summary>
        ''' Orders two ListViewItems by the text of the subitem at the shared column index
        ''' HSortSpalte, returning a negative, zero or positive value. The comparison is by text,
        ''' not by number, so "10" sorts before "9".
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            On Error GoTo ErrorHandler
22:
            ' If either object is not a ListViewItem, or HSortSpalte is outside its subitem range,
            ' control jumps to ErrorHandler with Err.Erl set to the label 22 above.
            Compare = String.Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text, CType(y, ListViewItem).SubItems(HSortSpalte).Text)
            Exit Function
ErrorHandler:
            ' Every handler in this file ends the same way: it builds the message text and calls
            ' SubFehlermeldung to show it. FileClose without arguments closes every open file, and
            ' End then terminates the whole application rather than returning to the caller.
            HSubFehlerText1 = "Fehler in der Routine H5PWPla5.Sortierung Function Compare() !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Function 'Compare
    End Class

    ' Create private variables.
    'Item variable for the ListViewEhtNr
    '===================================================================================================================
    '   Events bei der ListViewEhtNr
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '   Leave
    '-------------------------------------------------------------------------------
    Private Sub ListViewEhtNr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Leave
        On Error GoTo ErrorHandler
33:
        ' When focus leaves, the apartment list shrinks back to its small height. Keeping the
        ' selection in view means the chosen apartment stays visible after the list gets shorter.
        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
        If ListViewEhtNr.SelectedItems.Count > 0 Then
            ' The first selected index is kept in HListViewEhtNrIndex so other code on this form
            ' can tell which apartment was chosen.
            HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
            If HListViewEhtNrIndex >= 0 Then ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
        End If
        'ListView Enter / Leave Color
        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Leave !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub
    ''' <summary>
    ''' The MouseEnter/MouseLeave pairs below all take their colors from the two labels on
    ''' Haus6Start, so changing those labels recolors every control here.
    ''' </summary>
    Private Sub ListViewEhtNr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseEnter
        'ListView Enter / Leave Color
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewEhtNr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseLeave
        'ListView Enter / Leave Color
        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    '===================================================================================================================
    '   Events bei der ListViewWPla
    '-------------------------------------------------------------------------------
    Private Sub ListViewWPla_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewWPla.MouseEnter
        'ListView Enter / Leave Color
        ListViewWPla.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewWPla_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewWPla.MouseLeave
        'ListView Enter / Leave Color
        ListViewWPla.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    '===================================================================================================================
    '   Events bei der ListViewZus
    '-------------------------------------------------------------------------------
    Private Sub ListViewZus_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewZus.MouseEnter
        'ListView Enter / Leave Color
        ListViewZus.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewZus_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewZus.MouseLeave
        'ListView Enter / Leave Color
        ListViewZus.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    '===================================================================================================================
    '   Events bei der CboWPla5Banken
    '-------------------------------------------------------------------------------
    Private Sub CboWPla5Banken_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboWPla5Banken.MouseEnter
        'Text Enter / Leave Color  TextBox und ComboBox
        CboWPla5Banken.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub CboWPla5Banken_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboWPla5Banken.MouseLeave
        'Text Enter / Leave Color TextBox und ComboBox
        CboWPla5Banken.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    'Anzeige Objekt-Stammdaten
    Private Sub MnuAnzStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAnzStObj.Click
        On Error GoTo ErrorHandler
30:
        ' Only house numbers 1 to 999 inclusive are accepted; 0 or 1000, for example, show the
        ' message and open nothing.
        If H6ObjNr < 1 Or H6ObjNr > 999 Then
            MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        'Übergabe der Haus-Nummer wenn der AnzeigeBildschirm aufgerufen wurde
        HUebergabeObjNr = H6ObjNr
133:
        ' "WPla5" tells the display screen which form called it.
        HAufrufObj1Anz = "WPla5"
        ' This form stays disabled until other code enables it again; Show is non-modal, so the
        ' handler returns at once.
        Me.Enabled = False
        H5PObj1Anz.Show()
        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzStObj !" & vbCrLf & "Fehler in Zeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub
    'Anzeige Stammdaten der Wohnung
    Private Sub MnuAnzEhtStamm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAnzEhtStamm.Click
        On Error GoTo ErrorHandler
111:
        ' An empty list exits silently, while a list without a selection shows a message instead.
        If ListViewEhtNr.Items.Count = 0 Then Exit Sub
        If ListViewEhtNr.SelectedItems.Count = 0 Then
            MsgBox("Keine Wohnung markiert !" & vbCrLf & "Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
150:
        ' Subitem 7 of each selected row holds the apartment record number that the reads below
        ' rely on.
        For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
            'Lesen Wohnungstammdaten für verschiedene Anzeigen / Änderungen
            HEhtSatzNr = LVItemEhtNr.SubItems(7).Text
            ' The file must be opened before SubEht6GetH reads the record for HEhtSatzNr. Closing
            ' DNr6Eht right after the read leaves that file number free for the next pass and for
            ' the display screen. With several rows selected, the read, disable and show steps
            ' repeat once for each row.
            SubEht6Open()
            SubEht6GetH()
            FileClose(DNr6Eht)

163:        HAufrufEhtAnz = "WPla5"
            ' As with the house screen, this form is disabled and the apartment screen is shown
            ' non-modally.
            Me.Enabled = False
            H5PEhtAnz.Show()
        Next
        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtStamm !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' When focus enters a radio button, it takes the same enter color that the list views and
    ''' combo box use on mouse hover.
    ''' </summary>
    Private Sub RadioWPla5IhrAnsprechDruN_Enter(sender As Object, e As EventArgs) Handles RadioWPla5IhrAnsprechDruN.Enter
        RadioWPla5IhrAnsprechDruN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioWPla5IhrAnsprechDruJ_Enter(sender As Object, e As EventArgs) Handles RadioWPla5IhrAnsprechDruJ.Enter
        RadioWPla5IhrAnsprechDruJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioWPla5SpJ_Enter(sender As Object, e As EventArgs) Handles RadioWPla5SpJ.Enter
        RadioWPla5SpJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioWPla5SpN_Enter(sender As Object, e As EventArgs) Handles RadioWPla5SpN.Enter
        RadioWPla5SpN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioWPla5ZTj_Enter(sender As Object, e As EventArgs) Handles RadioWPla5ZTj.Enter
        RadioWPla5ZTj.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioWPla5ZTm_Enter(sender As Object, e As EventArgs) Handles RadioWPla5ZTm.Enter
        RadioWPla5ZTm.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioWPla5ZTv_Enter(sender As Object, e As EventArgs) Handles RadioWPla5ZTv.Enter
        RadioWPla5ZTv.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
End Class
