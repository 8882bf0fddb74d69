' Lays out the controls of the first tab page at run time by setting Left, Top, Height, Width,
' colours and a few caption texts in code. Nearly every position is derived from a control placed
' earlier, so the statements form one chain down the page: a header strip, the direct-debit yes/no
' row with four bank fields, the Mahn row, then two groups (EGewerbe/EV/EL and
' MUmlAusf/MV/ML/MGewerbe) that start at the same height, and finally a grid of five dated rent
' rows. Because of this chain, the order of the assignments matters, and resizing one control
' shifts everything derived from it. Sizes come from shared constants in H5PKonst, colours from
' sample labels on Haus6Start, and the owner or tenant wording from H5PKonst.HObjEM. Any exception
' is reported with the failing section's line label, and then the program ends.
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form
#Region "TabPage1 - Lastschriften / Mahngebühren / Mieten"


    ''' <summary>
    ''' Must run after the controls exist and after TabPage0 has its final width, because the header
    ''' width is read from it. The method only moves, sizes and styles controls; it creates none and
    ''' sets no Visible flag. Running it again recomputes the same layout from the current constants
    ''' and sizes.
    ''' </summary>
    Public Sub SubEht1Tab1Aufbau()
100:    Try


            ' The numbered labels 100, 120 and 150 split the method into sections. Erl in the
            ' Catch block reports the last label passed, so the error text shows whether the
            ' header/bank/Mahn part, the E group, or the M group with the rent grid failed.
            LblEht1Tab1Ueb1.Left = 0
            LblEht1Tab1Ueb1.Top = 0
            LblEht1Tab1Ueb1.Height = H5PKonst.HH24
            ' The header spans TabPage0's width less HW3, taken at the moment of the call. A later
            ' resize of that page is not followed unless this method runs again.
            LblEht1Tab1Ueb1.Width = TabPage0.Width - H5PKonst.HW3
            ' Colours are read from the BackColor of sample labels on Haus6Start rather than fixed
            ' values. Recolouring those labels therefore recolours this header and the rent-grid
            ' headings that use the same pair.
            LblEht1Tab1Ueb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab1Ueb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblEht1Tab1Ueb1.Text = "Hier erfassen Sie die Daten für Lastschriften, die Vorträge der letzten Abrechnung und die lfd. Zahlungen für diese Wohnung, Beträge einschl. MwSt."

            LblEht1Tab1LastAbrJN.Left = 0
            ' HH3 leaves a small gap under the header. Below it, the rows of the bank block stack
            ' flush on one another.
            LblEht1Tab1LastAbrJN.Top = LblEht1Tab1Ueb1.Top + LblEht1Tab1Ueb1.Height + H5PKonst.HH3
            LblEht1Tab1LastAbrJN.Height = H5PKonst.HH30
            ' HW330 fixes the width of the left caption column. The bank, Mahn, E and M captions
            ' copy it, directly or through LblEht1Tab1MahnJN, so changing it widens the whole left
            ' column and pushes every field to the right.
            LblEht1Tab1LastAbrJN.Width = H5PKonst.HW330
            LblEht1Tab1LastAbrJN.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab1LastAbrJN.Text = "Lastschrifteinzug der Nachzahlung ?"

            ' The panel starts exactly at the caption's right edge, so caption and yes/no choice
            ' read as one row with no gap.
            PanelEht1Tab1LastAbrJN.Left = LblEht1Tab1LastAbrJN.Left + LblEht1Tab1LastAbrJN.Width
            PanelEht1Tab1LastAbrJN.Top = LblEht1Tab1LastAbrJN.Top
            PanelEht1Tab1LastAbrJN.Height = H5PKonst.HH30
            ' HW111 is the yes/no panel width. The Mahn panel uses the same constant, and the E
            ' and M value boxes copy that panel, which keeps all of them in one column.
            PanelEht1Tab1LastAbrJN.Width = H5PKonst.HW111

            ' The offsets are constants, not derived from the panel's Left or Top, so they place
            ' the button within its container. The J and N buttons use the same two x-offsets in
            ' the Mahn and VSt panels.
            RadioEht1Tab1LastAbrJ.Left = H5PKonst.HW6
            RadioEht1Tab1LastAbrJ.Top = H5PKonst.HH3
            RadioEht1Tab1LastAbrJ.Height = H5PKonst.HH24
            RadioEht1Tab1LastAbrJ.Width = H5PKonst.HW45

            ' Top is copied from the J button, so both choices stay on one line if HH3 is changed.
            RadioEht1Tab1LastAbrN.Left = H5PKonst.HW57
            RadioEht1Tab1LastAbrN.Top = RadioEht1Tab1LastAbrJ.Top
            RadioEht1Tab1LastAbrN.Height = H5PKonst.HH24
            RadioEht1Tab1LastAbrN.Width = H5PKonst.HW81

            ' The help label sits right of the panel and takes the caption's height rather than a
            ' constant, so it follows the row if HH30 is changed.
            LblEht1Tab1LastAbrJNHilfe.Left = PanelEht1Tab1LastAbrJN.Left + PanelEht1Tab1LastAbrJN.Width
            LblEht1Tab1LastAbrJNHilfe.Top = PanelEht1Tab1LastAbrJN.Top
            LblEht1Tab1LastAbrJNHilfe.Height = LblEht1Tab1LastAbrJN.Height
            LblEht1Tab1LastAbrJNHilfe.Width = H5PKonst.HW18

            LblEht1Tab1LastBkBez.Left = 0
            ' Top chains from the yes/no row. Each bank row (name, IBAN, BIC, holder) then lies
            ' directly under the previous one with no gap.
            LblEht1Tab1LastBkBez.Top = LblEht1Tab1LastAbrJN.Top + LblEht1Tab1LastAbrJN.Height
            LblEht1Tab1LastBkBez.Height = H5PKonst.HH24
            LblEht1Tab1LastBkBez.Width = LblEht1Tab1LastAbrJN.Width
            LblEht1Tab1LastBkBez.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            ' When HObjEM equals "E" the captions address the owner; any other value gives the
            ' tenant wording. The IBAN and BIC captions below repeat the same test, so all three
            ' stay consistent.
            If H5PKonst.HObjEM = "E" Then LblEht1Tab1LastBkBez.Text = "Woh.-Eigentümer Bankbezeichnung " Else LblEht1Tab1LastBkBez.Text = "Mieter Bankbezeichnung "

            TxtEht1Tab1LastBkBez.Left = LblEht1Tab1LastBkBez.Left + LblEht1Tab1LastBkBez.Width
            TxtEht1Tab1LastBkBez.Top = LblEht1Tab1LastBkBez.Top
            TxtEht1Tab1LastBkBez.Height = H5PKonst.HH24
            ' HW350 sets the width of the bank input column. The IBAN, BIC and holder boxes copy
            ' TxtEht1Tab1LastBkBez.Width, so all four bank fields stay equal in width.
            TxtEht1Tab1LastBkBez.Width = H5PKonst.HW350

            LblEht1Tab1LastBkIBAN.Left = 0
            LblEht1Tab1LastBkIBAN.Top = LblEht1Tab1LastBkBez.Top + LblEht1Tab1LastBkBez.Height
            LblEht1Tab1LastBkIBAN.Height = H5PKonst.HH24
            LblEht1Tab1LastBkIBAN.Width = LblEht1Tab1LastAbrJN.Width
            LblEht1Tab1LastBkIBAN.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            If H5PKonst.HObjEM = "E" Then LblEht1Tab1LastBkIBAN.Text = "Woh.-Eigentümer IBAN " Else LblEht1Tab1LastBkIBAN.Text = "Mieter IBAN "

            TxtEht1Tab1LastBkIBAN.Left = LblEht1Tab1LastBkIBAN.Left + LblEht1Tab1LastBkIBAN.Width
            TxtEht1Tab1LastBkIBAN.Top = LblEht1Tab1LastBkIBAN.Top
            TxtEht1Tab1LastBkIBAN.Height = H5PKonst.HH24
            TxtEht1Tab1LastBkIBAN.Width = TxtEht1Tab1LastBkBez.Width

            LblEht1Tab1LastBkBIC.Left = 0
            LblEht1Tab1LastBkBIC.Top = LblEht1Tab1LastBkIBAN.Top + LblEht1Tab1LastBkIBAN.Height
            LblEht1Tab1LastBkBIC.Height = H5PKonst.HH24
            LblEht1Tab1LastBkBIC.Width = LblEht1Tab1LastAbrJN.Width
            LblEht1Tab1LastBkBIC.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            If H5PKonst.HObjEM = "E" Then LblEht1Tab1LastBkBIC.Text = "Woh.-Eigentümer BIC " Else LblEht1Tab1LastBkBIC.Text = "Mieter BIC "

            TxtEht1Tab1LastBkBIC.Left = LblEht1Tab1LastBkBIC.Left + LblEht1Tab1LastBkBIC.Width
            TxtEht1Tab1LastBkBIC.Top = LblEht1Tab1LastBkBIC.Top
            TxtEht1Tab1LastBkBIC.Height = H5PKonst.HH24
            TxtEht1Tab1LastBkBIC.Width = TxtEht1Tab1LastBkBez.Width

            LblEht1Tab1LastBkInh.Left = 0
            LblEht1Tab1LastBkInh.Top = LblEht1Tab1LastBkBIC.Top + LblEht1Tab1LastBkBIC.Height
            LblEht1Tab1LastBkInh.Height = H5PKonst.HH24
            LblEht1Tab1LastBkInh.Width = LblEht1Tab1LastAbrJN.Width
            ' Unlike the three bank captions above, no text is assigned to the holder caption
            ' here, so it keeps the text it already has.
            LblEht1Tab1LastBkInh.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtEht1Tab1LastBkInh.Left = LblEht1Tab1LastBkInh.Left + LblEht1Tab1LastBkInh.Width
            TxtEht1Tab1LastBkInh.Top = LblEht1Tab1LastBkInh.Top
            TxtEht1Tab1LastBkInh.Height = H5PKonst.HH24
            TxtEht1Tab1LastBkInh.Width = TxtEht1Tab1LastBkBez.Width

            LblEht1Tab1MahnJN.Left = 0
            ' HH9 adds a larger gap that separates the Mahn row from the bank block.
            LblEht1Tab1MahnJN.Top = LblEht1Tab1LastBkInh.Top + LblEht1Tab1LastBkInh.Height + H5PKonst.HH9
            LblEht1Tab1MahnJN.Height = H5PKonst.HH24
            LblEht1Tab1MahnJN.Width = LblEht1Tab1LastAbrJN.Width
            LblEht1Tab1MahnJN.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            ' Panel Left is the caption's right edge. The E and M groups copy this Left and the
            ' Width below for their panels and value boxes, so this panel defines the first value
            ' column.
            PanelEht1Tab1MahnJN.Left = LblEht1Tab1MahnJN.Left + LblEht1Tab1MahnJN.Width
            PanelEht1Tab1MahnJN.Top = LblEht1Tab1MahnJN.Top
            PanelEht1Tab1MahnJN.Height = H5PKonst.HH24
            PanelEht1Tab1MahnJN.Width = H5PKonst.HW111

            RadioEht1Tab1MahnJ.Left = H5PKonst.HW6
            ' Panel and buttons are both HH24 high, so a top of 0 keeps the buttons inside the
            ' panel's height. The first panel is HH30 high and uses HH3 instead.
            RadioEht1Tab1MahnJ.Top = 0
            RadioEht1Tab1MahnJ.Height = H5PKonst.HH24
            RadioEht1Tab1MahnJ.Width = H5PKonst.HW45

            RadioEht1Tab1MahnN.Left = H5PKonst.HW57
            RadioEht1Tab1MahnN.Top = 0
            RadioEht1Tab1MahnN.Height = H5PKonst.HH24
            RadioEht1Tab1MahnN.Width = H5PKonst.HW81

            LblEht1Tab1MahnJNHilfe.Left = PanelEht1Tab1MahnJN.Left + PanelEht1Tab1MahnJN.Width
            LblEht1Tab1MahnJNHilfe.Top = PanelEht1Tab1MahnJN.Top
            LblEht1Tab1MahnJNHilfe.Height = H5PKonst.HH24
            LblEht1Tab1MahnJNHilfe.Width = H5PKonst.HW18

            ' This starts the second column: right of the Mahn help label plus an HW3 gap.
            ' LblEht1Tab1MahnGeb.Left and TxtEht1Tab1MahnGeb.Left are reused as x-positions for
            ' the EL, ML, MGewerbe and rent-heading controls, so moving this label moves that
            ' whole column.
            LblEht1Tab1MahnGeb.Left = LblEht1Tab1MahnJNHilfe.Left + LblEht1Tab1MahnJNHilfe.Width + H5PKonst.HW3
            LblEht1Tab1MahnGeb.Top = LblEht1Tab1MahnJN.Top
            LblEht1Tab1MahnGeb.Height = H5PKonst.HH24
            ' The width is the sum of two constants. The EL and ML captions inherit it, and
            ' through LblEht1Tab1MLNK it also feeds the width of the rent headings.
            LblEht1Tab1MahnGeb.Width = H5PKonst.HW210 + H5PKonst.HW9
            LblEht1Tab1MahnGeb.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtEht1Tab1MahnGeb.Left = LblEht1Tab1MahnGeb.Left + LblEht1Tab1MahnGeb.Width
            TxtEht1Tab1MahnGeb.Top = LblEht1Tab1MahnGeb.Top
            TxtEht1Tab1MahnGeb.Height = H5PKonst.HH24
            ' HW105 is the second column's field width. It is reused by the ELNK and MLNK boxes
            ' and by the MGewerbe panel.
            TxtEht1Tab1MahnGeb.Width = H5PKonst.HW105

            ' Each help label is placed at the right edge of the field it belongs to and takes
            ' that field's height.
            LblEht1Tab1MahnGebHilfe.Left = TxtEht1Tab1MahnGeb.Left + TxtEht1Tab1MahnGeb.Width
            LblEht1Tab1MahnGebHilfe.Top = TxtEht1Tab1MahnGeb.Top
            LblEht1Tab1MahnGebHilfe.Height = TxtEht1Tab1MahnGeb.Height
            LblEht1Tab1MahnGebHilfe.Width = H5PKonst.HW18

