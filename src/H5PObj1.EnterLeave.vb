' Handles the house form's events: deleting the selected house, rebuilding a tab's content when
' the tab changes, and tidying text boxes as focus enters and leaves them. Deleting removes the
' house's data files under Haus6DatenLw, named via FunDatei6Name, then updates ListViewObjNr and
' either reselects its first entry or starts new entry through SubObj1Erf. Enter handlers trim the
' text and apply the colour of Haus6Start.LblColorEnter. Leave handlers apply LblColorLeave and
' rewrite number fields in formatted form, passing each value through the shared field HNumD.
' Errors in the two larger handlers are reported and then end the program.
Imports System.IO

Partial Friend Class H5PObj1
    Inherits System.Windows.Forms.Form

    'Haus löschen
    Public Sub MnuObj1Loe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuObj1Loe.Click
        ' Any exception lands in the Catch below, which ends the whole application instead of
        ' returning to the form. The numeric labels such as 80 and 100 are what Err.Erl reports
        ' there as the last label reached.
        Try
80:         If ListViewObjNr.Items.Count = 0 Then
                ' With an empty list there is nothing to delete, so the user is only told which
                ' menu path creates a house, and the handler returns without touching any file.
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

100:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Each selected entry is handled in turn, and the house number is read from the
                ' second column (SubItems(1)), not from the item's own text.
                H6ObjNr = LVItemObjNr.SubItems(1).Text
                ' A number outside 1 to 999 stops the whole handler, so houses later in the
                ' selection are not deleted and the list view is left unchanged.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ' Switching to the first tab fires TabControl_SelectedIndexChanged, which rebuilds
                ' tab 0 through SubObj1Tab0Aufbau. If tab 0 is already showing, no event fires and
                ' nothing is rebuilt.
                TabControl.SelectedIndex = 0
                ' The question names the backup menu path built from MnuSich and MnuSichSich2 and
                ' shows HObjStr beside the number. Answering No ends the handler at once, so
                ' houses later in the selection are neither asked about nor deleted, and the list
                ' stays as it is.
                If MsgBox("Alle Stammdaten und Buchungen des Hauses können gelöscht werden!" & vbNewLine & "Eine Wiederherstellung der Daten ist mit dem Programm >" & MnuSich.Text & "/" & MnuSichSich2.Text & "< möglich." & vbNewLine & vbNewLine & "Haus Nr. " & H6ObjNr & Space(1) & Trim(HObjStr) & " löschen ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, HProgBez) = MsgBoxResult.No Then
                    Exit Sub
                End If

120:            HDatei1 = H6ObjNr
                ' HDatei1 carries the house number into FunDatei6Name, whose result is the common
                ' stem of all four files. Each file name is Haus6DatenLw, plus that stem, plus a
                ' three-letter extension.
                HDatei36 = FunDatei6Name(HDatei1)

                ' File.Delete raises no error when the file itself is absent, but an unreachable
                ' folder raises an exception that ends in the Catch, after earlier houses in the
                ' selection are already gone.
                File.Delete(Haus6DatenLw & HDatei36 & "OBT")
                ' EHT, KTO and ZAL are each deleted only when FileInfo reports them present, and
                ' the same HFileInfo variable is reused for each check.
                HFileInfo = New FileInfo(Haus6DatenLw & HDatei36 & "EHT")
                If HFileInfo.Exists Then
                    File.Delete(Haus6DatenLw & HDatei36 & "EHT")
                End If
                HFileInfo = New FileInfo(Haus6DatenLw & HDatei36 & "KTO")
                If HFileInfo.Exists Then
                    File.Delete(Haus6DatenLw & HDatei36 & "KTO")
                End If
                HFileInfo = New FileInfo(Haus6DatenLw & HDatei36 & "ZAL")
                If HFileInfo.Exists Then
                    File.Delete(Haus6DatenLw & HDatei36 & "ZAL")
                End If

180:            MsgBox("Haus Nr. " & H6ObjNr & " ist gelöscht !", MsgBoxStyle.Information, HProgBez)
            Next

            'Schleife über alle Häuser
            'löschen aus ListView

400:        For Z1 = 0 To ListViewObjNr.Items.Count - 1
                ' Only the first selected entry is removed, because Exit For leaves the loop right
                ' after Remove. That also keeps Z1 valid, since VB evaluates the upper bound once
                ' and removal shifts later items down. Example: with three entries and the middle
                ' one selected, Z1 runs 0, then 1, removes it and stops, leaving two entries.
                If ListViewObjNr.Items(Z1).Selected Then
                    ListViewObjNr.Items(Z1).Remove()
                    Exit For
                End If
            Next

420:        TabControl.SelectedIndex = 0
            ' When no house is left, the user is told that only new entry is allowed and
            ' SubObj1Erf is called. Otherwise the first remaining entry is selected, so the form
            ' again has a current house.
            If ListViewObjNr.Items.Count = 0 Then
                MsgBox("kein Haus mehr gespeichert, nur Aufruf >" & MnuObj1Erf.Text & "< zugelassen !", MsgBoxStyle.Exclamation, HProgBez)
                SubObj1Erf()
                Exit Sub
            Else 'selektiertes Haus aufrufen 
                ListViewObjNr.Items(0).Selected = True
                Exit Sub
            End If

        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed before the error, for example 120 when a
            ' File.Delete call fails. FileClose with no arguments closes every file opened through
            ' FileOpen, and End stops the program without further form events.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuObj1Loe !" & vbNewLine & _
            "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Each tab index from 0 to 4 has its own builder, so a tab's contents are rebuilt every time
    ''' it becomes selected. That includes changes made from code, as in the delete handler. Any
    ''' other index falls through the Select Case with no action.
    ''' </summary>
    Private Sub TabControl_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TabControl.SelectedIndexChanged
        Try
30:         Select Case TabControl.SelectedIndex
                Case 0 'Eigent.
                    SubObj1Tab0Aufbau()
                Case 1
                    SubObj1Tab1Aufbau()
                Case 2
                    SubObj1Tab2Aufbau()
                Case 3
                    SubObj1Tab3Aufbau()
                Case 4
                    SubObj1Tab4Aufbau()
            End Select

        Catch ex As Exception
            ' Same error path as the delete handler. The only label in this handler is 30, so that
            ' is the value Err.Erl can report here.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & " TabControl.SelectedIndex!" & vbNewLine & _
           "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Enter handlers strip leading and trailing spaces, so "  Main St " becomes "Main St". They
    ''' mark the focused box with the colour of the label LblColorEnter on Haus6Start, so all
    ''' highlighting follows that one label.
    ''' </summary>
    Private Sub TxtObj1Tab0Eigen1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0Eigen1.Enter
        TxtObj1Tab0Eigen1.Text = Trim(TxtObj1Tab0Eigen1.Text)
        TxtObj1Tab0Eigen1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab0Eigen2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0Eigen2.Enter
        TxtObj1Tab0Eigen2.Text = Trim(TxtObj1Tab0Eigen2.Text)
        TxtObj1Tab0Eigen2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab0EigenLand_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0EigenLand.Enter
        TxtObj1Tab0EigenLand.Text = Trim(TxtObj1Tab0EigenLand.Text)
        TxtObj1Tab0EigenLand.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Leaving the country box upper-cases and then trims, so " de " ends as "DE". The box gets the
    ''' leave colour, undoing the highlight set by its Enter handler.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenLand_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0EigenLand.Leave
        TxtObj1Tab0EigenLand.Text = UCase(TxtObj1Tab0EigenLand.Text)
        TxtObj1Tab0EigenLand.Text = Trim(TxtObj1Tab0EigenLand.Text)
        TxtObj1Tab0EigenLand.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab0EigenOrt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0EigenOrt.Enter
        TxtObj1Tab0EigenOrt.Text = Trim(TxtObj1Tab0EigenOrt.Text)
        TxtObj1Tab0EigenOrt.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab0EigenPLZ_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0EigenPLZ.Enter
        TxtObj1Tab0EigenPLZ.Text = Trim(TxtObj1Tab0EigenPLZ.Text)
        TxtObj1Tab0EigenPLZ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Here the colour is set before trimming, the reverse of the other Enter handlers. The result
    ''' is the same.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenStr_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0EigenStr.Enter
        TxtObj1Tab0EigenStr.BackColor = Haus6Start.LblColorEnter.BackColor
        TxtObj1Tab0EigenStr.Text = Trim(TxtObj1Tab0EigenStr.Text)
    End Sub

    ''' <summary>
    ''' The house number box is normalized on leave: trimmed text longer than three characters is
    ''' cleared, and non-numeric or empty text becomes 0. The number then goes through FunAnz3N,
    ''' whose result replaces the text.
    ''' </summary>
    Private Sub TxtObj1Tab0ObjNr_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0ObjNr.Leave
        TxtObj1Tab0ObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
        TxtObj1Tab0ObjNr.Text = Trim(TxtObj1Tab0ObjNr.Text)
        ' Example: "1234" has four characters and is cleared to empty, so IsNumeric fails and 0 is
        ' used. " 12 " becomes "12" after Trim and is kept.
        If TxtObj1Tab0ObjNr.TextLength > 3 Then
            TxtObj1Tab0ObjNr.Text = Nothing
        End If
        If IsNumeric(TxtObj1Tab0ObjNr.Text) Then
            ' CShort rounds fractional input to the nearest whole number, with halves going to the
            ' even neighbour. A leading minus sign passes through, so "-5" stays -5.
            HFunAnz1 = CShort(TxtObj1Tab0ObjNr.Text)
        Else
            HFunAnz1 = 0
        End If
        TxtObj1Tab0ObjNr.Text = FunAnz3N(HFunAnz1)
    End Sub

    Private Sub TxtObj1Tab0Ort_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0Ort.Enter
        TxtObj1Tab0Ort.Text = Trim(TxtObj1Tab0Ort.Text)
        TxtObj1Tab0Ort.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab0PLZ_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0PLZ.Enter
        TxtObj1Tab0PLZ.Text = Trim(TxtObj1Tab0PLZ.Text)
        TxtObj1Tab0PLZ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab0Str_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0Str.Enter
        TxtObj1Tab0Str.Text = Trim(TxtObj1Tab0Str.Text)
        TxtObj1Tab0Str.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab0UStIdNr_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0UStIdNr.Enter
        TxtObj1Tab0UStIdNr.Text = Trim(TxtObj1Tab0UStIdNr.Text)
        TxtObj1Tab0UStIdNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The six account-holder boxes share one pattern: trim on entry and take the highlight colour.
    ''' Nothing else is checked here.
    ''' </summary>
    Private Sub TxtObj1Tab1BkKtoInh1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkKtoInh1.Enter
        TxtObj1Tab1BkKtoInh1.Text = Trim(TxtObj1Tab1BkKtoInh1.Text)
        TxtObj1Tab1BkKtoInh1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkKtoInh2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkKtoInh2.Enter
        TxtObj1Tab1BkKtoInh2.Text = Trim(TxtObj1Tab1BkKtoInh2.Text)
        TxtObj1Tab1BkKtoInh2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkKtoInh3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkKtoInh3.Enter
        TxtObj1Tab1BkKtoInh3.Text = Trim(TxtObj1Tab1BkKtoInh3.Text)
        TxtObj1Tab1BkKtoInh3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkKtoInh4_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkKtoInh4.Enter
        TxtObj1Tab1BkKtoInh4.Text = Trim(TxtObj1Tab1BkKtoInh4.Text)
        TxtObj1Tab1BkKtoInh4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkKtoInh5_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkKtoInh5.Enter
        TxtObj1Tab1BkKtoInh5.Text = Trim(TxtObj1Tab1BkKtoInh5.Text)
        TxtObj1Tab1BkKtoInh5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkKtoInh6_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkKtoInh6.Enter
        TxtObj1Tab1BkKtoInh6.Text = Trim(TxtObj1Tab1BkKtoInh6.Text)
        TxtObj1Tab1BkKtoInh6.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Each of the six amount boxes on tab 1 is converted on leave. Text that IsNumeric accepts and
    ''' FunDecOk approves becomes a Decimal, and anything else, including empty text, becomes 0.
    ''' Because AndAlso short-circuits, FunDecOk is only called for text IsNumeric already accepted.
    ''' </summary>
    Private Sub TxtObj1Tab1BkAnf1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkAnf1.Leave
        TxtObj1Tab1BkAnf1.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab1BkAnf1.Text) AndAlso FunDecOk(TxtObj1Tab1BkAnf1.Text) Then
            HNumD = CDec(TxtObj1Tab1BkAnf1.Text)
        Else
            HNumD = 0
        End If
        ' The box always ends up holding FunNumDru72's output, so rejected input is replaced by
        ' the result of FunNumDru72(0) instead of staying in the box for correction.
        TxtObj1Tab1BkAnf1.Text = FunNumDru72(HNumD)
    End Sub

    ''' <summary>
    ''' Same conversion as the first amount box. HNumD is shared, so after leaving this box it holds
    ''' this box's value until another number box is left.
    ''' </summary>
    Private Sub TxtObj1Tab1BkAnf2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkAnf2.Leave
        TxtObj1Tab1BkAnf2.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab1BkAnf2.Text) AndAlso FunDecOk(TxtObj1Tab1BkAnf2.Text) Then
            HNumD = CDec(TxtObj1Tab1BkAnf2.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab1BkAnf2.Text = FunNumDru72(HNumD)
    End Sub

    Private Sub TxtObj1Tab1BkAnf3_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkAnf3.Leave
        TxtObj1Tab1BkAnf3.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab1BkAnf3.Text) AndAlso FunDecOk(TxtObj1Tab1BkAnf3.Text) Then
            HNumD = CDec(TxtObj1Tab1BkAnf3.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab1BkAnf3.Text = FunNumDru72(HNumD)
    End Sub

    Private Sub TxtObj1Tab1BkAnf4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkAnf4.Leave
        TxtObj1Tab1BkAnf4.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab1BkAnf4.Text) AndAlso FunDecOk(TxtObj1Tab1BkAnf4.Text) Then
            HNumD = CDec(TxtObj1Tab1BkAnf4.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab1BkAnf4.Text = FunNumDru72(HNumD)
    End Sub

    Private Sub TxtObj1Tab1BkAnf5_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkAnf5.Leave
        TxtObj1Tab1BkAnf5.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab1BkAnf5.Text) AndAlso FunDecOk(TxtObj1Tab1BkAnf5.Text) Then
            HNumD = CDec(TxtObj1Tab1BkAnf5.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab1BkAnf5.Text = FunNumDru72(HNumD)
    End Sub

    Private Sub TxtObj1Tab1BkAnf6_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkAnf6.Leave
        TxtObj1Tab1BkAnf6.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab1BkAnf6.Text) AndAlso FunDecOk(TxtObj1Tab1BkAnf6.Text) Then
            HNumD = CDec(TxtObj1Tab1BkAnf6.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab1BkAnf6.Text = FunNumDru72(HNumD)
    End Sub

    ''' <summary>
    ''' The six description boxes are only trimmed and highlighted on entry. Their content is not
    ''' validated in these handlers.
    ''' </summary>
    Private Sub TxtObj1Tab1BkBez1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkBez1.Enter
        TxtObj1Tab1BkBez1.Text = Trim(TxtObj1Tab1BkBez1.Text)
        TxtObj1Tab1BkBez1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBez2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkBez2.Enter
        TxtObj1Tab1BkBez2.Text = Trim(TxtObj1Tab1BkBez2.Text)
        TxtObj1Tab1BkBez2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBez3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkBez3.Enter
        TxtObj1Tab1BkBez3.Text = Trim(TxtObj1Tab1BkBez3.Text)
        TxtObj1Tab1BkBez3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBez4_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkBez4.Enter
        TxtObj1Tab1BkBez4.Text = Trim(TxtObj1Tab1BkBez4.Text)
        TxtObj1Tab1BkBez4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBez5_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkBez5.Enter
        TxtObj1Tab1BkBez5.Text = Trim(TxtObj1Tab1BkBez5.Text)
        TxtObj1Tab1BkBez5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBez6_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkBez6.Enter
        TxtObj1Tab1BkBez6.Text = Trim(TxtObj1Tab1BkBez6.Text)
        TxtObj1Tab1BkBez6.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The IBAN box is trimmed on entry like the others. No format check of its text happens in
    ''' this handler.
    ''' </summary>
    Private Sub TxtObj1Tab1BkIBAN1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab1BkIBAN1.Enter
        TxtObj1Tab1BkIBAN1.Text = Trim(TxtObj1Tab1BkIBAN1.Text)
        TxtObj1Tab1BkIBAN1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The five GA number boxes on tab 2 follow the amount pattern but format through FunNumDru73
    ''' instead of FunNumDru72. A change to how these values are displayed belongs in that routine.
    ''' </summary>
    Private Sub TxtObj1Tab2GA1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2GA1.Leave
        TxtObj1Tab2GA1.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab2GA1.Text) AndAlso FunDecOk(TxtObj1Tab2GA1.Text) Then
            HNumD = CDec(TxtObj1Tab2GA1.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab2GA1.Text = FunNumDru73(HNumD)
    End Sub

    ''' <summary>
    ''' Each GA entry has a short-name box and a name box beside its number box. Both are trimmed
    ''' and highlighted on entry.
    ''' </summary>
    Private Sub TxtObj1Tab2GA1Kurz_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2GA1Kurz.Enter
        TxtObj1Tab2GA1Kurz.Text = Trim(TxtObj1Tab2GA1Kurz.Text)
        TxtObj1Tab2GA1Kurz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab2GA1Name_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2GA1Name.Enter
        TxtObj1Tab2GA1Name.Text = Trim(TxtObj1Tab2GA1Name.Text)
        TxtObj1Tab2GA1Name.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Conversion as for GA1: rejected text becomes 0 before formatting through FunNumDru73.
    ''' </summary>
    Private Sub TxtObj1Tab2GA2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2GA2.Leave
        TxtObj1Tab2GA2.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab2GA2.Text) AndAlso FunDecOk(TxtObj1Tab2GA2.Text) Then
            HNumD = CDec(TxtObj1Tab2GA2.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab2GA2.Text = FunNumDru73(HNumD)
    End Sub

    Private Sub TxtObj1Tab2GA2Kurz_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2GA2Kurz.Enter
        TxtObj1Tab2GA2Kurz.Text = Trim(TxtObj1Tab2GA2Kurz.Text)
        TxtObj1Tab2GA2Kurz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab2GA2Name_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2GA2Name.Enter
        TxtObj1Tab2GA2Name.Text = Trim(TxtObj1Tab2GA2Name.Text)
        TxtObj1Tab2GA2Name.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Same conversion for the third GA value, again overwriting the shared HNumD.
    ''' </summary>
    Private Sub TxtObj1Tab2GA3_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2GA3.Leave
        TxtObj1Tab2GA3.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab2GA3.Text) AndAlso FunDecOk(TxtObj1Tab2GA3.Text) Then
            HNumD = CDec(TxtObj1Tab2GA3.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab2GA3.Text = FunNumDru73(HNumD)
    End Sub

    Private Sub TxtObj1Tab2GA3Kurz_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2GA3Kurz.Enter
        TxtObj1Tab2GA3Kurz.Text = Trim(TxtObj1Tab2GA3Kurz.Text)
        TxtObj1Tab2GA3Kurz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab2GA3Name_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2GA3Name.Enter
        TxtObj1Tab2GA3Name.Text = Trim(TxtObj1Tab2GA3Name.Text)
        TxtObj1Tab2GA3Name.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Same conversion for the fourth GA value, so "abc" is replaced by the result of
    ''' FunNumDru73(0).
    ''' </summary>
    Private Sub TxtObj1Tab2GA4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2GA4.Leave
        TxtObj1Tab2GA4.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab2GA4.Text) AndAlso FunDecOk(TxtObj1Tab2GA4.Text) Then
            HNumD = CDec(TxtObj1Tab2GA4.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab2GA4.Text = FunNumDru73(HNumD)
    End Sub

    Private Sub TxtObj1Tab2GA4Kurz_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2GA4Kurz.Enter
        TxtObj1Tab2GA4Kurz.Text = Trim(TxtObj1Tab2GA4Kurz.Text)
        TxtObj1Tab2GA4Kurz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab2GA4Name_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2GA4Name.Enter
        TxtObj1Tab2GA4Name.Text = Trim(TxtObj1Tab2GA4Name.Text)
        TxtObj1Tab2GA4Name.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Same conversion for the fifth GA value.
    ''' </summary>
    Private Sub TxtObj1Tab2GA5_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2GA5.Leave
        TxtObj1Tab2GA5.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab2GA5.Text) AndAlso FunDecOk(TxtObj1Tab2GA5.Text) Then
            HNumD = CDec(TxtObj1Tab2GA5.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab2GA5.Text = FunNumDru73(HNumD)
    End Sub

    Private Sub TxtObj1Tab2GA5Kurz_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2GA5Kurz.Enter
        TxtObj1Tab2GA5Kurz.Text = Trim(TxtObj1Tab2GA5Kurz.Text)
        TxtObj1Tab2GA5Kurz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab2GA5Name_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2GA5Name.Enter
        TxtObj1Tab2GA5Name.Text = Trim(TxtObj1Tab2GA5Name.Text)
        TxtObj1Tab2GA5Name.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Unlike the GA boxes, GarAnz is formatted with FunNumDru72, the routine used for the tab 1
    ''' amounts. An entry such as "3" is parsed to 3 by CDec before formatting, and empty text ends
    ''' as FunNumDru72(0).
    ''' </summary>
    Private Sub TxtObj1Tab2GarAnz_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2GarAnz.Leave
        TxtObj1Tab2GarAnz.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab2GarAnz.Text) AndAlso FunDecOk(TxtObj1Tab2GarAnz.Text) Then
            HNumD = CDec(TxtObj1Tab2GarAnz.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab2GarAnz.Text = FunNumDru72(HNumD)
    End Sub

End Class
