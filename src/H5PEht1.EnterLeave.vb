' Keeps the form's text boxes tidy as focus moves between them. Entering a box trims surrounding
' spaces and paints it with the enter color. Leaving a numeric box paints it with the leave color,
' parses its text into the shared Decimal field HNumD, and writes the number back through
' FunNumDru72 or FunNumDru73. Text that IsNumeric or FunDecOk rejects, including an empty box, is
' replaced by the formatted zero, so a handled box never keeps unparsed text once it loses focus.
' The Tab2 Anf and End boxes then call SubEht1Tab2ZaehlerVerbrauch, after the box just left has
' been rewritten.
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Trim runs on Enter, so editing starts without leading or trailing spaces; for example "
    ''' Main  " becomes "Main". The color is read at event time from the BackColor of a label on
    ''' Haus6Start, so changing that label recolors every entered box.
    ''' </summary>
    Private Sub TxtEht1Tab0Bem1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Bem1.Enter
        TxtEht1Tab0Bem1.Text = Trim(TxtEht1Tab0Bem1.Text)
        TxtEht1Tab0Bem1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Each Enter handler is bound to exactly one box through its Handles clause. A new field gets
    ''' no trimming or coloring until it has its own handler or is added to one.
    ''' </summary>
    Private Sub TxtEht1Tab0Bem2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Bem2.Enter
        TxtEht1Tab0Bem2.Text = Trim(TxtEht1Tab0Bem2.Text)
        TxtEht1Tab0Bem2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Only trims and recolors; no check is made on the content, so any text survives entering the
    ''' box.
    ''' </summary>
    Private Sub TxtEht1Tab0AlphaCode_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0AlphaCode.Enter
        TxtEht1Tab0AlphaCode.Text = Trim(TxtEht1Tab0AlphaCode.Text)
        TxtEht1Tab0AlphaCode.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The trimmed value is written straight back into Text. The box's stored text loses its outer
    ''' spaces even if the user types nothing and leaves again.
    ''' </summary>
    Private Sub TxtEht1Tab0EMail1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EMail1.Enter
        TxtEht1Tab0EMail1.Text = Trim(TxtEht1Tab0EMail1.Text)
        TxtEht1Tab0EMail1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Inner spaces are kept; VB Trim only removes spaces at both ends of the string.
    ''' </summary>
    Private Sub TxtEht1Tab0Handy1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Handy1.Enter
        TxtEht1Tab0Handy1.Text = Trim(TxtEht1Tab0Handy1.Text)
        TxtEht1Tab0Handy1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Same two steps as the other Tab0 boxes: normalize the text, then apply the shared enter
    ''' color.
    ''' </summary>
    Private Sub TxtEht1Tab0Lage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Lage.Enter
        TxtEht1Tab0Lage.Text = Trim(TxtEht1Tab0Lage.Text)
        TxtEht1Tab0Lage.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab0Name2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Name2.Enter
        TxtEht1Tab0Name2.Text = Trim(TxtEht1Tab0Name2.Text)
        TxtEht1Tab0Name2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' An empty box stays empty; trimming an empty string returns an empty string.
    ''' </summary>
    Private Sub TxtEht1Tab0Ort_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Ort.Enter
        TxtEht1Tab0Ort.Text = Trim(TxtEht1Tab0Ort.Text)
        TxtEht1Tab0Ort.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab0PLZ_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0PLZ.Enter
        ' Here the color is set before trimming. The two assignments are independent, so this
        ' order gives the same result as in the other handlers.
        TxtEht1Tab0PLZ.BackColor = Haus6Start.LblColorEnter.BackColor
        TxtEht1Tab0PLZ.Text = Trim(TxtEht1Tab0PLZ.Text)
    End Sub
    ''' <summary>
    ''' Nothing restores the color in this file; the matching Leave color is applied only in the
    ''' Leave handlers below.
    ''' </summary>
    Private Sub TxtEht1Tab0Str_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Str.Enter
        TxtEht1Tab0Str.Text = Trim(TxtEht1Tab0Str.Text)
        TxtEht1Tab0Str.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Tele1 and Tele2 are trimmed as free text, not parsed as numbers, so formatting characters
    ''' typed by the user are left as they are.
    ''' </summary>
    Private Sub TxtEht1Tab0Tele1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Tele1.Enter
        TxtEht1Tab0Tele1.Text = Trim(TxtEht1Tab0Tele1.Text)
        TxtEht1Tab0Tele1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab0Tele2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Tele2.Enter
        TxtEht1Tab0Tele2.Text = Trim(TxtEht1Tab0Tele2.Text)
        TxtEht1Tab0Tele2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
  
    '--------- TAB1
    Private Sub TxtEht1Tab1MKMiete1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MKMiete1.Leave
        ' The leave color is applied first and unconditionally, so a box whose input is rejected
        ' below still returns to the normal background.
        TxtEht1Tab1MKMiete1.BackColor = Haus6Start.LblColorLeave.BackColor
        ' AndAlso short-circuits: FunDecOk is only called for text that IsNumeric accepts, and
        ' CDec only runs when both checks pass. Empty or blank text fails IsNumeric and falls
        ' through to the reset to zero.
        If IsNumeric(TxtEht1Tab1MKMiete1.Text) AndAlso FunDecOk(TxtEht1Tab1MKMiete1.Text) Then
            ' HNumD is a field shared by every Leave handler here, not a local. Each handler
            ' overwrites it, so after a box is left it holds that box's parsed value or zero.
            HNumD = CDec(TxtEht1Tab1MKMiete1.Text)
            ' The jump skips the reset to zero below. Labels such as Sld1 are scoped to their own
            ' procedure, so the same name in the other handlers does not clash.
            GoTo Sld1
        End If
        ' Reached only when a check failed. For example, typing "abc" gives HNumD = 0, and the box
        ' then shows the formatted zero instead of what was typed.
        HNumD = 0
Sld1:
        ' The box is always rewritten from HNumD, so what remains in it is FunNumDru72's rendering
        ' of the Decimal, not the raw keystrokes.
        TxtEht1Tab1MKMiete1.Text = FunNumDru72(HNumD)

    End Sub

    ''' <summary>
    ''' Repeats the check, parse and format sequence of the MKMiete1 handler for its own box. Any
    ''' change to that rule has to be copied into each of these handlers.
    ''' </summary>
    Private Sub TxtEht1Tab1MSMiete1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MSMiete1.Leave
        TxtEht1Tab1MSMiete1.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1MSMiete1.Text) AndAlso FunDecOk(TxtEht1Tab1MSMiete1.Text) Then
            HNumD = CDec(TxtEht1Tab1MSMiete1.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab1MSMiete1.Text = FunNumDru72(HNumD)
    End Sub

    ''' <summary>
    ''' Same flow; HNumD is overwritten again, so nothing from the previous box's value carries over
    ''' into this one.
    ''' </summary>
    Private Sub TxtEht1Tab1MSMiete2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MSMiete2.Leave
        TxtEht1Tab1MSMiete2.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1MSMiete2.Text) AndAlso FunDecOk(TxtEht1Tab1MSMiete2.Text) Then
            HNumD = CDec(TxtEht1Tab1MSMiete2.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab1MSMiete2.Text = FunNumDru72(HNumD)
    End Sub

    ''' <summary>
    ''' A value that passes both checks is converted with CDec, then formatted. Only the formatted
    ''' text is kept in the box; the Decimal lives on only in HNumD.
    ''' </summary>
    Private Sub TxtEht1Tab1MSMiete3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MSMiete3.Leave
        TxtEht1Tab1MSMiete3.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1MSMiete3.Text) AndAlso FunDecOk(TxtEht1Tab1MSMiete3.Text) Then
            HNumD = CDec(TxtEht1Tab1MSMiete3.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab1MSMiete3.Text = FunNumDru72(HNumD)
    End Sub

    ''' <summary>
    ''' Same sequence as MSMiete1; rejected input is silently replaced by zero, with no message to
    ''' the user.
    ''' </summary>
    Private Sub TxtEht1Tab1MSMiete4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MSMiete4.Leave
        TxtEht1Tab1MSMiete4.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1MSMiete4.Text) AndAlso FunDecOk(TxtEht1Tab1MSMiete4.Text) Then
            HNumD = CDec(TxtEht1Tab1MSMiete4.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab1MSMiete4.Text = FunNumDru72(HNumD)
    End Sub
    ''' <summary>
    ''' Last of the MSMiete boxes; it behaves exactly like the others in its group.
    ''' </summary>
    Private Sub TxtEht1Tab1MSMiete5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MSMiete5.Leave
        TxtEht1Tab1MSMiete5.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1MSMiete5.Text) AndAlso FunDecOk(TxtEht1Tab1MSMiete5.Text) Then
            HNumD = CDec(TxtEht1Tab1MSMiete5.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab1MSMiete5.Text = FunNumDru72(HNumD)

    End Sub
    ''' <summary>
    ''' The MGMiete boxes follow the same pattern and use the same formatter, FunNumDru72, as the MK
    ''' and MS boxes.
    ''' </summary>
    Private Sub TxtEht1Tab1MGMiete1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MGMiete1.Leave
        TxtEht1Tab1MGMiete1.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1MGMiete1.Text) AndAlso FunDecOk(TxtEht1Tab1MGMiete1.Text) Then
            HNumD = CDec(TxtEht1Tab1MGMiete1.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab1MGMiete1.Text = FunNumDru72(HNumD)

    End Sub
    ''' <summary>
    ''' Leaving the box is the only point where its text is validated here, so a value typed but
    ''' never left has not been normalized yet.
    ''' </summary>
    Private Sub TxtEht1Tab1MGMiete2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MGMiete2.Leave
        TxtEht1Tab1MGMiete2.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1MGMiete2.Text) AndAlso FunDecOk(TxtEht1Tab1MGMiete2.Text) Then
            HNumD = CDec(TxtEht1Tab1MGMiete2.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab1MGMiete2.Text = FunNumDru72(HNumD)

    End Sub
    ''' <summary>
    ''' After this handler, HNumD holds the parsed value or 0, replacing whatever the previous
    ''' handler left there.
    ''' </summary>
    Private Sub TxtEht1Tab1MGMiete3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MGMiete3.Leave
        TxtEht1Tab1MGMiete3.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1MGMiete3.Text) AndAlso FunDecOk(TxtEht1Tab1MGMiete3.Text) Then
            HNumD = CDec(TxtEht1Tab1MGMiete3.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab1MGMiete3.Text = FunNumDru72(HNumD)

    End Sub
    ''' <summary>
    ''' Same check, parse and format steps as the other MGMiete handlers.
    ''' </summary>
    Private Sub TxtEht1Tab1MGMiete4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MGMiete4.Leave
        TxtEht1Tab1MGMiete4.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1MGMiete4.Text) AndAlso FunDecOk(TxtEht1Tab1MGMiete4.Text) Then
            HNumD = CDec(TxtEht1Tab1MGMiete4.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab1MGMiete4.Text = FunNumDru72(HNumD)

    End Sub
    ''' <summary>
    ''' Last Tab1 handler; unlike the Tab2 boxes, none of the Tab1 handlers triggers a
    ''' recalculation.
    ''' </summary>
    Private Sub TxtEht1Tab1MGMiete5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MGMiete5.Leave
        TxtEht1Tab1MGMiete5.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1MGMiete5.Text) AndAlso FunDecOk(TxtEht1Tab1MGMiete5.Text) Then
            HNumD = CDec(TxtEht1Tab1MGMiete5.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab1MGMiete5.Text = FunNumDru72(HNumD)

    End Sub

    '---------- TAB2
    Private Sub TxtEht1Tab2Z1Nr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z1Nr.Enter
        ' Nr boxes are only trimmed on Enter; they get no numeric parsing in this file.
        TxtEht1Tab2Z1Nr.BackColor = Haus6Start.LblColorEnter.BackColor
        TxtEht1Tab2Z1Nr.Text = Trim(TxtEht1Tab2Z1Nr.Text)
    End Sub
    Private Sub TxtEht1Tab2Z2Nr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z2Nr.Enter
        ' Here the trim comes before the color. Either order leaves the box in the same state.
        TxtEht1Tab2Z2Nr.Text = Trim(TxtEht1Tab2Z2Nr.Text)
        TxtEht1Tab2Z2Nr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z3Nr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z3Nr.Enter
        TxtEht1Tab2Z3Nr.Text = Trim(TxtEht1Tab2Z3Nr.Text)
        TxtEht1Tab2Z3Nr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z4Nr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z4Nr.Enter
        TxtEht1Tab2Z4Nr.Text = Trim(TxtEht1Tab2Z4Nr.Text)
        TxtEht1Tab2Z4Nr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Z5Nr closes the group of five Nr boxes, each with its own identical handler.
    ''' </summary>
    Private Sub TxtEht1Tab2Z5Nr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z5Nr.Enter
        TxtEht1Tab2Z5Nr.Text = Trim(TxtEht1Tab2Z5Nr.Text)
        TxtEht1Tab2Z5Nr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z1End_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z1End.Leave
        ' Start of the End-value handlers: same validation as Tab1, but formatted with FunNumDru73
        ' instead of FunNumDru72.
        TxtEht1Tab2Z1End.BackColor = Haus6Start.LblColorLeave.BackColor
        ' If either check fails, for example an empty box, the End value becomes 0 before
        ' formatting.
        If IsNumeric(TxtEht1Tab2Z1End.Text) AndAlso FunDecOk(TxtEht1Tab2Z1End.Text) Then
            HNumD = CDec(TxtEht1Tab2Z1End.Text)
            GoTo Sld1End
        End If
        HNumD = 0
Sld1End:
        ' The box is rewritten before the recalculation call, so anything
        ' SubEht1Tab2ZaehlerVerbrauch reads from this box sees the formatted value.
        TxtEht1Tab2Z1End.Text = FunNumDru73(HNumD)
        ' The recalculation also runs when the input was rejected and zeroed, so the computed
        ' results reflect a 0 here rather than the typed text.
        Call SubEht1Tab2ZaehlerVerbrauch() 'Einschalten 10-03-2017 - rechnet die 
    End Sub
    ''' <summary>
    ''' Anf boxes mirror the End boxes: check, parse to HNumD, format with FunNumDru73, then
    ''' recalculate.
    ''' </summary>
    Private Sub TxtEht1Tab2Z1Anf_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z1Anf.Leave
        TxtEht1Tab2Z1Anf.BackColor = Haus6Start.LblColorLeave.BackColor
        ' As in every Leave handler, CDec is reached only through both checks, so rejected text
        ' never reaches the conversion.
        If IsNumeric(TxtEht1Tab2Z1Anf.Text) AndAlso FunDecOk(TxtEht1Tab2Z1Anf.Text) Then
            HNumD = CDec(TxtEht1Tab2Z1Anf.Text)
            GoTo Sld1Anf
        End If
        HNumD = 0
Sld1Anf:
        TxtEht1Tab2Z1Anf.Text = FunNumDru73(HNumD)
        ' Every Anf and End handler calls the same routine. Leaving any one of these ten boxes
        ' refreshes the computation, not just the one for its own row.
        Call SubEht1Tab2ZaehlerVerbrauch() 'Einschalten 10-03-2017 - rechnet die 
    End Sub
    ''' <summary>
    ''' Uses the label Sld2Anf; the name only has to be unique within this procedure.
    ''' </summary>
    Private Sub TxtEht1Tab2Z2Anf_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z2Anf.Leave
        TxtEht1Tab2Z2Anf.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab2Z2Anf.Text) AndAlso FunDecOk(TxtEht1Tab2Z2Anf.Text) Then
            HNumD = CDec(TxtEht1Tab2Z2Anf.Text)
            GoTo Sld2Anf
        End If
        HNumD = 0
Sld2Anf:
        TxtEht1Tab2Z2Anf.Text = FunNumDru73(HNumD)
        Call SubEht1Tab2ZaehlerVerbrauch() 'Einschalten 10-03-2017 - rechnet die 
    End Sub
    ''' <summary>
    ''' Same sequence for the third row's Anf box.
    ''' </summary>
    Private Sub TxtEht1Tab2Z3Anf_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z3Anf.Leave
        TxtEht1Tab2Z3Anf.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab2Z3Anf.Text) AndAlso FunDecOk(TxtEht1Tab2Z3Anf.Text) Then
            HNumD = CDec(TxtEht1Tab2Z3Anf.Text)
            GoTo Sld3Anf
        End If
        HNumD = 0
