Partial Class H5PObj1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Every handler in this file copies the BackColor of one of two labels on Haus6Start.
	''' LblColorEnter supplies the highlight and LblColorLeave the reset. The colour is read again
	''' on each event, so changing either label's BackColor at runtime affects the next highlight or
	''' reset of every field here. A field that is already coloured keeps its old colour until its
	''' next event fires.
	''' </summary>
	Private Sub TxtObj1Tab2GA4Name_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2GA4Name.MouseEnter
		' Each handler ignores sender and e and writes to the control named in its body. Adding
		' another control to this Handles clause would still colour only TxtObj1Tab2GA4Name. No
		' handler in this file resets this box, so once the pointer has entered it, it keeps the
		' highlight.
		TxtObj1Tab2GA4Name.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' A Handles clause compiles only when the named control is a WithEvents field of this form. If
	''' TxtObj1Tab2GA5 is renamed, this clause and the body below must both be renamed.
	''' </summary>
	Private Sub TxtObj1Tab2GA5_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2GA5.MouseEnter
		' GA5 has a highlight here but no Leave or MouseLeave handler. Example: the pointer
		' crosses GA5 and then GA5Kurz, and both take the highlight colour. The user then clicks
		' GA5Kurz and tabs on. The Leave handler resets only GA5Kurz, and GA5 stays highlighted.
		TxtObj1Tab2GA5.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' Leave is a focus event, not a pointer event. The reset runs only when this box held focus
	''' and focus moves to another control. A box the pointer merely passes over keeps the highlight
	''' colour until it has been focused and left.
	''' </summary>
	Private Sub TxtObj1Tab2GA5Kurz_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2GA5Kurz.Leave
		' Tabbing into this box with the keyboard raises no MouseEnter, so it is not highlighted.
		' Leaving it still writes the reset colour. With keyboard-only use, the box therefore
		' always shows the reset colour.
		TxtObj1Tab2GA5Kurz.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' MouseEnter is raised once as the pointer crosses into the box. Moving inside the box does
	''' not raise it again, so the colour is written once per entry.
	''' </summary>
	Private Sub TxtObj1Tab2GA5Kurz_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2GA5Kurz.MouseEnter
		' If LblColorEnter has no BackColor of its own, WinForms returns the BackColor of the
		' label's parent. The highlight then matches the container that holds the label on
		' Haus6Start.
		TxtObj1Tab2GA5Kurz.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' GA5Name is paired like GA5Kurz: it highlights on pointer entry and resets on focus loss.
	''' GA4Name and GA5 above get only the highlight.
	''' </summary>
	Private Sub TxtObj1Tab2GA5Name_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2GA5Name.Leave
		TxtObj1Tab2GA5Name.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' This handler and the Leave handler above touch only GA5Name. Its colour therefore never
	''' depends on the state of the neighbouring GA boxes.
	''' </summary>
	Private Sub TxtObj1Tab2GA5Name_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2GA5Name.MouseEnter
		TxtObj1Tab2GA5Name.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' GarAnz, NFl, QM and StpAnz are highlight-only in this file, as GA4Name and GA5 are. Nothing
	''' here sets them back to the reset colour.
	''' </summary>
	Private Sub TxtObj1Tab2GarAnz_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2GarAnz.MouseEnter
		TxtObj1Tab2GarAnz.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' The KBezZ boxes Z1, Z123, Z2, Z234, Z3, Z345, Z4 and Z5 each have one Leave and one
	''' MouseEnter handler here, eight pairs in all. Each pair names only its own box.
	''' </summary>
	Private Sub TxtObj1Tab2KBezZ1_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2KBezZ1.Leave
		' The reset value is read from LblColorLeave at the moment focus leaves. If that label has
		' no BackColor of its own, the value is inherited from the label's parent.
		TxtObj1Tab2KBezZ1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' Removing this handler would leave KBezZ1 with only the reset, so it would never show the
	''' highlight. Removing the Leave handler above would leave it highlighted after the first
	''' pointer pass.
	''' </summary>
	Private Sub TxtObj1Tab2KBezZ1_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2KBezZ1.MouseEnter
		TxtObj1Tab2KBezZ1.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' Example: the pointer passes over Z1, Z123 and Z2, and all three turn the highlight colour.
	''' The user clicks Z123 and then clicks Z2. Z123 resets as focus leaves it. Z1, which never
	''' held focus, keeps the highlight. Z2 keeps it too until focus leaves Z2.
	''' </summary>
	Private Sub TxtObj1Tab2KBezZ123_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2KBezZ123.Leave
		TxtObj1Tab2KBezZ123.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' The highlight is written even when focus sits in another box. Several KBezZ boxes can
	''' therefore show the highlight at once, while at most one of them holds focus.
	''' </summary>
	Private Sub TxtObj1Tab2KBezZ123_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2KBezZ123.MouseEnter
		TxtObj1Tab2KBezZ123.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' The Leave event is raised for the box that loses focus, whether focus moves by mouse click
	''' or by keyboard. Either way, this handler writes the reset colour.
	''' </summary>
	Private Sub TxtObj1Tab2KBezZ2_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2KBezZ2.Leave
		TxtObj1Tab2KBezZ2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' The colour is re-read from LblColorEnter on each entry. Only the boxes the pointer enters
	''' after a change to that label pick up the new value.
	''' </summary>
	Private Sub TxtObj1Tab2KBezZ2_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2KBezZ2.MouseEnter
		TxtObj1Tab2KBezZ2.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' Z234 follows the same pairing. Its Leave handler resets only this box, not the Z2, Z3 or Z4
	''' boxes whose digits appear in its name.
	''' </summary>
	Private Sub TxtObj1Tab2KBezZ234_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2KBezZ234.Leave
		TxtObj1Tab2KBezZ234.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' The handlers for the numbered boxes are independent. Handling Z234 has no effect on the
	''' colour of Z2, Z3 or Z4.
	''' </summary>
	Private Sub TxtObj1Tab2KBezZ234_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2KBezZ234.MouseEnter
		TxtObj1Tab2KBezZ234.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' Z3 resets on focus loss like the other KBezZ boxes. A box left through a click elsewhere and
	''' a box left through Tab both end at the reset colour.
	''' </summary>
	Private Sub TxtObj1Tab2KBezZ3_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2KBezZ3.Leave
		TxtObj1Tab2KBezZ3.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab2KBezZ3_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2KBezZ3.MouseEnter
		TxtObj1Tab2KBezZ3.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' Z345 has the same pairing as Z123 and Z234. The name's digits play no part in which box is
	''' coloured; only the control named in the body changes.
	''' </summary>
	Private Sub TxtObj1Tab2KBezZ345_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2KBezZ345.Leave
		TxtObj1Tab2KBezZ345.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab2KBezZ345_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2KBezZ345.MouseEnter
		TxtObj1Tab2KBezZ345.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' Z4's reset reads LblColorLeave on each call, so two boxes left at different times can show
	''' different colours if that label changed between the two events.
	''' </summary>
	Private Sub TxtObj1Tab2KBezZ4_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2KBezZ4.Leave
		TxtObj1Tab2KBezZ4.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab2KBezZ4_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2KBezZ4.MouseEnter
		TxtObj1Tab2KBezZ4.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' Z5 closes the run of eight KBezZ pairs. The Tab2 handlers that follow in this file are
	''' highlight-only.
	''' </summary>
	Private Sub TxtObj1Tab2KBezZ5_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2KBezZ5.Leave
		TxtObj1Tab2KBezZ5.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab2KBezZ5_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2KBezZ5.MouseEnter
		TxtObj1Tab2KBezZ5.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' NFl gets only a highlight here. After the first pointer pass it keeps that colour, whether
	''' or not it later gains and loses focus.
	''' </summary>
	Private Sub TxtObj1Tab2NFl_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2NFl.MouseEnter
		TxtObj1Tab2NFl.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' QM is highlight-only, like NFl. Focusing it and leaving it does not change its colour
	''' through this file.
	''' </summary>
	Private Sub TxtObj1Tab2QM_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2QM.MouseEnter
		TxtObj1Tab2QM.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' StpAnz is the last Tab2 box here. Like GarAnz, NFl and QM, it has a MouseEnter handler and
	''' no reset.
	''' </summary>
	Private Sub TxtObj1Tab2StpAnz_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab2StpAnz.MouseEnter
		TxtObj1Tab2StpAnz.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' The Tab3 charge fields use the same MouseEnter and Leave pairing as the Tab2 fields above.
	''' The note on Leave applies here too.
	''' </summary>
	Private Sub TxtObj1Tab3KBezZus1_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3KBezZus1.Leave
		' KBezZus1 to KBezZus7 have seven Leave and MouseEnter pairs. Each pair touches only its
		' own box, so the seven colours do not depend on one another.
		TxtObj1Tab3KBezZus1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' The pointer highlight and the focus reset are separate triggers. A box that holds focus
	''' while the pointer re-enters it is simply painted the highlight again.
	''' </summary>
	Private Sub TxtObj1Tab3KBezZus1_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3KBezZus1.MouseEnter
		TxtObj1Tab3KBezZus1.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab3KBezZus2_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3KBezZus2.Leave
		TxtObj1Tab3KBezZus2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab3KBezZus2_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3KBezZus2.MouseEnter
		TxtObj1Tab3KBezZus2.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' KBezZus3's reset takes effect only after the box has held focus. Moving the pointer away
	''' from it changes nothing.
	''' </summary>
	Private Sub TxtObj1Tab3KBezZus3_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3KBezZus3.Leave
		TxtObj1Tab3KBezZus3.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab3KBezZus3_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3KBezZus3.MouseEnter
		TxtObj1Tab3KBezZus3.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab3KBezZus4_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3KBezZus4.Leave
		TxtObj1Tab3KBezZus4.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab3KBezZus4_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3KBezZus4.MouseEnter
		TxtObj1Tab3KBezZus4.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' Example: the pointer enters KBezZus5, the user clicks it, types and presses Tab. The
	''' sequence runs MouseEnter (highlight) and then Leave (reset), and the box ends at the
	''' LblColorLeave colour.
	''' </summary>
	Private Sub TxtObj1Tab3KBezZus5_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3KBezZus5.Leave
		TxtObj1Tab3KBezZus5.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab3KBezZus5_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3KBezZus5.MouseEnter
		TxtObj1Tab3KBezZus5.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab3KBezZus6_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3KBezZus6.Leave
		TxtObj1Tab3KBezZus6.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab3KBezZus6_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3KBezZus6.MouseEnter
		TxtObj1Tab3KBezZus6.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' KBezZus7 ends the run of seven pairs. The plain Zus boxes that follow have a highlight only.
	''' </summary>
	Private Sub TxtObj1Tab3KBezZus7_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3KBezZus7.Leave
		TxtObj1Tab3KBezZus7.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab3KBezZus7_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3KBezZus7.MouseEnter
		TxtObj1Tab3KBezZus7.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' Zus1 to Zus7 have only a MouseEnter handler here, unlike their KBezZus partners. Example:
	''' the pointer crosses Zus3 and KBezZus3, and the user clicks KBezZus3 and tabs away. KBezZus3
	''' returns to the reset colour, while Zus3 keeps the highlight.
	''' </summary>
	Private Sub TxtObj1Tab3Zus1_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3Zus1.MouseEnter
		TxtObj1Tab3Zus1.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab3Zus2_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3Zus2.MouseEnter
		TxtObj1Tab3Zus2.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab3Zus3_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3Zus3.MouseEnter
		TxtObj1Tab3Zus3.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' Zus4 can be clicked, edited and left without any change of colour from this file. Only its
	''' first pointer entry paints it.
	''' </summary>
	Private Sub TxtObj1Tab3Zus4_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3Zus4.MouseEnter
		TxtObj1Tab3Zus4.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab3Zus5_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3Zus5.MouseEnter
		TxtObj1Tab3Zus5.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab3Zus6_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3Zus6.MouseEnter
		TxtObj1Tab3Zus6.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' Zus7 is the last highlight-only Tab3 box. Every Zus box that the pointer has crossed shows
	''' the highlight colour from then on.
	''' </summary>
	Private Sub TxtObj1Tab3Zus7_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab3Zus7.MouseEnter
		TxtObj1Tab3Zus7.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' The remark boxes Bem01 to Bem16 follow the same pattern. The highlight comes from the
	''' pointer and the reset from losing focus.
	''' </summary>
	Private Sub TxtObj1Tab4Bem01_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem01.Leave
		' Bem01 to Bem16 have sixteen Leave and MouseEnter pairs. Clicking one remark box and then
		' another resets the first as focus leaves it. Every remark box the pointer crossed on the
		' way, without receiving focus, keeps the highlight.
		TxtObj1Tab4Bem01.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' The Bem handlers name their boxes with two-digit numbers, from Bem01 to Bem16. A new remark
	''' box needs its own pair of handlers with matching Handles clauses.
	''' </summary>
	Private Sub TxtObj1Tab4Bem01_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem01.MouseEnter
		TxtObj1Tab4Bem01.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem02_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem02.Leave
		TxtObj1Tab4Bem02.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem02_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem02.MouseEnter
		TxtObj1Tab4Bem02.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem03_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem03.Leave
		TxtObj1Tab4Bem03.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem03_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem03.MouseEnter
		TxtObj1Tab4Bem03.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem04_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem04.Leave
		TxtObj1Tab4Bem04.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem04_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem04.MouseEnter
		TxtObj1Tab4Bem04.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' Bem05 resets only through focus loss. Scrolling or moving the pointer away leaves its colour
	''' as it is.
	''' </summary>
	Private Sub TxtObj1Tab4Bem05_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem05.Leave
		TxtObj1Tab4Bem05.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem05_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem05.MouseEnter
		TxtObj1Tab4Bem05.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem06_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem06.Leave
		TxtObj1Tab4Bem06.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem06_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem06.MouseEnter
		TxtObj1Tab4Bem06.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem07_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem07.Leave
		TxtObj1Tab4Bem07.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem07_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem07.MouseEnter
		TxtObj1Tab4Bem07.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem08_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem08.Leave
		TxtObj1Tab4Bem08.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem08_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem08.MouseEnter
		TxtObj1Tab4Bem08.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem09_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem09.Leave
		TxtObj1Tab4Bem09.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem09_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem09.MouseEnter
		TxtObj1Tab4Bem09.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' Bem10 starts the two-digit part of the run. Its handlers behave like Bem01 to Bem09.
	''' </summary>
	Private Sub TxtObj1Tab4Bem10_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem10.Leave
		TxtObj1Tab4Bem10.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem10_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem10.MouseEnter
		TxtObj1Tab4Bem10.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem11_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem11.Leave
		TxtObj1Tab4Bem11.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem11_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem11.MouseEnter
		TxtObj1Tab4Bem11.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem12_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem12.Leave
		TxtObj1Tab4Bem12.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem12_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem12.MouseEnter
		TxtObj1Tab4Bem12.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem13_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem13.Leave
		TxtObj1Tab4Bem13.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem13_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem13.MouseEnter
		TxtObj1Tab4Bem13.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem14_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem14.Leave
		TxtObj1Tab4Bem14.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem14_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem14.MouseEnter
		TxtObj1Tab4Bem14.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem15_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem15.Leave
		TxtObj1Tab4Bem15.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem15_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem15.MouseEnter
		TxtObj1Tab4Bem15.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' Bem16 is the last remark box with handlers in this file.
	''' </summary>
	Private Sub TxtObj1Tab4Bem16_Leave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem16.Leave
		TxtObj1Tab4Bem16.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab4Bem16_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab4Bem16.MouseEnter
		TxtObj1Tab4Bem16.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' BackColor on a RadioButton fills its whole client area, so the highlight also covers the
	''' caption text, not just the round mark.
	''' </summary>
	Private Sub RadioObj1Tab0E_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles RadioObj1Tab0E.MouseEnter
		' The two radio buttons get only a highlight here. Nothing in this file sets
		' RadioObj1Tab0E or RadioObj1Tab0M back to the reset colour.
		RadioObj1Tab0E.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	Private Sub RadioObj1Tab0M_MouseEnter( sender As Object ,  e As System.EventArgs ) Handles RadioObj1Tab0M.MouseEnter
		' RadioObj1Tab0M mirrors RadioObj1Tab0E. Entering either one recolours only that button,
		' so after the pointer has passed over both, both show the highlight.
		RadioObj1Tab0M.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub

	''' <summary>
	''' MouseLeave fires when the pointer exits the control's bounds, whatever the focus state. A
	''' box the user is typing into drops back to the reset colour as soon as the pointer moves off
	''' it, even though it keeps focus.
	''' </summary>
	Private Sub TxtObj1Tab0Eigen1_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0Eigen1.MouseLeave
		' The Tab0 boxes have only a reset here, with no MouseEnter handler in this file. The
		' reset runs on every pointer exit and overwrites whatever colour the box had at that
		' moment.
		TxtObj1Tab0Eigen1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab0Eigen2_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0Eigen2.MouseLeave
		' A box the pointer never reaches receives no MouseLeave and keeps whatever colour it
		' already had.
		TxtObj1Tab0Eigen2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab0EigenHandy1_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0EigenHandy1.MouseLeave
		' The Handy, Tele, Land, Ort, PLZ and Str boxes of the Eigen group all use the same
		' one-line reset. Each handler names only its own control.
		TxtObj1Tab0EigenHandy1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab0EigenHandy2_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0EigenHandy2.MouseLeave
		TxtObj1Tab0EigenHandy2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab0EigenLand_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0EigenLand.MouseLeave
		TxtObj1Tab0EigenLand.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab0EigenOrt_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0EigenOrt.MouseLeave
		TxtObj1Tab0EigenOrt.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' EigenPLZ resets even while the user is typing in it, as soon as the pointer moves off the
	''' box.
	''' </summary>
	Private Sub TxtObj1Tab0EigenPLZ_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0EigenPLZ.MouseLeave
		TxtObj1Tab0EigenPLZ.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab0EigenStr_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0EigenStr.MouseLeave
		TxtObj1Tab0EigenStr.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab0EigenTele1_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0EigenTele1.MouseLeave
		TxtObj1Tab0EigenTele1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab0EigenTele2_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0EigenTele2.MouseLeave
		TxtObj1Tab0EigenTele2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' ObjNr follows the Eigen boxes with the same pointer-driven reset. Its colour does not depend
	''' on whether it holds focus.
	''' </summary>
	Private Sub TxtObj1Tab0ObjNr_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0ObjNr.MouseLeave
		TxtObj1Tab0ObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab0Ort_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0Ort.MouseLeave
		TxtObj1Tab0Ort.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab0PLZ_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0PLZ.MouseLeave
		TxtObj1Tab0PLZ.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' RueckAnf1 to RueckAnf4 and RueckBez1 to RueckBez4 are two numbered groups of four, handled
	''' alike. Each handler recolours only the box in its body.
	''' </summary>
	Private Sub TxtObj1Tab0RueckAnf1_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0RueckAnf1.MouseLeave
		TxtObj1Tab0RueckAnf1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab0RueckAnf2_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0RueckAnf2.MouseLeave
		TxtObj1Tab0RueckAnf2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab0RueckAnf3_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0RueckAnf3.MouseLeave
		TxtObj1Tab0RueckAnf3.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab0RueckAnf4_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0RueckAnf4.MouseLeave
		TxtObj1Tab0RueckAnf4.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' The RueckBez resets run independently of the RueckAnf ones. Moving the pointer from
	''' RueckAnf1 into RueckBez1 resets only RueckAnf1 at that step.
	''' </summary>
	Private Sub TxtObj1Tab0RueckBez1_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0RueckBez1.MouseLeave
		TxtObj1Tab0RueckBez1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab0RueckBez2_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0RueckBez2.MouseLeave
		TxtObj1Tab0RueckBez2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab0RueckBez3_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0RueckBez3.MouseLeave
		TxtObj1Tab0RueckBez3.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab0RueckBez4_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0RueckBez4.MouseLeave
		TxtObj1Tab0RueckBez4.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' Str and PLZ reset on pointer exit, just as EigenStr and EigenPLZ do.
	''' </summary>
	Private Sub TxtObj1Tab0Str_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0Str.MouseLeave
		TxtObj1Tab0Str.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' UStIdNr is the last Tab0 box with a reset handler in this file.
	''' </summary>
	Private Sub TxtObj1Tab0UStIdNr_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab0UStIdNr.MouseLeave
		TxtObj1Tab0UStIdNr.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' The Tab1 bank fields reset on MouseLeave, like the Tab0 fields. Their colour follows the
	''' pointer, not focus.
	''' </summary>
	Private Sub TxtObj1Tab1BkAnf1_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkAnf1.MouseLeave
		' In this file, BkAnf, BkBez and BkBIC each run from 1 to 6, and BkIBAN runs from 1 to 3.
		' Each numbered box has one MouseLeave handler that names it.
		TxtObj1Tab1BkAnf1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab1BkAnf2_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkAnf2.MouseLeave
		TxtObj1Tab1BkAnf2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab1BkAnf3_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkAnf3.MouseLeave
		TxtObj1Tab1BkAnf3.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab1BkAnf4_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkAnf4.MouseLeave
		TxtObj1Tab1BkAnf4.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab1BkAnf5_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkAnf5.MouseLeave
		TxtObj1Tab1BkAnf5.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab1BkAnf6_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkAnf6.MouseLeave
		TxtObj1Tab1BkAnf6.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' The BkBez boxes take the reset colour on each pointer exit. If LblColorLeave has changed
	''' since the last exit, the new colour appears only on boxes the pointer leaves after the
	''' change.
	''' </summary>
	Private Sub TxtObj1Tab1BkBez1_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkBez1.MouseLeave
		TxtObj1Tab1BkBez1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab1BkBez2_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkBez2.MouseLeave
		TxtObj1Tab1BkBez2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab1BkBez3_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkBez3.MouseLeave
		TxtObj1Tab1BkBez3.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab1BkBez4_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkBez4.MouseLeave
		TxtObj1Tab1BkBez4.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab1BkBez5_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkBez5.MouseLeave
		TxtObj1Tab1BkBez5.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab1BkBez6_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkBez6.MouseLeave
		TxtObj1Tab1BkBez6.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' BkBIC1 to BkBIC6 reset on pointer exit, as the BkAnf and BkBez boxes do.
	''' </summary>
	Private Sub TxtObj1Tab1BkBIC1_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkBIC1.MouseLeave
		TxtObj1Tab1BkBIC1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab1BkBIC2_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkBIC2.MouseLeave
		TxtObj1Tab1BkBIC2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab1BkBIC3_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkBIC3.MouseLeave
		TxtObj1Tab1BkBIC3.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab1BkBIC4_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkBIC4.MouseLeave
		TxtObj1Tab1BkBIC4.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab1BkBIC5_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkBIC5.MouseLeave
		TxtObj1Tab1BkBIC5.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab1BkBIC6_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkBIC6.MouseLeave
		TxtObj1Tab1BkBIC6.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	''' <summary>
	''' BkIBAN1 to BkIBAN3 close the file. Like the other bank boxes, they change colour only when
	''' the pointer moves out of them.
	''' </summary>
	Private Sub TxtObj1Tab1BkIBAN1_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkIBAN1.MouseLeave
		TxtObj1Tab1BkIBAN1.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab1BkIBAN2_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkIBAN2.MouseLeave
		TxtObj1Tab1BkIBAN2.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

	Private Sub TxtObj1Tab1BkIBAN3_MouseLeave( sender As Object ,  e As System.EventArgs ) Handles TxtObj1Tab1BkIBAN3.MouseLeave
		TxtObj1Tab1BkIBAN3.BackColor = Haus6Start.LblColorLeave.BackColor
	End Sub

End Class