120:
            ' The E group starts one HH3 gap under the Mahn row, at the same Top as the M group
            ' after label 150, so both groups occupy the same area. This method sets positions
            ' only, not which group is visible.
            LblEht1Tab1EGewerbeVStJN.Left = 0
            LblEht1Tab1EGewerbeVStJN.Top = LblEht1Tab1MahnJN.Top + LblEht1Tab1MahnJN.Height + H5PKonst.HH3
            LblEht1Tab1EGewerbeVStJN.Height = H5PKonst.HH24
            LblEht1Tab1EGewerbeVStJN.Width = LblEht1Tab1MahnJN.Width
            LblEht1Tab1EGewerbeVStJN.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            ' Left and Width are copied from the Mahn panel rather than computed from this row's
            ' caption. That keeps every yes/no panel in one column even if this caption's width
            ' changes.
            PanelEht1Tab1EGewerbeVStJN.Left = PanelEht1Tab1MahnJN.Left
            PanelEht1Tab1EGewerbeVStJN.Top = LblEht1Tab1EGewerbeVStJN.Top
            PanelEht1Tab1EGewerbeVStJN.Height = H5PKonst.HH24
            PanelEht1Tab1EGewerbeVStJN.Width = PanelEht1Tab1MahnJN.Width

            RadioEht1Tab1EGewerbeVStJ.Left = H5PKonst.HW6
            RadioEht1Tab1EGewerbeVStJ.Top = 0
            RadioEht1Tab1EGewerbeVStJ.Height = H5PKonst.HH24
            ' The J button is widened by HW9 compared with the J buttons in the other first-column
            ' panels. The N button keeps the usual HW57 offset.
            RadioEht1Tab1EGewerbeVStJ.Width = H5PKonst.HW45 + H5PKonst.HW9

            RadioEht1Tab1EGewerbeVStN.Left = H5PKonst.HW57
            RadioEht1Tab1EGewerbeVStN.Top = 0
            RadioEht1Tab1EGewerbeVStN.Height = H5PKonst.HH24
            RadioEht1Tab1EGewerbeVStN.Width = H5PKonst.HW81

            ' The help label follows the panel's right edge, which lines it up with the Mahn help
            ' label above.
            LblEht1Tab1EGewerbeVStJNHilfe.Left = PanelEht1Tab1EGewerbeVStJN.Left + PanelEht1Tab1EGewerbeVStJN.Width
            LblEht1Tab1EGewerbeVStJNHilfe.Top = PanelEht1Tab1EGewerbeVStJN.Top
            LblEht1Tab1EGewerbeVStJNHilfe.Height = H5PKonst.HH24
            LblEht1Tab1EGewerbeVStJNHilfe.Width = H5PKonst.HW18

            LblEht1Tab1EVNK.Left = 0
            ' A gap of HW9 separates the VSt row from the EV rows. The EV rows then stack flush,
            ' each taking its Top from the one above.
            LblEht1Tab1EVNK.Top = LblEht1Tab1EGewerbeVStJN.Top + LblEht1Tab1EGewerbeVStJN.Height + H5PKonst.HW9
            LblEht1Tab1EVNK.Height = H5PKonst.HH24
            LblEht1Tab1EVNK.Width = LblEht1Tab1MahnJN.Width
            LblEht1Tab1EVNK.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            ' Value boxes in both groups take the Mahn panel's Left and Width. They therefore form
            ' one column with the yes/no panels above.
            TxtEht1Tab1EVNK.Left = PanelEht1Tab1MahnJN.Left
            TxtEht1Tab1EVNK.Top = LblEht1Tab1EVNK.Top
            TxtEht1Tab1EVNK.Height = H5PKonst.HH24
            TxtEht1Tab1EVNK.Width = PanelEht1Tab1MahnJN.Width

            ' The help label takes the box's height, so it follows if the row height changes.
            LblEht1Tab1EVNKHilfe.Left = TxtEht1Tab1EVNK.Left + TxtEht1Tab1EVNK.Width
            LblEht1Tab1EVNKHilfe.Top = TxtEht1Tab1EVNK.Top
            LblEht1Tab1EVNKHilfe.Height = TxtEht1Tab1EVNK.Height
            LblEht1Tab1EVNKHilfe.Width = H5PKonst.HW18

            LblEht1Tab1EVRueck1.Left = 0
            ' EVRueck1 to EVRueck4 each chain their Top from the row above. Only EVRueck1 gets a
            ' help label.
            LblEht1Tab1EVRueck1.Top = LblEht1Tab1EVNK.Top + LblEht1Tab1EVNK.Height
            LblEht1Tab1EVRueck1.Height = H5PKonst.HH24
            LblEht1Tab1EVRueck1.Width = LblEht1Tab1MahnJN.Width
            LblEht1Tab1EVRueck1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtEht1Tab1EVRueck1.Left = PanelEht1Tab1MahnJN.Left
            TxtEht1Tab1EVRueck1.Top = LblEht1Tab1EVRueck1.Top
            TxtEht1Tab1EVRueck1.Height = H5PKonst.HH24
            TxtEht1Tab1EVRueck1.Width = PanelEht1Tab1MahnJN.Width

            LblEht1Tab1EVRueck1Hilfe.Left = TxtEht1Tab1EVRueck1.Left + TxtEht1Tab1EVRueck1.Width
            LblEht1Tab1EVRueck1Hilfe.Top = TxtEht1Tab1EVRueck1.Top
            LblEht1Tab1EVRueck1Hilfe.Height = H5PKonst.HH24
            LblEht1Tab1EVRueck1Hilfe.Width = H5PKonst.HW18

            LblEht1Tab1EVRueck2.Left = 0
            LblEht1Tab1EVRueck2.Top = LblEht1Tab1EVRueck1.Top + LblEht1Tab1EVRueck1.Height
            LblEht1Tab1EVRueck2.Height = H5PKonst.HH24
            LblEht1Tab1EVRueck2.Width = LblEht1Tab1MahnJN.Width
            LblEht1Tab1EVRueck2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            ' Rows 2 to 4 repeat the column geometry of EVRueck1 without a help label.
            TxtEht1Tab1EVRueck2.Left = PanelEht1Tab1MahnJN.Left
            TxtEht1Tab1EVRueck2.Top = LblEht1Tab1EVRueck2.Top
            TxtEht1Tab1EVRueck2.Height = H5PKonst.HH24
            TxtEht1Tab1EVRueck2.Width = PanelEht1Tab1MahnJN.Width

            LblEht1Tab1EVRueck3.Left = 0
            LblEht1Tab1EVRueck3.Top = LblEht1Tab1EVRueck2.Top + LblEht1Tab1EVRueck2.Height
            LblEht1Tab1EVRueck3.Height = H5PKonst.HH24
            LblEht1Tab1EVRueck3.Width = LblEht1Tab1MahnJN.Width
            LblEht1Tab1EVRueck3.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtEht1Tab1EVRueck3.Left = PanelEht1Tab1MahnJN.Left
            TxtEht1Tab1EVRueck3.Top = LblEht1Tab1EVRueck3.Top
            TxtEht1Tab1EVRueck3.Height = H5PKonst.HH24
            TxtEht1Tab1EVRueck3.Width = PanelEht1Tab1MahnJN.Width

            LblEht1Tab1EVRueck4.Left = 0
            LblEht1Tab1EVRueck4.Top = LblEht1Tab1EVRueck3.Top + LblEht1Tab1EVRueck3.Height
            LblEht1Tab1EVRueck4.Height = H5PKonst.HH24
            LblEht1Tab1EVRueck4.Width = LblEht1Tab1MahnJN.Width
            LblEht1Tab1EVRueck4.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtEht1Tab1EVRueck4.Left = PanelEht1Tab1MahnJN.Left
            TxtEht1Tab1EVRueck4.Top = LblEht1Tab1EVRueck4.Top
            TxtEht1Tab1EVRueck4.Height = H5PKonst.HH24
            TxtEht1Tab1EVRueck4.Width = PanelEht1Tab1MahnJN.Width

            ' The sum row closes the EV column.
            LblEht1Tab1EVSummeText.Left = 0
            LblEht1Tab1EVSummeText.Top = LblEht1Tab1EVRueck4.Top + LblEht1Tab1EVRueck4.Height
            LblEht1Tab1EVSummeText.Height = H5PKonst.HH24
            LblEht1Tab1EVSummeText.Width = LblEht1Tab1MahnJN.Width
            LblEht1Tab1EVSummeText.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            ' The amount is a label, not a text box, so it can be set from code but cannot be
            ' typed into. It takes the same column and width as the EV boxes above.
            LblEht1Tab1EVSummeBetr.Left = PanelEht1Tab1MahnJN.Left
            LblEht1Tab1EVSummeBetr.Top = LblEht1Tab1EVSummeText.Top
            LblEht1Tab1EVSummeBetr.Height = H5PKonst.HH24
            LblEht1Tab1EVSummeBetr.Width = PanelEht1Tab1MahnJN.Width
            LblEht1Tab1EVSummeBetr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            ' The EL controls form the second column of the E group. Captions take the MahnGeb
            ' caption's Left and Width, and boxes take the MahnGeb box's Left. The NK and first
            ' two Rueck rows copy the Top of the matching EV row, keeping EV and EL side by side.
            LblEht1Tab1ELNK.Left = LblEht1Tab1MahnGeb.Left
            LblEht1Tab1ELNK.Top = LblEht1Tab1EVNK.Top
            LblEht1Tab1ELNK.Height = H5PKonst.HH24
            LblEht1Tab1ELNK.Width = LblEht1Tab1MahnGeb.Width
            LblEht1Tab1ELNK.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            ' Width uses HW105 directly. The ELRueck boxes and the EL sum copy
            ' TxtEht1Tab1ELNK.Width, so changing this width changes them all.
            TxtEht1Tab1ELNK.Left = TxtEht1Tab1MahnGeb.Left
            TxtEht1Tab1ELNK.Top = LblEht1Tab1ELNK.Top
            TxtEht1Tab1ELNK.Height = H5PKonst.HH24
            TxtEht1Tab1ELNK.Width = H5PKonst.HW105

            LblEht1Tab1ELNKHilfe.Left = TxtEht1Tab1ELNK.Left + TxtEht1Tab1ELNK.Width
            LblEht1Tab1ELNKHilfe.Top = TxtEht1Tab1ELNK.Top
            LblEht1Tab1ELNKHilfe.Height = TxtEht1Tab1ELNK.Height
            LblEht1Tab1ELNKHilfe.Width = H5PKonst.HW18

            LblEht1Tab1ELRueck1.Left = LblEht1Tab1MahnGeb.Left
            ' Top is copied from EVRueck1, so this row lines up with the first-column row even if
            ' the rows above it differ.
            LblEht1Tab1ELRueck1.Top = LblEht1Tab1EVRueck1.Top
            LblEht1Tab1ELRueck1.Height = H5PKonst.HH24
            LblEht1Tab1ELRueck1.Width = LblEht1Tab1MahnGeb.Width
            LblEht1Tab1ELRueck1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtEht1Tab1ELRueck1.Left = TxtEht1Tab1MahnGeb.Left
            TxtEht1Tab1ELRueck1.Top = LblEht1Tab1ELRueck1.Top
            TxtEht1Tab1ELRueck1.Height = H5PKonst.HH24
            TxtEht1Tab1ELRueck1.Width = TxtEht1Tab1ELNK.Width

            LblEht1Tab1ELRueck1Hilfe.Left = TxtEht1Tab1ELRueck1.Left + TxtEht1Tab1ELRueck1.Width
            LblEht1Tab1ELRueck1Hilfe.Top = TxtEht1Tab1ELRueck1.Top
            LblEht1Tab1ELRueck1Hilfe.Height = H5PKonst.HH24
            LblEht1Tab1ELRueck1Hilfe.Width = H5PKonst.HW18

            LblEht1Tab1ELRueck2.Left = LblEht1Tab1ELRueck1.Left
            ' ELRueck2 copies the EV row's Top, while ELRueck3, ELRueck4 and the sum chain from
            ' the EL row above. Both ways give the same Top as long as every row is HH24 high.
            LblEht1Tab1ELRueck2.Top = LblEht1Tab1EVRueck2.Top
            LblEht1Tab1ELRueck2.Height = H5PKonst.HH24
            LblEht1Tab1ELRueck2.Width = LblEht1Tab1ELRueck1.Width
            LblEht1Tab1ELRueck2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtEht1Tab1ELRueck2.Left = TxtEht1Tab1ELRueck1.Left
            TxtEht1Tab1ELRueck2.Top = LblEht1Tab1ELRueck2.Top
            TxtEht1Tab1ELRueck2.Height = H5PKonst.HH24
            TxtEht1Tab1ELRueck2.Width = TxtEht1Tab1ELNK.Width

            LblEht1Tab1ELRueck3.Left = LblEht1Tab1ELRueck2.Left
            LblEht1Tab1ELRueck3.Top = LblEht1Tab1ELRueck2.Top + LblEht1Tab1ELRueck2.Height
            LblEht1Tab1ELRueck3.Height = H5PKonst.HH24
            LblEht1Tab1ELRueck3.Width = LblEht1Tab1ELRueck2.Width
            LblEht1Tab1ELRueck3.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtEht1Tab1ELRueck3.Left = TxtEht1Tab1ELRueck2.Left
            TxtEht1Tab1ELRueck3.Top = LblEht1Tab1ELRueck3.Top
            TxtEht1Tab1ELRueck3.Height = H5PKonst.HH24
            TxtEht1Tab1ELRueck3.Width = TxtEht1Tab1ELNK.Width

            LblEht1Tab1ELRueck4.Left = LblEht1Tab1ELRueck3.Left
            LblEht1Tab1ELRueck4.Top = LblEht1Tab1ELRueck3.Top + LblEht1Tab1ELRueck3.Height
            LblEht1Tab1ELRueck4.Height = H5PKonst.HH24
            LblEht1Tab1ELRueck4.Width = LblEht1Tab1ELRueck3.Width
            LblEht1Tab1ELRueck4.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            ' ELRueck4 and the sum amount take their Left from ELRueck2, which has the same Left
            ' as every other EL box.
            TxtEht1Tab1ELRueck4.Left = TxtEht1Tab1ELRueck2.Left
            TxtEht1Tab1ELRueck4.Top = LblEht1Tab1ELRueck4.Top
            TxtEht1Tab1ELRueck4.Height = H5PKonst.HH24
            TxtEht1Tab1ELRueck4.Width = TxtEht1Tab1ELNK.Width

            LblEht1Tab1ELSummeText.Left = LblEht1Tab1ELRueck3.Left
            LblEht1Tab1ELSummeText.Top = LblEht1Tab1ELRueck4.Top + LblEht1Tab1ELRueck4.Height
            LblEht1Tab1ELSummeText.Height = H5PKonst.HH24
            LblEht1Tab1ELSummeText.Width = LblEht1Tab1ELRueck3.Width
            LblEht1Tab1ELSummeText.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            ' The EL sum is again a read-only label, aligned with the EL boxes above it.
            LblEht1Tab1ELSummeBetr.Left = TxtEht1Tab1ELRueck2.Left
            LblEht1Tab1ELSummeBetr.Top = LblEht1Tab1ELSummeText.Top
            LblEht1Tab1ELSummeBetr.Height = H5PKonst.HH24
            LblEht1Tab1ELSummeBetr.Width = TxtEht1Tab1ELNK.Width
            LblEht1Tab1ELSummeBetr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