Sld3Anf:
        TxtEht1Tab2Z3Anf.Text = FunNumDru73(HNumD)
        Call SubEht1Tab2ZaehlerVerbrauch() 'Einschalten 10-03-2017 - rechnet die 
    End Sub

    ''' <summary>
    ''' Same sequence for the fourth row's Anf box; HNumD ends up holding this box's value.
    ''' </summary>
    Private Sub TxtEht1Tab2Z4Anf_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z4Anf.Leave
        TxtEht1Tab2Z4Anf.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab2Z4Anf.Text) AndAlso FunDecOk(TxtEht1Tab2Z4Anf.Text) Then
            HNumD = CDec(TxtEht1Tab2Z4Anf.Text)
            GoTo Sld4Anf
        End If
        HNumD = 0
Sld4Anf:
        TxtEht1Tab2Z4Anf.Text = FunNumDru73(HNumD)
        Call SubEht1Tab2ZaehlerVerbrauch() 'Einschalten 10-03-2017 - rechnet die 
    End Sub
    ''' <summary>
    ''' Same sequence for the fifth row's Anf box.
    ''' </summary>
    Private Sub TxtEht1Tab2Z5Anf_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z5Anf.Leave
        TxtEht1Tab2Z5Anf.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab2Z5Anf.Text) AndAlso FunDecOk(TxtEht1Tab2Z5Anf.Text) Then
            HNumD = CDec(TxtEht1Tab2Z5Anf.Text)
            GoTo Sld5Anf
        End If
        HNumD = 0
