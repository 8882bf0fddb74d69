' Highlights the form's input controls by repainting their BackColor. MouseEnter handlers paint a
' control with the BackColor of Haus6Start.LblColorEnter, and Leave handlers, on the controls that
' have one, paint it with the BackColor of Haus6Start.LblColorLeave. MouseEnter follows the
' pointer while Leave follows keyboard focus, so a hovered control lights up at once but returns
' to the leave color only when it loses focus after having had it. Both colors are read from the
' two labels on every event. Two handlers also change text: the alpha code is upper-cased on
' Leave, and TxtEht1Tab0Name1 is trimmed on Enter.
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the pointer entering the radio button's bounds triggers this, never keyboard focus, so
    ''' tabbing onto the button leaves its color as it was. For a RadioButton the BackColor fills
    ''' the area behind both the check mark and its caption, so the whole control shows the
    ''' highlight. Only hover is handled for this button, so once hovered it keeps the enter color
    ''' until BackColor is assigned again.
    ''' </summary>
    Private Sub RadioEht1Tab1MahnN_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1MahnN.MouseEnter
        ' The color is looked up on the label at the moment of the event instead of being stored
        ' in a field. Changing LblColorEnter's BackColor therefore changes the hover shade of
        ' every control in this class from the next MouseEnter on.
        RadioEht1Tab1MahnN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Leave is a focus event, not a pointer event. It runs when focus moves from this radio button
    ''' to any other control, including arrow-key moves between radio buttons of a group. The button
    ''' just left drops back to the leave color, while the newly focused one keeps whatever color it
    ''' had.
    ''' </summary>
    Private Sub RadioEht1Tab1MGewerbeMwStJ_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1MGewerbeMwStJ.Leave
        RadioEht1Tab1MGewerbeMwStJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Pairs with the Leave handler above. Hover paints the enter color, and the reset waits for
    ''' focus loss, so a button that is hovered but never focused keeps the enter color.
    ''' </summary>
    Private Sub RadioEht1Tab1MGewerbeMwStJ_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1MGewerbeMwStJ.MouseEnter
        RadioEht1Tab1MGewerbeMwStJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Same logic as the J button's Leave handler. The two are separate methods because each body
    ''' names its own control instead of using sender, so adding a second control to one Handles
    ''' clause would still recolor only the named button.
    ''' </summary>
    Private Sub RadioEht1Tab1MGewerbeMwStN_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1MGewerbeMwStN.Leave
        RadioEht1Tab1MGewerbeMwStN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Hovering over either the J or the N button highlights only that button, not its counterpart.
    ''' </summary>
    Private Sub RadioEht1Tab1MGewerbeMwStN_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1MGewerbeMwStN.MouseEnter
        RadioEht1Tab1MGewerbeMwStN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Keyboard-entered letters are normalized when focus leaves. UCase converts every lowercase
    ''' letter of the whole text, so "ab-12x" becomes "AB-12X" and "ä" becomes "Ä"; digits and
    ''' punctuation stay as they are, and an empty box stays empty.
    ''' </summary>
    Private Sub TxtEht1Tab0AlphaCode_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0AlphaCode.Leave
        ' The assignment runs on every focus loss. When the case actually changes, the TextBox
        ' raises TextChanged, so any TextChanged logic for this box sees the upper-cased value
        ' before the color reset below.
        TxtEht1Tab0AlphaCode.Text = UCase(TxtEht1Tab0AlphaCode.Text)
        TxtEht1Tab0AlphaCode.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Hovering paints the enter color even while the box is unfocused. The next Leave, after the
    ''' box has been focused and left, both upper-cases the text and restores the color.
    ''' </summary>
    Private Sub TxtEht1Tab0AlphaCode_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0AlphaCode.MouseEnter
        TxtEht1Tab0AlphaCode.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Like every Leave handler in this file, this reads LblColorLeave.BackColor afresh rather than
    ''' caching a Color. Recoloring that label changes the resting shade of all these fields from
    ''' their next focus loss on.
    ''' </summary>
    Private Sub TxtEht1Tab0Anrede1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Anrede1.Leave
        TxtEht1Tab0Anrede1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' MouseEnter needs no focus, so merely crossing this box with the pointer on the way to
    ''' another control leaves it highlighted until it is focused and then left.
    ''' </summary>
    Private Sub TxtEht1Tab0Anrede1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Anrede1.MouseEnter
        TxtEht1Tab0Anrede1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab0Anrede2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Anrede2.Leave
        TxtEht1Tab0Anrede2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab0Anrede2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Anrede2.MouseEnter
        TxtEht1Tab0Anrede2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Leave fires however focus departs: by Tab, by a click on another control, or by a call to
    ''' another control's Focus. The reset happens regardless of how the user moves on.
    ''' </summary>
    Private Sub TxtEht1Tab0Bem1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Bem1.Leave
        TxtEht1Tab0Bem1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab0Bem1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Bem1.MouseEnter
        TxtEht1Tab0Bem1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab0Bem2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Bem2.Leave
        TxtEht1Tab0Bem2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab0Bem2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Bem2.MouseEnter
        TxtEht1Tab0Bem2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' For TxtEht1Tab0EhtNr1 and TxtEht1Tab0EhtNr2 only the hover is handled. After the pointer or
    ''' focus moves on, they keep the enter color unless BackColor is assigned again.
    ''' </summary>
    Private Sub TxtEht1Tab0EhtNr1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EhtNr1.MouseEnter
        TxtEht1Tab0EhtNr1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab0EhtNr2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EhtNr2.MouseEnter
        TxtEht1Tab0EhtNr2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Both e-mail boxes follow the hover and focus-loss pair. The sender and e arguments are
    ''' unused, because the target control is named directly in the body.
    ''' </summary>
    Private Sub TxtEht1Tab0EMail1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EMail1.Leave
        TxtEht1Tab0EMail1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab0EMail1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EMail1.MouseEnter
        TxtEht1Tab0EMail1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab0EMail2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EMail2.Leave
        TxtEht1Tab0EMail2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab0EMail2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EMail2.MouseEnter
        TxtEht1Tab0EMail2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The two Handy boxes, like the Tele boxes further down, are separate handlers with one
    ''' control each, so a color change for one number field never touches the other.
    ''' </summary>
    Private Sub TxtEht1Tab0Handy1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Handy1.Leave
        TxtEht1Tab0Handy1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab0Handy1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Handy1.MouseEnter
        TxtEht1Tab0Handy1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab0Handy2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Handy2.Leave
        TxtEht1Tab0Handy2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab0Handy2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Handy2.MouseEnter
        TxtEht1Tab0Handy2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus loss restores the leave color for TxtEht1Tab0Lage. Because the color comes from a
    ''' label, the restored shade is not necessarily the box's designer BackColor.
    ''' </summary>
    Private Sub TxtEht1Tab0Lage_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Lage.Leave
        TxtEht1Tab0Lage.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab0Lage_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Lage.MouseEnter
        TxtEht1Tab0Lage.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' TxtEht1Tab0Land reacts only to hover, so it keeps the enter color once the pointer has
    ''' passed over it.
    ''' </summary>
    Private Sub TxtEht1Tab0Land_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Land.MouseEnter
        TxtEht1Tab0Land.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Unlike the other fields, this box is also highlighted when it gains focus by keyboard, not
    ''' just by hover. Trim$ strips leading and trailing spaces from the stored text before editing
    ''' starts: "  abc " becomes "abc", while inner spaces as in "a b" stay. The text is reassigned
    ''' on every Enter, even when nothing changes.
    ''' </summary>
    Private Sub TxtEht1Tab0Name1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Name1.Enter
        TxtEht1Tab0Name1.Text = Trim$(TxtEht1Tab0Name1.Text)
        TxtEht1Tab0Name1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Only the color is reset here. Trimming happens on Enter, so spaces typed at either end while
    ''' editing remain in the text after focus leaves, until the box is entered again.
    ''' </summary>
    Private Sub TxtEht1Tab0Name1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Name1.Leave
        TxtEht1Tab0Name1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Hovering paints the enter color before any click. If the user then clicks into the box, the
    ''' Enter handler paints the same color again, which leaves the result unchanged.
    ''' </summary>
    Private Sub TxtEht1Tab0Name1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Name1.MouseEnter
        TxtEht1Tab0Name1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab0Name2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Name2.Leave
        TxtEht1Tab0Name2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab0Name2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Name2.MouseEnter
        TxtEht1Tab0Name2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab0Ort_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Ort.Leave
        TxtEht1Tab0Ort.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab0Ort_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Ort.MouseEnter
        TxtEht1Tab0Ort.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The PLZ, Str and Ort boxes share the same two-state cycle. Hover paints the enter color, and
    ''' only a focus loss restores the leave color.
    ''' </summary>
    Private Sub TxtEht1Tab0PLZ_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0PLZ.Leave
        TxtEht1Tab0PLZ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab0PLZ_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0PLZ.MouseEnter
        TxtEht1Tab0PLZ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab0Str_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Str.Leave
        TxtEht1Tab0Str.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab0Str_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Str.MouseEnter
        TxtEht1Tab0Str.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' An empty or partly filled telephone box is recolored the same way, since none of these
    ''' handlers looks at the text.
    ''' </summary>
    Private Sub TxtEht1Tab0Tele1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Tele1.Leave
        TxtEht1Tab0Tele1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab0Tele1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Tele1.MouseEnter
        TxtEht1Tab0Tele1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab0Tele2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Tele2.Leave
        TxtEht1Tab0Tele2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab0Tele2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Tele2.MouseEnter
        TxtEht1Tab0Tele2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The Tab1 fields from TxtEht1Tab1ELNK through TxtEht1Tab1EVRueck4 react only to hover. Each
    ''' keeps the enter color after the pointer leaves, because none of them is repainted on focus
    ''' loss.
    ''' </summary>
    Private Sub TxtEht1Tab1ELNK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1ELNK.MouseEnter
        TxtEht1Tab1ELNK.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1ELRueck1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1ELRueck1.MouseEnter
        TxtEht1Tab1ELRueck1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1ELRueck2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1ELRueck2.MouseEnter
        TxtEht1Tab1ELRueck2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1ELRueck3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1ELRueck3.MouseEnter
        TxtEht1Tab1ELRueck3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1ELRueck4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1ELRueck4.MouseEnter
        TxtEht1Tab1ELRueck4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1EVNK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1EVNK.MouseEnter
        TxtEht1Tab1EVNK.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1EVRueck1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1EVRueck1.MouseEnter
        TxtEht1Tab1EVRueck1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1EVRueck2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1EVRueck2.MouseEnter
        TxtEht1Tab1EVRueck2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1EVRueck3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1EVRueck3.MouseEnter
        TxtEht1Tab1EVRueck3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1EVRueck4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1EVRueck4.MouseEnter
        TxtEht1Tab1EVRueck4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The four TxtEht1Tab1LastBk boxes handle both events, following the pattern of the Tab0
    ''' contact fields: hover paints the enter color, and focus loss restores the leave color.
    ''' </summary>
    Private Sub TxtEht1Tab1LastBkBez_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LastBkBez.Leave
        TxtEht1Tab1LastBkBez.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab1LastBkBez_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LastBkBez.MouseEnter
        TxtEht1Tab1LastBkBez.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1LastBkBIC_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LastBkBIC.Leave
        TxtEht1Tab1LastBkBIC.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab1LastBkBIC_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LastBkBIC.MouseEnter
        TxtEht1Tab1LastBkBIC.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The IBAN text is left untouched here. Unlike the alpha code, focus loss changes only the
    ''' color, not the case or spacing of what was typed.
    ''' </summary>
    Private Sub TxtEht1Tab1LastBkIBAN_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LastBkIBAN.Leave
        TxtEht1Tab1LastBkIBAN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab1LastBkIBAN_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LastBkIBAN.MouseEnter
        TxtEht1Tab1LastBkIBAN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1LastBkInh_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LastBkInh.Leave
        TxtEht1Tab1LastBkInh.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab1LastBkInh_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LastBkInh.MouseEnter
        TxtEht1Tab1LastBkInh.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' TxtEht1Tab1MahnGeb and the rent fields below react only to hover, so they stay highlighted
    ''' once the pointer has crossed them.
    ''' </summary>
    Private Sub TxtEht1Tab1MahnGeb_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MahnGeb.MouseEnter
        TxtEht1Tab1MahnGeb.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Each numbered box of the MG, MK and MS series has its own handler with its own Handles
    ''' clause. One shared handler listing all fifteen controls would have to recolor CType(sender,
    ''' Control) instead of a named field.
    ''' </summary>
    Private Sub TxtEht1Tab1MGMiete1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MGMiete1.MouseEnter
        TxtEht1Tab1MGMiete1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1MGMiete2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MGMiete2.MouseEnter
        TxtEht1Tab1MGMiete2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1MGMiete3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MGMiete3.MouseEnter
        TxtEht1Tab1MGMiete3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1MGMiete4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MGMiete4.MouseEnter
        TxtEht1Tab1MGMiete4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1MGMiete5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MGMiete5.MouseEnter
        TxtEht1Tab1MGMiete5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1MKMiete1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MKMiete1.MouseEnter
        TxtEht1Tab1MKMiete1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1MKMiete2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MKMiete2.MouseEnter
        TxtEht1Tab1MKMiete2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1MKMiete3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MKMiete3.MouseEnter
        TxtEht1Tab1MKMiete3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1MKMiete4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MKMiete4.MouseEnter
        TxtEht1Tab1MKMiete4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1MKMiete5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MKMiete5.MouseEnter
        TxtEht1Tab1MKMiete5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1MLNK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MLNK.MouseEnter
        TxtEht1Tab1MLNK.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1MSMiete1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MSMiete1.MouseEnter
        TxtEht1Tab1MSMiete1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1MSMiete2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MSMiete2.MouseEnter
        TxtEht1Tab1MSMiete2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1MSMiete3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MSMiete3.MouseEnter
        TxtEht1Tab1MSMiete3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1MSMiete4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MSMiete4.MouseEnter
        TxtEht1Tab1MSMiete4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1MSMiete5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MSMiete5.MouseEnter
        TxtEht1Tab1MSMiete5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' TxtEht1Tab1MUmlAusf, TxtEht1Tab1MVKGSMiete and TxtEht1Tab1MVNK follow the same hover-only
    ''' pattern as the rent series above.
    ''' </summary>
    Private Sub TxtEht1Tab1MUmlAusf_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MUmlAusf.MouseEnter
        TxtEht1Tab1MUmlAusf.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1MVKGSMiete_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MVKGSMiete.MouseEnter
        TxtEht1Tab1MVKGSMiete.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1MVNK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MVNK.MouseEnter
        TxtEht1Tab1MVNK.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The Tab2 count, area and percentage boxes react only to hover and keep the enter color after
    ''' the pointer moves away.
    ''' </summary>
    Private Sub TxtEht1Tab2EhtAnz_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2EhtAnz.MouseEnter
        TxtEht1Tab2EhtAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2GA1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GA1.MouseEnter
        TxtEht1Tab2GA1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2GA2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GA2.MouseEnter
        TxtEht1Tab2GA2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2GA3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GA3.MouseEnter
        TxtEht1Tab2GA3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2GA4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GA4.MouseEnter
        TxtEht1Tab2GA4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2GA5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GA5.MouseEnter
        TxtEht1Tab2GA5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2GarAnz_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GarAnz.MouseEnter
        TxtEht1Tab2GarAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2NFl_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2NFl.MouseEnter
        TxtEht1Tab2NFl.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Proz1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Proz1.MouseEnter
        TxtEht1Tab2Proz1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Proz2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Proz2.MouseEnter
        TxtEht1Tab2Proz2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2QM_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2QM.MouseEnter
        TxtEht1Tab2QM.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2StpAnz_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2StpAnz.MouseEnter
        TxtEht1Tab2StpAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' In each Z group, Z1 to Z5, only the Nr box has a Leave handler. The Anf and End boxes keep
    ''' the enter color once hovered, while the Nr box returns to the leave color after losing
    ''' focus.
    ''' </summary>
    Private Sub TxtEht1Tab2Z1Anf_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z1Anf.MouseEnter
        TxtEht1Tab2Z1Anf.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z1End_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z1End.MouseEnter
        TxtEht1Tab2Z1End.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Handles binds to the WithEvents field TxtEht1Tab2Z1Nr. Renaming that control in the designer
    ''' requires renaming it here too, or the project does not compile.
    ''' </summary>
    Private Sub TxtEht1Tab2Z1Nr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z1Nr.Leave
        TxtEht1Tab2Z1Nr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z1Nr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z1Nr.MouseEnter
        TxtEht1Tab2Z1Nr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z2Anf_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z2Anf.MouseEnter
        TxtEht1Tab2Z2Anf.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z2End_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z2End.MouseEnter
        TxtEht1Tab2Z2End.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Same focus-loss reset as for Z1Nr, applied to the second Z group's Nr box.
    ''' </summary>
    Private Sub TxtEht1Tab2Z2Nr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z2Nr.Leave
        TxtEht1Tab2Z2Nr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z2Nr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z2Nr.MouseEnter
        TxtEht1Tab2Z2Nr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z3Anf_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z3Anf.MouseEnter
        TxtEht1Tab2Z3Anf.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z3End_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z3End.MouseEnter
        TxtEht1Tab2Z3End.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z3Nr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z3Nr.Leave
        TxtEht1Tab2Z3Nr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z3Nr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z3Nr.MouseEnter
        TxtEht1Tab2Z3Nr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z4Anf_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z4Anf.MouseEnter
        TxtEht1Tab2Z4Anf.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z4End_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z4End.MouseEnter
        TxtEht1Tab2Z4End.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z4Nr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z4Nr.Leave
        TxtEht1Tab2Z4Nr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z4Nr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z4Nr.MouseEnter
        TxtEht1Tab2Z4Nr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z5Anf_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z5Anf.MouseEnter
        TxtEht1Tab2Z5Anf.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z5End_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z5End.MouseEnter
        TxtEht1Tab2Z5End.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z5Nr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z5Nr.Leave
        TxtEht1Tab2Z5Nr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z5Nr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z5Nr.MouseEnter
        TxtEht1Tab2Z5Nr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The nine Tab3 person-count boxes, 1a through 3c, react only to hover. Each is painted
    ''' individually when the pointer enters it.
    ''' </summary>
    Private Sub TxtEht1Tab3Pers1aAnz_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers1aAnz.MouseEnter
        TxtEht1Tab3Pers1aAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers1bAnz_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers1bAnz.MouseEnter
        TxtEht1Tab3Pers1bAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers1cAnz_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers1cAnz.MouseEnter
        TxtEht1Tab3Pers1cAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers2aAnz_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers2aAnz.MouseEnter
        TxtEht1Tab3Pers2aAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers2bAnz_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers2bAnz.MouseEnter
        TxtEht1Tab3Pers2bAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers2cAnz_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers2cAnz.MouseEnter
        TxtEht1Tab3Pers2cAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers3aAnz_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers3aAnz.MouseEnter
        TxtEht1Tab3Pers3aAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers3bAnz_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers3bAnz.MouseEnter
        TxtEht1Tab3Pers3bAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers3cAnz_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers3cAnz.MouseEnter
        TxtEht1Tab3Pers3cAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' TxtEht1Tab4Zus1 is handled for hover only, like the other Tab2 to Tab4 fields, and keeps the
    ''' enter color until BackColor is assigned again.
    ''' </summary>
    Private Sub TxtEht1Tab4Zus1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus1.MouseEnter
        TxtEht1Tab4Zus1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
End Class
