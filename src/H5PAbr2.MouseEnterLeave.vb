' Handles events for the form's four amount boxes, four help labels, two buttons and two menu
' items. Each amount box takes the enter color from a Haus6Start label on focus or hover and the
' leave color on blur or mouse exit. When an amount box loses focus, its text is parsed into the
' shared scratch value HNumD, written back formatted, and copied into its own HAbr2RueckSu slot.
' The house-number menu item checks H6ObjNr, passes it through shared variables, disables this
' form and opens H5PObj1Anz. Errors in that item end the whole program after SubFehlermeldung has
' shown them.
Option Strict Off
Option Explicit On
Partial Friend Class H5PAbr2
    Inherits System.Windows.Forms.Form
    '04.05.2020

    '-----------------Mnu Abr2 beenden ---------------------------------
    Public Sub MnuAbr2Ende_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbr2Ende.Click
        ' FileClose with no arguments closes every file opened through the VB FileOpen functions,
        ' so none stay open once the form is gone.
        FileClose() ' alle Dateien schließen

        Me.Close()

    End Sub

    '-----------------------------TxtAbr2 Betrag 1 leave ---------------------------------------
    Private Sub TxtAbr2R1Betr_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr2R1Betr.Leave

        ' Enter and MouseEnter set the enter color, so losing focus puts the normal color back
        ' before the value is checked.
        TxtAbr2R1Betr.BackColor = Haus6Start.LblColorLeave.BackColor 'Anzeigefarbe

        'Runden
        If IsNumeric(TxtAbr2R1Betr.Text) AndAlso FunDecOk(TxtAbr2R1Betr.Text) Then
            ' AndAlso stops FunDecOk from running on text that IsNumeric rejects. Only text that
            ' passes both checks reaches CDec, and anything else, including an empty box, becomes
            ' 0.
            HNumD = CDec(TxtAbr2R1Betr.Text)
        Else : HNumD = 0
        End If
        ' The box is rewritten from the decimal value, so it always shows the FunNumDru72 form of
        ' what was stored. For example, rejected text like "abc" is replaced by the formatted 0.
        TxtAbr2R1Betr.Text = FunNumDru72(HNumD)

        ' HNumD is shared scratch that the other three Leave handlers also overwrite, so the value
        ' is copied into this row's own slot right away.
        HAbr2RueckSu1 = HNumD

    End Sub

    '-----------------------------TxtAbr2 Betrag 2 leave ---------------------------------------
    Private Sub TxtAbr2R2Betr_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr2R2Betr.Leave

        ' Same sequence as the first amount box: reset the color, parse or fall back to 0,
        ' reformat, then store in slot 2.
        TxtAbr2R2Betr.BackColor = Haus6Start.LblColorLeave.BackColor 'Anzeigefarbe

        'Runden
        If IsNumeric(TxtAbr2R2Betr.Text) AndAlso FunDecOk(TxtAbr2R2Betr.Text) Then
            HNumD = CDec(TxtAbr2R2Betr.Text)
        Else : HNumD = 0
        End If
        TxtAbr2R2Betr.Text = FunNumDru72(HNumD)

        ' Row 2's value goes only to HAbr2RueckSu2; mixing up the slot numbers would put one row's
        ' amount into another row's total.
        HAbr2RueckSu2 = HNumD

    End Sub

    '-----------------------------TxtAbr2 Betrag 3 leave ---------------------------------------
    Private Sub TxtAbr2R3Betr_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr2R3Betr.Leave

        ' Same sequence for row 3, ending in HAbr2RueckSu3.
        TxtAbr2R3Betr.BackColor = Haus6Start.LblColorLeave.BackColor 'Anzeigefarbe

        'Runden
        If IsNumeric(TxtAbr2R3Betr.Text) AndAlso FunDecOk(TxtAbr2R3Betr.Text) Then
            HNumD = CDec(TxtAbr2R3Betr.Text)
        Else : HNumD = 0
        End If
        TxtAbr2R3Betr.Text = FunNumDru72(HNumD)

        HAbr2RueckSu3 = HNumD

    End Sub

    '-----------------------------TxtAbr2 Betrag 4 leave ---------------------------------------
    Private Sub TxtAbr2R4Betr_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr2R4Betr.Leave

        ' Same sequence for row 4, ending in HAbr2RueckSu4.
        TxtAbr2R4Betr.BackColor = Haus6Start.LblColorLeave.BackColor 'Anzeigefarbe

        'Runden
        If IsNumeric(TxtAbr2R4Betr.Text) AndAlso FunDecOk(TxtAbr2R4Betr.Text) Then
            HNumD = CDec(TxtAbr2R4Betr.Text)
        Else : HNumD = 0
        End If
        TxtAbr2R4Betr.Text = FunNumDru72(HNumD)

        HAbr2RueckSu4 = HNumD

    End Sub
    '-----------------------------LblAbr2 R3 NameHilfe click ------------------------------------
    Private Sub LblAbr2R3NameHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAbr2R3NameHilfe.Click

        ' The offset (100, 20) is relative to the name label's client area. PointToScreen turns it
        ' into screen coordinates, which Help.ShowPopup expects, so the popup appears near the
        ' label wherever the form sits.
        Dim Location As System.Drawing.Point = LblAbr2R3Name.PointToScreen(New System.Drawing.Point(100, 20))
        ' All four help labels show the same HText1Hilfe text; only where the popup appears
        ' differs.
        Help.ShowPopup(Me, HText1Hilfe, Location)

    End Sub

    '-----------------------------LblAbr2 R4 NameHilfe click ------------------------------------
    Private Sub LblAbr2R4NameHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAbr2R4NameHilfe.Click

        ' Same popup as row 3, positioned from the row-4 name label.
        Dim Location As System.Drawing.Point = LblAbr2R4Name.PointToScreen(New System.Drawing.Point(100, 20))
        Help.ShowPopup(Me, HText1Hilfe, Location)

    End Sub
    '-----------------------------LblAbr2 R2 NameHilfe click ------------------------------------
    Private Sub LblAbr2R2NameHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAbr2R2NameHilfe.Click

        ' Same popup, positioned from the row-2 name label.
        Dim Location As System.Drawing.Point = LblAbr2R2Name.PointToScreen(New System.Drawing.Point(100, 20))
        Help.ShowPopup(Me, HText1Hilfe, Location)

    End Sub
    '-----------------------------LblAbr2 R1 NameHilfe click ------------------------------------
    Private Sub LblAbr2R1NameHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAbr2R1NameHilfe.Click

        ' Same popup, positioned from the row-1 name label.
        Dim Location As System.Drawing.Point = LblAbr2R1Name.PointToScreen(New System.Drawing.Point(100, 20))
        Help.ShowPopup(Me, HText1Hilfe, Location)

    End Sub


    '-------------------------- ButtonAbr2Vor mouse enter --------------------------------

    Private Sub ButtonAbr2Vor_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbr2Vor.MouseEnter

        ' Hover colors are read from the BackColor of labels on Haus6Start each time, so changing
        ' those labels recolors every control here.
        ButtonAbr2Vor.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    '-------------------------- ButtonAbr2Vor mouse leave --------------------------------

    Private Sub ButtonAbr2Vor_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbr2Vor.MouseLeave

        ' Mouse exit restores the normal color taken from Haus6Start.LblColorLeave.
        ButtonAbr2Vor.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub
    '-------------------------- ButtonAbr2Zurueck mouse enter --------------------------------

    Private Sub ButtonAbr2Zurueck_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbr2Zurueck.MouseEnter

        ' Same hover highlight as the forward button.
        ButtonAbr2Zurueck.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    '-------------------------- ButtonAbr2Zurueck mouse leave --------------------------------

    Private Sub ButtonAbr2Zurueck_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbr2Zurueck.MouseLeave

        ButtonAbr2Zurueck.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    '------------------------- LblAbr2R1NameHilfe mouse enter --------------------------------

    Private Sub LblAbr2R1NameHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAbr2R1NameHilfe.MouseEnter

        ' Highlights the help label on hover, hinting that it can be clicked for the popup.
        LblAbr2R1NameHilfe.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub


    '------------------------- LblAbr2R2NameHilfe mouse enter --------------------------------

    Private Sub LblAbr2R2NameHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAbr2R2NameHilfe.MouseEnter

        LblAbr2R2NameHilfe.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    '------------------------- LblAbr2R3NameHilfe mouse enter --------------------------------

    Private Sub LblAbr2R3NameHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAbr2R3NameHilfe.MouseEnter

        LblAbr2R3NameHilfe.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    '------------------------- LblAbr2R4NameHilfe mouse enter --------------------------------

    Private Sub LblAbr2R4NameHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAbr2R4NameHilfe.MouseEnter

        LblAbr2R4NameHilfe.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    '------------------------- TxtAbr2R1Betr mouse enter --------------------------------

    Private Sub TxtAbr2R1Betr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAbr2R1Betr.MouseEnter

        ' Hovering over an amount box uses the same enter color as focusing it.
        TxtAbr2R1Betr.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    '------------------------- TxtAbr2R2Betr mouse enter --------------------------------

    Private Sub TxtAbr2R2Betr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAbr2R2Betr.MouseEnter

        TxtAbr2R2Betr.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    '------------------------- TxtAbr2R3Betr mouse enter --------------------------------

    Private Sub TxtAbr2R3Betr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAbr2R3Betr.MouseEnter

        TxtAbr2R3Betr.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    '------------------------- TxtAbr2R4Betr mouse enter --------------------------------

    Private Sub TxtAbr2R4Betr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAbr2R4Betr.MouseEnter

        TxtAbr2R4Betr.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    '------------------------- LblAbr2R1NameHilfe mouse leave --------------------------------

    Private Sub LblAbr2R1NameHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAbr2R1NameHilfe.MouseLeave


        LblAbr2R1NameHilfe.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub


    '------------------------- LblAbr2R2NameHilfe mouse leave --------------------------------

    Private Sub LblAbr2R2NameHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAbr2R2NameHilfe.MouseLeave


        LblAbr2R2NameHilfe.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    '------------------------- LblAbr2R3NameHilfe mouse leave --------------------------------

    Private Sub LblAbr2R3NameHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAbr2R3NameHilfe.MouseLeave


        LblAbr2R3NameHilfe.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub
    '------------------------- LblAbr2R4NameHilfe mouse leave --------------------------------

    Private Sub LblAbr2R4NameHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAbr2R4NameHilfe.MouseLeave


        LblAbr2R4NameHilfe.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    '------------------------- TxtAbr2R1Betr mouse leave --------------------------------

    Private Sub TxtAbr2R1Betr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAbr2R1Betr.MouseLeave

        ' Mouse exit sets the leave color whether or not the box still has focus, so a focused box
        ' loses its highlight when the mouse moves away.
        TxtAbr2R1Betr.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    '------------------------- TxtAbr2R2Betr mouse leave --------------------------------

    Private Sub TxtAbr2R2Betr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAbr2R2Betr.MouseLeave

        TxtAbr2R2Betr.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub
    '------------------------- TxtAbr2R3Betr mouse leave --------------------------------

    Private Sub TxtAbr2R3Betr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAbr2R3Betr.MouseLeave

        TxtAbr2R3Betr.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub
    '------------------------- TxtAbr2R4Betr mouse leave --------------------------------

    Private Sub TxtAbr2R4Betr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAbr2R4Betr.MouseLeave

        TxtAbr2R4Betr.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    '---------------- Mnue MnuAnzStObj Click ----------------------------------
    Private Sub MnuAnzStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        ' Errors anywhere in the block go to the Catch, which reports them and then ends the
        ' program.
        Try

