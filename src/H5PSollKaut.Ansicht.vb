' Partial form class holding the view and interaction handlers of H5PSollKaut. It gives hover and
' focus feedback by copying the back colors of Haus6Start.LblColorEnter and LblColorLeave onto
' controls. ListViewBuTexte, ListViewEhtNr and ListViewObjNr switch between a full and a small
' height. A selected booking text is split into three 15-character text boxes. Menu items hand
' values to other forms through shared H5PKonst fields and then show those forms. Every guarded
' handler reports an error through HSubFehlerText1 and SubFehlermeldung, closes all files and ends
' the program.
Partial Class H5PSollKaut
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hover feedback: on mouse enter a control takes LblColorEnter's back color, and on mouse
    ''' leave it takes LblColorLeave's, so a change to those two labels in Haus6Start changes every
    ''' highlight here.
    ''' </summary>
    Private Sub LblListViewEhtNrHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblListViewEhtNrHilfe.MouseEnter
        LblListViewEhtNrHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblSollKautDatumHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblSollKautDatumHilfe.MouseEnter
        LblSollKautDatumHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollKautBetr_MouseEnter(sender As Object, e As EventArgs) Handles TxtSollKautBetr.MouseEnter
        TxtSollKautBetr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The three text boxes get the enter color only from the mouse, but lose it on either focus
    ''' Leave or MouseLeave, so keyboard focus alone does not highlight them.
    ''' </summary>
    Private Sub TxtSollKautText1_Leave(sender As Object, e As EventArgs) Handles TxtSollKautText1.Leave
        TxtSollKautText1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtSollKautText1_MouseEnter(sender As Object, e As EventArgs) Handles TxtSollKautText1.MouseEnter
        TxtSollKautText1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollKautText2_Leave(sender As Object, e As EventArgs) Handles TxtSollKautText2.Leave
        TxtSollKautText2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtSollKautText2_MouseEnter(sender As Object, e As EventArgs) Handles TxtSollKautText2.MouseEnter
        TxtSollKautText2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollKautText3_Leave(sender As Object, e As EventArgs) Handles TxtSollKautText3.Leave
        TxtSollKautText3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtSollKautText3_MouseEnter(sender As Object, e As EventArgs) Handles TxtSollKautText3.MouseEnter
        TxtSollKautText3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub LblListViewEhtNrHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblListViewEhtNrHilfe.MouseLeave
        LblListViewEhtNrHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblSollKautDatumHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblSollKautDatumHilfe.MouseLeave
        LblSollKautDatumHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtSollKautBetr_MouseLeave(sender As Object, e As EventArgs) Handles TxtSollKautBetr.MouseLeave
        TxtSollKautBetr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtSollKautText1_MouseLeave(sender As Object, e As EventArgs) Handles TxtSollKautText1.MouseLeave
        TxtSollKautText1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtSollKautText2_MouseLeave(sender As Object, e As EventArgs) Handles TxtSollKautText2.MouseLeave
        TxtSollKautText2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtSollKautText3_MouseLeave(sender As Object, e As EventArgs) Handles TxtSollKautText3.MouseLeave
        TxtSollKautText3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Copies the first column of the selected booking text into the three text fields, 15
    ''' characters each.
    ''' </summary>
    Private Sub ListViewBuTexte_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewBuTexte.SelectedIndexChanged
        Const RoutineName = "ListViewBuTexte.SelectedIndex"

111:
        Try

            ' Both guards leave before the loop, so an empty list or a cleared selection keeps the
            ' current text fields unchanged.
            If ListViewBuTexte.Items.Count = 0 Then Exit Sub
            If ListViewBuTexte.SelectedItems.Count = 0 Then Exit Sub

            ' Each selected item overwrites the fields, so with several items selected the last
            ' one in SelectedItems wins.
            For Each LVItemBuTexte In ListViewBuTexte.SelectedItems
                ' HText1 is a shared scratch field in H5PKonst; MnuAnzEhtStamm_Click reuses it, so
                ' its value is only meaningful right after this line.
                H5PKonst.HText1 = LVItemBuTexte.SubItems(0).Text
                ' Example: a 40-character text gives characters 1–15, 16–30 and 31–40; Mid past
                ' the end returns an empty string, and anything beyond character 45 is dropped.
                TxtSollKautText1.Text = Microsoft.VisualBasic.Left(H5PKonst.HText1, 15)
                TxtSollKautText2.Text = Microsoft.VisualBasic.Mid(H5PKonst.HText1, 16, 15)
                TxtSollKautText3.Text = Microsoft.VisualBasic.Mid(H5PKonst.HText1, 31, 15)
            Next

        Catch ex As Exception
            ' Err.Erl returns the number of the last numeric line label passed, such as the label
            ' before the Try, so the message locates the failing section, not the exact statement.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & RoutineName & " !" & vbCrLf &
                               "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()

            ' FileClose without arguments closes every file opened with FileOpen, and End then
            ' stops the whole program at once without running further form events.
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' A column click expands the booking-text list to its full height and puts it in front of
    ''' neighbouring controls before sorting.
    ''' </summary>
    Private Sub ListViewBuTexte_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewBuTexte.ColumnClick
        Const RoutineName = "ListViewBuTexte.Column.Click"

        Try
            ListViewBuTexte.Height = HListViewBuTexteHoeheVoll
            ListViewBuTexte.BringToFront()

            ' The clicked column in e is not used; the marked column is set to 0 before
            ' SubListViewBuTexteSORT runs.
            HMarkierteSpalte = 0
            SubListViewBuTexteSORT()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & RoutineName & " !" & vbCrLf &
                              "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()

            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Haus6Start chooses and stores the new back color first, and this form then copies it, so the
    ''' order of these two calls matters.
    ''' </summary>
    Private Sub MnuAnsichtBsBackColor_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsBackColor.Click
        Const RoutineName = "MnuAnsichtBsBackColor"

34:
        Try
            Haus6Start.SubBsBackColor()
            BackColor = Haus6Start.BackColor

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & RoutineName & " !" & vbCrLf &
                              "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()

            FileClose()
            End
        End Try

    End Sub
    ''' <summary>
    ''' After Haus6Start updates the field font setting, SubBsFelderAkt reapplies it to this form's
    ''' fields.
    ''' </summary>
    Private Sub MnuAnsichtBsFontFelder_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontFelder.Click
        Const RoutineName = "MnuAnsichtBsFontFelder"

50:
        Try
            Haus6Start.SubBsSchriftFelder()
            SubBsFelderAkt()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & RoutineName & " !" & vbCrLf &
                              "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()

            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Both menu strips take the font that Haus6Start keeps on LblBsFontMenus after
    ''' SubBsSchriftMenus has run.
    ''' </summary>
    Private Sub MnuAnsichtBsFontMenus_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontMenus.Click
        Const RoutineName = "MnuAnsichtBsFontMenus"

40:
        Try
            Haus6Start.SubBsSchriftMenus()
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & RoutineName & " !" & vbCrLf &
                              "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()

            FileClose()
            End
        End Try

    End Sub

    Private Sub ListViewBuTexte_MouseLeave(sender As Object, e As EventArgs) Handles ListViewBuTexte.MouseLeave
        ListViewBuTexte.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewBuTexte_MouseEnter(sender As Object, e As EventArgs) Handles ListViewBuTexte.MouseEnter
        ListViewBuTexte.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Losing focus shrinks the list back to the small height that the column click had enlarged.
    ''' </summary>
    Private Sub ListViewBuTexte_Leave(sender As Object, e As EventArgs) Handles ListViewBuTexte.Leave
        ListViewBuTexte.BackColor = Haus6Start.LblColorLeave.BackColor
        ListViewBuTexte.Height = HListViewBuTexteHoeheKlein
    End Sub
    ''' <summary>
    ''' A click on an item collapses the list, so picking a text after a column-click expansion
    ''' returns the layout to normal.
    ''' </summary>
    Private Sub ListViewBuTexte_Click(sender As Object, e As EventArgs) Handles ListViewBuTexte.Click
        ListViewBuTexte.Height = HListViewBuTexteHoeheKlein
    End Sub


    ''' <summary>
    ''' Toggles the apartment list: a full list collapses and scrolls its selected row into view; a
    ''' small list expands only when it holds more items than fit in the small height.
    ''' </summary>
    Private Sub ListViewEhtNr_Click(sender As Object, e As EventArgs) Handles ListViewEhtNr.Click
        Const RoutineName = "ListViewEhtNr.Click"

