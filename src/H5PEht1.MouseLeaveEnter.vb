' Gives the form's input controls a highlight colour when they get focus or the pointer enters,
' and a normal colour when the pointer leaves. Both colours are read at event time from the
' BackColor of two labels on Haus6Start, LblColorEnter and LblColorLeave. The two list views
' switch between a small and a full height on click, and drop back to small when they lose focus.
' Menu handlers open an evaluation window for the selected entries, apply display settings, or
' close the form and show H5PVermo. Every Try block reports failures through SubFehlermeldung,
' closes all open files and ends the program.
Imports System.Data.OleDb

Imports System.Data.OleDb.OleDbConnection
Imports System.Data.OleDb.OleDbCommand
Imports System.Windows.Forms.ToolTip
Imports System.Math


Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Restores the normal colour when the pointer leaves. The colour is read from
  ''' Haus6Start.LblColorLeave on every event, so changing that label's BackColor changes the look
  ''' of every such field from the next event on.
  ''' </summary>
  Private Sub TxtEht1Tab2Z3End_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z3End.MouseLeave
    TxtEht1Tab2Z3End.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab2Z3Nr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z3Nr.MouseLeave
    TxtEht1Tab2Z3Nr.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab2Z4Anf_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z4Anf.MouseLeave
    TxtEht1Tab2Z4Anf.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab2Z4End_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z4End.MouseLeave
    TxtEht1Tab2Z4End.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab2Z4Nr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z4Nr.MouseLeave
    TxtEht1Tab2Z4Nr.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab2Z5Anf_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z5Anf.MouseLeave
    TxtEht1Tab2Z5Anf.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab2Z5End_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z5End.MouseLeave
    TxtEht1Tab2Z5End.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab2Z5Nr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z5Nr.MouseLeave
    TxtEht1Tab2Z5Nr.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  ''' <summary>
  ''' The radio buttons follow the same rule as the text fields. The J and N buttons of a pair each
  ''' keep their own handler, so each button resets only itself.
  ''' </summary>
  Private Sub RadioEht1Tab1LastAbrJ_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1LastAbrJ.MouseLeave
    RadioEht1Tab1LastAbrJ.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub RadioEht1Tab1LastAbrN_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1LastAbrN.MouseLeave
    RadioEht1Tab1LastAbrN.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub RadioEht1Tab1MahnJ_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1MahnJ.MouseLeave
    RadioEht1Tab1MahnJ.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub RadioEht1Tab1MahnN_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1MahnN.MouseLeave
    RadioEht1Tab1MahnN.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  ''' <summary>
  ''' The person-count fields on the third tab page, a to c for each of three groups, reset their
  ''' colour the same way.
  ''' </summary>
  Private Sub TxtEht1Tab3Pers1aAnz_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers1aAnz.MouseLeave
    TxtEht1Tab3Pers1aAnz.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab3Pers1bAnz_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers1bAnz.MouseLeave
    TxtEht1Tab3Pers1bAnz.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab3Pers1cAnz_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers1cAnz.MouseLeave
    TxtEht1Tab3Pers1cAnz.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab3Pers2aAnz_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers2aAnz.MouseLeave
    TxtEht1Tab3Pers2aAnz.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab3Pers2bAnz_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers2bAnz.MouseLeave
    TxtEht1Tab3Pers2bAnz.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab3Pers2cAnz_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers2cAnz.MouseLeave
    TxtEht1Tab3Pers2cAnz.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab3Pers3aAnz_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers3aAnz.MouseLeave
    TxtEht1Tab3Pers3aAnz.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab3Pers3bAnz_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers3bAnz.MouseLeave
    TxtEht1Tab3Pers3bAnz.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab3Pers3cAnz_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers3cAnz.MouseLeave
    TxtEht1Tab3Pers3cAnz.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  ''' <summary>
  ''' The seven additional fields on the fourth tab page reset their colour the same way.
  ''' </summary>
  Private Sub TxtEht1Tab4Zus1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus1.MouseLeave
    TxtEht1Tab4Zus1.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab4Zus2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus2.MouseLeave
    TxtEht1Tab4Zus2.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab4Zus3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus3.MouseLeave
    TxtEht1Tab4Zus3.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab4Zus4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus4.MouseLeave
    TxtEht1Tab4Zus4.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab4Zus5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus5.MouseLeave
    TxtEht1Tab4Zus5.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab4Zus6_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus6.MouseLeave
    TxtEht1Tab4Zus6.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  Private Sub TxtEht1Tab4Zus7_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus7.MouseLeave
    TxtEht1Tab4Zus7.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  ''' <summary>
  ''' Opens the evaluation window and then reads one stored record for each selected list entry. The
  ''' record number is taken from the last column of each entry.
  ''' </summary>
  Private Sub MnuAnzEhtSuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtSuAbr.Click

