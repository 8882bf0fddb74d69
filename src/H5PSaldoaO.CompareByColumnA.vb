' Partial form code that sets the menu font, highlights controls when they get focus, and switches
' to other forms by closing this one. It also holds a comparer that sorts list view rows by the
' text of the column whose index is in the shared HSortSpalte value. On any caught error, the
' handlers put a message in HSubFehlerText1, call SubFehlermeldung, close all open files and end
' the whole application.
Option Explicit On
Imports System

Partial Class H5PSaldoaO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Second menu strip, which gets the same font as MenuStrip1 when the menu font is changed.
    ''' </summary>
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip

    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
40:
        ' SubBsSchriftMenus runs first, and only then is the font read from
        ' Haus6Start.LblBsFontMenus, so both strips take whatever font that label holds after the
        ' call.
        Try
            Call Haus6Start.SubBsSchriftMenus()
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        Catch ex As Exception
            ' Error path: after the message, FileClose and End stop the program instead of
            ' returning to the form.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontMenus !" & ControlChars.NewLine & _
                               "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewAnzeige_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Enter
        ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeige_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Leave
        ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Uses the same enter and leave colours as the focus handlers above.
    ''' </summary>
    Private Sub ListViewAnzeige_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub MnuAusVermo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click

        ' Open file handles are closed before this form closes and H5PVermo is shown.
        FileClose()
        Me.Close()
        H5PVermo.Show()

    End Sub
    ''' <summary>
    ''' Sort comparer for ListViewItem pairs, keyed on the subitem at index HSortSpalte.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare

            Dim SvglSort1 As ListViewItem
            Dim SvglSort2 As ListViewItem

            Dim SrueckSort As Integer

22:
            Try
                SvglSort1 = DirectCast(x, ListViewItem)
                SvglSort2 = DirectCast(y, ListViewItem)

                ' String.Compare compares by text and culture, so "10" sorts before "9". An index
                ' past the item's subitems throws, which takes the error path and ends the
                ' program.
                SrueckSort = String.Compare(SvglSort1.SubItems(HSortSpalte).Text, SvglSort2.SubItems(HSortSpalte).Text)
            Catch ex As Exception
                HSubFehlerText1 = "Fehler in der Routine H5PSaldoaO.Sortierung Function Compare() !" & ControlChars.NewLine & _
                                   "Fehlerzeile = " & Err.Erl
                Call SubFehlermeldung()
                FileClose()
                End
            End Try

            ' The result is only returned when both casts and the comparison succeed.
            Return SrueckSort
        End Function
    End Class


    ''' <summary>
    ''' Each radio button takes the shared enter colour when it gets focus.
    ''' </summary>
    Private Sub RadioSaldoaOAlleBis_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaOAlleBis.Enter
        RadioSaldoaOAlleBis.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioSaldoaOAlleEht_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaOAlleEht.Enter
        RadioSaldoaOAlleEht.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioSaldoaONurMonat_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaONurMonat.Enter
        RadioSaldoaONurMonat.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioSaldoaONurMinEht_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaONurMinEht.Enter
        RadioSaldoaONurMinEht.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioSaldoaONurVortraegeBis_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaONurVortraegeBis.Enter
        RadioSaldoaONurVortraegeBis.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Same switch pattern as MnuAusVermo_Click, but it opens H5PAltDatLoe.
    ''' </summary>
    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchAltDatLoe.Click
        FileClose()
        Me.Close()
        H5PAltDatLoe.Show()
    End Sub

End Class
