' Part of the H5PObj1 form that handles input focus, the closing date, a menu switch and list
' sorting. When a text box or the date picker gets focus it takes the enter colour from a label on
' Haus6Start. When the date picker loses focus it takes the leave colour, moves to the last day of
' its month, and writes that date into the shared variables HDateHilfTTMMJJJJ and HObjlNKAbr. A
' nested comparer sorts ListView rows by the column held in HSortSpalte.
Option Explicit On

Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each Enter handler sets only its own control's colour, so a new field needs its own handler.
    ''' </summary>
    Private Sub TxtObj1Tab2StpAnz_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab2StpAnz.Enter
        TxtObj1Tab2StpAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab3Zus1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3Zus1.Enter
        TxtObj1Tab3Zus1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab3Zus2_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3Zus2.Enter
        TxtObj1Tab3Zus2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab3Zus3_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3Zus3.Enter
        TxtObj1Tab3Zus3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab3Zus4_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3Zus4.Enter
        TxtObj1Tab3Zus4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab3Zus5_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3Zus5.Enter
        TxtObj1Tab3Zus5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab3Zus6_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3Zus6.Enter
        TxtObj1Tab3Zus6.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab3Zus7_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3Zus7.Enter
        TxtObj1Tab3Zus7.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab0RueckAnf1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab0RueckAnf1.Enter
        TxtObj1Tab0RueckAnf1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab0RueckAnf2_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab0RueckAnf2.Enter
        TxtObj1Tab0RueckAnf2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab0RueckAnf3_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab0RueckAnf3.Enter
        TxtObj1Tab0RueckAnf3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab0RueckAnf4_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab0RueckAnf4.Enter
        TxtObj1Tab0RueckAnf4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub DTPObj1Tab0lNKAbr_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles DTPObj1Tab0lNKAbr.Enter
        DTPObj1Tab0lNKAbr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' The leave colour comes from a second Haus6Start label, so enter and leave colours are set in
    ''' one place.
    ''' </summary>
    Private Sub DTPObj1Tab0lNKAbr_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles DTPObj1Tab0lNKAbr.Leave
        DTPObj1Tab0lNKAbr.BackColor = Haus6Start.LblColorLeave.BackColor
        'Bei Bruttoabrechnung nun immer den letzten Tag des Monats berücksichtigen
        HDateHilfTTMMJJJJ = DateSerial(CInt(Year(DTPObj1Tab0lNKAbr.Value)), CInt(Month(DTPObj1Tab0lNKAbr.Value)) + 1, 0)
        ' Day 0 of the next month is the last day of this month. February of a leap year gives
        ' DateSerial(year, 3, 0), the 29th. December gives month 13, which rolls over to the 31st.
        DTPObj1Tab0lNKAbr.Value = HDateHilfTTMMJJJJ
        ' This keeps the first ten characters of the culture-dependent date text, which is the
        ' date part only while the short date format is ten characters long.
        HObjlNKAbr = Strings.Left(CStr(DTPObj1Tab0lNKAbr.Value), 10)
    End Sub

    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuBuchAltDatLoe.Click
        FileClose()
        Me.Close()
        ' If closing was cancelled and the form is still visible, the other form is not opened.
        If Me.Visible Then Exit Sub
        H5PAltDatLoe.Show()
    End Sub

    ''' <summary>
    ''' The comparer sorts in ascending order only, using a culture-aware text comparison of the
    ''' subitem at index HSortSpalte in both rows.
    ''' </summary>
    Class CompareByColumnA
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

1200:
            Try
                'Vergleich der Werte aufgrund der zu sortierenden Spalte
                Return [String].Compare(DirectCast(x, ListViewItem).SubItems(HSortSpalte).Text, _
                                        DirectCast(y, ListViewItem).SubItems(HSortSpalte).Text)
            Catch ex As Exception
                ' Any failure ends the whole program after the message, for example a
                ' non-ListViewItem argument or a column index past the row's subitems. Err.Erl
                ' reports label 1200.
                HSubFehlerText1 = "Fehler in der Routine H5PObj1.Sortierung Function Compare() !" + vbNewLine + _
                                  "Fehlerzeile = " + CStr(Err.Erl)
                SubFehlermeldung()
                FileClose()
                End
            End Try
        End Function
    End Class


End Class