20: Try
      ' ListViewEhtNr-Datei enthält keine Daten
      If ListViewEhtNr.Items.Count = 0 Then
        ' With an empty list the handler returns before anything changes, so no window opens and
        ' this form stays enabled.
        Exit Sub
      End If

      ' in ListViewEhtNr ist kein Eintrag ausgewählt
      If ListViewEhtNr.SelectedItems.Count = 0 Then
        ' Items can exist without a selection, so this check is separate from the empty-list
        ' check. Without it, the window would open with no record read.
        Exit Sub
      End If

      ' Copies the current object number into the shared transfer variable before the window is
      ' shown. HAufrufEhtSuAbr then marks this form as the caller.
      HUebergabeObjNr = H6ObjNr

33:   HAufrufEhtSuAbr = "Eht1"
      ' Show is non-modal, so the loop below runs after the window is already visible.
      H5PEhtSuAbr.Show()
      ' Disables this form, so its controls take no input while the evaluation window is open.
      Me.Enabled = False

140:  For Each LVItemEhtNr In ListViewEhtNr.SelectedItems

        ' The record number sits in the last column, at index Columns.Count - 1. With 5 columns
        ' this reads SubItems(4). If an item has fewer sub-items than the list has columns, the
        ' index fails and the Catch block ends the program.
        HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
        ' Entries whose text is not numeric are skipped silently. IsNumeric also accepts decimals:
        ' "12.5" passes, and CInt rounds it to 12.
        If IsNumeric(HText1) Then
          HEhtSatzNr = CInt(HText1)

          ' For each entry the file is opened, read, and closed again through DNr6Eht. No record
          ' file is left open between iterations or after the loop.
          Call SubEht6Open()

          Call SubEht6GetH()
          FileClose(DNr6Eht)

        End If
      Next
    Catch ex As Exception
      ' Err.Erl gives the last numeric line label passed before the exception. Here that is 20, 33
      ' or 140, so the message shows which stage failed. A failure before the first label reports
      ' 0.
      HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtSuAbr !" & vbNewLine & "Fehlerzeile = " & Err.Erl
      Call SubFehlermeldung()
      ' FileClose without arguments closes every file opened with FileOpen. End then stops the
      ' whole application at once, so no later code in this form runs after an error.
      FileClose()
      End
    End Try
  End Sub

  ''' <summary>
  ''' The combo box shares the leave colour with the text fields.
  ''' </summary>
  Private Sub CboEht1Tab0EhtArt_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboEht1Tab0EhtArt.MouseLeave
    CboEht1Tab0EhtArt.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub

  ''' <summary>
  ''' Runs the start form's background-colour routine and copies its BackColor to this form.
  ''' </summary>
  Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
34: Try

      Call Haus6Start.SubBsBackColor()
      ' This copy must follow the call. Otherwise the form would keep the colour from before the
      ' user's choice.
      Me.BackColor = Haus6Start.BackColor

    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsBackColor !" & vbNewLine & "Fehlerzeile = " & Err.Erl
      Call SubFehlermeldung()
      FileClose()
      End
    End Try
  End Sub

  Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
