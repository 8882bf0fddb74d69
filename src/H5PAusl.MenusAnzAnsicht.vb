' Event handlers for a form that lists objects and units (Wohnungen) and opens detail views for
' them. The two display menus read the record number from the last column of the selected unit row
' and load that record into the shared fields of H5PKonst. They then mark the caller as "Ausl",
' disable this form and show the master-data form or the account-statement form. Other handlers
' apply appearance settings chosen on Haus6Start, expand and collapse the object list, color
' controls on focus and hover, and switch to other forms. A nested comparer sorts list rows by the
' shared column index H5PKonst.HSortSpalte.
Imports System
Imports System.Collections
Imports System.Windows.Forms
Partial Friend Class H5PAusl
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows the master data of each selected unit whose last column holds a numeric record number,
    ''' leaving the record in the H5PKonst fields.
    ''' </summary>
    Private Sub MnuAnzEhtStamm_Click(sender As Object, _
                                     e As EventArgs) _
                                     Handles MnuAnzEhtStamm.Click

        Try
20:         If ListViewEhtNr.Items.Count = 0 Then Exit Sub

            ' When rows exist but none is marked, the user is told to click a unit and nothing is
            ' loaded.
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Hier fehlt die Markierung für die Wohnung !" & vbCrLf & _
                       "Wohnung anklicken !", _
                       vbCritical, H5PKonst.HProgBez)
                Exit Sub
            End If

50:         For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                ' The last column is read by index (Columns.Count - 1), so that column must stay
                ' the record number if columns are added or reordered.
                H5PKonst.HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                ' A non-numeric value, such as an empty cell, skips the row without any message.
                If IsNumeric(H5PKonst.HText1) = True Then
                    H5PKonst.HEhtSatzNr = CInt(H5PKonst.HText1)

                    ' The file is opened, the record at HEhtSatzNr is read, and the file is closed
                    ' again before the display form is shown, so the file is not held open while
                    ' that form is in use.
                    H5PALLG2.SubEht6Open()
                    H5PALLG2.SubEht6GetH()
                    FileClose(H5PKonst.DNr6Eht)

173:                H5PKonst.HAufrufEhtAnz = "Ausl"
                    ' Disabling this form blocks input to it while the display form is open.
                    Enabled = False
                    ' Every selected row runs this block and overwrites the same shared fields, so
                    ' with several selections the last numeric row decides what the fields finally
                    ' hold.
                    H5PEhtAnz.Show()
                End If
            Next

        Catch ex As Exception
            ' Every handler in this file reports errors the same way: the routine name and Err.Erl
            ' go into the shared error text, which SubFehlermeldung shows.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnzEhtStamm !" & vbCrLf & _
                                       "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            ' FileClose without arguments closes all open files, and End then stops the whole
            ' application rather than returning to the form.
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' Loads the selected unit record in the same way as the master-data menu, then opens the
    ''' account statement for it.
    ''' </summary>
    Private Sub MnuAnzEhtKtoAuszug_Click(sender As Object, _
                                         e As EventArgs) _
                                         Handles MnuAnzEhtKtoAuszug.Click

        Try
70:         If ListViewEhtNr.Items.Count = 0 Then Exit Sub

            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Keine Zeile für die Anzeige markiert !" & vbCrLf & _
                       "Wohnung anklicken !", _
                       vbCritical, H5PKonst.HProgBez)
                Exit Sub
            End If

            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                H5PKonst.HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(H5PKonst.HText1) = True Then
                    H5PKonst.HEhtSatzNr = CInt(H5PKonst.HText1)

                    H5PALLG2.SubEht6Open()
                    H5PALLG2.SubEht6GetH()
                    FileClose(H5PKonst.DNr6Eht)

                    ' These copies must run after SubEht6GetH, so that the account form receives
                    ' the two unit numbers of the record just read and not values left from an
                    ' earlier one.
                    H5PKonst.HUebergabeEht1Nr = H5PKonst.HEhtNr1
                    H5PKonst.HUebergabeEht2Nr = H5PKonst.HEhtNr2