12:
        Try
            If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                If ListViewEhtNr.SelectedItems.Count > 0 Then
                    ' SelectedIndices.Item(0) is the first selected index; it is kept in H5PKonst
                    ' so other code can find the selection.
                    H5PKonst.HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices.Item(0)
                    If H5PKonst.HListViewEhtNrIndex >= 0 Then
                        ListViewEhtNr.Items(H5PKonst.HListViewEhtNrIndex).EnsureVisible()
                    End If
                End If
            Else
                ' Example: with HListViewEhtNrMaxAnz of 5, a list of 5 items stays small and a
                ' list of 6 expands.
                If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                    ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                    ListViewEhtNr.BringToFront()
                End If
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & RoutineName & " !" & vbCrLf &
                              "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()

            FileClose()
            End
        End Try
    End Sub
    Private Sub ListViewEhtNr_MouseEnter(sender As Object, e As EventArgs) Handles ListViewEhtNr.MouseEnter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewEhtNr_MouseLeave(sender As Object, e As EventArgs) Handles ListViewEhtNr.MouseLeave
        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewObjNr_MouseLeave(sender As Object, e As EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewObjNr_MouseEnter(sender As Object, e As EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Leaving the object list always collapses it and keeps the selected row visible, mirroring
    ''' the click handler's collapse branch.
    ''' </summary>
    Private Sub ListViewObjNr_Leave(sender As Object, e As EventArgs) Handles ListViewObjNr.Leave
        Const RoutineName = "ListViewObjNr.Leave"

88:
        Try
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            If ListViewObjNr.SelectedItems.Count > 0 Then
                H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                If H5PKonst.HListViewObjNrIndex >= 0 Then
                    ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()
                End If
            End If

            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & RoutineName & " !" & vbCrLf &
                              "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()

            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Same toggle as ListViewEhtNr_Click, except that the collapsed list is also brought to the
    ''' front.
    ''' </summary>
    Private Sub ListViewObjNr_Click(sender As Object, e As EventArgs) Handles ListViewObjNr.Click
        Const RoutineName = "ListViewObjNr.Click"

22:
        Try
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
                If ListViewObjNr.SelectedItems.Count > 0 Then
                    H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                    If H5PKonst.HListViewObjNrIndex >= 0 Then
                        ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()
                    End If
                End If
                ListViewObjNr.BringToFront()
            Else
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()
                End If
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & RoutineName & " !" & vbCrLf &
                              "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()

            FileClose()
            End
        End Try

    End Sub
    Private Sub ListViewObjNr_Enter(sender As Object, e As EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewEhtNr_Leave(sender As Object, e As EventArgs) Handles ListViewEhtNr.Leave
        Const RoutineName = "ListViewEhtNr.Leave"

33:
        Try
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            If ListViewEhtNr.SelectedItems.Count > 0 Then
                H5PKonst.HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices.Item(0)
                If H5PKonst.HListViewEhtNrIndex >= 0 Then
                    ListViewEhtNr.Items(H5PKonst.HListViewEhtNrIndex).EnsureVisible()
                End If
            End If
            ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & RoutineName & " !" & vbCrLf &
                              "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()

            FileClose()
            End
        End Try

    End Sub
    Private Sub ListViewEhtNr_Enter(sender As Object, e As EventArgs) Handles ListViewEhtNr.Enter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Passes the current object number and the caller tag "SollKaut" through H5PKonst to
    ''' H5PObj1Anz; this form stays disabled, and nothing in this file enables it again.
    ''' </summary>
    Private Sub MnuAnzStObj_Click(sender As Object, e As EventArgs) Handles MnuAnzStObj.Click
        H5PKonst.HUebergabeObjNr = H5PKonst.H6ObjNr
        H5PKonst.HAufrufObj1Anz = "SollKaut"

        Enabled = False

        H5PObj1Anz.Show()
    End Sub
    ''' <summary>
    ''' Shows the master data of the marked apartment, whose record number sits in the last column
    ''' of the list.
    ''' </summary>
    Private Sub MnuAnzEhtStamm_Click(sender As Object, e As EventArgs) Handles MnuAnzEhtStamm.Click
        Const RoutineName = "MnuAnzEhtStamm"

111:
        Try
            If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Keine Wohnung markiert !" & vbCrLf &
                       "Wohnung anklicken !", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), H5PKonst.HProgBez)
                Exit Sub
            End If

            ' Each selected row is processed in turn; a row whose last column is not numeric is
            ' skipped without a message.
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                H5PKonst.HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text

                If IsNumeric(H5PKonst.HText1) Then
                    H5PKonst.HEhtSatzNr = CInt(H5PKonst.HText1)
                    ' The file is opened, the record at HEhtSatzNr is read, and DNr6Eht is closed
                    ' before the display form is shown; reading needs the open to come first.
                    SubEht6Open()
                    SubEht6GetH()
                    FileClose(H5PKonst.DNr6Eht)

133:
                    H5PKonst.HAufrufEhtAnz = "SollKaut"
                    Enabled = False
                    H5PEhtAnz.Show()
                End If

            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & RoutineName & " !" & vbCrLf &
                              "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()

            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Closes all files and this form, then opens H5PVermo; if closing was cancelled and the form
    ''' is still visible, the other form is not opened.
    ''' </summary>
    Private Sub MnuAusVermo_Click(sender As Object, e As EventArgs) Handles MnuAusVermo.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PVermo.Show()
    End Sub

    ''' <summary>
    ''' Orders ListViewItems by the text of the column index stored in H5PKonst.HSortSpalte.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer

        Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
        Implements IComparer.Compare

            Const RoutineName = "Sortierung Function Compare()"

22:
            Try

                ' String.Compare is a culture-aware text comparison, so numbers sort as text: "10"
                ' comes before "9". An index beyond an item's subitems throws and ends the program
                ' through the Catch block.
                Return String.Compare(CType(x, ListViewItem).SubItems(H5PKonst.HSortSpalte).Text,
                                      CType(y, ListViewItem).SubItems(H5PKonst.HSortSpalte).Text)

            Catch ex As Exception
                ' The form name is written as a literal because this nested class has no Me.Name
                ' of the form.
                HSubFehlerText1 = "Fehler in der Routine " & "H5PSollKaut" & "." & RoutineName & " !" & vbCrLf &
                                  "Fehlerzeile = " & CStr(Err.Erl)
                SubFehlermeldung()

                FileClose()
                End
            End Try

        End Function
    End Class

    Private Sub TxtSollKautBetr_Enter(sender As Object, e As EventArgs) Handles TxtSollKautBetr.Enter
        TxtSollKautBetr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Cancel resets the entry: it clears the three text fields, sets the amount to 0 shown through
    ''' FunNumDru72, resets ZKeyPress and returns focus to the date picker to start again.
    ''' </summary>
    Private Sub ButtonSollKautAbbruch_Click(sender As Object, e As EventArgs) Handles ButtonSollKautAbbruch.Click
        ' CStr(Nothing) is Nothing, and assigning Nothing to a TextBox's Text leaves it empty.
        TxtSollKautText1.Text = CStr(Nothing)
        TxtSollKautText2.Text = CStr(Nothing)
        TxtSollKautText3.Text = CStr(Nothing)
        H5PKonst.HNumD = 0D
        TxtSollKautBetr.Text = FunNumDru72(H5PKonst.HNumD)
        H5PKonst.ZKeyPress = 0
        DTPSollKautDatum.Focus()
    End Sub
    Private Sub ButtonSollKautAbbruch_MouseEnter(sender As Object, e As EventArgs) Handles ButtonSollKautAbbruch.MouseEnter
        ButtonSollKautAbbruch.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonSollKautAbbruch_MouseLeave(sender As Object, e As EventArgs) Handles ButtonSollKautAbbruch.MouseLeave
        ButtonSollKautAbbruch.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Same close-then-open sequence as MnuAusVermo_Click, leading to H5PAltDatLoe instead.
    ''' </summary>
    Private Sub MnuBuchAltDatLoe_Click(sender As Object, e As EventArgs) Handles MnuBuchAltDatLoe.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PAltDatLoe.Show()
    End Sub
End Class