50: Try
      ' Lets Haus6Start set the font for input fields. SubBsFelderAkt then applies it to this
      ' form's fields, so the order of the two calls matters.
      Call Haus6Start.SubBsSchriftFelder()

      ' alle Felder an Standard anpassen
      Call SubBsFelderAkt()
    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontFelder !" & vbNewLine & "Fehlerzeile = " & Err.Erl
      Call SubFehlermeldung()
      FileClose()
      End
    End Try
  End Sub

  Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
40: Try
      ' After the menu-font routine, both menu strips take the font stored on LblBsFontMenus. This
      ' keeps them consistent with the start form.
      Call Haus6Start.SubBsSchriftMenus()
      MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
      MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontMenus !" & vbNewLine & "Fehlerzeile = " & Err.Erl
      Call SubFehlermeldung()
      FileClose()
      End
    End Try
  End Sub

  ' --------------- ListViewObjNr ---------------
  Private Sub ListViewObjNr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click
    'Register Control um den gewünschten Bereich erweitern

22: Try

      ' Click toggles the height. A full-height list shrinks to the small height. A small list
      ' grows only when it holds more entries than HListViewObjNrMaxAnz. For example, with a
      ' maximum of 5, eight entries expand the list and four do not.
      If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
        ListViewObjNr.Height = HListViewObjNrHoeheKlein

        If ListViewObjNr.SelectedItems.Count > 0 Then
          ' After shrinking, the first selected entry is scrolled into view. The chosen object
          ' number stays visible in the short list.
          HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
          If HListViewObjNrIndex < 0 Then
          Else
            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
          End If
        End If

        ' BringToFront is called only when the height changes. This keeps the resized list drawn
        ' above neighbouring controls.
        ListViewObjNr.BringToFront()
      Else
        ' A list that fits in the small height is never expanded, so clicking a short list changes
        ' nothing.
        If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then

          ListViewObjNr.Height = HListViewObjNrHoeheVoll
          ListViewObjNr.BringToFront()

        End If

      End If

    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" & vbNewLine & "Fehlerzeile = " & Err.Erl
      Call SubFehlermeldung()
      FileClose()
      End
    End Try
  End Sub

  Private Sub ListViewObjNr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave
55: Try

      ' Losing focus always returns the list to the small height, whatever its state. A list
      ' expanded by a click therefore collapses when the user moves to another control.
      ListViewObjNr.Height = HListViewObjNrHoeheKlein

      If ListViewObjNr.SelectedItems.Count > 0 Then

        HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
        If HListViewObjNrIndex < 0 Then
        Else
          ' Scrolls the selected entry into view again, because shrinking can push it outside the
          ' visible area.
          ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
        End If

      End If

      ' Also resets the colour, since MouseLeave does not fire if focus leaves by keyboard while
      ' the pointer is elsewhere.
      ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor

    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Leave !" & vbNewLine & "Fehlerzeile = " & Err.Erl
      Call SubFehlermeldung()
      FileClose()
      End
    End Try

  End Sub

  Private Sub ListViewObjNr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
    ' The pointer highlight uses the same colour as the focus highlight from the Enter handler.
    ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub ListViewObjNr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
    ' Moving the pointer out resets the colour even if the list still has focus. The focus
    ' highlight from Enter is then lost until focus returns.
    ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub


  ' --------------- ListViewEhtNr ---------------

  Private Sub ListViewEhtNr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Click
    'Register Control um den gewünschten Bereich erweitern
