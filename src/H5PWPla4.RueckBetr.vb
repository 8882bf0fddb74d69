' Backs the form's block of four amount text boxes. Each box's Leave handler parses and reformats
' its text and stores the value in its own HWPla4RueckSu1 to HWPla4RueckSu4 slot, so those four
' slots always hold whatever the box last showed. Enter, MouseEnter and MouseLeave handlers switch
' the background between the two colours taken from the LblColorEnter and LblColorLeave labels on
' Haus6Start. Help labels open a popup next to their name label, and two menu items open other
' forms and disable this one. Any error in the menu handlers ends the application.
Option Strict Off
Option Explicit On
Partial Friend Class H5PWPla4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' FileClose with no arguments closes every file opened through the Visual Basic FileOpen
    ''' functions before the form closes.
    ''' </summary>
    Public Sub MnuWPla4Ende_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuWPla4Ende.Click
        FileClose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Leave handler for the first amount box. It clears the highlight, turns the text into a
    ''' Decimal and writes the reformatted value back into the box. For example, "abc" fails
    ''' IsNumeric, so HNumD becomes 0 and the box and HWPla4RueckSu1 both end up at zero.
    ''' </summary>
    Private Sub TxtWPla4R1Betr_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtWPla4R1Betr.Leave
        TxtWPla4R1Betr.BackColor = Haus6Start.LblColorLeave.BackColor
        ' AndAlso short-circuits, so FunDecOk is called only on numeric text and CDec only runs
        ' once both checks pass. This keeps CDec from throwing on bad input.
        If IsNumeric(TxtWPla4R1Betr.Text) AndAlso FunDecOk(TxtWPla4R1Betr.Text) Then
            HNumD = CDec(TxtWPla4R1Betr.Text)
        Else
            ' Rejected or empty input is treated as zero rather than kept, so the stored sum is
            ' never left stale.
            HNumD = 0
        End If
        ' The box is rewritten from the Decimal and not from the typed text, so what the user sees
        ' matches what is stored.
        TxtWPla4R1Betr.Text = FunNumDru72(HNumD)
        ' HNumD is a shared scratch value, so it must be copied into this box's own slot before
        ' another handler overwrites it.
        HWPla4RueckSu1 = HNumD
    End Sub

    ''' <summary>
    ''' Same parse, reformat and store sequence as the first box, writing to HWPla4RueckSu2.
    ''' </summary>
    Private Sub TxtWPla4R2Betr_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtWPla4R2Betr.Leave
        TxtWPla4R2Betr.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtWPla4R2Betr.Text) AndAlso FunDecOk(TxtWPla4R2Betr.Text) Then
            HNumD = CDec(TxtWPla4R2Betr.Text)
        Else
            HNumD = 0
        End If
        TxtWPla4R2Betr.Text = FunNumDru72(HNumD)
        HWPla4RueckSu2 = HNumD
    End Sub

    ''' <summary>
    ''' Same sequence for the third box, writing to HWPla4RueckSu3.
    ''' </summary>
    Private Sub TxtWPla4R3Betr_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtWPla4R3Betr.Leave
        TxtWPla4R3Betr.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtWPla4R3Betr.Text) AndAlso FunDecOk(TxtWPla4R3Betr.Text) Then
            HNumD = CDec(TxtWPla4R3Betr.Text)
        Else
            HNumD = 0
        End If
        TxtWPla4R3Betr.Text = FunNumDru72(HNumD)
        HWPla4RueckSu3 = HNumD
    End Sub

    ''' <summary>
    ''' Same sequence for the fourth box, writing to HWPla4RueckSu4.
    ''' </summary>
    Private Sub TxtWPla4R4Betr_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtWPla4R4Betr.Leave
        TxtWPla4R4Betr.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtWPla4R4Betr.Text) AndAlso FunDecOk(TxtWPla4R4Betr.Text) Then
            HNumD = CDec(TxtWPla4R4Betr.Text)
        Else
            HNumD = 0
        End If
        TxtWPla4R4Betr.Text = FunNumDru72(HNumD)
        HWPla4RueckSu4 = HNumD
    End Sub


    ''' <summary>
    ''' All four help labels show the same HText1Hilfe text and differ only in where the popup
    ''' appears.
    ''' </summary>
    Private Sub LblWPla4R1NameHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblWPla4R1NameHilfe.Click
        ' PointToScreen turns the offset (100, 20) inside the name label into screen coordinates,
        ' so the popup sits just beside that row wherever the form is.
        Help.ShowPopup(Me, HText1Hilfe, LblWPla4R1Name.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblWPla4R2NameHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblWPla4R2NameHilfe.Click
        Help.ShowPopup(Me, HText1Hilfe, LblWPla4R2Name.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblWPla4R3NameHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblWPla4R3NameHilfe.Click
        Help.ShowPopup(Me, HText1Hilfe, LblWPla4R3Name.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblWPla4R4NameHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblWPla4R4NameHilfe.Click
        Help.ShowPopup(Me, HText1Hilfe, LblWPla4R4Name.PointToScreen(New Point(100, 20)))
    End Sub

    ''' <summary>
    ''' Hover feedback for the two navigation buttons uses the same enter and leave colours as the
    ''' text boxes and help labels.
    ''' </summary>
    Private Sub ButtonWPla4Vor_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonWPla4Vor.MouseEnter
        ButtonWPla4Vor.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonWPla4Vor_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonWPla4Vor.MouseLeave
        ButtonWPla4Vor.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonWPla4Zurueck_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonWPla4Zurueck.MouseEnter
        ButtonWPla4Zurueck.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonWPla4Zurueck_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonWPla4Zurueck.MouseLeave
        ButtonWPla4Zurueck.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' The MouseEnter and MouseLeave handlers for the help labels are one pair per row and differ
    ''' only in the control they recolour.
    ''' </summary>
    Private Sub LblWPla4R1NameHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblWPla4R1NameHilfe.MouseEnter
        LblWPla4R1NameHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblWPla4R2NameHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblWPla4R2NameHilfe.MouseEnter
        LblWPla4R2NameHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblWPla4R3NameHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblWPla4R3NameHilfe.MouseEnter
        LblWPla4R3NameHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblWPla4R4NameHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblWPla4R4NameHilfe.MouseEnter
        LblWPla4R4NameHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Hovering an amount box highlights it like keyboard focus does. The matching MouseLeave
    ''' handler below resets it even if the box still has focus.
    ''' </summary>
    Private Sub TxtWPla4R1Betr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWPla4R1Betr.MouseEnter
        TxtWPla4R1Betr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtWPla4R2Betr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWPla4R2Betr.MouseEnter
        TxtWPla4R2Betr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtWPla4R3Betr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWPla4R3Betr.MouseEnter
        TxtWPla4R3Betr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtWPla4R4Betr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWPla4R4Betr.MouseEnter
        TxtWPla4R4Betr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub LblWPla4R1NameHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblWPla4R1NameHilfe.MouseLeave
        LblWPla4R1NameHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblWPla4R2NameHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblWPla4R2NameHilfe.MouseLeave
        LblWPla4R2NameHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblWPla4R3NameHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblWPla4R3NameHilfe.MouseLeave
        LblWPla4R3NameHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblWPla4R4NameHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblWPla4R4NameHilfe.MouseLeave
        LblWPla4R4NameHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtWPla4R1Betr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWPla4R1Betr.MouseLeave
        TxtWPla4R1Betr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtWPla4R2Betr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWPla4R2Betr.MouseLeave
        TxtWPla4R2Betr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtWPla4R3Betr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWPla4R3Betr.MouseLeave
        TxtWPla4R3Betr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtWPla4R4Betr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWPla4R4Betr.MouseLeave
        TxtWPla4R4Betr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Hands the object number to the object display form, records "WPla4" as the caller, and opens
    ''' that form.
    ''' </summary>
    Private Sub MnuAnzStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        Try
111:        HUebergabeObjNr = H6ObjNr    'Objektnummer
133:        HAufrufObj1Anz = "WPla4"
            ' Show is modeless and returns at once, so this form is disabled to stop edits while
            ' the other form is open.
            Me.Enabled = False
            H5PObj1Anz.Show()
        Catch ex As Exception
            ' The message names the routine and adds Err.Erl, the last line label reached before
            ' the failure.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuWPla4AnzeigeObjStamm !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' Open files are closed before the End statement, which stops the whole application
            ' immediately.
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Same hand-over pattern as MnuAnzStObj_Click, but it records the caller in HAufrufEhtSuAbr
    ''' and opens H5PEhtSuAbr.
    ''' </summary>
    Private Sub MnuAnzEhtSuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtSuAbr.Click
        Try
111:        HUebergabeObjNr = H6ObjNr    'Objektnummer
133:        HAufrufEhtSuAbr = "WPla4"
            ' Here the target form is shown before this form is disabled, which is the reverse of
            ' the order in MnuAnzStObj_Click.
            H5PEhtSuAbr.Show()
            Me.Enabled = False
        Catch ex As Exception
            ' The error path matches MnuAnzStObj_Click: it shows a message, closes files and ends
            ' the application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuWPla4AnzeigeEhtSuAbr !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Gaining focus highlights the box, and the Leave handler removes the highlight. The Enter
    ''' handlers are one per box.
    ''' </summary>
    Private Sub TxtWPla4R1Betr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWPla4R1Betr.Enter
        TxtWPla4R1Betr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtWPla4R2Betr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWPla4R2Betr.Enter
        TxtWPla4R2Betr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtWPla4R3Betr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWPla4R3Betr.Enter
        TxtWPla4R3Betr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtWPla4R4Betr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWPla4R4Betr.Enter
        TxtWPla4R4Betr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
End Class