Sld5Anf:
        ' Formatting happens before the recalculation call, so the routine sees this box already
        ' normalized.
        TxtEht1Tab2Z5Anf.Text = FunNumDru73(HNumD)
        Call SubEht1Tab2ZaehlerVerbrauch() 'Einschalten 10-03-2017 - rechnet die 
    End Sub
    ''' <summary>
    ''' End box of the second row; identical to the first-row End handler apart from its label and
    ''' box.
    ''' </summary>
    Private Sub TxtEht1Tab2Z2End_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z2End.Leave
        TxtEht1Tab2Z2End.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab2Z2End.Text) AndAlso FunDecOk(TxtEht1Tab2Z2End.Text) Then
            HNumD = CDec(TxtEht1Tab2Z2End.Text)
            GoTo Sld2End
        End If
        HNumD = 0
Sld2End:
        TxtEht1Tab2Z2End.Text = FunNumDru73(HNumD)
        Call SubEht1Tab2ZaehlerVerbrauch() 'Einschalten 10-03-2017 - rechnet die 
    End Sub
    ''' <summary>
    ''' Third row End box; leaving it also triggers the shared recalculation.
    ''' </summary>
    Private Sub TxtEht1Tab2Z3End_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z3End.Leave
        TxtEht1Tab2Z3End.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab2Z3End.Text) AndAlso FunDecOk(TxtEht1Tab2Z3End.Text) Then
            HNumD = CDec(TxtEht1Tab2Z3End.Text)
            GoTo Sld3End
        End If
        HNumD = 0
Sld3End:
        TxtEht1Tab2Z3End.Text = FunNumDru73(HNumD)
        Call SubEht1Tab2ZaehlerVerbrauch() 'Einschalten 10-03-2017 - rechnet die 
    End Sub
    ''' <summary>
    ''' Fourth row End box; same steps as the other End handlers.
    ''' </summary>
    Private Sub TxtEht1Tab2Z4End_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z4End.Leave
        TxtEht1Tab2Z4End.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab2Z4End.Text) AndAlso FunDecOk(TxtEht1Tab2Z4End.Text) Then
            HNumD = CDec(TxtEht1Tab2Z4End.Text)
            GoTo Sld4End
        End If
        HNumD = 0