130:                H5PKonst.HAufrufKontoAnz = "Ausl"
                    Enabled = False
                    H5PKontoAnz.Show()
                End If
            Next

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnzEhtKtoAuszug !" & vbCrLf & _
                                       "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' Lets the user pick the background color through Haus6Start, then copies the result onto this
    ''' form.
    ''' </summary>
    Private Sub MnuAnsichtBsBackColor_Click(sender As Object, _
                                            e As EventArgs) _
                                            Handles MnuAnsichtBsBackColor.Click

        Try
34:         Haus6Start.SubBsBackColor()
            ' Haus6Start.BackColor is read only after SubBsBackColor returns, so the newly chosen
            ' color is applied.
            BackColor = Haus6Start.BackColor

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsBackColor !" & vbCrLf & _
                                       "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' Lets the user choose the field font through Haus6Start, then refreshes this form's fields
    ''' with it.
    ''' </summary>
    Private Sub MnuAnsichtBsFontFelder_Click(sender As Object, _
                                             e As EventArgs) _
                                             Handles MnuAnsichtBsFontFelder.Click

        Try
50:         Haus6Start.SubBsSchriftFelder()
            SubBsFelderAkt()

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontFelder !" & vbCrLf & _
                                       "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' The menu font is stored on the label LblBsFontMenus on Haus6Start, and both menu strips copy
    ''' it from there.
    ''' </summary>
    Private Sub MnuAnsichtBsFontMenus_Click(sender As Object, _
                                            e As EventArgs) _
                                            Handles MnuAnsichtBsFontMenus.Click

        Try
40:         Haus6Start.SubBsSchriftMenus()
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontMenus !" & vbCrLf & _
                                       "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' A click toggles the object list between its full and its small height.
    ''' </summary>
    Private Sub ListViewObjNr_Click(sender As Object, _
                                    e As EventArgs) _
                                    Handles ListViewObjNr.Click

        Try
22:         If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ' When collapsing, the first selected row is scrolled into view, so the current
                ' choice stays visible in the short list.
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
                If ListViewObjNr.SelectedItems.Count > 0 Then
                    H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                    If H5PKonst.HListViewObjNrIndex >= 0 Then
                        ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()
                    End If
                End If
                ' BringToFront keeps the resized list drawn above any controls it overlaps.
                ListViewObjNr.BringToFront()
            Else
                ' The list expands only when it has more rows than HListViewObjNrMaxAnz. For
                ' example, with a maximum of 10, a list of 8 rows stays small and a list of 12
                ' rows grows to full height.
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()
                End If
            End If

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Click !" & vbCrLf & _
                                       "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' Leaving the object list always collapses it, whatever height it had, keeps the selection
    ''' visible and restores the normal color.
    ''' </summary>
    Private Sub ListViewObjNr_Leave(sender As Object, _
                                    e As EventArgs) _
                                    Handles ListViewObjNr.Leave

        Try
33:         ListViewObjNr.Height = HListViewObjNrHoeheKlein
            If ListViewObjNr.SelectedItems.Count > 0 Then
                H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                If H5PKonst.HListViewObjNrIndex >= 0 Then
                    ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()
                End If
            End If
            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Leave !" & vbCrLf & _
                                       "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' The hover and focus colors come from the labels LblColorEnter and LblColorLeave on
    ''' Haus6Start, so a color chosen there applies here without further code.
    ''' </summary>
    Private Sub ListViewObjNr_MouseEnter(sender As Object, _
                                         e As EventArgs) _
                                         Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' Moving the mouse away resets the color even while the list still has focus.
    ''' </summary>
    Private Sub ListViewObjNr_MouseLeave(sender As Object, _
                                         e As EventArgs) _
                                         Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub ListViewObjNr_Enter(sender As Object, _
                                    e As EventArgs) _
                                    Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub ListViewEhtNr_Enter(sender As Object, _
                                    e As EventArgs) _
                                    Handles ListViewEhtNr.Enter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' Mirrors the object-list Leave handler for the unit list, using its own small height and its
    ''' own shared index field.
    ''' </summary>
    Private Sub ListViewEhtNr_Leave(sender As Object, _
                                    e As EventArgs) _
                                    Handles ListViewEhtNr.Leave

        Try
