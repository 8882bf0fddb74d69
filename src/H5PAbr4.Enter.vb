' Gives this form's input controls a highlight color when they gain focus, and shows master data
' for the units selected in ListViewEhtNr. Each Enter handler copies the back color of a label on
' Haus6Start, so the highlight color is set in one place. The menu handler reads each selected
' unit's record number from the list, opens the data file, reads the record and closes the file.
' It then disables this form and shows H5PEhtAnz. CompareByColumnA sorts list items by the column
' held in HSortSpalte. Any error in the menu handler or the comparer shows a message, closes all
' files and ends the application.
Option Explicit On



Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only Enter is handled here, so a control keeps the highlight after focus moves away unless
    ''' another handler resets it.
    ''' </summary>
    Private Sub TxtAbr4RechNr_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAbr4RechNr.Enter
        TxtAbr4RechNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioAbr4IhrAnsprechDruJ_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioAbr4IhrAnsprechDruJ.Enter
        RadioAbr4IhrAnsprechDruJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioAbr4IhrAnsprechDruN_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioAbr4IhrAnsprechDruN.Enter
        RadioAbr4IhrAnsprechDruN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioAbr4IhreEinzJ_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioAbr4IhreEinzJ.Enter
        RadioAbr4IhreEinzJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioAbr4IhreEinzN_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioAbr4IhreEinzN.Enter
        RadioAbr4IhreEinzN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioAbr4LohnAntJ_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioAbr4LohnAntJ.Enter
        RadioAbr4LohnAntJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioAbr4LohnAntN_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioAbr4LohnAntN.Enter
        RadioAbr4LohnAntN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioAbr4NeueVorausJ_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioAbr4NeueVorausJ.Enter
        RadioAbr4NeueVorausJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioAbr4NeueVorausN_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioAbr4NeueVorausN.Enter
        RadioAbr4NeueVorausN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioAbr4RechNrJ_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioAbr4RechNrJ.Enter
        RadioAbr4RechNrJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioAbr4RechNrN_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioAbr4RechNrN.Enter
        RadioAbr4RechNrN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioAbr4ZaehlerDruJ_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioAbr4ZaehlerDruJ.Enter
        RadioAbr4ZaehlerDruJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioAbr4ZaehlerDruN_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioAbr4ZaehlerDruN.Enter
        RadioAbr4ZaehlerDruN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' This pair swaps the list between the enter color and LblColorLeave's color as the mouse
    ''' pointer enters and leaves it.
    ''' </summary>
    Private Sub ListViewLohnAnt_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewLohnAnt.MouseEnter
        ListViewLohnAnt.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewLohnAnt_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewLohnAnt.MouseLeave
        ListViewLohnAnt.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub MnuAnzEhtStamm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtStamm.Click
111:
        Try
            ' An empty list returns silently, while a filled list with no selection gets an error
            ' message.
            If ListViewEhtNr.Items.Count = 0 Then Return

            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Keine Wohnung markiert !" & vbCrLf & "Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)

                Exit Sub
            End If

150:
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                ' The record number is read from subitem index 7, the eighth column. If that text
                ' is not numeric, CInt throws, and the Catch block ends the program.
                HEhtSatzNr = CInt(LVItemEhtNr.SubItems(7).Text)

                ' The file is opened, read and closed on every pass, so no file handle stays open
                ' while the next form is shown.
                SubEht6Open()
                SubEht6GetH()
                FileClose(DNr6Eht)
163:
                ' HAufrufEhtAnz tells the shown form where it was called from. Show does not wait,
                ' so when several units are selected the loop runs through all of them without
                ' pausing.
                HAufrufEhtAnz = "Abr4"
                Me.Enabled = False
                H5PEhtAnz.Show()
            Next
        Catch ex As Exception
            ' Err.Erl returns the last numeric label passed before the error, such as 150 or 163,
            ' so the message shows which step failed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtStamm !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()

            ' FileClose with no argument closes every open file before End stops the whole
            ' application.
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' String.Compare orders the text itself, not numbers, so "10" sorts before "9" because '1'
    ''' comes before '9'. Both arguments must be ListViewItem objects that have a subitem at
    ''' HSortSpalte; otherwise the Catch block ends the program.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements System.Collections.IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
28:
            Try
29:
                Compare = String.Compare(DirectCast(x, ListViewItem).SubItems(CInt(HSortSpalte)).Text, DirectCast(y, ListViewItem).SubItems(CInt(HSortSpalte)).Text)
            Catch ex As Exception
                HSubFehlerText1 = "Fehler in der Routine H5PAbr4.Sortierung " & "Function Compare() !" & vbCrLf & "Fehlerzeile = " & Err.Erl
                SubFehlermeldung()

                FileClose()
                End
            End Try
        End Function
    End Class

    Private Sub ListViewLohnanteileDruck_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewLohnanteileDruck.MouseEnter
    End Sub

End Class