Sld4End:
        TxtEht1Tab2Z4End.Text = FunNumDru73(HNumD)
        Call SubEht1Tab2ZaehlerVerbrauch() 'Einschalten 10-03-2017 - rechnet die 
    End Sub
    ''' <summary>
    ''' Fifth row End box, the last handler that triggers the recalculation.
    ''' </summary>
    Private Sub TxtEht1Tab2Z5End_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z5End.Leave
        TxtEht1Tab2Z5End.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab2Z5End.Text) AndAlso FunDecOk(TxtEht1Tab2Z5End.Text) Then
            HNumD = CDec(TxtEht1Tab2Z5End.Text)
            GoTo Sld5End
        End If
        HNumD = 0
Sld5End:
        TxtEht1Tab2Z5End.Text = FunNumDru73(HNumD)
        ' Called after every End or Anf Leave, so the routine may run several times as the user
        ' tabs through a row.
        Call SubEht1Tab2ZaehlerVerbrauch() 'Einschalten 10-03-2017 - rechnet die 
    End Sub
    '--------TAB3 
    Private Sub TxtEht1Tab3Pers1aAnz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers1aAnz.Leave
        ' The Tab3 boxes go through FunNumDru72 like the Tab1 amounts, so each one is shown in
        ' that same format.
        TxtEht1Tab3Pers1aAnz.BackColor = Haus6Start.LblColorLeave.BackColor
        ' A fractional entry passes as long as IsNumeric and FunDecOk accept it; no whole-number
        ' check is made here.
        If IsNumeric(TxtEht1Tab3Pers1aAnz.Text) AndAlso FunDecOk(TxtEht1Tab3Pers1aAnz.Text) Then
            HNumD = CDec(TxtEht1Tab3Pers1aAnz.Text)
            GoTo Sld1 '1 Person
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab3Pers1aAnz.Text = FunNumDru72(HNumD)
    End Sub
    Private Sub TxtEht1Tab3Pers1bAnz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers1bAnz.Leave
        ' Same steps as Pers1aAnz; non-numeric input is replaced by the formatted zero.
        TxtEht1Tab3Pers1bAnz.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab3Pers1bAnz.Text) AndAlso FunDecOk(TxtEht1Tab3Pers1bAnz.Text) Then
            HNumD = CDec(TxtEht1Tab3Pers1bAnz.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab3Pers1bAnz.Text = FunNumDru72(HNumD) '1 Person
    End Sub
    Private Sub TxtEht1Tab3Pers1cAnz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers1cAnz.Leave
        ' Same check, parse and format steps for this box.
        TxtEht1Tab3Pers1cAnz.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab3Pers1cAnz.Text) AndAlso FunDecOk(TxtEht1Tab3Pers1cAnz.Text) Then
            HNumD = CDec(TxtEht1Tab3Pers1cAnz.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab3Pers1cAnz.Text = FunNumDru72(HNumD)
    End Sub
    Private Sub TxtEht1Tab3Pers2aAnz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers2aAnz.Leave
        ' Start of the Pers2 boxes, handled exactly like the Pers1 boxes.
        TxtEht1Tab3Pers2aAnz.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab3Pers2aAnz.Text) AndAlso FunDecOk(TxtEht1Tab3Pers2aAnz.Text) Then
            HNumD = CDec(TxtEht1Tab3Pers2aAnz.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab3Pers2aAnz.Text = FunNumDru72(HNumD)
    End Sub
    Private Sub TxtEht1Tab3Pers2bAnz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers2bAnz.Leave
        ' Same steps as Pers2aAnz.
        TxtEht1Tab3Pers2bAnz.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab3Pers2bAnz.Text) AndAlso FunDecOk(TxtEht1Tab3Pers2bAnz.Text) Then
            HNumD = CDec(TxtEht1Tab3Pers2bAnz.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab3Pers2bAnz.Text = FunNumDru72(HNumD)
    End Sub
    Private Sub TxtEht1Tab3Pers2cAnz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers2cAnz.Leave
        ' Same steps as Pers2aAnz.
        TxtEht1Tab3Pers2cAnz.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab3Pers2cAnz.Text) AndAlso FunDecOk(TxtEht1Tab3Pers2cAnz.Text) Then
            HNumD = CDec(TxtEht1Tab3Pers2cAnz.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab3Pers2cAnz.Text = FunNumDru72(HNumD)
    End Sub
    Private Sub TxtEht1Tab3Pers3aAnz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers3aAnz.Leave
        ' The Pers3 boxes repeat the pattern again; none of the Tab3 handlers triggers a
        ' recalculation.
        TxtEht1Tab3Pers3aAnz.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab3Pers3aAnz.Text) AndAlso FunDecOk(TxtEht1Tab3Pers3aAnz.Text) Then
            HNumD = CDec(TxtEht1Tab3Pers3aAnz.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab3Pers3aAnz.Text = FunNumDru72(HNumD)
    End Sub
    Private Sub TxtEht1Tab3Pers3bAnz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers3bAnz.Leave
        ' Same steps as Pers3aAnz.
        TxtEht1Tab3Pers3bAnz.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab3Pers3bAnz.Text) AndAlso FunDecOk(TxtEht1Tab3Pers3bAnz.Text) Then
            HNumD = CDec(TxtEht1Tab3Pers3bAnz.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab3Pers3bAnz.Text = FunNumDru72(HNumD)
    End Sub
    Private Sub TxtEht1Tab3Pers3cAnz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers3cAnz.Leave
        ' Last Tab3 handler.
        TxtEht1Tab3Pers3cAnz.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab3Pers3cAnz.Text) AndAlso FunDecOk(TxtEht1Tab3Pers3cAnz.Text) Then
            HNumD = CDec(TxtEht1Tab3Pers3cAnz.Text)
            GoTo Sld1
        End If
        HNumD = 0
Sld1:
        TxtEht1Tab3Pers3cAnz.Text = FunNumDru72(HNumD)
    End Sub

    '------------ TAB4 
    Private Sub TxtEht1Tab4Zus1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus1.Leave
        ' The Tab4 boxes use FunNumDru73 like the Tab2 values but call no recalculation. Leaving
        ' one changes only its own text, its color and HNumD.
        TxtEht1Tab4Zus1.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab4Zus1.Text) AndAlso FunDecOk(TxtEht1Tab4Zus1.Text) Then
            HNumD = CDec(TxtEht1Tab4Zus1.Text)
            GoTo Sld4End
        End If
        HNumD = 0
Sld4End:
        ' The formatted result replaces the typed text. An entry rejected by either check is shown
        ' as the formatted zero.
        TxtEht1Tab4Zus1.Text = FunNumDru73(HNumD)
    End Sub
    Private Sub TxtEht1Tab4Zus2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus2.Leave
        ' Same steps as Zus1; the label Sld4End is reused, which works because each label is local
        ' to its procedure.
        TxtEht1Tab4Zus2.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab4Zus2.Text) AndAlso FunDecOk(TxtEht1Tab4Zus2.Text) Then
            HNumD = CDec(TxtEht1Tab4Zus2.Text)
            GoTo Sld4End
        End If
        HNumD = 0
Sld4End:
        TxtEht1Tab4Zus2.Text = FunNumDru73(HNumD)

    End Sub
    Private Sub TxtEht1Tab4Zus3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus3.Leave
        ' Last Tab4 handler; same check, parse and format sequence as Zus1 and Zus2.
        TxtEht1Tab4Zus3.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab4Zus3.Text) AndAlso FunDecOk(TxtEht1Tab4Zus3.Text) Then
            HNumD = CDec(TxtEht1Tab4Zus3.Text)
            GoTo Sld4End
        End If
        HNumD = 0
Sld4End:
        TxtEht1Tab4Zus3.Text = FunNumDru73(HNumD)
    End Sub


End Class  '-------------------Ende Class
