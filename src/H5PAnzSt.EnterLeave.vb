' Handles focus, pointer, list and menu events for the H5PAnzSt form. Most handlers only recolour
' a control, taking the highlight colour from Haus6Start.LblColorEnter and the normal colour from
' Haus6Start.LblColorLeave, so both colours follow whatever those labels hold when the event
' fires. The house list ListViewObjNr switches between a small and a full height. The house number
' of its selected row, checked to lie from 1 to 999, goes through shared variables such as H6ObjNr
' and HUebergabeObjNr to other forms, and this form is disabled while they are open. Errors in the
' larger handlers are written to HSubFehlerText1 with the Err.Erl label and passed to
' SubFehlermeldung, after which all files are closed and the program ends.
Partial Friend Class H5PAnzSt
    Inherits System.Windows.Forms.Form

#Region "RadioAnzSt..."

#Region "RadioAnzStAlleObj, RadioAnzStAnwesenheitKurz, RadioAnzStAnwesenheitLang, RadioAnzStEigentuemerGA1, RadioAnzStEigentuemerGA2, RadioAnzStEigentuemerGA3, RadioAnzStEigentuemerGA4, RadioAnzStEigentuemerGA5, RadioAnzStEigentuemerKurz, RadioAnzStEigentuemerLang, RadioAnzStLeerstand, RadioAnzStMieterAkt, RadioAnzStMieterBetr, RadioAnzStMieterStaMieten"

    ''' <summary>
    ''' Focus leaving the option restores the normal colour. The colour is read from
    ''' Haus6Start.LblColorLeave on every event, so a new colour on that label takes effect at the
    ''' next event without any change to this form.
    ''' </summary>
    Private Sub RadioAnzStAlleObj_Leave(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStAlleObj.Leave
        RadioAnzStAlleObj.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Pointer entry sets the highlight colour from Haus6Start.LblColorEnter. Every option below
    ''' has its own handler of this kind, with no shared handler, so a new option needs its own
    ''' Enter, MouseEnter, Leave and MouseLeave handlers to behave the same way.
    ''' </summary>
    Private Sub RadioAnzStAlleObj_MouseEnter(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStAlleObj.MouseEnter
        RadioAnzStAlleObj.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStAnwesenheitKurz_Leave(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStAnwesenheitKurz.Leave
        RadioAnzStAnwesenheitKurz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStAnwesenheitKurz_MouseEnter(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStAnwesenheitKurz.MouseEnter
        RadioAnzStAnwesenheitKurz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStAnwesenheitLang_Leave(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStAnwesenheitLang.Leave
        RadioAnzStAnwesenheitLang.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStAnwesenheitLang_MouseEnter(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStAnwesenheitLang.MouseEnter
        RadioAnzStAnwesenheitLang.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerGA1_Leave(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStEigentuemerGA1.Leave
        RadioAnzStEigentuemerGA1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStEigentuemerGA1_MouseEnter(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStEigentuemerGA1.MouseEnter
        RadioAnzStEigentuemerGA1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerGA2_Leave(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStEigentuemerGA2.Leave
        RadioAnzStEigentuemerGA2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStEigentuemerGA2_MouseEnter(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStEigentuemerGA2.MouseEnter
        RadioAnzStEigentuemerGA2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerGA3_Leave(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStEigentuemerGA3.Leave
        RadioAnzStEigentuemerGA3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStEigentuemerGA3_MouseEnter(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStEigentuemerGA3.MouseEnter
        RadioAnzStEigentuemerGA3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerGA4_Leave(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStEigentuemerGA4.Leave
        RadioAnzStEigentuemerGA4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStEigentuemerGA4_MouseEnter(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStEigentuemerGA4.MouseEnter
        RadioAnzStEigentuemerGA4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerGA5_Leave(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStEigentuemerGA5.Leave
        RadioAnzStEigentuemerGA5.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStEigentuemerGA5_MouseEnter(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStEigentuemerGA5.MouseEnter
        RadioAnzStEigentuemerGA5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerKurz_Leave(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStEigentuemerKurz.Leave
        RadioAnzStEigentuemerKurz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStEigentuemerKurz_MouseEnter(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStEigentuemerKurz.MouseEnter
        RadioAnzStEigentuemerKurz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerLang_Leave(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStEigentuemerLang.Leave
        RadioAnzStEigentuemerLang.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStEigentuemerLang_MouseEnter(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStEigentuemerLang.MouseEnter
        RadioAnzStEigentuemerLang.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStMieterStaMieten_Leave(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStMieterStaMieten.Leave
        RadioAnzStMieterStaMieten.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStMieterStaMieten_MouseEnter(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStMieterStaMieten.MouseEnter
        RadioAnzStMieterStaMieten.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' The date text box uses the same two colours as the option buttons, so all of these controls
    ''' highlight alike.
    ''' </summary>
    Private Sub TxtAnzStAnwesenheitOrtDatum_Leave(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles TxtAnzStAnwesenheitOrtDatum.Leave
        TxtAnzStAnwesenheitOrtDatum.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAnzStAnwesenheitOrtDatum_MouseEnter(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles TxtAnzStAnwesenheitOrtDatum.MouseEnter
        TxtAnzStAnwesenheitOrtDatum.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStLeerstand_Leave(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStLeerstand.Leave
        RadioAnzStLeerstand.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStLeerstand_MouseEnter(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStLeerstand.MouseEnter
        RadioAnzStLeerstand.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStMieterAkt_Leave(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStMieterAkt.Leave
        RadioAnzStMieterAkt.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStMieterAkt_MouseEnter(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStMieterAkt.MouseEnter
        RadioAnzStMieterAkt.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStMieterBetr_Leave(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStMieterBetr.Leave
        RadioAnzStMieterBetr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStMieterBetr_MouseEnter(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                   Handles RadioAnzStMieterBetr.MouseEnter
        RadioAnzStMieterBetr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' MouseLeave sets the same colour as Leave. An option that still has keyboard focus therefore
    ''' loses its highlight once the pointer moves off it, and gets it back only on the next Enter
    ''' or MouseEnter.
    ''' </summary>
    Private Sub RadioAnzStAlleObj_MouseLeave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStAlleObj.MouseLeave
        RadioAnzStAlleObj.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub RadioAnzStAnwesenheitKurz_MouseLeave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStAnwesenheitKurz.MouseLeave
        RadioAnzStAnwesenheitKurz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub RadioAnzStAnwesenheitLang_MouseLeave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStAnwesenheitLang.MouseLeave
        RadioAnzStAnwesenheitLang.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerGA1_MouseLeave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStEigentuemerGA1.MouseLeave
        RadioAnzStEigentuemerGA1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerGA2_MouseLeave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStEigentuemerGA2.MouseLeave
        RadioAnzStEigentuemerGA2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerGA3_MouseLeave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStEigentuemerGA3.MouseLeave
        RadioAnzStEigentuemerGA3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerGA4_MouseLeave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStEigentuemerGA4.MouseLeave
        RadioAnzStEigentuemerGA4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerGA5_MouseLeave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStEigentuemerGA5.MouseLeave
        RadioAnzStEigentuemerGA5.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerKurz_MouseLeave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStEigentuemerKurz.MouseLeave
        RadioAnzStEigentuemerKurz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerLang_MouseLeave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStEigentuemerLang.MouseLeave
        RadioAnzStEigentuemerLang.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub RadioAnzStLeerstand_MouseLeave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStLeerstand.MouseLeave
        RadioAnzStLeerstand.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub RadioAnzStMieterAkt_MouseLeave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStMieterAkt.MouseLeave
        RadioAnzStMieterAkt.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub RadioAnzStMieterBetr_MouseLeave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStMieterBetr.MouseLeave
        RadioAnzStMieterBetr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub RadioAnzStMieterStaMieten_MouseLeave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStMieterStaMieten.MouseLeave
        RadioAnzStMieterStaMieten.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub


    Private Sub TxtAnzStAnwesenheitOrtDatum_MouseLeave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles TxtAnzStAnwesenheitOrtDatum.MouseLeave
        TxtAnzStAnwesenheitOrtDatum.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

#End Region 'RadioAnzStAlleObj, RadioAnzStAnwesenheitKurz, RadioAnzStAnwesenheitLang, RadioAnzStEigentuemerGA1, RadioAnzStEigentuemerGA2, RadioAnzStEigentuemerGA3, RadioAnzStEigentuemerGA4, RadioAnzStEigentuemerGA5, RadioAnzStEigentuemerKurz, RadioAnzStEigentuemerLang, RadioAnzStLeerstand, RadioAnzStMieterAkt, RadioAnzStMieterBetr, RadioAnzStMieterStaMieten

#Region "RadioAnzStBankkonten"
    ''' <summary>
    ''' CheckedChanged fires when this option becomes checked and again when it is cleared because
    ''' another option in its group was picked. The Checked test runs SubAnzStBankkonten only in the
    ''' first case, so moving to another option does not run it a second time.
    ''' </summary>
    Private Sub RadioAnzStBankkonten_CheckedChanged(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStBankkonten.CheckedChanged
        If RadioAnzStBankkonten.Checked = True Then SubAnzStBankkonten()
    End Sub
    ''' <summary>
    ''' The bank account option uses the same two Haus6Start colours for the pointer as the other
    ''' options, and its Enter handler further down does the same for focus.
    ''' </summary>
    Private Sub RadioAnzStBankkonten_MouseEnter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStBankkonten.MouseEnter
        RadioAnzStBankkonten.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAnzStBankkonten_MouseLeave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStBankkonten.MouseLeave
        RadioAnzStBankkonten.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStBankkonten_Leave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStBankkonten.Leave
        RadioAnzStBankkonten.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

#End Region 'RadioAnzStBankkonten

#Region "RadioAnzStMieter"
    'RadioAnzStMieter...
#Region "RadioAnzStMieterAlle"
    Private Sub RadioAnzStMieterAlle_Leave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStMieterAlle.Leave
        RadioAnzStMieterAlle.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStMieterAlle_CheckedChanged(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStMieterAlle.CheckedChanged
        ' The guard works as it does for the bank account option: SubAnzStMieterAktAlle runs once
        ' when this option is selected and does not run when it is cleared.
        If RadioAnzStMieterAlle.Checked = True Then SubAnzStMieterAktAlle()
    End Sub
    Private Sub RadioAnzStMieterAlle_MouseEnter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStMieterAlle.MouseEnter
        RadioAnzStMieterAlle.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAnzStMieterAlle_MouseLeave(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
                                 Handles RadioAnzStMieterAlle.MouseLeave
        RadioAnzStMieterAlle.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

#End Region 'RadioAnzStMieterAlle

#End Region 'RadioAnzStMieter


#End Region 'RadioAnzSt...

#Region "Mnu..."

#Region "MnuAnzStObj"
    ''' <summary>
    ''' Opens H5PObj1Anz for the house chosen in ListViewObjNr. The house number comes from the
    ''' second column (SubItems(1)) of each selected row and must be numeric and lie from 1 to 999.
    ''' When a check fails, the routine shows a message and returns without opening anything more.
    ''' </summary>
    Private Sub MnuAnzStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                 Handles MnuAnzStObj.Click
        Try
            ' With no row selected there is no SubItems text to read, so the routine warns and
            ' stops before the loop.
            If ListViewObjNr.SelectedItems.Count = 0 Then
                MsgBox _
                ("Kein Haus markiert !" & vbCrLf &
                 "Ein Haus anklicken !",
                 MsgBoxStyle.Critical,
                 HProgBez)
                Exit Sub
            End If
20:
            ' When several rows are selected, each one is checked in turn and overwrites the
            ' shared variables, so they end up holding the last valid row. An invalid row stops
            ' the loop where it stands, after the earlier rows have already been handed on.
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' IsNumeric accepts text such as "5000", which converts and then fails the range
                ' test below. Text beyond the Short range, such as "40000", makes CShort throw, so
                ' it reaches the Catch instead of the range message.
                If Not IsNumeric(LVItemObjNr.SubItems(1).Text) Then
                    MsgBox _
                    ("Haus Nr. von 1 - 999 !",
                     MsgBoxStyle.Critical,
                     HProgBez)
                    Exit Sub
                End If
                ' CShort rounds fractional text to a whole number, taking halves to the even
                ' neighbour: "2.5" becomes 2, "3.5" becomes 4 and "12.0" becomes 12, each before
                ' the range test.
                H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
                ' Or evaluates both comparisons, and either one being true rejects the number, so
                ' 0, negative numbers and anything from 1000 up are refused.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox _
                    ("Haus Nr. von 1 - 999 !",
                     MsgBoxStyle.Critical,
                     HProgBez)
                    Exit Sub
                End If
                ' HUebergabeObjNr and HAufrufObj1Anz are set before H5PObj1Anz.Show, so both
                ' already hold the house number and the caller tag "AnzSt" when that form is
                ' shown.
                HUebergabeObjNr = H6ObjNr
133:
                HAufrufObj1Anz = "AnzSt"
                ' Disabling this form stops the user from working here while H5PObj1Anz is open.
                ' The form stays disabled until some code sets Enabled back to True.
                Me.Enabled = False
                H5PObj1Anz.Show()
            Next
        Catch ex As Exception
            ' Err.Erl returns the last numbered label passed before the error, here 20 or 133.
            ' This tells whether the failure came during validation or during the hand-over. It is
            ' 0 when the error came before label 20.
            HSubFehlerText1 = _
               "Fehler in der Routine " & Me.Name & ".MnuAnzStObj !" & vbCrLf _
             & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            ' FileClose with no arguments closes every file opened through FileOpen. End then
            ' stops the whole application at once, so nothing further runs after an error.
            FileClose()
            End
        End Try
    End Sub

#End Region 'MnuAnzStObj

#Region "MnuAnzStMieterAlle"
    Private Sub RadioAnzStMieterAlle_Enter(ByVal sender As Object,
                                           ByVal e As System.EventArgs) _
                                           Handles RadioAnzStMieterAlle.Enter
        RadioAnzStMieterAlle.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
#End Region 'MnuAnzStMieterAlle


#Region "MnuAnsicht..."

#Region "MnuAnsichtBelegFelder"
    ''' <summary>
    ''' Lets Haus6Start set the background colour, then copies Haus6Start.BackColor onto this form.
    ''' The copy comes after the call so that it takes whatever colour the call leaves in place.
    ''' Label 34 is the only label here, so Err.Erl reports 34 for any error inside the Try.
    ''' </summary>
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object,
                                              ByVal e As System.EventArgs) _
                                              Handles MnuAnsichtBsBackColor.Click
34:
        Try
            Haus6Start.SubBsBackColor()
            Me.BackColor = Haus6Start.BackColor
        Catch ex As Exception
            HSubFehlerText1 = _
                 "Fehler in der Routine " & Me.Name &
                 ".MnuAnsichtBsBackColor !" & vbCrLf _
               & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Field fonts are chosen through Haus6Start.SubBsSchriftFelder and then applied on this form
    ''' by SubBsFelderAkt. SubBsFelderAkt must run second so that it works after the choice has been
    ''' made.
    ''' </summary>
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object,
                                             ByVal e As System.EventArgs) _
                                             Handles MnuAnsichtBsFontFelder.Click
50:
        Try
            Haus6Start.SubBsSchriftFelder()
            SubBsFelderAkt()
        Catch ex As Exception
            HSubFehlerText1 = _
                 "Fehler in der Routine " & Me.Name &
                 ".MnuAnsichtBsFontFelder !" & vbCrLf _
               & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Both menu strips take their font from Haus6Start.LblBsFontMenus after SubBsSchriftMenus has
    ''' run. That label holds the menu font, and both strips match it once this handler finishes.
    ''' </summary>
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object,
                                            ByVal e As System.EventArgs) _
                                            Handles MnuAnsichtBsFontMenus.Click
40:
        Try
            Haus6Start.SubBsSchriftMenus()
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        Catch ex As Exception
            HSubFehlerText1 = _
                 "Fehler in der Routine " & Me.Name &
                 ".MnuAnsichtBsFontMenus !" & vbCrLf _
               & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region 'MnuAnsichtBelegFelder

#End Region 'MnuAnsicht...


#End Region 'Mnu...

#Region "RadioAnzStEigentuemer"
    'RadioAnzStEigentuemer...
    Private Sub RadioAnzStAlleObj_Enter(ByVal sender As Object,
                                    ByVal e As System.EventArgs) _
                                         Handles RadioAnzStAlleObj.Enter
        RadioAnzStAlleObj.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

#End Region 'RadioAnzStEigentuemer

    Private Sub RadioAnzStBankkonten_Enter(ByVal sender As Object,
                                    ByVal e As System.EventArgs) _
                                         Handles RadioAnzStBankkonten.Enter
        RadioAnzStBankkonten.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

#Region "ListViewObjNr"

    ''' <summary>
    ''' A click on the house list toggles its height. A full-height list shrinks to the small
    ''' height. A small list grows to full height only when it holds more than HListViewObjNrMaxAnz
    ''' entries, so a short list stays small: with a limit of 10, a list of 8 houses never expands.
    ''' </summary>
    Private Sub ListViewObjNr_Click(ByVal sender As Object,
                                ByVal e As System.EventArgs) _
                                Handles ListViewObjNr.Click
22:
        Try
            ' Height is compared for exact equality with HListViewObjNrHoeheVoll. The toggle
            ' therefore relies on the list having been set to exactly that value, which the expand
            ' branch below does.
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ListViewObjNr.Height = CInt(HListViewObjNrHoeheKlein)

                If ListViewObjNr.SelectedItems.Count > 0 Then
                    ' SelectedIndices(0) is the first selected row. Its index is stored in
                    ' HListViewObjNrIndex and the row is scrolled into view, so the selection
                    ' stays visible after the list shrinks.
                    HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                    If HListViewObjNrIndex >= 0 Then
                        ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                    End If
                End If

                ' BringToFront draws the list above neighbouring controls, which matters most when
                ' the full height overlaps them.
                ListViewObjNr.BringToFront()
            Else
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = CInt(HListViewObjNrHoeheVoll)
                    ListViewObjNr.BringToFront()
                End If
            End If
        Catch ex As Exception
            HSubFehlerText1 = _
                 "Fehler in der Routine " & Me.Name &
                 ".ListViewObjNr.Click !" & vbCrLf _
               & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Losing focus always returns the list to the small height, whatever its current size. The
    ''' handler also keeps the selected row visible and restores the normal colour, so the list
    ''' never stays expanded after the user moves on.
    ''' </summary>
    Private Sub ListViewObjNr_Leave(ByVal sender As Object,
                                     ByVal e As System.EventArgs) _
                                     Handles ListViewObjNr.Leave
33:
        Try
            ListViewObjNr.Height = CInt(HListViewObjNrHoeheKlein)
            If ListViewObjNr.SelectedItems.Count > 0 Then
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                If HListViewObjNrIndex >= 0 Then
                    ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            End If
            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
        Catch ex As Exception
            HSubFehlerText1 = _
                 "Fehler in der Routine " & Me.Name &
                 ".ListViewObjNr.Leave !" & vbCrLf _
               & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object,
                                     ByVal e As System.EventArgs) _
                                     Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Pointer leaving resets the list colour even while the list keeps focus. Leave does the same
    ''' when focus moves on.
    ''' </summary>
    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object,
                                     ByVal e As System.EventArgs) _
                                     Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewObjNr_Enter(ByVal sender As Object,
                                     ByVal e As System.EventArgs) _
                                     Handles ListViewObjNr.Enter
        ' Enter pairs with Leave above, so the list stays highlighted while it has keyboard focus,
        ' unless the pointer moves off it.
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

#End Region 'ListViewObjNr

#Region "ListView in Tab1 Laufend / Tab Betriebskosten ..."
    ''' <summary>
    ''' ListViewAnzeige is recoloured only by pointer events here, with no focus handlers of its own
    ''' in this file.
    ''' </summary>
    Private Sub ListViewAnzeige_MouseEnter(ByVal sender As Object,
                                              ByVal e As System.EventArgs) _
                                              Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As Object,
                                              ByVal e As System.EventArgs) _
                                              Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
#End Region 'ListView in Tab1 Laufend / Tab Betriebskosten ...


    ''' <summary>
    ''' The Enter handlers give keyboard focus the same colour as pointer entry, so tabbing onto an
    ''' option looks the same as hovering over it.
    ''' </summary>
    Private Sub RadioAnzStAnwesenheitKurz_Enter(ByVal sender As Object,
                                    ByVal e As System.EventArgs) _
                                         Handles RadioAnzStAnwesenheitKurz.Enter
        RadioAnzStAnwesenheitKurz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStAnwesenheitLang_Enter(ByVal sender As Object,
                                    ByVal e As System.EventArgs) _
                                         Handles RadioAnzStAnwesenheitLang.Enter
        RadioAnzStAnwesenheitLang.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerGA1_Enter(ByVal sender As Object,
                                    ByVal e As System.EventArgs) _
                                         Handles RadioAnzStEigentuemerGA1.Enter
        RadioAnzStEigentuemerGA1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerGA2_Enter(ByVal sender As Object,
                                    ByVal e As System.EventArgs) _
                                         Handles RadioAnzStEigentuemerGA2.Enter
        RadioAnzStEigentuemerGA2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerGA3_Enter(ByVal sender As Object,
                                    ByVal e As System.EventArgs) _
                                         Handles RadioAnzStEigentuemerGA3.Enter
        RadioAnzStEigentuemerGA3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerGA4_Enter(ByVal sender As Object,
                                    ByVal e As System.EventArgs) _
                                         Handles RadioAnzStEigentuemerGA4.Enter
        RadioAnzStEigentuemerGA4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerGA5_Enter(ByVal sender As Object,
                                    ByVal e As System.EventArgs) _
                                         Handles RadioAnzStEigentuemerGA5.Enter
        RadioAnzStEigentuemerGA5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerKurz_Enter(ByVal sender As Object,
                                    ByVal e As System.EventArgs) _
                                         Handles RadioAnzStEigentuemerKurz.Enter
        RadioAnzStEigentuemerKurz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStEigentuemerLang_Enter(ByVal sender As Object,
                                    ByVal e As System.EventArgs) _
                                         Handles RadioAnzStEigentuemerLang.Enter
        RadioAnzStEigentuemerLang.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStMieterStaMieten_Enter(ByVal sender As Object,
                                    ByVal e As System.EventArgs) _
                                         Handles RadioAnzStMieterStaMieten.Enter
        RadioAnzStMieterStaMieten.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStLeerstand_Enter(ByVal sender As Object,
                                    ByVal e As System.EventArgs) _
                                         Handles RadioAnzStLeerstand.Enter
        RadioAnzStLeerstand.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStMieterAkt_Enter(ByVal sender As Object,
                                    ByVal e As System.EventArgs) _
                                         Handles RadioAnzStMieterAkt.Enter
        RadioAnzStMieterAkt.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub RadioAnzStMieterBetr_Enter(ByVal sender As Object,
                                    ByVal e As System.EventArgs) _
                                         Handles RadioAnzStMieterBetr.Enter
        RadioAnzStMieterBetr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Passes H6ObjNr to H5PEhtSuAbr with the caller tag "AnzSt". H6ObjNr holds whatever value it
    ''' was last given, for example by MnuAnzStObj_Click. No check is made on it here, and the other
    ''' form is shown before this one is disabled.
    ''' </summary>
    Private Sub MnuAnzEhtSuAbr_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
         Handles MnuAnzEhtSuAbr.Click
112:
        Try
            HUebergabeObjNr = H6ObjNr
133:
            HAufrufEhtSuAbr = "AnzSt"
            H5PEhtSuAbr.Show()
            Me.Enabled = False
        Catch ex As Exception
            ' The labels here are 112 and 133, so Err.Erl shows whether the error came before or
            ' after HUebergabeObjNr was set.
            HSubFehlerText1 = _
               "Fehler in der Routine " & Me.Name & ".MnuAnzEhtSuAbr !" & vbCrLf _
             & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Closes every FileOpen file and this form, then shows H5PVermo. No Try surrounds these steps,
    ''' so an error here does not go through SubFehlermeldung.
    ''' </summary>
    Private Sub MnuAusVermo_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles MnuAusVermo.Click
        FileClose()
        Close()
        H5PVermo.Show()
    End Sub
    ''' <summary>
    ''' Follows the same steps as MnuAusVermo_Click but opens H5PAltDatLoe.
    ''' </summary>
    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles MnuBuchAltDatLoe.Click
        FileClose()
        Me.Close()
        H5PAltDatLoe.Show()
    End Sub

    Partial Friend Class CompareByColumnA
        Implements System.Collections.IComparer

        ''' <summary>
        ''' Takes no arguments and sets nothing up.
        ''' </summary>
        Public Sub New()
        End Sub
    End Class

End Class
