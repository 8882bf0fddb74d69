' Lays out a four-column window that lets the user view and pick, for each of four groups, an
' amount and one of sixteen options. On load it copies size, colours and menu geometry from the
' start form Haus6Start, then places every label, text box and option control with arithmetic on
' shared size values such as HH24, HW6 and HW18. Each group's controls take their Top, Height and
' Width from group 1's, so changing group 1 moves all four together. After layout, shared
' variables fill in the captions and formatted amounts, and HRueckAuft1 to HRueckAuft4 choose
' which option is checked in each group. Any exception shows an error message, closes open files
' and ends the program.
Partial Friend Class H5PWPla4
    Inherits System.Windows.Forms.Form

    Private Sub H5PWPla4_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load
300:
        ' The whole load runs in one Try, so a failure anywhere, in layout or in value loading,
        ' goes straight to the Catch, which shuts the application down instead of showing a
        ' half-built form.
        Try
            ' Colours and size come from the Haus6Start default form instance, so this window
            ' matches the start window's look and size.
            Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            Me.Width = Haus6Start.Width
            Me.Height = Haus6Start.Height
            ' SetBounds also moves the form to screen position (0,0) while keeping the start
            ' form's width and height, so the window lies exactly over the start window.
            Me.SetBounds(0,0, Haus6Start.Width, Haus6Start.Height) 
            ' With KeyPreview on, the form receives key events before the focused control does.
            Me.KeyPreview = True

            ' Called before any control is placed or filled, so whatever state it prepares is in
            ' place before the shared values below are read.
            SubBsFelderAkt()

            ' The header text comes from the shared string HWPlaLblOben1; the second header line
            ' gets no text here.
            LblWPla4Oben1.Text = HWPlaLblOben1

            ' MenuStrip2 copies the start form's MenuStrip1 position, size and colours. Its Width
            ' then drives the width of both header labels and of the four groups.
            MenuStrip2.Left = Haus6Start.MenuStrip1.Left
            MenuStrip2.Top = Haus6Start.MenuStrip1.Top
            MenuStrip2.Height = Haus6Start.MenuStrip1.Height
            MenuStrip2.Width = Haus6Start.MenuStrip1.Width
            MenuStrip2.ForeColor = Haus6Start.MenuStrip1.ForeColor
            MenuStrip2.BackColor = Haus6Start.MenuStrip1.BackColor

            ' The caption prefix is combined with the text of the start form's menu item
            ' MnuAbrWPla. HProgBez must be set before the call below.
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAbrWPla.Text

            ' Runs only after HProgBez is assigned, and the form caption reads HMeTextProgBezAnw
            ' only after this call.
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon

            ' The header labels stack at the left edge: the first starts HH30 from the top and the
            ' second sits directly under it. Both are as wide as the menu strip.
            LblWPla4Oben1.Left = 0
            LblWPla4Oben1.Top = HH30
            LblWPla4Oben1.Height = HH24
            LblWPla4Oben1.Width = MenuStrip2.Width
            ' These labels take their colours from the BackColor of swatch labels on the start
            ' form. The yellow swatch's BackColor serves as the text colour.
            LblWPla4Oben1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblWPla4Oben1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            LblWPla4Oben2.Left = 0
            LblWPla4Oben2.Top = LblWPla4Oben1.Top + LblWPla4Oben1.Height
            LblWPla4Oben2.Height = HH24
            LblWPla4Oben2.Width = LblWPla4Oben1.Width
            LblWPla4Oben2.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblWPla4Oben2.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            ' Group 1 begins HH30 below the top of the second header label and is HH540 high.
            ' Groups 2 to 4 copy its Top and Height.
            GroupWPla4R1.Left =0
            GroupWPla4R1.Top = LblWPla4Oben2.Top + HH30
            GroupWPla4R1.Height= HH540
            ' The "/" operator yields a Double, which is rounded to an Integer when assigned to
            ' Width, with ties going to the even value. For example, a menu width of 1000 and HW24
            ' of 24 give 976/4 = 244. A remainder of 977 gives 244.25 and rounds to 244. The four
            ' widths plus the three HW6 gaps between the groups span MenuStrip2.Width - HW24 +
            ' 3*HW6.
            GroupWPla4R1.Width=(MenuStrip2.Width - HW24) / 4
			
            ' The name header is inset HW6 from the left and is HW18 narrower than its group.
            ' Every other group reuses this width.
            LblWPla4R1Name.Left = HW6
            LblWPla4R1Name.Top = HH24
            LblWPla4R1Name.Height = HH24
            ' For example, a group width of 244 and HW18 of 18 give a name width of 226.
            LblWPla4R1Name.Width = GroupWPla4R1.Width - HW18
            LblWPla4R1Name.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblWPla4R1Name.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblWPla4R1Name.Text = HObjRueckBez1

            ' The small help label is HW18 wide and ends exactly at the name label's right edge,
            ' so it overlaps the last HW18 of the name label rather than sitting beside it.
            LblWPla4R1NameHilfe.Left = LblWPla4R1Name.Left + LblWPla4R1Name.Width - HW18
            LblWPla4R1NameHilfe.Top = LblWPla4R1Name.Top
            LblWPla4R1NameHilfe.Height = LblWPla4R1Name.Height
            LblWPla4R1NameHilfe.Width = HW18

            ' Amount row: a fixed-width caption of HW140 on the left, with the text box filling
            ' the rest of the name label's width.
            LblWPla4R1Betr.Left = HW6
            LblWPla4R1Betr.Top = LblWPla4R1Name.Top + LblWPla4R1Name.Height
            LblWPla4R1Betr.Height = HH24
            LblWPla4R1Betr.Width = HW140
            LblWPla4R1Betr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            ' The other three groups copy this caption text from group 1, so editing it here
            ' changes all four.
            LblWPla4R1Betr.Text = "Summe EUR "

            TxtWPla4R1Betr.Left = LblWPla4R1Betr.Left + LblWPla4R1Betr.Width
            TxtWPla4R1Betr.Top = LblWPla4R1Betr.Top
            TxtWPla4R1Betr.Height = HH24
            ' The text box width is the name width minus the caption width, so the amount row ends
            ' at the same right edge as the name header. For example, 226 - 140 = 86.
            TxtWPla4R1Betr.Width = LblWPla4R1Name.Width - LblWPla4R1Betr.Width
			
            ' HH6 extra space separates the amount row from the options caption. This method never
            ' sets this label's Text, and groups 2 to 4 copy whatever it holds.
            LblWPla4R1Auft.Left = HW6
            LblWPla4R1Auft.Top = TxtWPla4R1Betr.Top + TxtWPla4R1Betr.Height + HH6
            LblWPla4R1Auft.Height = HH24
            LblWPla4R1Auft.Width = LblWPla4R1Betr.Width
            LblWPla4R1Auft.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
			
            ' The option controls are indented HW9, slightly more than the labels' HW6. All share
            ' the first option's width of HW210.
            RadioWPla4R1GA1.Left = HW9
            ' Each option's Top is the previous control's Top plus its Height, giving a gap-free
            ' column of 16 rows. The last row ends at 20*HH24 + HH6 below the group's top edge
            ' (Name at HH24, then three HH24 rows, HH6, and 16 option rows).
            RadioWPla4R1GA1.Top = LblWPla4R1Auft.Top + LblWPla4R1Auft.Height
            RadioWPla4R1GA1.Height = HH24
            RadioWPla4R1GA1.Width = HW210
			
            RadioWPla4R1GA2.Left = HW9
            RadioWPla4R1GA2.Top = RadioWPla4R1GA1.Top + RadioWPla4R1GA1.Height
            RadioWPla4R1GA2.Height = HH24
            RadioWPla4R1GA2.Width = RadioWPla4R1GA1.Width
			
            RadioWPla4R1GA3.Left = HW9
            RadioWPla4R1GA3.Top = RadioWPla4R1GA2.Top + RadioWPla4R1GA2.Height
            RadioWPla4R1GA3.Height = HH24
            RadioWPla4R1GA3.Width = RadioWPla4R1GA1.Width
			
            RadioWPla4R1GA4.Left = HW9
            RadioWPla4R1GA4.Top = RadioWPla4R1GA3.Top + RadioWPla4R1GA3.Height
            RadioWPla4R1GA4.Height = HH24
            RadioWPla4R1GA4.Width = RadioWPla4R1GA1.Width
			
            RadioWPla4R1GA5.Left = HW9
            RadioWPla4R1GA5.Top = RadioWPla4R1GA4.Top + RadioWPla4R1GA4.Height
            RadioWPla4R1GA5.Height = HH24
            RadioWPla4R1GA5.Width = RadioWPla4R1GA1.Width

            ' The order of this column is the five GA options, then EhtAnz, QM, GarAnz, StpAnz,
            ' then Zus1 to Zus7. Inserting a control means rechaining the Top of the one that
            ' follows it.
            RadioWPla4R1EhtAnz.Left = HW9
            RadioWPla4R1EhtAnz.Top = RadioWPla4R1GA5.Top + RadioWPla4R1GA5.Height
            RadioWPla4R1EhtAnz.Height = HH24
            RadioWPla4R1EhtAnz.Width = RadioWPla4R1GA1.Width

            RadioWPla4R1QM.Left = HW9
            RadioWPla4R1QM.Top = RadioWPla4R1EhtAnz.Top + RadioWPla4R1EhtAnz.Height
            RadioWPla4R1QM.Height = HH24
            RadioWPla4R1QM.Width = RadioWPla4R1GA1.Width

            RadioWPla4R1GarAnz.Left = HW9
            RadioWPla4R1GarAnz.Top = RadioWPla4R1QM.Top + RadioWPla4R1QM.Height
            RadioWPla4R1GarAnz.Height = HH24
            RadioWPla4R1GarAnz.Width = RadioWPla4R1GA1.Width

            RadioWPla4R1StpAnz.Left = HW9
            RadioWPla4R1StpAnz.Top = RadioWPla4R1GarAnz.Top + RadioWPla4R1GarAnz.Height
            RadioWPla4R1StpAnz.Height = HH24
            RadioWPla4R1StpAnz.Width = RadioWPla4R1GA1.Width
			
            RadioWPla4R1Zus1.Left = HW9
            RadioWPla4R1Zus1.Top = RadioWPla4R1StpAnz.Top + RadioWPla4R1StpAnz.Height
            RadioWPla4R1Zus1.Height = HH24
            RadioWPla4R1Zus1.Width = RadioWPla4R1GA1.Width
			
            RadioWPla4R1Zus2.Left = HW9
            RadioWPla4R1Zus2.Top = RadioWPla4R1Zus1.Top + RadioWPla4R1Zus1.Height
            RadioWPla4R1Zus2.Height = HH24
            RadioWPla4R1Zus2.Width = RadioWPla4R1GA1.Width
			
            RadioWPla4R1Zus3.Left = HW9
            RadioWPla4R1Zus3.Top = RadioWPla4R1Zus2.Top + RadioWPla4R1Zus2.Height
            RadioWPla4R1Zus3.Height = HH24
            RadioWPla4R1Zus3.Width = RadioWPla4R1GA1.Width
			
            RadioWPla4R1Zus4.Left = HW9
            RadioWPla4R1Zus4.Top = RadioWPla4R1Zus3.Top + RadioWPla4R1Zus3.Height
            RadioWPla4R1Zus4.Height = HH24
            RadioWPla4R1Zus4.Width = RadioWPla4R1GA1.Width
			
            RadioWPla4R1Zus5.Left = HW9
            RadioWPla4R1Zus5.Top = RadioWPla4R1Zus4.Top + RadioWPla4R1Zus4.Height
            RadioWPla4R1Zus5.Height = HH24
            RadioWPla4R1Zus5.Width = RadioWPla4R1GA1.Width
			
            RadioWPla4R1Zus6.Left = HW9
            RadioWPla4R1Zus6.Top = RadioWPla4R1Zus5.Top + RadioWPla4R1Zus5.Height
            RadioWPla4R1Zus6.Height = HH24
            RadioWPla4R1Zus6.Width = RadioWPla4R1GA1.Width
			
            RadioWPla4R1Zus7.Left = HW9
            RadioWPla4R1Zus7.Top = RadioWPla4R1Zus6.Top + RadioWPla4R1Zus6.Height
            RadioWPla4R1Zus7.Height = HH24
            RadioWPla4R1Zus7.Width = RadioWPla4R1GA1.Width 

            ' Each later group starts HW6 to the right of the previous group and copies its Top,
            ' Height and Width. For example, with width 244 and HW6 of 6 the Lefts are 0, 250, 500
            ' and 750.
            GroupWPla4R2.Left = GroupWPla4R1.Left + GroupWPla4R1.Width + HW6
            GroupWPla4R2.Top = GroupWPla4R1.Top
            GroupWPla4R2.Height= GroupWPla4R1.Height
            GroupWPla4R2.Width=GroupWPla4R1.Width
			
            ' Group 2 copies group 1's label positions and sizes, so a layout change made to group
            ' 1 carries over here.
            LblWPla4R2Name.Left = HW6
            LblWPla4R2Name.Top = LblWPla4R1Name.Top
            LblWPla4R2Name.Height = HH24
            LblWPla4R2Name.Width = LblWPla4R1Name.Width
            LblWPla4R2Name.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblWPla4R2Name.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblWPla4R2Name.Text = HObjRueckBez2

            LblWPla4R2NameHilfe.Left = LblWPla4R2Name.Left + LblWPla4R2Name.Width - HW18
            LblWPla4R2NameHilfe.Top = LblWPla4R2Name.Top
            LblWPla4R2NameHilfe.Height = LblWPla4R2Name.Height
            LblWPla4R2NameHilfe.Width = HW18

            LblWPla4R2Betr.Left = HW6
            LblWPla4R2Betr.Top = LblWPla4R1Betr.Top
            LblWPla4R2Betr.Height = HH24
            LblWPla4R2Betr.Width = LblWPla4R1Betr.Width
            LblWPla4R2Betr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblWPla4R2Betr.Text = LblWPla4R1Betr.Text

            ' Here the text box Left is copied from group 1, while groups 3 and 4 compute it from
            ' their own caption label. All three give the same value because the caption Left and
            ' Width equal group 1's.
            TxtWPla4R2Betr.Left = TxtWPla4R1Betr.Left
            TxtWPla4R2Betr.Top = TxtWPla4R1Betr.Top
            TxtWPla4R2Betr.Height = HH24
            TxtWPla4R2Betr.Width = TxtWPla4R1Betr.Width
			
            LblWPla4R2Auft.Left = HW6
            LblWPla4R2Auft.Top = LblWPla4R1Auft.Top
            LblWPla4R2Auft.Height = LblWPla4R1Auft.Height
            LblWPla4R2Auft.Width = LblWPla4R1Auft.Width
            LblWPla4R2Auft.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            ' Copies group 1's options caption text, which this method leaves as it is.
            LblWPla4R2Auft.Text = LblWPla4R1Auft.Text
			
            ' Every option in groups 2 to 4 takes its Top and Height from the matching option in
            ' group 1, so the sixteen rows line up across all four columns.
            OptWPla4R2GA1.Left = HW9
            OptWPla4R2GA1.Top = RadioWPla4R1GA1.Top
            OptWPla4R2GA1.Height = RadioWPla4R1GA1.Height
            OptWPla4R2GA1.Width = RadioWPla4R1GA1.Width
			
            ' Widths in this group chain to OptWPla4R2GA1, which itself took group 1's width, so
            ' all sixteen options end up HW210 wide.
            OptWPla4R2GA2.Left = HW9
            OptWPla4R2GA2.Top = RadioWPla4R1GA2.Top
            OptWPla4R2GA2.Height = RadioWPla4R1GA2.Height
            OptWPla4R2GA2.Width = OptWPla4R2GA1.Width
			
            OptWPla4R2GA3.Left = HW9
            OptWPla4R2GA3.Top = RadioWPla4R1GA3.Top
            OptWPla4R2GA3.Height = RadioWPla4R1GA3.Height
            OptWPla4R2GA3.Width = OptWPla4R2GA1.Width
			
            OptWPla4R2GA4.Left = HW9
            OptWPla4R2GA4.Top = RadioWPla4R1GA4.Top
            OptWPla4R2GA4.Height = RadioWPla4R1GA4.Height
            OptWPla4R2GA4.Width = OptWPla4R2GA1.Width
			
            OptWPla4R2GA5.Left = HW9
            OptWPla4R2GA5.Top = RadioWPla4R1GA5.Top
            OptWPla4R2GA5.Height = RadioWPla4R1GA5.Height
            OptWPla4R2GA5.Width = OptWPla4R2GA1.Width

            OptWPla4R2EhtAnz.Left = HW9
            OptWPla4R2EhtAnz.Top = RadioWPla4R1EhtAnz.Top
            OptWPla4R2EhtAnz.Height = RadioWPla4R1EhtAnz.Height
            OptWPla4R2EhtAnz.Width = OptWPla4R2GA1.Width

            OptWPla4R2QM.Left = HW9
            OptWPla4R2QM.Top = RadioWPla4R1QM.Top
            OptWPla4R2QM.Height = RadioWPla4R1QM.Height
            OptWPla4R2QM.Width = OptWPla4R2GA1.Width

            OptWPla4R2GarAnz.Left = HW9
            OptWPla4R2GarAnz.Top = RadioWPla4R1GarAnz.Top
            OptWPla4R2GarAnz.Height = RadioWPla4R1GarAnz.Height
            OptWPla4R2GarAnz.Width = OptWPla4R2GA1.Width

            OptWPla4R2StpAnz.Left = HW9
            OptWPla4R2StpAnz.Top = RadioWPla4R1StpAnz.Top
            OptWPla4R2StpAnz.Height = RadioWPla4R1StpAnz.Height
            OptWPla4R2StpAnz.Width = OptWPla4R2GA1.Width

            OptWPla4R2Zus1.Left = HW9
            OptWPla4R2Zus1.Top = RadioWPla4R1Zus1.Top
            OptWPla4R2Zus1.Height = RadioWPla4R1Zus1.Height
            OptWPla4R2Zus1.Width = OptWPla4R2GA1.Width
			
            OptWPla4R2Zus2.Left = HW9
            OptWPla4R2Zus2.Top = RadioWPla4R1Zus2.Top
            OptWPla4R2Zus2.Height = RadioWPla4R1Zus2.Height
            OptWPla4R2Zus2.Width = OptWPla4R2GA1.Width
			
            OptWPla4R2Zus3.Left = HW9
            OptWPla4R2Zus3.Top = RadioWPla4R1Zus3.Top
            OptWPla4R2Zus3.Height = RadioWPla4R1Zus3.Height
            OptWPla4R2Zus3.Width = OptWPla4R2GA1.Width
			
            OptWPla4R2Zus4.Left = HW9
            OptWPla4R2Zus4.Top = RadioWPla4R1Zus4.Top
            OptWPla4R2Zus4.Height = RadioWPla4R1Zus4.Height
            OptWPla4R2Zus4.Width = OptWPla4R2GA1.Width
			
            OptWPla4R2Zus5.Left = HW9
            OptWPla4R2Zus5.Top = RadioWPla4R1Zus5.Top
            OptWPla4R2Zus5.Height = RadioWPla4R1Zus5.Height
            OptWPla4R2Zus5.Width = OptWPla4R2GA1.Width
			
            OptWPla4R2Zus6.Left = HW9
            OptWPla4R2Zus6.Top = RadioWPla4R1Zus6.Top
            OptWPla4R2Zus6.Height = RadioWPla4R1Zus6.Height
            OptWPla4R2Zus6.Width = OptWPla4R2GA1.Width

            OptWPla4R2Zus7.Left = HW9
            OptWPla4R2Zus7.Top = RadioWPla4R1Zus7.Top
            OptWPla4R2Zus7.Height = RadioWPla4R1Zus7.Height
            OptWPla4R2Zus7.Width = OptWPla4R2GA1.Width

            ' Group 3 is placed exactly like group 2, one group width plus HW6 further right.
            GroupWPla4R3.Left = GroupWPla4R2.Left + GroupWPla4R2.Width + HW6
            GroupWPla4R3.Top = GroupWPla4R1.Top
            GroupWPla4R3.Height= GroupWPla4R1.Height
            GroupWPla4R3.Width=GroupWPla4R1.Width
			
            LblWPla4R3Name.Left = HW6
            LblWPla4R3Name.Top =LblWPla4R1Name.Top
            LblWPla4R3Name.Height = HH24
            LblWPla4R3Name.Width = LblWPla4R1Name.Width
            LblWPla4R3Name.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblWPla4R3Name.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblWPla4R3Name.Text = HObjRueckBez3

            LblWPla4R3NameHilfe.Left = LblWPla4R3Name.Left + LblWPla4R3Name.Width - HW18
            LblWPla4R3NameHilfe.Top = LblWPla4R3Name.Top
            LblWPla4R3NameHilfe.Height = LblWPla4R3Name.Height
            LblWPla4R3NameHilfe.Width = HW18

            LblWPla4R3Betr.Left = HW6
            LblWPla4R3Betr.Top = LblWPla4R1Betr.Top
            LblWPla4R3Betr.Height = LblWPla4R1Betr.Height
            LblWPla4R3Betr.Width =LblWPla4R1Betr.Width
            LblWPla4R3Betr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblWPla4R3Betr.Text = LblWPla4R1Betr.Text

            ' The text box Left is computed from this group's own caption (HW6 + HW140), which
            ' equals group 1's text box Left.
            TxtWPla4R3Betr.Left = LblWPla4R3Betr.Left + LblWPla4R3Betr.Width
            TxtWPla4R3Betr.Top = TxtWPla4R1Betr.Top
            TxtWPla4R3Betr.Height = TxtWPla4R1Betr.Height
            TxtWPla4R3Betr.Width = TxtWPla4R1Betr.Width
			
            LblWPla4R3Auft.Left = HW6
            LblWPla4R3Auft.Top = LblWPla4R1Auft.Top
            LblWPla4R3Auft.Height = HH24
            LblWPla4R3Auft.Width = LblWPla4R1Auft.Width
            LblWPla4R3Auft.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblWPla4R3Auft.Text = LblWPla4R1Auft.Text
			
            ' Options GA1 to Zus2 of group 3 carry the Opt prefix and Zus3 to Zus7 carry the Radio
            ' prefix. Any rename must keep both sets, and the selection block further down follows
            ' the same split.
            OptWPla4R3GA1.Left = HW9
            OptWPla4R3GA1.Top = RadioWPla4R1GA1.Top
            OptWPla4R3GA1.Height = RadioWPla4R1GA1.Height
            OptWPla4R3GA1.Width = RadioWPla4R1GA1.Width
			
            OptWPla4R3GA2.Left = HW9
            OptWPla4R3GA2.Top = RadioWPla4R1GA2.Top
            OptWPla4R3GA2.Height = RadioWPla4R1GA2.Height
            OptWPla4R3GA2.Width = OptWPla4R3GA1.Width
			
            OptWPla4R3GA3.Left = HW9
            OptWPla4R3GA3.Top = RadioWPla4R1GA3.Top
            OptWPla4R3GA3.Height = RadioWPla4R1GA3.Height
            OptWPla4R3GA3.Width = OptWPla4R3GA1.Width
			
            OptWPla4R3GA4.Left = HW9
            OptWPla4R3GA4.Top = RadioWPla4R1GA4.Top
            OptWPla4R3GA4.Height = RadioWPla4R1GA4.Height
            OptWPla4R3GA4.Width = OptWPla4R3GA1.Width

            OptWPla4R3GA5.Left = HW9
            OptWPla4R3GA5.Top = RadioWPla4R1GA5.Top
            OptWPla4R3GA5.Height = RadioWPla4R1GA5.Height
            OptWPla4R3GA5.Width = OptWPla4R3GA1.Width

            OptWPla4R3EhtAnz.Left = HW9
            OptWPla4R3EhtAnz.Top = RadioWPla4R1EhtAnz.Top
            OptWPla4R3EhtAnz.Height = RadioWPla4R1EhtAnz.Height
            OptWPla4R3EhtAnz.Width = OptWPla4R3GA1.Width

            OptWPla4R3QM.Left = HW9
            OptWPla4R3QM.Top = RadioWPla4R1QM.Top
            OptWPla4R3QM.Height = RadioWPla4R1QM.Height
            OptWPla4R3QM.Width = OptWPla4R3GA1.Width

            OptWPla4R3GarAnz.Left = HW9
            OptWPla4R3GarAnz.Top = RadioWPla4R1GarAnz.Top
            OptWPla4R3GarAnz.Height = RadioWPla4R1GarAnz.Height
            OptWPla4R3GarAnz.Width = OptWPla4R3GA1.Width

            OptWPla4R3StpAnz.Left = HW9
            OptWPla4R3StpAnz.Top = RadioWPla4R1StpAnz.Top
            OptWPla4R3StpAnz.Height = RadioWPla4R1StpAnz.Height
            OptWPla4R3StpAnz.Width = OptWPla4R3GA1.Width

            OptWPla4R3Zus1.Left = HW9
            OptWPla4R3Zus1.Top = RadioWPla4R1Zus1.Top
            OptWPla4R3Zus1.Height = RadioWPla4R1Zus1.Height
            OptWPla4R3Zus1.Width = OptWPla4R3GA1.Width

            OptWPla4R3Zus2.Left = HW9
            OptWPla4R3Zus2.Top = RadioWPla4R1Zus2.Top
            OptWPla4R3Zus2.Height = RadioWPla4R1Zus2.Height
            OptWPla4R3Zus2.Width = OptWPla4R3GA1.Width
			
            ' The remaining options of group 3 use the Radio prefix but still take their width
            ' from OptWPla4R3GA1.
            RadioWPla4R3Zus3.Left = HW9
            RadioWPla4R3Zus3.Top = RadioWPla4R1Zus3.Top
            RadioWPla4R3Zus3.Height = RadioWPla4R1Zus3.Height
            RadioWPla4R3Zus3.Width = OptWPla4R3GA1.Width

            RadioWPla4R3Zus4.Left = HW9
            RadioWPla4R3Zus4.Top = RadioWPla4R1Zus4.Top
            RadioWPla4R3Zus4.Height = RadioWPla4R1Zus4.Height
            RadioWPla4R3Zus4.Width = OptWPla4R3GA1.Width

            RadioWPla4R3Zus5.Left = HW9
            RadioWPla4R3Zus5.Top = RadioWPla4R1Zus5.Top
            RadioWPla4R3Zus5.Height = RadioWPla4R1Zus5.Height
            RadioWPla4R3Zus5.Width =  OptWPla4R3GA1.Width
			
            RadioWPla4R3Zus6.Left = HW9
            RadioWPla4R3Zus6.Top = RadioWPla4R1Zus6.Top
            RadioWPla4R3Zus6.Height = RadioWPla4R1Zus6.Height
            RadioWPla4R3Zus6.Width =  OptWPla4R3GA1.Width

            RadioWPla4R3Zus7.Left = HW9
            RadioWPla4R3Zus7.Top = RadioWPla4R1Zus7.Top
            RadioWPla4R3Zus7.Height = RadioWPla4R1Zus7.Height
            RadioWPla4R3Zus7.Width = OptWPla4R3GA1.Width 
			
            ' Group 4 is the right-most column. Its right edge lies at 3*(width + HW6) + width
            ' from the form's left.
            GroupWPla4R4.Left = GroupWPla4R3.Left + GroupWPla4R3.Width +HW6
            GroupWPla4R4.Top =GroupWPla4R1.Top
            GroupWPla4R4.Height =GroupWPla4R1.Height
            GroupWPla4R4.Width=GroupWPla4R1.Width
			
            LblWPla4R4Name.Left = HW6
            LblWPla4R4Name.Top = LblWPla4R1Name.Top
            LblWPla4R4Name.Height = HH24
            LblWPla4R4Name.Width = LblWPla4R1Name.Width
            LblWPla4R4Name.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblWPla4R4Name.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblWPla4R4Name.Text = HObjRueckBez4

            LblWPla4R4NameHilfe.Left = LblWPla4R4Name.Left + LblWPla4R4Name.Width - HW18
            LblWPla4R4NameHilfe.Top = LblWPla4R4Name.Top
            LblWPla4R4NameHilfe.Height = LblWPla4R4Name.Height
            LblWPla4R4NameHilfe.Width = HW18

            LblWPla4R4Betr.Left = HW6
            LblWPla4R4Betr.Top = LblWPla4R1Betr.Top
            LblWPla4R4Betr.Height = LblWPla4R1Betr.Height
            LblWPla4R4Betr.Width = LblWPla4R1Betr.Width
            LblWPla4R4Betr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblWPla4R4Betr.Text = LblWPla4R1Betr.Text


            TxtWPla4R4Betr.Left = LblWPla4R4Betr.Left + LblWPla4R4Betr.Width
            TxtWPla4R4Betr.Top = TxtWPla4R1Betr.Top
            TxtWPla4R4Betr.Height = TxtWPla4R1Betr.Height
            TxtWPla4R4Betr.Width = TxtWPla4R1Betr.Width
			
            LblWPla4R4Auft.Left = HW6
            LblWPla4R4Auft.Top = LblWPla4R1Auft.Top
            LblWPla4R4Auft.Height = HH24
            LblWPla4R4Auft.Width = LblWPla4R1Auft.Width
            LblWPla4R4Auft.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblWPla4R4Auft.Text = LblWPla4R1Auft.Text

            ' Group 4 uses Radio names throughout, like group 1, but still chains Top and Height
            ' to group 1's controls.
            RadioWPla4R4GA1.Left =  HW9
            RadioWPla4R4GA1.Top = RadioWPla4R1GA1.Top
            RadioWPla4R4GA1.Height = RadioWPla4R1GA1.Height
            RadioWPla4R4GA1.Width = RadioWPla4R1GA1.Width
			
            RadioWPla4R4GA2.Left = HW9
            RadioWPla4R4GA2.Top = RadioWPla4R1GA2.Top
            RadioWPla4R4GA2.Height = RadioWPla4R1GA2.Height
            RadioWPla4R4GA2.Width = RadioWPla4R4GA1.Width
			
            RadioWPla4R4GA3.Left = HW9
            RadioWPla4R4GA3.Top = RadioWPla4R1GA3.Top
            RadioWPla4R4GA3.Height = RadioWPla4R1GA3.Height
            RadioWPla4R4GA3.Width = RadioWPla4R4GA1.Width
			
            RadioWPla4R4GA4.Left = HW9
            RadioWPla4R4GA4.Top = RadioWPla4R1GA4.Top
            RadioWPla4R4GA4.Height = RadioWPla4R1GA4.Height
            RadioWPla4R4GA4.Width = RadioWPla4R4GA1.Width

            RadioWPla4R4GA5.Left = HW9
            RadioWPla4R4GA5.Top = RadioWPla4R1GA5.Top
            RadioWPla4R4GA5.Height = RadioWPla4R1GA5.Height
            RadioWPla4R4GA5.Width = RadioWPla4R4GA1.Width

            RadioWPla4R4EhtAnz.Left = HW9
            RadioWPla4R4EhtAnz.Top = RadioWPla4R1EhtAnz.Top
            RadioWPla4R4EhtAnz.Height = RadioWPla4R1EhtAnz.Height
            RadioWPla4R4EhtAnz.Width = RadioWPla4R4GA1.Width

            RadioWPla4R4QM.Left = HW9
            RadioWPla4R4QM.Top = RadioWPla4R1QM.Top
            RadioWPla4R4QM.Height = RadioWPla4R1QM.Height
            RadioWPla4R4QM.Width = RadioWPla4R4GA1.Width

            RadioWPla4R4GarAnz.Left = HW9
            RadioWPla4R4GarAnz.Top = RadioWPla4R1GarAnz.Top
            RadioWPla4R4GarAnz.Height = RadioWPla4R1GarAnz.Height
            RadioWPla4R4GarAnz.Width = RadioWPla4R4GA1.Width

            RadioWPla4R4StpAnz.Left = HW9
            RadioWPla4R4StpAnz.Top = RadioWPla4R1StpAnz.Top
            RadioWPla4R4StpAnz.Height = RadioWPla4R1StpAnz.Height
            RadioWPla4R4StpAnz.Width = RadioWPla4R4GA1.Width

            RadioWPla4R4Zus1.Left = HW9
            RadioWPla4R4Zus1.Top = RadioWPla4R1Zus1.Top
            RadioWPla4R4Zus1.Height = RadioWPla4R1Zus1.Height
            RadioWPla4R4Zus1.Width = RadioWPla4R4GA1.Width
			
            RadioWPla4R4Zus2.Left = HW9
            RadioWPla4R4Zus2.Top = RadioWPla4R1Zus2.Top
            RadioWPla4R4Zus2.Height = RadioWPla4R1Zus2.Height
            RadioWPla4R4Zus2.Width = RadioWPla4R4GA1.Width
			
            RadioWPla4R4Zus3.Left = HW9
            RadioWPla4R4Zus3.Top = RadioWPla4R1Zus3.Top
            RadioWPla4R4Zus3.Height = RadioWPla4R1Zus3.Height
            RadioWPla4R4Zus3.Width = RadioWPla4R4GA1.Width
			
            RadioWPla4R4Zus4.Left = HW9
            RadioWPla4R4Zus4.Top = RadioWPla4R1Zus4.Top
            RadioWPla4R4Zus4.Height = RadioWPla4R1Zus4.Height
            RadioWPla4R4Zus4.Width = RadioWPla4R4GA1.Width
			
            RadioWPla4R4Zus5.Left = HW9
            RadioWPla4R4Zus5.Top = RadioWPla4R1Zus5.Top
            RadioWPla4R4Zus5.Height = RadioWPla4R1Zus5.Height
            RadioWPla4R4Zus5.Width = RadioWPla4R4GA1.Width
			
            RadioWPla4R4Zus6.Left = HW9
            RadioWPla4R4Zus6.Top = RadioWPla4R1Zus6.Top
            RadioWPla4R4Zus6.Height = RadioWPla4R1Zus6.Height
            RadioWPla4R4Zus6.Width = RadioWPla4R4GA1.Width

            RadioWPla4R4Zus7.Left = HW9
            RadioWPla4R4Zus7.Top = RadioWPla4R1Zus7.Top
            RadioWPla4R4Zus7.Height = RadioWPla4R1Zus7.Height
            RadioWPla4R4Zus7.Width = RadioWPla4R4GA1.Width

            ' The back and forward buttons sit HH6 below the groups, under the two middle columns,
            ' each as wide as a group and HH30 high.
            ButtonWPla4Zurueck.Left = GroupWPla4R2.Left
            ButtonWPla4Zurueck.Top = GroupWPla4R2.Top + GroupWPla4R2.Height + HH6
            ButtonWPla4Zurueck.Height = HH30
            ButtonWPla4Zurueck.Width = GroupWPla4R2.Width
            ' Both buttons take their background from the start form's LblColorLeave swatch, with
            ' black text.
            ButtonWPla4Zurueck.BackColor = Haus6Start.LblColorLeave.BackColor
            ButtonWPla4Zurueck.ForeColor=Color.Black
			
            ButtonWPla4Vor.Left = GroupWPla4R3.Left
            ButtonWPla4Vor.Top =ButtonWPla4Zurueck.Top
            ButtonWPla4Vor.Height = ButtonWPla4Zurueck.Height
            ButtonWPla4Vor.Width =GroupWPla4R3.Width
            ButtonWPla4Vor.BackColor = Haus6Start.LblColorLeave.BackColor
            ButtonWPla4Vor.ForeColor=Color.Black

            ' Captions are set only after layout. Each group gets its own header from
            ' HObjRueckBez1 to HObjRueckBez4, but the same GA and Zus texts, so all four columns
            ' offer the same choices. EhtAnz, QM, GarAnz and StpAnz get no caption here and keep
            ' the text they already have.
            LblWPla4R1Name.Text=HObjRueckBez1
            RadioWPla4R1GA1.Text=HObjGA1Name 
            RadioWPla4R1GA2.Text=HObjGA2Name 
            RadioWPla4R1GA3.Text=HObjGA3Name 
            RadioWPla4R1GA4.Text=HObjGA4Name 
            RadioWPla4R1GA5.Text=HObjGA5Name 
            RadioWPla4R1Zus1.Text=HObjKBezZus1
            RadioWPla4R1Zus2.Text=HObjKBezZus2
            RadioWPla4R1Zus3.Text=HObjKBezZus3
            RadioWPla4R1Zus4.Text=HObjKBezZus4
            RadioWPla4R1Zus5.Text=HObjKBezZus5
            RadioWPla4R1Zus6.Text=HObjKBezZus6
            RadioWPla4R1Zus7.Text=HObjKBezZus7

            ' Group 2's header text comes from HObjRueckBez2. Its options repeat the GA and Zus
            ' captions used in group 1.
            LblWPla4R2Name.Text=HObjRueckBez2
            OptWPla4R2GA1.Text=HObjGA1Name 
            OptWPla4R2GA2.Text=HObjGA2Name 
            OptWPla4R2GA3.Text=HObjGA3Name 
            OptWPla4R2GA4.Text=HObjGA4Name 
            OptWPla4R2GA5.Text=HObjGA5Name 
            OptWPla4R2Zus1.Text=HObjKBezZus1 
            OptWPla4R2Zus2.Text=HObjKBezZus2
            OptWPla4R2Zus3.Text=HObjKBezZus3
            OptWPla4R2Zus4.Text=HObjKBezZus4 
            OptWPla4R2Zus5.Text=HObjKBezZus5 
            OptWPla4R2Zus6.Text=HObjKBezZus6 
            OptWPla4R2Zus7.Text=HObjKBezZus7 
			
            ' Group 3's captions follow its mixed naming: Opt controls up to Zus2, Radio controls
            ' from Zus3 on.
            LblWPla4R3Name.Text=HObjRueckBez3
            OptWPla4R3GA1.Text=HObjGA1Name
            OptWPla4R3GA2.Text =HObjGA2Name
            OptWPla4R3GA3.Text =HObjGA3Name
            OptWPla4R3GA4.Text=HObjGA4Name
            OptWPla4R3GA5.Text=HObjGA5Name
            OptWPla4R3Zus1.Text=HObjKBezZus1
            OptWPla4R3Zus2.Text=HObjKBezZus2
            RadioWPla4R3Zus3.Text=HObjKBezZus3
            RadioWPla4R3Zus4.Text=HObjKBezZus4
            RadioWPla4R3Zus5.Text=HObjKBezZus5
            RadioWPla4R3Zus6.Text=HObjKBezZus6
            RadioWPla4R3Zus7.Text=HObjKBezZus7

            ' Group 4's header text comes from HObjRueckBez4. Its option captions match the other
            ' three groups.
            LblWPla4R4Name.Text=HObjRueckBez4
            RadioWPla4R4GA1.Text=HObjGA1Name
            RadioWPla4R4GA2.Text=HObjGA2Name
            RadioWPla4R4GA3.Text=HObjGA3Name
            RadioWPla4R4GA4.Text=HObjGA4Name
            RadioWPla4R4GA5.Text=HObjGA5Name
            RadioWPla4R4Zus1.Text=HObjKBezZus1
            RadioWPla4R4Zus2.Text=HObjKBezZus2
            RadioWPla4R4Zus3.Text=HObjKBezZus3
            RadioWPla4R4Zus4.Text=HObjKBezZus4
            RadioWPla4R4Zus5.Text=HObjKBezZus5
            RadioWPla4R4Zus6.Text=HObjKBezZus6
            RadioWPla4R4Zus7.Text=HObjKBezZus7

            ' HNumD is a shared scratch value reused for all four amounts. Each amount is assigned
            ' and passed to FunNumDru72 immediately, and the returned string fills the matching
            ' text box.
            HNumD=HObjR1WPlaBetr
            TxtWPla4R1Betr.Text=FunNumDru72(HNumD)
            HNumD=HObjR2WPlaBetr
            TxtWPla4R2Betr.Text=FunNumDru72(HNumD)
            HNumD=HObjR3WPlaBetr
            TxtWPla4R3Betr.Text=FunNumDru72(HNumD)
            ' The fourth assignment overwrites HNumD again, so after load it holds HObjR4WPlaBetr.
            HNumD=HObjR4WPlaBetr
            TxtWPla4R4Betr.Text=FunNumDru72(HNumD)

            ' Selects one option in group 1 from HRueckAuft1. 10 to 14 map to GA1 to GA5, 1 to
            ' EhtAnz, 2 to GarAnz, 3 to QM, 28 to StpAnz, and 15 to 21 to Zus1 to Zus7. Any other
            ' value, including 0, checks GA1. For example, 17 checks Zus3, and 5 falls through to
            ' GA1.
            Select Case HRueckAuft1
                Case 10 : RadioWPla4R1GA1.Checked = True
                Case 11 : RadioWPla4R1GA2.Checked = True
                Case 12 : RadioWPla4R1GA3.Checked = True
                Case 13 : RadioWPla4R1GA4.Checked = True
                Case 14 : RadioWPla4R1GA5.Checked = True
                Case 1 : RadioWPla4R1EhtAnz.Checked = True
                Case 3 : RadioWPla4R1QM.Checked = True
                Case 2 : RadioWPla4R1GarAnz.Checked = True
                Case 28 : RadioWPla4R1StpAnz.Checked = True
                Case 15 : RadioWPla4R1Zus1.Checked = True
                Case 16 : RadioWPla4R1Zus2.Checked = True
                Case 17 : RadioWPla4R1Zus3.Checked = True
                Case 18 : RadioWPla4R1Zus4.Checked = True
                Case 19 : RadioWPla4R1Zus5.Checked = True
                Case 20 : RadioWPla4R1Zus6.Checked = True
                Case 21 : RadioWPla4R1Zus7.Checked = True
                ' The fallback means the group always ends up with GA1 checked when the stored
                ' code is not one of the listed values.
                Case Else : RadioWPla4R1GA1.Checked = True
            End Select

            ' Same mapping for group 2, driven by HRueckAuft2. For example, 28 checks
            ' OptWPla4R2StpAnz.
            Select Case HRueckAuft2
                Case 10 : OptWPla4R2GA1.Checked = True
                Case 11 : OptWPla4R2GA2.Checked = True
                Case 12 : OptWPla4R2GA3.Checked = True
                Case 13 : OptWPla4R2GA4.Checked = True
                Case 14 : OptWPla4R2GA5.Checked = True
                Case 1 : OptWPla4R2EhtAnz.Checked = True 
                Case 3 : OptWPla4R2QM.Checked = True 
                Case 2 : OptWPla4R2GarAnz.Checked = True
                Case 28 : OptWPla4R2StpAnz.Checked = True
                Case 15 : OptWPla4R2Zus1.Checked = True
                Case 16 : OptWPla4R2Zus2.Checked = True
                Case 17 : OptWPla4R2Zus3.Checked = True 
                Case 18 : OptWPla4R2Zus4.Checked = True 
                Case 19 : OptWPla4R2Zus5.Checked = True 
                Case 20 : OptWPla4R2Zus6.Checked = True 
                Case 21 : OptWPla4R2Zus7.Checked = True 
                Case Else : OptWPla4R2GA1.Checked = True
            End Select

            ' Same mapping for group 3, driven by HRueckAuft3. Codes 17 to 21 set the
            ' Radio-prefixed controls of this group.
            Select Case HRueckAuft3
                Case 10 : OptWPla4R3GA1.Checked = True
                Case 11 : OptWPla4R3GA2.Checked = True
                Case 12 : OptWPla4R3GA3.Checked = True
                Case 13 : OptWPla4R3GA4.Checked = True
                Case 14 : OptWPla4R3GA5.Checked = True
                Case 1 : OptWPla4R3EhtAnz.Checked = True
                Case 3 : OptWPla4R3QM.Checked = True
                Case 2 : OptWPla4R3GarAnz.Checked = True
                Case 28 : OptWPla4R3StpAnz.Checked = True
                Case 15 : OptWPla4R3Zus1.Checked = True 
                Case 16 : OptWPla4R3Zus2.Checked = True
                Case 17 : RadioWPla4R3Zus3.Checked = True 
                Case 18 : RadioWPla4R3Zus4.Checked = True
                Case 19 : RadioWPla4R3Zus5.Checked = True 
                Case 20 : RadioWPla4R3Zus6.Checked = True 
                Case 21 : RadioWPla4R3Zus7.Checked = True 
                Case Else : OptWPla4R3GA1.Checked = True
            End Select

            ' Same mapping for group 4, driven by HRueckAuft4. An unlisted value such as 4 checks
            ' RadioWPla4R4GA1.
            Select Case HRueckAuft4
                Case 10 : RadioWPla4R4GA1.Checked = True
                Case 11 : RadioWPla4R4GA2.Checked = True
                Case 12 : RadioWPla4R4GA3.Checked = True
                Case 13 : RadioWPla4R4GA4.Checked = True
                Case 14 : RadioWPla4R4GA5.Checked = True
                Case 1 : RadioWPla4R4EhtAnz.Checked = True
                Case 3 : RadioWPla4R4QM.Checked = True
                Case 2 : RadioWPla4R4GarAnz.Checked = True
                Case 28 : RadioWPla4R4StpAnz.Checked = True
                Case 15 : RadioWPla4R4Zus1.Checked = True 
                Case 16 : RadioWPla4R4Zus2.Checked = True
                Case 17 : RadioWPla4R4Zus3.Checked = True
                Case 18 : RadioWPla4R4Zus4.Checked = True
                Case 19 : RadioWPla4R4Zus5.Checked = True 
                Case 20 : RadioWPla4R4Zus6.Checked = True 
                Case 21 : RadioWPla4R4Zus7.Checked = True 
                Case Else : RadioWPla4R4GA1.Checked = True
            End Select

        Catch ex As Exception
            ' The message names this form and includes the value Err.Erl returns, then goes to the
            ' shared error routine through HSubFehlerText1.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                                    ".Load !" & vbNewLine & _
                                    "Fehlerzeile = " & CStr(Err.Erl)
            ' The error text must be in HSubFehlerText1 before this call.
            SubFehlermeldung()
            ' FileClose with no arguments closes every file opened with the Visual Basic file
            ' functions. End then stops the whole program at once, without returning to the
            ' caller.
            FileClose()
            End
        End Try

    End Sub   'Ende H5PWPla4_Load
   

End Class
