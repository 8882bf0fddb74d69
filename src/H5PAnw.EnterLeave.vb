' Handles the events of the H5PAnw form. Choosing an entry in ListViewAnwNr, or pressing
' ButtonAnwAbbruch, checks the number in the item's second column, runs SubAnw6Open, SubAnw6GetH
' and SubAnwAufbau for it, and then locks the number field. Most other handlers paint a control
' with the back colour of Haus6Start.LblColorEnter when the mouse or focus arrives, and of
' LblColorLeave when it goes, so those two labels set the highlight colours for the whole form.
' Menu handlers either close all open files and this form before showing another form, or apply
' colour and font settings through Haus6Start. Column clicks re-sort the list, and the nested
' CompareByColumnA orders items by the text of the subitem at HSortSpalte. Every Try block reports
' failures through HSubFehlerText1 and SubFehlermeldung, closes all files and ends the program.
Partial Class H5PAnw
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every change of selection, including selections made in code, and passes the chosen
    ''' entry's number to the loading steps below.
    ''' </summary>
    Private Sub ListViewAnwNr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnwNr.SelectedIndexChanged
10:     Try
            ' An empty list has nothing to mark or load, so the handler leaves at once.
            If ListViewAnwNr.Items.Count = 0 Then
                Exit Sub
            End If

            ' für das SMALL-ICON in SpalteAnwNrSieheListItems
            For Each LVItemAnwNr In ListViewAnwNr.Items
                ' Column 0 of every item is rewritten on each change: selected rows get the ►
                ' marker and all other rows lose it, so only the selected rows show it.
                If LVItemAnwNr.Selected = False Then
                    LVItemAnwNr.SubItems(0).Text = Nothing
                Else
                    LVItemAnwNr.SubItems(0).Text = "►"
                End If
            Next LVItemAnwNr

            ' Each selected item goes through the same steps, and each one overwrites H6AnwNr and
            ' reruns SubAnwAufbau, so the last item processed decides the final state.
            For Each LVItemAnwNr In ListViewAnwNr.SelectedItems
                HText1 = LVItemAnwNr.SubItems(1).Text
                ' The second column must hold a number before it is converted; for text such as
                ' "abc" the user sees "falsche " plus the label text and nothing is loaded.
                If IsNumeric(HText1) = False Then
                    MsgBox("falsche " & LblAnwNr.Text, MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                H6AnwNr = HText1
                ' Only numbers 1 to 99 are accepted: "7" passes, while "0" or "120" shows the
                ' range message and stops before SubAnw6Open runs.
                If H6AnwNr < 1 Or H6AnwNr > 99 Then
                    MsgBox(LblAnwNr.Text & " nur von 1 - 99", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ' Order matters: SubAnw6Open must come before SubAnw6GetH, and file number DNr6Anw
                ' is closed right after, so it is not left open while the entry is displayed.
                SubAnw6Open()
                SubAnw6GetH()
                FileClose(DNr6Anw)
                ' HAnwErfAend is set to "A" before SubAnwAufbau runs, so that routine already sees
                ' this value.
                HAnwErfAend = "A"
                SubAnwAufbau()
                ' Disabling the number label and box keeps the number of the loaded entry from
                ' being typed over.
                LblAnwNr.Enabled = False
                TxtAnwNr.Enabled = False
            Next LVItemAnwNr
        Catch ex As Exception
            ' Any exception builds a message naming this form and routine, with the line given by
            ' Err.Erl, and shows it via SubFehlermeldung. It then closes every file opened with
            ' FileOpen and ends the whole application with End.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewAnwNr.SelectedIndex !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' On focus the box is highlighted and its leading and trailing spaces are removed, e.g. "  abc
    ''' " becomes "abc", so the user edits the bare text.
    ''' </summary>
    Private Sub TxtAnwName3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAnwName3.Enter
        TxtAnwName3.BackColor = Haus6Start.LblColorEnter.BackColor
        TxtAnwName3.Text = Trim(TxtAnwName3.Text)
    End Sub

    Private Sub TxtAnwName4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAnwName4.Enter
        TxtAnwName4.BackColor = Haus6Start.LblColorEnter.BackColor
        TxtAnwName4.Text = Trim(TxtAnwName4.Text)
    End Sub

    ''' <summary>
    ''' Switches to H5PTermigO: all files opened with FileOpen are closed first, then this form is
    ''' asked to close.
    ''' </summary>
    Private Sub MnuStTermigO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStTermigO.Click
        FileClose()
        Close()
        ' If the form is still visible, closing was cancelled, for example by a FormClosing
        ' handler, so the other form is not shown.
        If Visible Then Exit Sub

        H5PTermigO.Show()
    End Sub

    ''' <summary>
    ''' Hover highlight for the button; the colour comes from a label on Haus6Start rather than a
    ''' constant, so changing that label recolours every control here that uses it.
    ''' </summary>
    Private Sub ButtonAnwSp_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonAnwSp.MouseEnter
        ButtonAnwSp.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonAnwSp_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonAnwSp.MouseLeave
        ButtonAnwSp.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Acts like selecting an entry in the list: if nothing is selected the first item is used, and
    ''' its entry is loaded the same way as in ListViewAnwNr_SelectedIndexChanged.
    ''' </summary>
    Private Sub ButtonAnwAbbruch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonAnwAbbruch.Click
10:     Try
            ' ZKeyPress is reset to 0 before anything else happens, even when the handler exits
            ' early.
            ZKeyPress = 0
            ' With no item in the list there is nothing to load, so the message points the user to
            ' the menu item whose text MnuAnwErf holds.
            If ListViewAnwNr.Items.Count = 0 Then
                MsgBox("keine Hausverwaltung gespeichert !" & vbNewLine &
                        "nur Aufruf " & MnuAnwErf.Text & " möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            ' Setting Selected here also raises ListViewAnwNr_SelectedIndexChanged, which runs the
            ' same loading steps for item 0 before the loop below repeats them.
            If ListViewAnwNr.SelectedItems.Count = 0 Then ListViewAnwNr.Items(0).Selected = True
22:         For Each LVItemAnwNr In ListViewAnwNr.SelectedItems
                ' Same checks as in the selection handler: numeric text in the second column, in
                ' the range 1 to 99.
                HText1 = LVItemAnwNr.SubItems(1).Text
                If IsNumeric(HText1) = False Then
                    MsgBox("falsche " & LblAnwNr.Text, MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                H6AnwNr = HText1
                If H6AnwNr < 1 Or H6AnwNr > 99 Then
                    MsgBox(LblAnwNr.Text & " nur von 1 - 99", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ' Same sequence as above: SubAnw6Open, SubAnw6GetH, closing DNr6Anw, setting
                ' HAnwErfAend, then SubAnwAufbau.
                SubAnw6Open()
                SubAnw6GetH()
                FileClose(DNr6Anw)
                HAnwErfAend = "A"
                SubAnwAufbau()
                LblAnwNr.Enabled = False
                TxtAnwNr.Enabled = False
            Next LVItemAnwNr
        Catch ex As Exception
            ' The message names this routine SubAnwAbbruch rather than the handler's name, which
            ' matters when matching an error report to this code.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAnwAbbruch !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ButtonAnwAbbruch_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonAnwAbbruch.MouseEnter
        ButtonAnwAbbruch.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonAnwAbbruch_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonAnwAbbruch.MouseLeave
        ButtonAnwAbbruch.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblAnwTxtAnwNrHilfe_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles LblAnwTxtAnwNrHilfe.MouseEnter
        LblAnwTxtAnwNrHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAnwEMail_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwEMail.Leave
        TxtAnwEMail.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwEMail_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwEMail.MouseEnter
        TxtAnwEMail.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAnwName1_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwName1.Leave
        TxtAnwName1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwName1_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwName1.MouseEnter
        TxtAnwName1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAnwName2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwName2.Leave
        TxtAnwName2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwName2_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwName2.MouseEnter
        TxtAnwName2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAnwName3_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwName3.Leave
        TxtAnwName3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwName3_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwName3.MouseEnter
        TxtAnwName3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAnwName4_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwName4.Leave
        TxtAnwName4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwName4_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwName4.MouseEnter
        TxtAnwName4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAnwNr_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwNr.Leave
        TxtAnwNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwNr_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwNr.MouseEnter
        TxtAnwNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAnwOrt_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwOrt.Leave
        TxtAnwOrt.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwOrt_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwOrt.MouseEnter
        TxtAnwOrt.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAnwPLZ_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwPLZ.Leave
        TxtAnwPLZ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwPLZ_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwPLZ.MouseEnter
        TxtAnwPLZ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAnwStr_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwStr.Leave
        TxtAnwStr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwStr_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwStr.MouseEnter
        TxtAnwStr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAnwTel_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwTel.Leave
        TxtAnwTel.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwTel_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwTel.MouseEnter
        TxtAnwTel.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblAnwTxtAnwNrHilfe_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles LblAnwTxtAnwNrHilfe.MouseLeave
        LblAnwTxtAnwNrHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAnwEMail_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwEMail.MouseLeave
        TxtAnwEMail.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwName1_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwName1.MouseLeave
        TxtAnwName1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwName2_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwName2.MouseLeave
        TxtAnwName2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwName3_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwName3.MouseLeave
        TxtAnwName3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwName4_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwName4.MouseLeave
        TxtAnwName4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwNr_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwNr.MouseLeave
        TxtAnwNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwOrt_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwOrt.MouseLeave
        TxtAnwOrt.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwPLZ_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwPLZ.MouseLeave
        TxtAnwPLZ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwStr_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwStr.MouseLeave
        TxtAnwStr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwTel_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwTel.MouseLeave
        TxtAnwTel.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioAnwBk_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioAnwBk.Leave
        RadioAnwBk.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioAnwBk_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles RadioAnwBk.MouseEnter
        RadioAnwBk.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioAnwNk_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioAnwNk.Leave
        RadioAnwNk.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioAnwNk_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles RadioAnwNk.MouseEnter
        RadioAnwNk.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnwBk_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioAnwBk.MouseLeave
        RadioAnwBk.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioAnwNk_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioAnwNk.MouseLeave
        RadioAnwNk.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Clicking a column header re-sorts the list by that column.
    ''' </summary>
    Private Sub ListViewAnwNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnwNr.ColumnClick
        ' Column 0 only holds the ► marker, so clicking it leaves the order unchanged.
        If e.Column = 0 Then
            Exit Sub
        End If
        ' The clicked index is stored in HMarkierteSpalte before SubListViewAnwNrSort is called.
        HMarkierteSpalte = e.Column
        SubListViewAnwNrSort()
    End Sub

    ''' <summary>
    ''' Runs Haus6Start.SubBsBackColor, then copies Haus6Start's BackColor to this form so both
    ''' forms match.
    ''' </summary>
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsBackColor.Click
34:     Try
            Haus6Start.SubBsBackColor()
            BackColor = Haus6Start.BackColor
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsBackColor !" & vbNewLine &
                                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Haus6Start.SubBsSchriftFelder runs first, then SubBsFelderAkt updates this form's fields, so
    ''' the new font setting shows here at once.
    ''' </summary>
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsFontFelder.Click
50:     Try
            Haus6Start.SubBsSchriftFelder()
            SubBsFelderAkt()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontFelder !" & vbNewLine &
                                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Both menu strips take the font held by Haus6Start.LblBsFontMenus, so that label serves as
    ''' the shared holder of the menu font.
    ''' </summary>
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsFontMenus.Click
40:     Try
            Haus6Start.SubBsSchriftMenus()
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontMenus !" & vbNewLine &
                                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub ListViewAnwNr_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewAnwNr.MouseEnter
        ListViewAnwNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnwNr_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewAnwNr.MouseLeave
        ListViewAnwNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Highlights and trims the number box on focus, e.g. " 12 " becomes "12"; a disabled control
    ''' gets no focus, so this runs only while TxtAnwNr is enabled.
    ''' </summary>
    Private Sub TxtAnwNr_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAnwNr.Enter
        TxtAnwNr.BackColor = Haus6Start.LblColorEnter.BackColor
        TxtAnwNr.Text = Trim(TxtAnwNr.Text)
    End Sub
    Private Sub RadioAnwBk_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles RadioAnwBk.Enter
        RadioAnwBk.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioAnwNk_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles RadioAnwNk.Enter
        RadioAnwNk.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Same pattern as MnuStTermigO_Click: close all files and this form, and show H5PVermo only if
    ''' the close went through.
    ''' </summary>
    Private Sub MnuAusVermo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAusVermo.Click
        FileClose()
        Close()
        If Visible Then Exit Sub
        H5PVermo.Show()
    End Sub

#Region "Klasse CompareByColumnA"
    ''' <summary>
    ''' Orders ListViewItems by the text of subitem HSortSpalte. HSortSpalte is read on every
    ''' comparison, so it must be set before a sort starts and must not change during it.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare

            Dim intReturn As Integer

22:         Try

                ' String.Compare compares text, so numbers sort character by character: "10" comes
                ' before "9". An HSortSpalte past an item's last subitem throws, and the Catch
                ' below then ends the program.
                intReturn = String.Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text,
                                    CType(y, ListViewItem).SubItems(HSortSpalte).Text)

            Catch ex As Exception
                HSubFehlerText1 = "Fehler in der Routine H5PAnw.Sortierung Function Compare() !" & vbNewLine &
                                        "Fehlerzeile = " & Err.Erl
                SubFehlermeldung()
                FileClose()
                End
            End Try

            ' Negative, zero or positive as String.Compare returned, which the sort uses to place
            ' x before, level with, or after y.
            Return intReturn

        End Function
    End Class
#End Region

End Class