150:
            ' The M group uses the same starting Top as the E group, so the two overlap on screen.
            ' The rent grid below is positioned only from the M group's rows.
            LblEht1Tab1MUmlAusf.Left = 0
            LblEht1Tab1MUmlAusf.Top = LblEht1Tab1MahnJN.Top + LblEht1Tab1MahnJN.Height + H5PKonst.HH3
            LblEht1Tab1MUmlAusf.Height = H5PKonst.HH24
            LblEht1Tab1MUmlAusf.Width = LblEht1Tab1MahnJN.Width
            LblEht1Tab1MUmlAusf.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            ' The box takes the Mahn panel's Left and Width, so it lines up with the first value
            ' column.
            TxtEht1Tab1MUmlAusf.Left = PanelEht1Tab1MahnJN.Left
            TxtEht1Tab1MUmlAusf.Top = LblEht1Tab1MUmlAusf.Top
            TxtEht1Tab1MUmlAusf.Height = H5PKonst.HH24
            TxtEht1Tab1MUmlAusf.Width = PanelEht1Tab1MahnJN.Width

            LblEht1Tab1MUmlAusfHilfe.Left = TxtEht1Tab1MUmlAusf.Left + TxtEht1Tab1MUmlAusf.Width
            LblEht1Tab1MUmlAusfHilfe.Top = TxtEht1Tab1MUmlAusf.Top
            LblEht1Tab1MUmlAusfHilfe.Height = H5PKonst.HH24
            LblEht1Tab1MUmlAusfHilfe.Width = H5PKonst.HW18

            LblEht1Tab1MVNK.Left = 0
            ' HW9 is the vertical gap between the MUmlAusf row and the MV rows, matching the gap
            ' used in the E group.
            LblEht1Tab1MVNK.Top = LblEht1Tab1MUmlAusf.Top + LblEht1Tab1MUmlAusf.Height + H5PKonst.HW9
            LblEht1Tab1MVNK.Height = H5PKonst.HH24
            LblEht1Tab1MVNK.Width = LblEht1Tab1MahnJN.Width
            LblEht1Tab1MVNK.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtEht1Tab1MVNK.Left = PanelEht1Tab1MahnJN.Left
            TxtEht1Tab1MVNK.Top = LblEht1Tab1MVNK.Top
            TxtEht1Tab1MVNK.Height = H5PKonst.HH24
            ' The MV boxes copy the MUmlAusf box width, so one change there resizes the whole M
            ' value column.
            TxtEht1Tab1MVNK.Width = TxtEht1Tab1MUmlAusf.Width

            LblEht1Tab1MVNKHilfe.Left = TxtEht1Tab1MVNK.Left + TxtEht1Tab1MVNK.Width
            LblEht1Tab1MVNKHilfe.Top = TxtEht1Tab1MVNK.Top
            LblEht1Tab1MVNKHilfe.Height = H5PKonst.HH24
            LblEht1Tab1MVNKHilfe.Width = H5PKonst.HW18

            LblEht1Tab1MVKGSMiete.Left = 0
            ' MVKGSMiete sits flush under MVNK. The rent grid's Top is derived from this row.
            LblEht1Tab1MVKGSMiete.Top = LblEht1Tab1MVNK.Top + LblEht1Tab1MVNK.Height
            LblEht1Tab1MVKGSMiete.Height = H5PKonst.HH24
            LblEht1Tab1MVKGSMiete.Width = LblEht1Tab1MVNK.Width
            LblEht1Tab1MVKGSMiete.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtEht1Tab1MVKGSMiete.Left = TxtEht1Tab1MVNK.Left
            TxtEht1Tab1MVKGSMiete.Top = LblEht1Tab1MVKGSMiete.Top
            TxtEht1Tab1MVKGSMiete.Height = H5PKonst.HH24
            TxtEht1Tab1MVKGSMiete.Width = TxtEht1Tab1MUmlAusf.Width

            LblEht1Tab1MVKGSMieteHilfe.Left = TxtEht1Tab1MVKGSMiete.Left + TxtEht1Tab1MVKGSMiete.Width
            LblEht1Tab1MVKGSMieteHilfe.Top = TxtEht1Tab1MVKGSMiete.Top
            LblEht1Tab1MVKGSMieteHilfe.Height = H5PKonst.HH24
            LblEht1Tab1MVKGSMieteHilfe.Width = H5PKonst.HW18

            ' MGewerbeMwStJN sits in the second column on the MUmlAusf row. Its panel takes
            ' TxtEht1Tab1MahnGeb's Left and Width rather than copying PanelEht1Tab1MahnJN like the
            ' first-column panels.
            LblEht1Tab1MGewerbeMwStJN.Left = LblEht1Tab1MahnGeb.Left
            LblEht1Tab1MGewerbeMwStJN.Top = LblEht1Tab1MUmlAusf.Top
            LblEht1Tab1MGewerbeMwStJN.Height = H5PKonst.HH24
            LblEht1Tab1MGewerbeMwStJN.Width = LblEht1Tab1MahnGeb.Width
            LblEht1Tab1MGewerbeMwStJN.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            PanelEht1Tab1MGewerbeMwStJN.Left = TxtEht1Tab1MahnGeb.Left
            PanelEht1Tab1MGewerbeMwStJN.Top = LblEht1Tab1MGewerbeMwStJN.Top
            PanelEht1Tab1MGewerbeMwStJN.Height = H5PKonst.HH24
            PanelEht1Tab1MGewerbeMwStJN.Width = TxtEht1Tab1MahnGeb.Width

            ' Inside this narrower panel, both buttons are shifted left by HW3, and J is widened
            ' by HW3, compared with the first-column panels.
            RadioEht1Tab1MGewerbeMwStJ.Left = H5PKonst.HW3
            RadioEht1Tab1MGewerbeMwStJ.Top = 0
            RadioEht1Tab1MGewerbeMwStJ.Height = H5PKonst.HH24
            RadioEht1Tab1MGewerbeMwStJ.Width = H5PKonst.HW45 + H5PKonst.HW3

            RadioEht1Tab1MGewerbeMwStN.Left = H5PKonst.HW57 - H5PKonst.HW3
            RadioEht1Tab1MGewerbeMwStN.Top = 0
            RadioEht1Tab1MGewerbeMwStN.Height = H5PKonst.HH24
            RadioEht1Tab1MGewerbeMwStN.Width = H5PKonst.HW81

            ' The help label follows the panel's right edge, which places it in line with the
            ' MahnGeb help label.
            LblEht1Tab1MGewerbeMwStJNHilfe.Left = PanelEht1Tab1MGewerbeMwStJN.Left + PanelEht1Tab1MGewerbeMwStJN.Width
            LblEht1Tab1MGewerbeMwStJNHilfe.Top = PanelEht1Tab1MGewerbeMwStJN.Top
            LblEht1Tab1MGewerbeMwStJNHilfe.Height = H5PKonst.HH24
            LblEht1Tab1MGewerbeMwStJNHilfe.Width = H5PKonst.HW18

            LblEht1Tab1MLNK.Left = LblEht1Tab1MahnGeb.Left
            ' MLNK copies MVNK's Top. Its caption, box and help widths together set the width of
            ' each rent heading below.
            LblEht1Tab1MLNK.Top = LblEht1Tab1MVNK.Top
            LblEht1Tab1MLNK.Height = H5PKonst.HH24
            LblEht1Tab1MLNK.Width = LblEht1Tab1MahnGeb.Width
            LblEht1Tab1MLNK.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtEht1Tab1MLNK.Left = TxtEht1Tab1MahnGeb.Left
            TxtEht1Tab1MLNK.Top = LblEht1Tab1MLNK.Top
            TxtEht1Tab1MLNK.Height = H5PKonst.HH24
            TxtEht1Tab1MLNK.Width = TxtEht1Tab1MahnGeb.Width

            LblEht1Tab1MLNKHilfe.Left = TxtEht1Tab1MLNK.Left + TxtEht1Tab1MLNK.Width
            LblEht1Tab1MLNKHilfe.Top = TxtEht1Tab1MLNK.Top
            LblEht1Tab1MLNKHilfe.Height = H5PKonst.HH24
            LblEht1Tab1MLNKHilfe.Width = H5PKonst.HW18

            LblEht1Tab1MStMiete.Left = 0
            ' The rent grid starts an HH9 gap below MVKGSMiete. The heading spans the caption plus
            ' box width of the MUmlAusf row, which is the whole first column up to its help
            ' labels.
            LblEht1Tab1MStMiete.Top = LblEht1Tab1MVKGSMiete.Top + LblEht1Tab1MVKGSMiete.Height + H5PKonst.HH9
            LblEht1Tab1MStMiete.Height = H5PKonst.HH24
            LblEht1Tab1MStMiete.Width = LblEht1Tab1MUmlAusf.Width + TxtEht1Tab1MUmlAusf.Width
            ' This uses the same colour pair as the page header, so it appears as a section
            ' heading.
            LblEht1Tab1MStMiete.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab1MStMiete.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            ' The help label starts at the heading's right edge. The Bis pickers of the rent rows
            ' are sized to end at this label's right edge.
            LblEht1Tab1MStMieteHilfe.Left = LblEht1Tab1MStMiete.Left + LblEht1Tab1MStMiete.Width
            LblEht1Tab1MStMieteHilfe.Top = LblEht1Tab1MStMiete.Top
            LblEht1Tab1MStMieteHilfe.Height = H5PKonst.HH24
            LblEht1Tab1MStMieteHilfe.Width = H5PKonst.HW18

            LblEht1Tab1MKMiete.Left = LblEht1Tab1MahnGeb.Left
            LblEht1Tab1MKMiete.Top = LblEht1Tab1MStMiete.Top
            LblEht1Tab1MKMiete.Height = LblEht1Tab1MStMiete.Height
            ' The K, G and S headings split the MLNK row (caption, box and help label) into
            ' thirds. The division yields a Double that is rounded when assigned to the integer
            ' Width. For example, widths adding up to 301 give 100 for each column (100.33
            ' rounded), so the three columns can end a pixel or two away from the MLNK row's end.
            LblEht1Tab1MKMiete.Width = ((LblEht1Tab1MLNK.Width + TxtEht1Tab1MLNK.Width + LblEht1Tab1MLNKHilfe.Width) / 3)
            LblEht1Tab1MKMiete.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab1MKMiete.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            ' G and S follow K edge to edge, each with K's width, so changing K's width moves both
            ' of them.
            LblEht1Tab1MGMiete.Left = LblEht1Tab1MKMiete.Left + LblEht1Tab1MKMiete.Width
            LblEht1Tab1MGMiete.Top = LblEht1Tab1MStMiete.Top
            LblEht1Tab1MGMiete.Height = LblEht1Tab1MStMiete.Height
            LblEht1Tab1MGMiete.Width = LblEht1Tab1MKMiete.Width
            LblEht1Tab1MGMiete.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab1MGMiete.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            LblEht1Tab1MSMiete.Left = LblEht1Tab1MGMiete.Left + LblEht1Tab1MGMiete.Width
            LblEht1Tab1MSMiete.Top = LblEht1Tab1MStMiete.Top
            LblEht1Tab1MSMiete.Height = LblEht1Tab1MStMiete.Height
            LblEht1Tab1MSMiete.Width = LblEht1Tab1MKMiete.Width
            LblEht1Tab1MSMiete.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab1MSMiete.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            LblEht1Tab1MMiete1Von.Left = 0
            ' Rent row 1 lies directly under the heading. Rows 2 to 5 copy its geometry and chain
            ' their Top from the row above, so changing row 1's sizes changes all five rows.
            LblEht1Tab1MMiete1Von.Top = LblEht1Tab1MStMiete.Top + LblEht1Tab1MStMiete.Height
            LblEht1Tab1MMiete1Von.Height = H5PKonst.HH24
            LblEht1Tab1MMiete1Von.Width = H5PKonst.HW105
            LblEht1Tab1MMiete1Von.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            DTPEht1Tab1MMiete1Von.Left = LblEht1Tab1MMiete1Von.Left + LblEht1Tab1MMiete1Von.Width
            DTPEht1Tab1MMiete1Von.Top = LblEht1Tab1MMiete1Von.Top
            DTPEht1Tab1MMiete1Von.Height = H5PKonst.HH24
            DTPEht1Tab1MMiete1Von.Width = H5PKonst.HW126
            ' ShowCheckBox lets the user leave the date unset by clearing the box; the picker's
            ' Checked property then reports false. CustomFormat holds a month.year pattern, which
            ' is displayed only while the picker's Format is Custom; this method does not set
            ' Format.
            DTPEht1Tab1MMiete1Von.ShowCheckBox = True
            DTPEht1Tab1MMiete1Von.CustomFormat = "MM.yyyy"

            ' The Bis caption starts at the Von picker's right edge, so one row reads caption,
            ' date, caption, date.
            LblEht1Tab1MMiete1Bis.Left = DTPEht1Tab1MMiete1Von.Left + DTPEht1Tab1MMiete1Von.Width
            LblEht1Tab1MMiete1Bis.Top = LblEht1Tab1MMiete1Von.Top
            LblEht1Tab1MMiete1Bis.Height = LblEht1Tab1MMiete1Von.Height
            LblEht1Tab1MMiete1Bis.Width = H5PKonst.HW105
            LblEht1Tab1MMiete1Bis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            DTPEht1Tab1MMiete1Bis.Left = LblEht1Tab1MMiete1Bis.Left + LblEht1Tab1MMiete1Bis.Width
            DTPEht1Tab1MMiete1Bis.Top = DTPEht1Tab1MMiete1Von.Top
            DTPEht1Tab1MMiete1Bis.Height = H5PKonst.HH24
            ' The width is chosen so the Bis picker ends where the heading's help label ends. Its
            ' Left is the sum of the Von caption, Von picker and Bis caption widths, measured from
            ' 0, so Left plus this width equals LblEht1Tab1MStMiete.Width + HW18. Example: a
            ' heading of 400, an HW18 of 20 and left parts of 100, 120 and 100 give 400 + 20 − 320
            ' = 100, ending at x = 420.
            DTPEht1Tab1MMiete1Bis.Width = LblEht1Tab1MStMiete.Width + H5PKonst.HW18 - LblEht1Tab1MMiete1Von.Width - DTPEht1Tab1MMiete1Von.Width - LblEht1Tab1MMiete1Bis.Width
            DTPEht1Tab1MMiete1Bis.ShowCheckBox = True
            DTPEht1Tab1MMiete1Bis.CustomFormat = "MM.yyyy"

            ' Each row's K, G and S boxes take Left and Width from the matching heading label, so
            ' the amounts sit exactly under their column headings.
            TxtEht1Tab1MKMiete1.Left = LblEht1Tab1MKMiete.Left
            TxtEht1Tab1MKMiete1.Top = DTPEht1Tab1MMiete1Von.Top
            TxtEht1Tab1MKMiete1.Height = LblEht1Tab1MMiete1Von.Height
            TxtEht1Tab1MKMiete1.Width = LblEht1Tab1MKMiete.Width

            TxtEht1Tab1MGMiete1.Left = LblEht1Tab1MGMiete.Left
            TxtEht1Tab1MGMiete1.Top = DTPEht1Tab1MMiete1Von.Top
            TxtEht1Tab1MGMiete1.Height = LblEht1Tab1MMiete1Von.Height
            TxtEht1Tab1MGMiete1.Width = LblEht1Tab1MGMiete.Width

            TxtEht1Tab1MSMiete1.Left = LblEht1Tab1MSMiete.Left
            TxtEht1Tab1MSMiete1.Top = DTPEht1Tab1MMiete1Von.Top
            TxtEht1Tab1MSMiete1.Height = LblEht1Tab1MMiete1Von.Height
            TxtEht1Tab1MSMiete1.Width = LblEht1Tab1MSMiete.Width

            LblEht1Tab1MMiete2Von.Left = LblEht1Tab1MMiete1Von.Left
            ' Each further row starts one row height below the previous row's Von caption.
            LblEht1Tab1MMiete2Von.Top = LblEht1Tab1MMiete1Von.Top + LblEht1Tab1MMiete1Von.Height
            LblEht1Tab1MMiete2Von.Height = LblEht1Tab1MMiete1Von.Height
            LblEht1Tab1MMiete2Von.Width = LblEht1Tab1MMiete1Von.Width
            LblEht1Tab1MMiete2Von.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            ' The pickers of rows 2 to 5 copy row 1's Left, Height and Width. They need their own
            ' ShowCheckBox and CustomFormat, because only geometry is copied.
            DTPEht1Tab1MMiete2Von.Left = DTPEht1Tab1MMiete1Von.Left
            DTPEht1Tab1MMiete2Von.Top = LblEht1Tab1MMiete2Von.Top
            DTPEht1Tab1MMiete2Von.Height = DTPEht1Tab1MMiete1Von.Height
            DTPEht1Tab1MMiete2Von.Width = DTPEht1Tab1MMiete1Von.Width
            DTPEht1Tab1MMiete2Von.ShowCheckBox = True
            DTPEht1Tab1MMiete2Von.CustomFormat = "MM.yyyy"

            LblEht1Tab1MMiete2Bis.Left = LblEht1Tab1MMiete1Bis.Left
            LblEht1Tab1MMiete2Bis.Top = LblEht1Tab1MMiete2Von.Top
            LblEht1Tab1MMiete2Bis.Height = LblEht1Tab1MMiete1Von.Height
            LblEht1Tab1MMiete2Bis.Width = LblEht1Tab1MMiete1Bis.Width
            LblEht1Tab1MMiete2Bis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            DTPEht1Tab1MMiete2Bis.Left = DTPEht1Tab1MMiete1Bis.Left
            DTPEht1Tab1MMiete2Bis.Top = DTPEht1Tab1MMiete2Von.Top
            DTPEht1Tab1MMiete2Bis.Height = DTPEht1Tab1MMiete1Bis.Height
            DTPEht1Tab1MMiete2Bis.Width = DTPEht1Tab1MMiete1Bis.Width
            DTPEht1Tab1MMiete2Bis.ShowCheckBox = True
            DTPEht1Tab1MMiete2Bis.CustomFormat = "MM.yyyy"

            ' The amount boxes of rows 2 to 5 copy the row 1 boxes, not the headings, which gives
            ' the same result because row 1 copies the headings.
            TxtEht1Tab1MKMiete2.Left = TxtEht1Tab1MKMiete1.Left
            TxtEht1Tab1MKMiete2.Top = DTPEht1Tab1MMiete2Von.Top
            TxtEht1Tab1MKMiete2.Height = TxtEht1Tab1MKMiete1.Height
            TxtEht1Tab1MKMiete2.Width = TxtEht1Tab1MKMiete1.Width

            TxtEht1Tab1MGMiete2.Left = TxtEht1Tab1MGMiete1.Left
            TxtEht1Tab1MGMiete2.Top = DTPEht1Tab1MMiete2Von.Top
            TxtEht1Tab1MGMiete2.Height = TxtEht1Tab1MGMiete1.Height
            TxtEht1Tab1MGMiete2.Width = TxtEht1Tab1MGMiete1.Width

            TxtEht1Tab1MSMiete2.Left = TxtEht1Tab1MSMiete1.Left
            TxtEht1Tab1MSMiete2.Top = DTPEht1Tab1MMiete2Von.Top
            TxtEht1Tab1MSMiete2.Height = TxtEht1Tab1MSMiete1.Height
            TxtEht1Tab1MSMiete2.Width = TxtEht1Tab1MSMiete1.Width

            LblEht1Tab1MMiete3Von.Left = LblEht1Tab1MMiete1Von.Left
            ' Row 3 repeats row 1's columns; only Top changes, chained from row 2.
            LblEht1Tab1MMiete3Von.Top = LblEht1Tab1MMiete2Von.Top + LblEht1Tab1MMiete2Von.Height
            LblEht1Tab1MMiete3Von.Height = LblEht1Tab1MMiete1Von.Height
            LblEht1Tab1MMiete3Von.Width = LblEht1Tab1MMiete1Von.Width
            LblEht1Tab1MMiete3Von.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            DTPEht1Tab1MMiete3Von.Left = DTPEht1Tab1MMiete1Von.Left
            DTPEht1Tab1MMiete3Von.Top = LblEht1Tab1MMiete3Von.Top
            DTPEht1Tab1MMiete3Von.Height = DTPEht1Tab1MMiete1Von.Height
            DTPEht1Tab1MMiete3Von.Width = DTPEht1Tab1MMiete1Von.Width
            DTPEht1Tab1MMiete3Von.ShowCheckBox = True
            DTPEht1Tab1MMiete3Von.CustomFormat = "MM.yyyy"

            LblEht1Tab1MMiete3Bis.Left = LblEht1Tab1MMiete1Bis.Left
            LblEht1Tab1MMiete3Bis.Top = LblEht1Tab1MMiete3Von.Top
            LblEht1Tab1MMiete3Bis.Height = LblEht1Tab1MMiete1Von.Height
            LblEht1Tab1MMiete3Bis.Width = LblEht1Tab1MMiete1Bis.Width
            LblEht1Tab1MMiete3Bis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            DTPEht1Tab1MMiete3Bis.Left = DTPEht1Tab1MMiete1Bis.Left
            DTPEht1Tab1MMiete3Bis.Top = DTPEht1Tab1MMiete3Von.Top
            DTPEht1Tab1MMiete3Bis.Height = DTPEht1Tab1MMiete1Bis.Height
            DTPEht1Tab1MMiete3Bis.Width = DTPEht1Tab1MMiete1Bis.Width
            DTPEht1Tab1MMiete3Bis.ShowCheckBox = True
            DTPEht1Tab1MMiete3Bis.CustomFormat = "MM.yyyy"

            TxtEht1Tab1MKMiete3.Left = TxtEht1Tab1MKMiete1.Left
            TxtEht1Tab1MKMiete3.Top = DTPEht1Tab1MMiete3Von.Top
            TxtEht1Tab1MKMiete3.Height = TxtEht1Tab1MKMiete1.Height
            TxtEht1Tab1MKMiete3.Width = TxtEht1Tab1MKMiete1.Width

            TxtEht1Tab1MGMiete3.Left = TxtEht1Tab1MGMiete1.Left
            TxtEht1Tab1MGMiete3.Top = DTPEht1Tab1MMiete3Von.Top
            TxtEht1Tab1MGMiete3.Height = TxtEht1Tab1MGMiete1.Height
            TxtEht1Tab1MGMiete3.Width = TxtEht1Tab1MGMiete1.Width

            TxtEht1Tab1MSMiete3.Left = TxtEht1Tab1MSMiete1.Left
            TxtEht1Tab1MSMiete3.Top = DTPEht1Tab1MMiete3Von.Top
            TxtEht1Tab1MSMiete3.Height = TxtEht1Tab1MSMiete1.Height
            TxtEht1Tab1MSMiete3.Width = TxtEht1Tab1MSMiete1.Width

            LblEht1Tab1MMiete4Von.Left = LblEht1Tab1MMiete1Von.Left
            ' Row 4 chains from row 3 in the same way.
            LblEht1Tab1MMiete4Von.Top = LblEht1Tab1MMiete3Von.Top + LblEht1Tab1MMiete3Von.Height
            LblEht1Tab1MMiete4Von.Height = LblEht1Tab1MMiete1Von.Height
            LblEht1Tab1MMiete4Von.Width = LblEht1Tab1MMiete1Von.Width
            LblEht1Tab1MMiete4Von.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            DTPEht1Tab1MMiete4Von.Left = DTPEht1Tab1MMiete1Von.Left
            DTPEht1Tab1MMiete4Von.Top = LblEht1Tab1MMiete4Von.Top
            DTPEht1Tab1MMiete4Von.Height = DTPEht1Tab1MMiete1Von.Height
            DTPEht1Tab1MMiete4Von.Width = DTPEht1Tab1MMiete1Von.Width
            DTPEht1Tab1MMiete4Von.ShowCheckBox = True
            DTPEht1Tab1MMiete4Von.CustomFormat = "MM.yyyy"

            LblEht1Tab1MMiete4Bis.Left = LblEht1Tab1MMiete1Bis.Left
            LblEht1Tab1MMiete4Bis.Top = LblEht1Tab1MMiete4Von.Top
            LblEht1Tab1MMiete4Bis.Height = LblEht1Tab1MMiete1Von.Height
            LblEht1Tab1MMiete4Bis.Width = LblEht1Tab1MMiete1Bis.Width
            LblEht1Tab1MMiete4Bis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            DTPEht1Tab1MMiete4Bis.Left = DTPEht1Tab1MMiete1Bis.Left
            DTPEht1Tab1MMiete4Bis.Top = DTPEht1Tab1MMiete4Von.Top
            DTPEht1Tab1MMiete4Bis.Height = DTPEht1Tab1MMiete1Bis.Height
            DTPEht1Tab1MMiete4Bis.Width = DTPEht1Tab1MMiete1Bis.Width
            DTPEht1Tab1MMiete4Bis.ShowCheckBox = True
            DTPEht1Tab1MMiete4Bis.CustomFormat = "MM.yyyy"

            TxtEht1Tab1MKMiete4.Left = TxtEht1Tab1MKMiete1.Left
            TxtEht1Tab1MKMiete4.Top = DTPEht1Tab1MMiete4Von.Top
            TxtEht1Tab1MKMiete4.Height = TxtEht1Tab1MKMiete1.Height
            TxtEht1Tab1MKMiete4.Width = TxtEht1Tab1MKMiete1.Width

            TxtEht1Tab1MGMiete4.Left = TxtEht1Tab1MGMiete1.Left
            TxtEht1Tab1MGMiete4.Top = DTPEht1Tab1MMiete4Von.Top
            TxtEht1Tab1MGMiete4.Height = TxtEht1Tab1MGMiete1.Height
            TxtEht1Tab1MGMiete4.Width = TxtEht1Tab1MGMiete1.Width

            TxtEht1Tab1MSMiete4.Left = TxtEht1Tab1MSMiete1.Left
            TxtEht1Tab1MSMiete4.Top = DTPEht1Tab1MMiete4Von.Top
            TxtEht1Tab1MSMiete4.Height = TxtEht1Tab1MSMiete1.Height
            TxtEht1Tab1MSMiete4.Width = TxtEht1Tab1MSMiete1.Width

            LblEht1Tab1MMiete5Von.Left = LblEht1Tab1MMiete1Von.Left
            ' Row 5 is the last rent row; nothing further is positioned from it in this method.
            LblEht1Tab1MMiete5Von.Top = LblEht1Tab1MMiete4Von.Top + LblEht1Tab1MMiete4Von.Height
            LblEht1Tab1MMiete5Von.Height = LblEht1Tab1MMiete1Von.Height
            LblEht1Tab1MMiete5Von.Width = LblEht1Tab1MMiete1Von.Width
            LblEht1Tab1MMiete5Von.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            DTPEht1Tab1MMiete5Von.Left = DTPEht1Tab1MMiete1Von.Left
            DTPEht1Tab1MMiete5Von.Top = LblEht1Tab1MMiete5Von.Top
            DTPEht1Tab1MMiete5Von.Height = DTPEht1Tab1MMiete1Von.Height
            DTPEht1Tab1MMiete5Von.Width = DTPEht1Tab1MMiete1Von.Width
            DTPEht1Tab1MMiete5Von.ShowCheckBox = True
            DTPEht1Tab1MMiete5Von.CustomFormat = "MM.yyyy"

            LblEht1Tab1MMiete5Bis.Left = LblEht1Tab1MMiete1Bis.Left
            LblEht1Tab1MMiete5Bis.Top = LblEht1Tab1MMiete5Von.Top
            LblEht1Tab1MMiete5Bis.Height = LblEht1Tab1MMiete1Von.Height
            LblEht1Tab1MMiete5Bis.Width = LblEht1Tab1MMiete1Bis.Width
            LblEht1Tab1MMiete5Bis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            DTPEht1Tab1MMiete5Bis.Left = DTPEht1Tab1MMiete1Bis.Left
            DTPEht1Tab1MMiete5Bis.Top = DTPEht1Tab1MMiete5Von.Top
            DTPEht1Tab1MMiete5Bis.Height = DTPEht1Tab1MMiete1Bis.Height
            DTPEht1Tab1MMiete5Bis.Width = DTPEht1Tab1MMiete1Bis.Width
            DTPEht1Tab1MMiete5Bis.ShowCheckBox = True
            DTPEht1Tab1MMiete5Bis.CustomFormat = "MM.yyyy"

            ' The row 5 amount boxes again copy row 1, keeping all five rows aligned with the K, G
            ' and S headings.
            TxtEht1Tab1MKMiete5.Left = TxtEht1Tab1MKMiete1.Left
            TxtEht1Tab1MKMiete5.Top = DTPEht1Tab1MMiete5Von.Top
            TxtEht1Tab1MKMiete5.Height = TxtEht1Tab1MKMiete1.Height
            TxtEht1Tab1MKMiete5.Width = TxtEht1Tab1MKMiete1.Width

            TxtEht1Tab1MGMiete5.Left = TxtEht1Tab1MGMiete1.Left
            TxtEht1Tab1MGMiete5.Top = DTPEht1Tab1MMiete5Von.Top
            TxtEht1Tab1MGMiete5.Height = TxtEht1Tab1MGMiete1.Height
            TxtEht1Tab1MGMiete5.Width = TxtEht1Tab1MGMiete1.Width

            TxtEht1Tab1MSMiete5.Left = TxtEht1Tab1MSMiete1.Left
            TxtEht1Tab1MSMiete5.Top = DTPEht1Tab1MMiete5Von.Top
            TxtEht1Tab1MSMiete5.Height = TxtEht1Tab1MSMiete1.Height
            TxtEht1Tab1MSMiete5.Width = TxtEht1Tab1MSMiete1.Width

        Catch Ex As Exception

            ' Erl returns the number of the last line label passed before the error, here 100, 120
            ' or 150, which narrows down the failing section. The text goes into the shared field
            ' H5PKonst.HSubFehlerText1, so it must be set before H5PALLG2.SubFehlermeldung is
            ' called.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEht1Tab1Aufbau !" & vbNewLine &
                                       "Fehlerzeile = " & Erl()
            H5PALLG2.SubFehlermeldung()

            ' FileClose with no arguments closes all files opened through the Visual Basic file
            ' functions. End then stops the whole program immediately without running form closing
            ' events, so a layout error is never recovered from.
            FileClose()
            End

        End Try

    End Sub

#End Region

End Class
