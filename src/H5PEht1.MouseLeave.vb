Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

#Region "MouseEnter, MouseLeave"
    ''' <summary>
    ''' Colours are not stored on this form. Each handler reads the BackColor of a label on the
    ''' start window when the event fires, so a colour changed there takes effect on the next hover
    ''' without reopening this screen.
    ''' </summary>
    Private Sub TxtEht1Tab4Zus2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus2.MouseEnter
        ' Color is a structure, so this copies the value current at the moment of entry.
        ' Recolouring LblColorEnter afterwards leaves this box as it is until the pointer enters
        ' it again.
        TxtEht1Tab4Zus2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Every handler names its own control instead of using sender. Adding another control to this
    ''' Handles clause would still recolour only the control named in the body.
    ''' </summary>
    Private Sub TxtEht1Tab4Zus3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus3.MouseEnter
        ' When LblColorEnter has no BackColor of its own, WinForms returns the ambient BackColor
        ' of its parent. The colour copied here is then that of the label's container on the start
        ' window.
        TxtEht1Tab4Zus3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' A disabled control raises no mouse events. If it is disabled while the pointer is over it,
    ''' it keeps the Enter colour until it is enabled and left again.
    ''' </summary>
    Private Sub TxtEht1Tab4Zus4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus4.MouseEnter
        ' TextBox does not support transparent back colours. If the source label's colour has an
        ' alpha below 255, for example 128, this assignment throws an ArgumentException inside the
        ' event handler, and the exception goes to the application's unhandled-exception handling
        ' for the UI thread.
        TxtEht1Tab4Zus4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' The method name plays no part in the wiring. Only the Handles clause decides which event
    ''' calls it, and only the body decides which control is recoloured, so those two must name the
    ''' same control.
    ''' </summary>
    Private Sub TxtEht1Tab4Zus5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus5.MouseEnter
        ' MouseEnter is raised once per entry, not on each movement inside the box, so this
        ' assignment runs once for each pass of the pointer.
        TxtEht1Tab4Zus5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Each field of the Zus series has its own method. A field added to the series reacts to the
    ''' pointer only after a Handles clause for it is written.
    ''' </summary>
    Private Sub TxtEht1Tab4Zus6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus6.MouseEnter
        ' The sender and e arguments are never read. EventArgs carries no pointer position, so
        ' nothing here depends on where the pointer came in.
        TxtEht1Tab4Zus6.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' A ReadOnly TextBox shows the system control colour only while its BackColor is unset. Once
    ''' this handler assigns a colour, the box keeps it and its background no longer marks it as
    ''' read-only.
    ''' </summary>
    Private Sub TxtEht1Tab4Zus7_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus7.MouseEnter
        ' Mouse movement reaches a form even when it is not the active window, so hovering
        ' recolours this box without the form having focus.
        TxtEht1Tab4Zus7.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' A control that gets the Enter colour needs a matching MouseLeave handler, or it keeps the
    ''' Enter colour after the pointer has gone. This label's counterpart follows further down.
    ''' </summary>
    Private Sub LblEht1Tab0EhtNr1Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtNr1Hilfe.MouseEnter
        ' Unlike a text box, a label accepts a semi-transparent colour, so this line cannot fail
        ' for that reason. The label then blends the colour with what its parent paints beneath
        ' it.
        LblEht1Tab0EhtNr1Hilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

	''' <summary>
	''' Leave handlers set the fixed Leave colour rather than restoring the control's previous
	''' BackColor. A colour set in the designer or by other code is replaced the first time the
	''' pointer passes over the control.
	''' </summary>
	Private Sub LblEht1Tab0AlphaCodeHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0AlphaCodeHilfe.MouseLeave
		' Enter and Leave colours come from two different labels on the start window. Giving both
		' labels the same BackColor there switches the hover effect off for every handler here
		' without touching this form.
		LblEht1Tab0AlphaCodeHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	''' <summary>
	''' With no other code changing it, the first exit moves this label to LblColorLeave. Each later
	''' exit assigns that same value again and leaves the display as it is.
	''' </summary>
	Private Sub LblEht1Tab0EhtArtHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtArtHilfe.MouseLeave
		LblEht1Tab0EhtArtHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	''' <summary>
	''' Same label as the MouseEnter handler above. Both colours come from the start window, so
	''' hovering toggles between them and never back to the designer colour.
	''' </summary>
	Private Sub LblEht1Tab0EhtNr1Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtNr1Hilfe.MouseLeave
		LblEht1Tab0EhtNr1Hilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	''' <summary>
	''' The BackColor setter raises BackColorChanged only when the new colour differs from the
	''' current one. After the first exit, repeated exits with an unchanged Leave colour raise no
	''' change event.
	''' </summary>
	Private Sub LblEht1Tab0EhtNr2Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtNr2Hilfe.MouseLeave
		LblEht1Tab0EhtNr2Hilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	''' <summary>
	''' The J/N label and the two radio buttons of that pair each have their own handler. Leaving
	''' the label recolours only the label, and leaving a button recolours only that button.
	''' </summary>
	Private Sub LblEht1Tab0LeerJNHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0LeerJNHilfe.MouseLeave
		LblEht1Tab0LeerJNHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	''' <summary>
	''' Control events run on the UI thread, so reading a label of the start window needs no Invoke,
	''' as long as both forms were created on that same thread.
	''' </summary>
	Private Sub LblEht1Tab0Termi1Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0Termi1Hilfe.MouseLeave
		LblEht1Tab0Termi1Hilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	''' <summary>
	''' VBeg and VEnd are separate labels with separate handlers. Leaving one never changes the
	''' other, even when the pointer moves straight from one to the next.
	''' </summary>
	Private Sub LblEht1Tab0VBegHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0VBegHilfe.MouseLeave
		LblEht1Tab0VBegHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab0VEndHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0VEndHilfe.MouseLeave
		LblEht1Tab0VEndHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' A control that is hidden, for instance on a tab page that is not selected, gets no mouse
	''' events. Its colour stays as it was until it is visible and the pointer passes over it again.
	''' </summary>
	Private Sub LblEht1Tab1EGewerbeVStJNHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1EGewerbeVStJNHilfe.MouseLeave
		LblEht1Tab1EGewerbeVStJNHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	''' <summary>
	''' The Leave colour is read from the start window on every exit. The handler holds no fallback
	''' colour of its own, so the result always depends on that label's value at that moment.
	''' </summary>
	Private Sub LblEht1Tab1ELNKHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1ELNKHilfe.MouseLeave
		LblEht1Tab1ELNKHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab1ELRueck1Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1ELRueck1Hilfe.MouseLeave
		LblEht1Tab1ELRueck1Hilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	''' <summary>
	''' The current BackColor is not checked first and the assignment is unconditional. A colour set
	''' by other code while the pointer was over the label is overwritten on exit.
	''' </summary>
	Private Sub LblEht1Tab1EVNKHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1EVNKHilfe.MouseLeave
		LblEht1Tab1EVNKHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab1EVRueck1Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1EVRueck1Hilfe.MouseLeave
		LblEht1Tab1EVRueck1Hilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	''' <summary>
	''' Only BackColor is assigned; ForeColor, Font and Text stay as they are. A Leave colour close
	''' to the text colour therefore lowers the contrast of this label's text on every exit.
	''' </summary>
	Private Sub LblEht1Tab1LastAbrJNHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1LastAbrJNHilfe.MouseLeave
		LblEht1Tab1LastAbrJNHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab1MahnGebHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1MahnGebHilfe.MouseLeave
		LblEht1Tab1MahnGebHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	''' <summary>
	''' Worked case: with LblColorLeave at ARGB 255, 240, 240, 240, each exit copies exactly those
	''' four values here. With alpha 128 instead, this label still accepts the colour, while the
	''' text box handlers below would throw.
	''' </summary>
	Private Sub LblEht1Tab1MahnJNHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1MahnJNHilfe.MouseLeave
		LblEht1Tab1MahnJNHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab1MGewerbeMwStJNHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1MGewerbeMwStJNHilfe.MouseLeave
		' Handles works only on fields declared WithEvents. When such a field is given a new
		' control at run time, Visual Basic detaches this handler from the old control and
		' attaches it to the new one.
		LblEht1Tab1MGewerbeMwStJNHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab1MLNKHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1MLNKHilfe.MouseLeave
		LblEht1Tab1MLNKHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' Where controls overlap, only the one on top receives the pointer. A label lying underneath
	''' raises no MouseLeave and keeps its colour.
	''' </summary>
	Private Sub LblEht1Tab2UebAbrSchlHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebAbrSchlHilfe.MouseLeave
		LblEht1Tab2UebAbrSchlHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab2UebBezAnteileHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebBezAnteileHilfe.MouseLeave
		LblEht1Tab2UebBezAnteileHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab2UebEhtAnteileHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebEhtAnteileHilfe.MouseLeave
		LblEht1Tab2UebEhtAnteileHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab2UebEhtHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebEhtHilfe.MouseLeave
		LblEht1Tab2UebEhtHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab2UebObjSuAnteileHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebObjSuAnteileHilfe.MouseLeave
		LblEht1Tab2UebObjSuAnteileHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab2UebObjSuHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebObjSuHilfe.MouseLeave
		LblEht1Tab2UebObjSuHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab2UebZ15BezHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebZ15BezHilfe.MouseLeave
		LblEht1Tab2UebZ15BezHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab2UebZ15VerbrauchHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebZ15VerbrauchHilfe.MouseLeave
		LblEht1Tab2UebZ15VerbrauchHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub LblEht1Tab3UebPers1BisHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab3UebPers1BisHilfe.MouseLeave
		LblEht1Tab3UebPers1BisHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab3UebPers1SchlHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab3UebPers1SchlHilfe.MouseLeave
		' MouseLeave also runs when the pointer moves off the form entirely. A label at the form's
		' edge therefore returns to the Leave colour even when the pointer goes straight to
		' another window.
		LblEht1Tab3UebPers1SchlHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' These Tab4 labels and the Tab4 Zus boxes above read the same two source labels, so both
	''' groups follow a colour change on the start window at their next hover.
	''' </summary>
	Private Sub LblEht1Tab4Ueb2EhtHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab4Ueb2EhtHilfe.MouseLeave
		LblEht1Tab4Ueb2EhtHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab4Ueb2ObjBezHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab4Ueb2ObjBezHilfe.MouseLeave
		LblEht1Tab4Ueb2ObjBezHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab4Ueb2ObjSuHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab4Ueb2ObjSuHilfe.MouseLeave
		LblEht1Tab4Ueb2ObjSuHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' The order of these methods has no effect. Binding comes from each Handles clause, so these
	''' Tab1 labels work the same as those grouped above.
	''' </summary>
	Private Sub LblEht1Tab1MStMieteHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1MStMieteHilfe.MouseLeave
		LblEht1Tab1MStMieteHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab1MUmlAusfHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1MUmlAusfHilfe.MouseLeave
		' An event may have several handlers through several Handles clauses. If another method
		' also handles this MouseLeave, both run, and whichever assigns BackColor last decides the
		' colour.
		LblEht1Tab1MUmlAusfHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab1MVKGSMieteHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1MVKGSMieteHilfe.MouseLeave
		LblEht1Tab1MVKGSMieteHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub LblEht1Tab1MVNKHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1MVNKHilfe.MouseLeave
		LblEht1Tab1MVNKHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' Only the background changes. Checked is not touched, so hovering never switches the chosen
	''' option of a pair.
	''' </summary>
	Private Sub RadioEht1Tab0LeerJ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab0LeerJ.MouseLeave
		' A RadioButton paints its BackColor over its whole area, behind both the round glyph and
		' the text, so the entire control takes the Leave colour.
		RadioEht1Tab0LeerJ.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub RadioEht1Tab0LeerN_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab0LeerN.MouseLeave
		' J and N are two buttons with separate handlers. The pointer leaving J recolours J alone,
		' even when N still shows the colour of an earlier pass.
		RadioEht1Tab0LeerN.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub RadioEht1Tab1EGewerbeVStJ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1EGewerbeVStJ.MouseLeave
		' RadioButton, like other buttons, accepts a transparent back colour. A semi-transparent
		' Leave colour therefore works here as it does for labels; among the controls in this
		' file, only the text boxes reject it.
		RadioEht1Tab1EGewerbeVStJ.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub RadioEht1Tab1EGewerbeVStN_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1EGewerbeVStN.MouseLeave
		RadioEht1Tab1EGewerbeVStN.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub RadioEht1Tab1MGewerbeMwStJ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1MGewerbeMwStJ.MouseLeave
		' Changing Checked by keyboard or click does not raise MouseLeave. A button selected
		' without moving the pointer off it keeps whatever colour it had.
		RadioEht1Tab1MGewerbeMwStJ.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub RadioEht1Tab1MGewerbeMwStN_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1MGewerbeMwStN.MouseLeave
		RadioEht1Tab1MGewerbeMwStN.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' MouseLeave follows the pointer, not keyboard focus. A field still being typed into switches
	''' to the Leave colour as soon as the pointer moves off it.
	''' </summary>
	Private Sub TxtEht1Tab0AlphaCode_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0AlphaCode.MouseLeave
		TxtEht1Tab0AlphaCode.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtEht1Tab0Anrede1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Anrede1.MouseLeave
		' The Leave colour is applied whether or not the box has focus or holds text. An empty box
		' and a filled one end up with the same background.
		TxtEht1Tab0Anrede1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0Anrede2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Anrede2.MouseLeave
		TxtEht1Tab0Anrede2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0Bem1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Bem1.MouseLeave
		TxtEht1Tab0Bem1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0Bem2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Bem2.MouseLeave
		TxtEht1Tab0Bem2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0EhtNr1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EhtNr1.MouseLeave
		' The EhtNr1 text box and the EhtNr1Hilfe label have separate handlers. Leaving one does
		' not recolour the other, even if they sit next to each other.
		TxtEht1Tab0EhtNr1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0EhtNr2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EhtNr2.MouseLeave
		TxtEht1Tab0EhtNr2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0EMail1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EMail1.MouseLeave
		TxtEht1Tab0EMail1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0EMail2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EMail2.MouseLeave
		TxtEht1Tab0EMail2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0Handy1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Handy1.MouseLeave
		TxtEht1Tab0Handy1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0Handy2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Handy2.MouseLeave
		TxtEht1Tab0Handy2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0Lage_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Lage.MouseLeave
		TxtEht1Tab0Lage.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0Land_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Land.MouseLeave
		TxtEht1Tab0Land.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0Name1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Name1.MouseLeave
		TxtEht1Tab0Name1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0Name2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Name2.MouseLeave
		TxtEht1Tab0Name2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0Ort_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Ort.MouseLeave
		' The colour is assigned, not toggled. An extra or lost MouseEnter cannot leave a box in a
		' wrong state past the next exit, because every exit ends in LblColorLeave.
		TxtEht1Tab0Ort.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0PLZ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0PLZ.MouseLeave
		TxtEht1Tab0PLZ.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0Str_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Str.MouseLeave
		TxtEht1Tab0Str.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0Tele1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Tele1.MouseLeave
		TxtEht1Tab0Tele1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab0Tele2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Tele2.MouseLeave
		' If the assignment throws for a transparent colour, the exception ends this handler
		' before the value is stored. The box keeps its previous background, and its text is
		' unaffected.
		TxtEht1Tab0Tele2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtEht1Tab1ELNK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1ELNK.MouseLeave
		TxtEht1Tab1ELNK.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1ELRueck1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1ELRueck1.MouseLeave
		' The four ELRueck and the four EVRueck boxes have one handler each, eight in all. A
		' further field in either row needs its own method before it reacts to the pointer.
		TxtEht1Tab1ELRueck1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1ELRueck2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1ELRueck2.MouseLeave
		TxtEht1Tab1ELRueck2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1ELRueck3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1ELRueck3.MouseLeave
		TxtEht1Tab1ELRueck3.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1ELRueck4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1ELRueck4.MouseLeave
		TxtEht1Tab1ELRueck4.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1EVNK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1EVNK.MouseLeave
		TxtEht1Tab1EVNK.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1EVRueck1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1EVRueck1.MouseLeave
		TxtEht1Tab1EVRueck1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1EVRueck2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1EVRueck2.MouseLeave
		TxtEht1Tab1EVRueck2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1EVRueck3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1EVRueck3.MouseLeave
		TxtEht1Tab1EVRueck3.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1EVRueck4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1EVRueck4.MouseLeave
		TxtEht1Tab1EVRueck4.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1LastBkBez_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LastBkBez.MouseLeave
		TxtEht1Tab1LastBkBez.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1LastBkBIC_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LastBkBIC.MouseLeave
		TxtEht1Tab1LastBkBIC.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	''' <summary>
	''' Only the colour changes here. The text is neither read nor checked, so mouse movement never
	''' alters or validates the entered value.
	''' </summary>
	Private Sub TxtEht1Tab1LastBkIBAN_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LastBkIBAN.MouseLeave
		TxtEht1Tab1LastBkIBAN.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1LastBkInh_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LastBkInh.MouseLeave
		TxtEht1Tab1LastBkInh.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MahnGeb_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MahnGeb.MouseLeave
		TxtEht1Tab1MahnGeb.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MGMiete1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MGMiete1.MouseLeave
		' MGMiete, MKMiete and MSMiete each run from 1 to 5, fifteen handlers in all. They differ
		' only in the control named in Handles and in the body.
		TxtEht1Tab1MGMiete1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MGMiete2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MGMiete2.MouseLeave
		TxtEht1Tab1MGMiete2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MGMiete3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MGMiete3.MouseLeave
		TxtEht1Tab1MGMiete3.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MGMiete4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MGMiete4.MouseLeave
		TxtEht1Tab1MGMiete4.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MGMiete5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MGMiete5.MouseLeave
		TxtEht1Tab1MGMiete5.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MKMiete1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MKMiete1.MouseLeave
		TxtEht1Tab1MKMiete1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MKMiete2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MKMiete2.MouseLeave
		TxtEht1Tab1MKMiete2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MKMiete3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MKMiete3.MouseLeave
		TxtEht1Tab1MKMiete3.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MKMiete4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MKMiete4.MouseLeave
		TxtEht1Tab1MKMiete4.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MKMiete5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MKMiete5.MouseLeave
		TxtEht1Tab1MKMiete5.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MLNK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MLNK.MouseLeave
		TxtEht1Tab1MLNK.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MSMiete1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MSMiete1.MouseLeave
		TxtEht1Tab1MSMiete1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MSMiete2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MSMiete2.MouseLeave
		TxtEht1Tab1MSMiete2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MSMiete3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MSMiete3.MouseLeave
		TxtEht1Tab1MSMiete3.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MSMiete4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MSMiete4.MouseLeave
		TxtEht1Tab1MSMiete4.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MSMiete5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MSMiete5.MouseLeave
		TxtEht1Tab1MSMiete5.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MUmlAusf_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MUmlAusf.MouseLeave
		TxtEht1Tab1MUmlAusf.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MVKGSMiete_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MVKGSMiete.MouseLeave
		TxtEht1Tab1MVKGSMiete.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab1MVNK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MVNK.MouseLeave
		TxtEht1Tab1MVNK.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtEht1Tab2EhtAnz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2EhtAnz.MouseLeave
		' The colour does not depend on what is typed here. No parsing happens, so a value that is
		' not a number has no effect on this handler.
		TxtEht1Tab2EhtAnz.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab2GA1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GA1.MouseLeave
		' GA1 to GA5 are five boxes with one method each. They are independent, so a box in the
		' middle of the row can change colour while its neighbours stay as they are.
		TxtEht1Tab2GA1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab2GA2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GA2.MouseLeave
		TxtEht1Tab2GA2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab2GA3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GA3.MouseLeave
		TxtEht1Tab2GA3.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab2GA4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GA4.MouseLeave
		TxtEht1Tab2GA4.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab2GA5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GA5.MouseLeave
		TxtEht1Tab2GA5.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab2GarAnz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GarAnz.MouseLeave
		TxtEht1Tab2GarAnz.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab2NFl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2NFl.MouseLeave
		TxtEht1Tab2NFl.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab2Proz1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Proz1.MouseLeave
		TxtEht1Tab2Proz1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab2Proz2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Proz2.MouseLeave
		TxtEht1Tab2Proz2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab2QM_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2QM.MouseLeave
		TxtEht1Tab2QM.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab2StpAnz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2StpAnz.MouseLeave
		TxtEht1Tab2StpAnz.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab2Z1Anf_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z1Anf.MouseLeave
		' The Anf, End and Nr boxes of each Z group are separate. Leaving Z1Anf recolours only
		' Z1Anf, so the group never changes colour as a whole.
		TxtEht1Tab2Z1Anf.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab2Z1End_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z1End.MouseLeave
		TxtEht1Tab2Z1End.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab2Z1Nr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z1Nr.MouseLeave
		TxtEht1Tab2Z1Nr.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab2Z2Anf_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z2Anf.MouseLeave
		TxtEht1Tab2Z2Anf.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab2Z2End_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z2End.MouseLeave
		TxtEht1Tab2Z2End.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
	Private Sub TxtEht1Tab2Z2Nr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z2Nr.MouseLeave
		TxtEht1Tab2Z2Nr.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub
    ''' <summary>
    ''' Handles binds this method to the control by its field name. Renaming the control in the
    ''' designer means renaming it here too, or the project no longer compiles.
    ''' </summary>
    Private Sub TxtEht1Tab2Z3Anf_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z3Anf.MouseLeave
        ' The region directives around these methods only fold them in the editor. They have no
        ' effect on how the handlers compile, bind or run.
        TxtEht1Tab2Z3Anf.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
#End Region

End Class