44:         ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            If ListViewEhtNr.SelectedItems.Count > 0 Then
                H5PKonst.HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices.Item(0)
                If H5PKonst.HListViewEhtNrIndex >= 0 Then
                    ListViewEhtNr.Items(H5PKonst.HListViewEhtNrIndex).EnsureVisible()
                End If
            End If
            ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewEhtNr.Leave !" & vbCrLf & _
                                       "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


    Private Sub ListViewEhtNr_MouseEnter(sender As Object, _
                                         e As EventArgs) _
                                         Handles ListViewEhtNr.MouseEnter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub ListViewEhtNr_MouseLeave(sender As Object, _
                                         e As EventArgs) _
                                         Handles ListViewEhtNr.MouseLeave
        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub ListViewAnzeige_MouseEnter(sender As Object, _
                                           e As EventArgs) _
                                           Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub ListViewAnzeige_MouseLeave(sender As Object, _
                                           e As EventArgs) _
                                           Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    ''' <summary>
    ''' All open files are closed before this form closes and the asset form opens.
    ''' </summary>
    Private Sub MnuAusVermo_Click(sender As Object, _
                                  e As EventArgs) _
                                  Handles MnuAusVermo.Click
        FileClose()
        Close()
        H5PVermo.Show()
    End Sub


    ''' <summary>
    ''' Only an Enter handler sets the color of these radio buttons.
    ''' </summary>
    Private Sub RadioAuslDatum_Enter(sender As Object, _
                                     e As EventArgs) _
                                     Handles RadioAuslDatum.Enter
        RadioAuslDatum.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAuslEineEht_Enter(sender As Object, _
                                       e As EventArgs) _
                                       Handles RadioAuslEineEht.Enter
        RadioAuslEineEht.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAuslAlleHaus_Enter(sender As Object, _
                                        e As EventArgs) _
                                        Handles RadioAuslAlleHaus.Enter
        RadioAuslAlleHaus.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' Same switch pattern as the asset menu: close all files, close this form, then show the form
    ''' for deleting old data.
    ''' </summary>
    Private Sub MnuBuchAltDatLoe_Click(sender As Object, _
                                       e As EventArgs) _
                                       Handles MnuBuchAltDatLoe.Click
        FileClose()
        Close()
        H5PAltDatLoe.Show()
    End Sub

#Region "Sortierung  ListView"
    ''' <summary>
    ''' Comparer for ListView sorting that reads its column from the shared H5PKonst.HSortSpalte on
    ''' every comparison. That field must be set before a sort starts.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer

        ''' <summary>
        ''' Compares the subitem texts with String.Compare, which orders them as culture-aware text
        ''' and not as numbers, so "10" sorts before "9".
        ''' </summary>
        Function Compare(ByVal x As Object, _
                         ByVal y As Object) As Integer _
                         Implements IComparer.Compare

            Try
22:             Return String.Compare(CType(x, ListViewItem).SubItems(H5PKonst.HSortSpalte).Text, _
                                      CType(y, ListViewItem).SubItems(H5PKonst.HSortSpalte).Text)

            Catch ex As Exception
                ' An invalid column index or a row with too few subitems ends up here, and the
                ' application stops.
                H5PKonst.HSubFehlerText1 = "Fehler in der Routine H5PAusl.Sortierung Function Compare() !" & vbCrLf & _
                                           "Fehlerzeile = " & CStr(Err.Erl)
                H5PALLG2.SubFehlermeldung()
                FileClose()
                End
            End Try

        End Function
    End Class

#End Region '  Sortierung  ListView


End Class
