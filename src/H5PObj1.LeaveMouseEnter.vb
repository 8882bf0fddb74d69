' Gives the form's labels and text boxes a colour cue by copying one of two reference colours onto
' the control that raised the event. Each handler is bound by its Handles clause to exactly one
' control and writes that control's BackColor by name rather than through sender. The highlight
' colour is Haus6Start.LblColorEnter.BackColor and the reset colour is
' Haus6Start.LblColorLeave.BackColor; both are read each time an event fires, so changing either
' reference changes every later highlight without touching this code. Labels are reset on
' MouseLeave, a pointer event, while text boxes are highlighted on MouseEnter and reset on Leave,
' a focus event, so the two kinds of control follow different timing.
Partial Friend Class H5PObj1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the mouse pointer moves out of this label's bounds and returns the label to the
    ''' reset colour; sender and e are ignored because the Handles clause already fixes which label
    ''' this is.
    ''' </summary>
    Private Sub LblObj1Tab1Ueb3BevBkHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab1Ueb3BevBkHilfe.MouseLeave
        ' Color is a structure, so this copies the current value; if
        ' Haus6Start.LblColorLeave.BackColor changes later, this label only picks up the new
        ' colour the next time the pointer leaves it.
        LblObj1Tab1Ueb3BevBkHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Same pointer-leave reset as the label above, but for its own label; because the body names
    ''' the control directly, renaming the label means changing both the Handles clause and this
    ''' line.
    ''' </summary>
    Private Sub LblObj1Tab1Ueb3KtoAnfHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab1Ueb3KtoAnfHilfe.MouseLeave
        LblObj1Tab1Ueb3KtoAnfHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Resets on MouseLeave, which fires on pointer movement only, so this label keeps its colour
    ''' while it has focus or is clicked, as long as the pointer stays over it.
    ''' </summary>
    Private Sub LblObj1Tab2EhtAnzHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab2EhtAnzHilfe.MouseLeave
        LblObj1Tab2EhtAnzHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' The reset colour is fetched from Haus6Start on every call, so Haus6Start must be reachable
    ''' whenever the pointer leaves this label, or reading its member fails at that moment.
    ''' </summary>
    Private Sub LblObj1Tab2GarAnzHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab2GarAnzHilfe.MouseLeave
        LblObj1Tab2GarAnzHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' One handler per label keeps each reset tied to a single control; moving the label to another
    ''' container does not affect the binding, since Handles follows the field, not the layout.
    ''' </summary>
    Private Sub LblObj1Tab2Ueb2KBezZ15Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab2Ueb2KBezZ15Hilfe.MouseLeave
        LblObj1Tab2Ueb2KBezZ15Hilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Pointer-leave reset for this label; nothing here checks the current colour first, so
    ''' repeated leave events simply write the same value again.
    ''' </summary>
    Private Sub LblObj1Tab2Ueb3GA15ObjSuHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab2Ueb3GA15ObjSuHilfe.MouseLeave
        LblObj1Tab2Ueb3GA15ObjSuHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Same reset rule for a label on a different tab of the form; the tab a label sits on plays no
    ''' part in how its colour is chosen.
    ''' </summary>
    Private Sub LblObj1Tab3ZusAllgHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab3ZusAllgHilfe.MouseLeave
        LblObj1Tab3ZusAllgHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Pointer-leave reset; the order in which handlers appear has no effect, since each is invoked
    ''' only by its own control's event.
    ''' </summary>
    Private Sub LblObj1Tab2NFlHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab2NFlHilfe.MouseLeave
        LblObj1Tab2NFlHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Last label reset in this group; all the label handlers above use the identical reset colour,
    ''' so any change to the colour scheme happens in one place on Haus6Start.
    ''' </summary>
    Private Sub LblObj1Tab2QMHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab2QMHilfe.MouseLeave
        LblObj1Tab2QMHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Leave is a focus event: it fires when this box stops being the active control, for example
    ''' by Tab or by clicking another control, not when the pointer moves off it. Worked case: the
    ''' pointer passes over the box (enter colour), the user clicks into it and then tabs away; only
    ''' then does this handler restore the reset colour.
    ''' </summary>
    Private Sub TxtObj1Tab0Eigen1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0Eigen1.Leave
        TxtObj1Tab0Eigen1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' MouseEnter fires each time the pointer crosses into the box, whether or not the box has
    ''' focus; writing the same colour to an already highlighted box has no visible effect.
    ''' </summary>
    Private Sub TxtObj1Tab0Eigen1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0Eigen1.MouseEnter
        TxtObj1Tab0Eigen1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for the second box of this pair; a box that never received focus never
    ''' raises Leave, so its highlight from hovering is not cleared by this handler.
    ''' </summary>
    Private Sub TxtObj1Tab0Eigen2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0Eigen2.Leave
        TxtObj1Tab0Eigen2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Highlight on pointer entry; the colour comes from the BackColor of Haus6Start.LblColorEnter,
    ''' the same source every enter handler reads.
    ''' </summary>
    Private Sub TxtObj1Tab0Eigen2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0Eigen2.MouseEnter
        TxtObj1Tab0Eigen2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset; since Leave and MouseEnter come from different input sources, the box can
    ''' be highlighted by hover while focus is elsewhere and only returns to the reset colour after
    ''' a later focus loss.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenHandy1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenHandy1.Leave
        TxtObj1Tab0EigenHandy1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Highlight on pointer entry for this box, paired with the Leave handler just above.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenHandy1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenHandy1.MouseEnter
        TxtObj1Tab0EigenHandy1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for the second box of this pair, following the same Leave and MouseEnter
    ''' pattern.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenHandy2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenHandy2.Leave
        TxtObj1Tab0EigenHandy2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Pointer-entry highlight; the handler writes only BackColor, so text, font and other
    ''' properties of the box are left as they are.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenHandy2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenHandy2.MouseEnter
        TxtObj1Tab0EigenHandy2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' This box gets the enter colour on hover, and none of the handlers here write the reset
    ''' colour back to it.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenLand_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenLand.MouseEnter
        TxtObj1Tab0EigenLand.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset; this runs before the next control's Enter event in the focus sequence, so
    ''' the old box is reset as the new one is entered.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenOrt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenOrt.Leave
        TxtObj1Tab0EigenOrt.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Pointer-entry highlight for the same box as the Leave handler just above it.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenOrt_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenOrt.MouseEnter
        TxtObj1Tab0EigenOrt.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for this box; the handler does not inspect or validate the box's text, it
    ''' changes only the colour.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenPLZ_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenPLZ.Leave
        TxtObj1Tab0EigenPLZ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Pointer-entry highlight; this does not give the box focus, so typing still goes to whichever
    ''' control is active.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenPLZ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenPLZ.MouseEnter
        TxtObj1Tab0EigenPLZ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset, part of the same handler pair pattern used for every box that has both
    ''' events wired.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenStr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenStr.Leave
        TxtObj1Tab0EigenStr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Pointer-entry highlight for the box reset just above.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenStr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenStr.MouseEnter
        TxtObj1Tab0EigenStr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for the first box of this numbered pair; the numbered boxes are wired one
    ''' by one because nothing loops over them.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenTele1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenTele1.Leave
        TxtObj1Tab0EigenTele1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Pointer-entry highlight for the first box of the pair.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenTele1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenTele1.MouseEnter
        TxtObj1Tab0EigenTele1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for the second box of the numbered pair.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenTele2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenTele2.Leave
        TxtObj1Tab0EigenTele2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Pointer-entry highlight for the second box of the pair.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenTele2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenTele2.MouseEnter
        TxtObj1Tab0EigenTele2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Highlight on hover only; none of the handlers here return this box to the reset colour.
    ''' </summary>
    Private Sub TxtObj1Tab0ObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0ObjNr.MouseEnter
        TxtObj1Tab0ObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset; Leave also fires when focus is moved from code, for example by calling
    ''' Focus on another control, not only through user input.
    ''' </summary>
    Private Sub TxtObj1Tab0Ort_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0Ort.Leave
        TxtObj1Tab0Ort.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Pointer-entry highlight for the box reset just above.
    ''' </summary>
    Private Sub TxtObj1Tab0Ort_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0Ort.MouseEnter
        TxtObj1Tab0Ort.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for this box, same rule as the other Leave handlers.
    ''' </summary>
    Private Sub TxtObj1Tab0PLZ_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0PLZ.Leave
        TxtObj1Tab0PLZ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Pointer-entry highlight paired with the Leave handler above it.
    ''' </summary>
    Private Sub TxtObj1Tab0PLZ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0PLZ.MouseEnter
        TxtObj1Tab0PLZ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The four numbered boxes of this series each have only a MouseEnter handler here, so hovering
    ''' sets the enter colour and none of these handlers set the reset colour.
    ''' </summary>
    Private Sub TxtObj1Tab0RueckAnf1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckAnf1.MouseEnter
        TxtObj1Tab0RueckAnf1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Second box of the enter-only series; same rule as the first.
    ''' </summary>
    Private Sub TxtObj1Tab0RueckAnf2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckAnf2.MouseEnter
        TxtObj1Tab0RueckAnf2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Third box of the enter-only series.
    ''' </summary>
    Private Sub TxtObj1Tab0RueckAnf3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckAnf3.MouseEnter
        TxtObj1Tab0RueckAnf3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Fourth and last box of the enter-only series.
    ''' </summary>
    Private Sub TxtObj1Tab0RueckAnf4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckAnf4.MouseEnter
        TxtObj1Tab0RueckAnf4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Unlike the series just above, the four boxes of this series each have a full Leave and
    ''' MouseEnter pair.
    ''' </summary>
    Private Sub TxtObj1Tab0RueckBez1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckBez1.Leave
        TxtObj1Tab0RueckBez1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Pointer-entry highlight for the first box of the paired series.
    ''' </summary>
    Private Sub TxtObj1Tab0RueckBez1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckBez1.MouseEnter
        TxtObj1Tab0RueckBez1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for the second box of the paired series.
    ''' </summary>
    Private Sub TxtObj1Tab0RueckBez2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckBez2.Leave
        TxtObj1Tab0RueckBez2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab0RueckBez2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckBez2.MouseEnter
        TxtObj1Tab0RueckBez2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for the third box; adding a fifth box to the series would need its own
    ''' pair, since each handler is bound to one named control.
    ''' </summary>
    Private Sub TxtObj1Tab0RueckBez3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckBez3.Leave
        TxtObj1Tab0RueckBez3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab0RueckBez3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckBez3.MouseEnter
        TxtObj1Tab0RueckBez3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for the fourth box of the series.
    ''' </summary>
    Private Sub TxtObj1Tab0RueckBez4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckBez4.Leave
        TxtObj1Tab0RueckBez4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab0RueckBez4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckBez4.MouseEnter
        TxtObj1Tab0RueckBez4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset; the reset colour comes from the same source as the labels' reset, so
    ''' labels and boxes return to a matching colour.
    ''' </summary>
    Private Sub TxtObj1Tab0Str_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0Str.Leave
        TxtObj1Tab0Str.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab0Str_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0Str.MouseEnter
        TxtObj1Tab0Str.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for this box; any checking of its content would happen elsewhere, as this
    ''' handler touches only BackColor.
    ''' </summary>
    Private Sub TxtObj1Tab0UStIdNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0UStIdNr.Leave
        TxtObj1Tab0UStIdNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Pointer-entry highlight for the box reset just above.
    ''' </summary>
    Private Sub TxtObj1Tab0UStIdNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0UStIdNr.MouseEnter
        TxtObj1Tab0UStIdNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' Each of the six numbered boxes in this series gets only a MouseEnter handler here, one per
    ''' box with its own Handles clause; none of them set the reset colour.
    ''' </summary>
    Private Sub TxtObj1Tab1BkAnf1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkAnf1.MouseEnter
        TxtObj1Tab1BkAnf1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkAnf2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkAnf2.MouseEnter
        TxtObj1Tab1BkAnf2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkAnf3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkAnf3.MouseEnter
        TxtObj1Tab1BkAnf3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkAnf4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkAnf4.MouseEnter
        TxtObj1Tab1BkAnf4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkAnf5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkAnf5.MouseEnter
        TxtObj1Tab1BkAnf5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Sixth and last box of the enter-only series.
    ''' </summary>
    Private Sub TxtObj1Tab1BkAnf6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkAnf6.MouseEnter
        TxtObj1Tab1BkAnf6.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The six numbered boxes of this series and the three series after it each get a Leave and
    ''' MouseEnter pair; extending a series to a seventh slot needs a new pair like these.
    ''' </summary>
    Private Sub TxtObj1Tab1BkBez1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBez1.Leave
        TxtObj1Tab1BkBez1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkBez1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBez1.MouseEnter
        TxtObj1Tab1BkBez1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBez2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBez2.Leave
        TxtObj1Tab1BkBez2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkBez2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBez2.MouseEnter
        TxtObj1Tab1BkBez2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBez3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBez3.Leave
        TxtObj1Tab1BkBez3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkBez3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBez3.MouseEnter
        TxtObj1Tab1BkBez3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBez4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBez4.Leave
        TxtObj1Tab1BkBez4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkBez4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBez4.MouseEnter
        TxtObj1Tab1BkBez4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for the fifth box of the series; the numbering of the handler matches the
    ''' number in the control name, so the two must stay in step when renaming.
    ''' </summary>
    Private Sub TxtObj1Tab1BkBez5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBez5.Leave
        TxtObj1Tab1BkBez5.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkBez5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBez5.MouseEnter
        TxtObj1Tab1BkBez5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBez6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBez6.Leave
        TxtObj1Tab1BkBez6.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkBez6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBez6.MouseEnter
        TxtObj1Tab1BkBez6.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Next six-box series, with the same Leave and MouseEnter pair per numbered box.
    ''' </summary>
    Private Sub TxtObj1Tab1BkBIC1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC1.Leave
        TxtObj1Tab1BkBIC1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkBIC1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC1.MouseEnter
        TxtObj1Tab1BkBIC1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBIC2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC2.Leave
        TxtObj1Tab1BkBIC2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkBIC2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC2.MouseEnter
        TxtObj1Tab1BkBIC2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBIC3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC3.Leave
        TxtObj1Tab1BkBIC3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkBIC3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC3.MouseEnter
        TxtObj1Tab1BkBIC3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBIC4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC4.Leave
        TxtObj1Tab1BkBIC4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkBIC4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC4.MouseEnter
        TxtObj1Tab1BkBIC4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBIC5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC5.Leave
        TxtObj1Tab1BkBIC5.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkBIC5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC5.MouseEnter
        TxtObj1Tab1BkBIC5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for the sixth and last box of this series.
    ''' </summary>
    Private Sub TxtObj1Tab1BkBIC6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC6.Leave
        TxtObj1Tab1BkBIC6.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkBIC6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC6.MouseEnter
        TxtObj1Tab1BkBIC6.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Another six-box series wired with the same pairs; the handlers format nothing, so the
    ''' entered value is stored exactly as typed as far as this code is concerned.
    ''' </summary>
    Private Sub TxtObj1Tab1BkIBAN1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN1.Leave
        TxtObj1Tab1BkIBAN1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkIBAN1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN1.MouseEnter
        TxtObj1Tab1BkIBAN1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkIBAN2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN2.Leave
        TxtObj1Tab1BkIBAN2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkIBAN2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN2.MouseEnter
        TxtObj1Tab1BkIBAN2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkIBAN3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN3.Leave
        TxtObj1Tab1BkIBAN3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkIBAN3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN3.MouseEnter
        TxtObj1Tab1BkIBAN3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkIBAN4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN4.Leave
        TxtObj1Tab1BkIBAN4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkIBAN4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN4.MouseEnter
        TxtObj1Tab1BkIBAN4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkIBAN5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN5.Leave
        TxtObj1Tab1BkIBAN5.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkIBAN5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN5.MouseEnter
        TxtObj1Tab1BkIBAN5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for the sixth box of this series.
    ''' </summary>
    Private Sub TxtObj1Tab1BkIBAN6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN6.Leave
        TxtObj1Tab1BkIBAN6.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkIBAN6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN6.MouseEnter
        TxtObj1Tab1BkIBAN6.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Last six-box series on this tab, again one Leave and one MouseEnter handler per box.
    ''' </summary>
    Private Sub TxtObj1Tab1BkKtoInh1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh1.Leave
        TxtObj1Tab1BkKtoInh1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkKtoInh1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh1.MouseEnter
        TxtObj1Tab1BkKtoInh1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkKtoInh2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh2.Leave
        TxtObj1Tab1BkKtoInh2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkKtoInh2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh2.MouseEnter
        TxtObj1Tab1BkKtoInh2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkKtoInh3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh3.Leave
        TxtObj1Tab1BkKtoInh3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkKtoInh3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh3.MouseEnter
        TxtObj1Tab1BkKtoInh3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkKtoInh4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh4.Leave
        TxtObj1Tab1BkKtoInh4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkKtoInh4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh4.MouseEnter
        TxtObj1Tab1BkKtoInh4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkKtoInh5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh5.Leave
        TxtObj1Tab1BkKtoInh5.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkKtoInh5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh5.MouseEnter
        TxtObj1Tab1BkKtoInh5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for the sixth and final box of the series.
    ''' </summary>
    Private Sub TxtObj1Tab1BkKtoInh6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh6.Leave
        TxtObj1Tab1BkKtoInh6.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkKtoInh6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh6.MouseEnter
        TxtObj1Tab1BkKtoInh6.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' Enter-only handler: hovering sets the enter colour, and none of the handlers here write the
    ''' reset colour to this box.
    ''' </summary>
    Private Sub TxtObj1Tab2EhtAnz_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2EhtAnz.MouseEnter
        TxtObj1Tab2EhtAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' In each numbered group here the base box has only a MouseEnter handler, while its Kurz and
    ''' Name boxes have full pairs.
    ''' </summary>
    Private Sub TxtObj1Tab2GA1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA1.MouseEnter
        TxtObj1Tab2GA1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for the short-name box of the first group.
    ''' </summary>
    Private Sub TxtObj1Tab2GA1Kurz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA1Kurz.Leave
        TxtObj1Tab2GA1Kurz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab2GA1Kurz_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA1Kurz.MouseEnter
        TxtObj1Tab2GA1Kurz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for the name box of the first group.
    ''' </summary>
    Private Sub TxtObj1Tab2GA1Name_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA1Name.Leave
        TxtObj1Tab2GA1Name.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab2GA1Name_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA1Name.MouseEnter
        TxtObj1Tab2GA1Name.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' Enter-only highlight for the base box of the second group, same as the first group.
    ''' </summary>
    Private Sub TxtObj1Tab2GA2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA2.MouseEnter
        TxtObj1Tab2GA2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for the second group's short-name box.
    ''' </summary>
    Private Sub TxtObj1Tab2GA2Kurz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA2Kurz.Leave
        TxtObj1Tab2GA2Kurz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab2GA2Kurz_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA2Kurz.MouseEnter
        TxtObj1Tab2GA2Kurz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab2GA2Name_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA2Name.Leave
        TxtObj1Tab2GA2Name.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab2GA2Name_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA2Name.MouseEnter
        TxtObj1Tab2GA2Name.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' Enter-only highlight for the base box of the third group.
    ''' </summary>
    Private Sub TxtObj1Tab2GA3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA3.MouseEnter
        TxtObj1Tab2GA3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab2GA3Kurz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA3Kurz.Leave
        TxtObj1Tab2GA3Kurz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab2GA3Kurz_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA3Kurz.MouseEnter
        TxtObj1Tab2GA3Kurz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for the third group's name box.
    ''' </summary>
    Private Sub TxtObj1Tab2GA3Name_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA3Name.Leave
        TxtObj1Tab2GA3Name.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab2GA3Name_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA3Name.MouseEnter
        TxtObj1Tab2GA3Name.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' Enter-only highlight for the base box of the fourth group.
    ''' </summary>
    Private Sub TxtObj1Tab2GA4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA4.MouseEnter
        TxtObj1Tab2GA4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus-loss reset for the fourth group's short-name box.
    ''' </summary>
    Private Sub TxtObj1Tab2GA4Kurz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA4Kurz.Leave
        TxtObj1Tab2GA4Kurz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab2GA4Kurz_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA4Kurz.MouseEnter
        TxtObj1Tab2GA4Kurz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Only the focus-loss reset is wired for this box here, so it is returned to the reset colour
    ''' whenever it loses focus, even if it was never highlighted; writing the same colour again has
    ''' no visible effect.
    ''' </summary>
    Private Sub TxtObj1Tab2GA4Name_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA4Name.Leave
        TxtObj1Tab2GA4Name.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

End Class