30:
            'Haus-Nr
            If H6ObjNr < 1 Or H6ObjNr > 999 Then

                ' Only house numbers 1 through 999 are accepted. For example, 0 or 1000 shows this
                ' message and returns without opening anything.
                MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)

                Exit Sub
            End If

            ' The checked number is handed over through the shared HUebergabeObjNr.
            HUebergabeObjNr = H6ObjNr
133:
            ' "Abr2" tells H5PObj1Anz which form called it.
            HAufrufObj1Anz = "Abr2"
            ' Show returns at once without waiting, so disabling this form is what blocks input
            ' here while H5PObj1Anz is open.
            Me.Enabled = False
            H5PObj1Anz.Show()

        Catch ex As Exception
            ' Err.Erl gives the last numbered label passed before the error. A failure in the
            ' range check reports 30, and a failure in the three lines after label 133 reports
            ' 133.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAbr2AnzStObj! " & vbNewLine & _
                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' Files are closed before End, because End stops the whole application at once.
            FileClose() ' alle Dateien schließen

            End
        End Try

    End Sub

    '----------TxtAbr2R1Betr enter ----------------------------------------------
    Private Sub TxtAbr2R1Betr_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAbr2R1Betr.Enter

        ' Focus highlight; the Leave handler later resets the color and reformats the amount.
        TxtAbr2R1Betr.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    '----------TxtAbr2R2Betr enter ----------------------------------------------
    Private Sub TxtAbr2R2Betr_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAbr2R2Betr.Enter

        ' Focus highlight for row 2, undone by TxtAbr2R2Betr_Leave.
        TxtAbr2R2Betr.BackColor = Haus6Start.LblColorEnter.BackColor


    End Sub
    '----------TxtAbr2R3Betr enter ----------------------------------------------
    Private Sub TxtAbr2R3Betr_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAbr2R3Betr.Enter


        ' Focus highlight for row 3, undone by TxtAbr2R3Betr_Leave.
        TxtAbr2R3Betr.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    '----------TxtAbr2R4Betr enter ----------------------------------------------
    Private Sub TxtAbr2R4Betr_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAbr2R4Betr.Enter

        ' Focus highlight for row 4, undone by TxtAbr2R4Betr_Leave.
        TxtAbr2R4Betr.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
End Class