234: Try

      ' Uses the same toggle as the object list, with this list's own small height, full height
      ' and maximum count.
      If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein

        If ListViewEhtNr.SelectedItems.Count > 0 Then
          HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
          If HListViewEhtNrIndex < 0 Then
          Else
            ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
          End If
        End If

      Else
        If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
          ' Expands only when the entry count exceeds HListViewEhtNrMaxAnz.
          ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
        End If

      End If

      ' Unlike the object list, this list is brought to the front after every click, even when its
      ' height did not change.
      ListViewEhtNr.BringToFront()

    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Click !" & vbNewLine & "Fehlerzeile = " & Err.Erl
      Call SubFehlermeldung()
      FileClose()
      End
    End Try
  End Sub

  Private Sub ListViewEhtNr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Leave

55: Try

      ' Collapses to the small height on focus loss and keeps the first selected entry visible.
      ' This mirrors ListViewObjNr_Leave.
      ListViewEhtNr.Height = HListViewEhtNrHoeheKlein

      If ListViewEhtNr.SelectedItems.Count > 0 Then

        HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
        If HListViewEhtNrIndex < 0 Then
        Else
          ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
        End If

      End If

      ' Restores the normal colour, because focus may leave without a MouseLeave event.
      ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor

    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Leave !" & vbNewLine & "Fehlerzeile = " & Err.Erl
      Call SubFehlermeldung()
      FileClose()
      End
    End Try
  End Sub

  Private Sub ListViewEhtNr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseEnter
    ' Pointer entry highlights the list with the shared enter colour.
    ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub ListViewEhtNr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseLeave
    ' Pointer exit resets the colour even while the list has focus.
    ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
  End Sub
  ' --------------- ListViewEhtNr ENDE ---------------


  Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
    ' Focus entry highlights the object list. This pairs with the reset in its Leave handler.
    ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub ListViewEhtNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Enter
    ' Focus entry highlights the unit list. This pairs with the reset in its Leave handler.
    ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub


  ''' <summary>
  ''' Closes the form and returns to H5PVermo.
  ''' </summary>
  Private Sub MnuAusVermo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click

    ' Dateiverbindungen schliessen
    FileClose()
    ' All files are closed before Close, so nothing stays open whatever the closing handlers do.
    Me.Close()
    ' If closing was cancelled, for example by a FormClosing handler, the form is still visible.
    ' The handler then returns without opening H5PVermo, so two windows are not active together.
    If Me.Visible Then Exit Sub
    H5PVermo.Show()
  End Sub

  Private Sub TabPage0_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPage0.MouseMove
    ' Any pointer movement over tab pages 0 to 4 hides LblEht1SpEnde. The label disappears once
    ' the user works on any of these pages.
    LblEht1SpEnde.Visible = False
  End Sub

  Private Sub TabPage1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPage1.MouseMove
    LblEht1SpEnde.Visible = False
  End Sub

  Private Sub TabPage2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPage2.MouseMove
    LblEht1SpEnde.Visible = False
  End Sub

  Private Sub TabPage3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPage3.MouseMove
    LblEht1SpEnde.Visible = False
  End Sub

  Private Sub TabPage4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPage4.MouseMove
    LblEht1SpEnde.Visible = False
  End Sub

  Private Sub TxtEht1Tab1EVNK_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1EVNK.Enter
    ' Entering a field gives it the enter colour from Haus6Start.LblColorEnter. Entry by keyboard
    ' or by mouse both trigger this handler.
    TxtEht1Tab1EVNK.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab1MVNK_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MVNK.Enter
    TxtEht1Tab1MVNK.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab1ELNK_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1ELNK.Enter
    TxtEht1Tab1ELNK.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab1ELRueck1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1ELRueck1.Enter
    ' The ELRueck1 to 4 and EVRueck1 to 4 fields get the same highlight, one handler per field.
    TxtEht1Tab1ELRueck1.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab1ELRueck2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1ELRueck2.Enter
    TxtEht1Tab1ELRueck2.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab1ELRueck3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1ELRueck3.Enter
    TxtEht1Tab1ELRueck3.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab1ELRueck4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1ELRueck4.Enter
    TxtEht1Tab1ELRueck4.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab1EVRueck1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1EVRueck1.Enter
    TxtEht1Tab1EVRueck1.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab1EVRueck2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1EVRueck2.Enter
    TxtEht1Tab1EVRueck2.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab1EVRueck3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1EVRueck3.Enter
    TxtEht1Tab1EVRueck3.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab1EVRueck4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1EVRueck4.Enter
    TxtEht1Tab1EVRueck4.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub CboEht1Tab0EhtArt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboEht1Tab0EhtArt.Enter
    ' The unit-type combo box on tab page 0 is highlighted like the text fields.
    CboEht1Tab0EhtArt.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab0EhtNr1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EhtNr1.Enter
    ' Both unit-number fields on tab page 0 use the shared enter colour.
    TxtEht1Tab0EhtNr1.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab0EhtNr2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EhtNr2.Enter
    TxtEht1Tab0EhtNr2.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab1MahnGeb_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MahnGeb.Enter
    ' The reminder-fee and related tab-1 fields get the same focus highlight.
    TxtEht1Tab1MahnGeb.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab1MLNK_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MLNK.Enter
    TxtEht1Tab1MLNK.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab1MUmlAusf_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MUmlAusf.Enter
    TxtEht1Tab1MUmlAusf.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab1MVKGSMiete_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MVKGSMiete.Enter
    TxtEht1Tab1MVKGSMiete.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab2EhtAnz_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2EhtAnz.Enter
    ' TxtEht1Tab2EhtAnz is highlighted on focus like the other tab-2 fields.
    TxtEht1Tab2EhtAnz.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub RadioEht1Tab0LeerJ_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab0LeerJ.Enter
    ' Each radio button of a J/N pair highlights itself on focus. The partner button is not
    ' touched, so only the focused button shows the enter colour.
    RadioEht1Tab0LeerJ.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub RadioEht1Tab0LeerN_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab0LeerN.Enter
    RadioEht1Tab0LeerN.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub RadioEht1Tab1EGewerbeVStJ_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1EGewerbeVStJ.Enter
    ' The tab-1 J/N pairs for EGewerbeVSt, LastAbr, Mahn and MGewerbeMwSt follow the same
    ' one-button rule.
    RadioEht1Tab1EGewerbeVStJ.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub RadioEht1Tab1EGewerbeVStN_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1EGewerbeVStN.Enter
    RadioEht1Tab1EGewerbeVStN.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub RadioEht1Tab1LastAbrJ_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1LastAbrJ.Enter
    RadioEht1Tab1LastAbrJ.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub RadioEht1Tab1LastAbrN_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1LastAbrN.Enter
    RadioEht1Tab1LastAbrN.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub RadioEht1Tab1MahnJ_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1MahnJ.Enter
    RadioEht1Tab1MahnJ.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub RadioEht1Tab1MahnN_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1MahnN.Enter
    RadioEht1Tab1MahnN.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub RadioEht1Tab1MGewerbeMwStJ_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1MGewerbeMwStJ.Enter
    RadioEht1Tab1MGewerbeMwStJ.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub RadioEht1Tab1MGewerbeMwStN_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1MGewerbeMwStN.Enter
    RadioEht1Tab1MGewerbeMwStN.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab2GA1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GA1.Enter
    ' The fields GA1 to GA5 on tab page 2 take the enter colour on focus, one handler each.
    TxtEht1Tab2GA1.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab2GA2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GA2.Enter
    TxtEht1Tab2GA2.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab2GA3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GA3.Enter
    TxtEht1Tab2GA3.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab2GA4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GA4.Enter
    TxtEht1Tab2GA4.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

  Private Sub TxtEht1Tab2GA5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GA5.Enter
    TxtEht1Tab2GA5.BackColor = Haus6Start.LblColorEnter.BackColor
  End Sub

End Class
