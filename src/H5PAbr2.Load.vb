' Sets up a screen with four side-by-side columns, one per reserve, each showing the reserve's
' name and planned amount and letting the user choose how it is allocated. The Load handler copies
' size, colours, icon and menu geometry from Haus6Start, then places four group boxes, each with a
' name label, an amount row and a column of sixteen radio buttons. Columns two to four copy tops,
' widths and some label texts from column one, so column one must be laid out first. Captions come
' from shared HObj values, amounts from HAbr2RueckSu1 to HAbr2RueckSu4, and the preselected radio
' from the codes in HRueckAuft1 to HRueckAuft4. Any exception during loading shows an error text,
' closes open files and ends the program.
Partial Class H5PAbr2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads, entirely inside one Try block, so a failure at any step skips
    ''' every later step and goes straight to the Catch handler that ends the application. Layout
    ''' values come from the HH and HW size variables and from controls on Haus6Start, which must
    ''' already exist and be sized when this form opens.
    ''' </summary>
    Private Sub H5PAbr2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try

            ' ******************************************************************************************************************
            ' *** Start Forms Abrechnung 'GA1-GA5,EHT-Objekte,ObjZus'
            ' *** Abrechnung der frei zugeordneten Rücklagen
            ' ******************************************************************************************************************

10:
            ' The start form acts as the colour and size template, so this form looks and sits
            ' exactly like Haus6Start when it opens.
            ForeColor = Haus6Start.ForeColor
            BackColor = Haus6Start.BackColor

            Width = Haus6Start.Width
            Height = Haus6Start.Height
            ' Moves the form to the screen's top-left corner at the start form's size. Together
            ' with the two lines above, this leaves Width and Height equal to Haus6Start's
            ' whatever its previous position was.
            SetBounds((0), (0), Haus6Start.Width, Haus6Start.Height)
            ' With KeyPreview on, the form's own key events fire before those of the focused
            ' control.
            KeyPreview = True

            ' *** MenuStrip2 mit Optimaler Schriftgröße als MenuStrip zuweisen und skalieren
            ' *** Bildschirmauflösung wird berücksichtigt
            SubBsFelderAkt()


            ' Copies the main menu's position, size, colours and font from Haus6Start, so
            ' switching between the forms keeps the menu in the same place. All later widths
            ' derive from MenuStrip2.Width, so these lines must run before any group box is sized.
            MenuStrip2.Left = Haus6Start.MenuStrip1.Left
            MenuStrip2.Top = Haus6Start.MenuStrip1.Top
            MenuStrip2.Height = Haus6Start.MenuStrip1.Height
            MenuStrip2.Width = Haus6Start.MenuStrip1.Width
            MenuStrip2.ForeColor = Haus6Start.MenuStrip1.ForeColor
            MenuStrip2.BackColor = Haus6Start.MenuStrip1.BackColor
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            ' Tooltips on menu items are shown only when this flag is True.
            MenuStrip2.ShowItemToolTips = True


            ' HProgBez is built from a fixed prefix and the caption of the start form's billing
            ' menu item. It must be set before SubMeTextProgBezAnw is called, because the form
            ' title on the next lines is read from HMeTextProgBezAnw right after that call.
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAbrAbr.Text
            SubMeTextProgBezAnw()

            Text = HMeTextProgBezAnw
            Icon = Haus6Start.Icon

            ' Two banner rows span the full menu width. The first starts at HH30 from the top,
            ' just under the menu, and the second sits directly below it because its Top adds the
            ' first's Height.
            LblAbr2Oben1.Left = 0
            LblAbr2Oben1.Top = HH30
            LblAbr2Oben1.Height = HH24
            LblAbr2Oben1.Width = MenuStrip2.Width
            ' Green background and yellow text are taken from the BackColor of two palette labels
            ' on Haus6Start, so changing those labels restyles every heading here.
            LblAbr2Oben1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblAbr2Oben1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            ' The first banner's text comes from HAbrLblOben1, set elsewhere. The second banner's
            ' text is fixed below.
            LblAbr2Oben1.Text = HAbrLblOben1

            LblAbr2Oben2.Left = 0
            LblAbr2Oben2.Top = LblAbr2Oben1.Top + LblAbr2Oben1.Height
            LblAbr2Oben2.Height = HH24
            LblAbr2Oben2.Width = LblAbr2Oben1.Width
            LblAbr2Oben2.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblAbr2Oben2.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblAbr2Oben2.Text = "Hier wird die geplante Rücklagenzuführung gemäß Wirtschaftsplan wiederholt."

            ' ******************************************************************************************************************
            ' *** Formularobjekte HObjGA1-GA5,EHT,Zus eintragen
            ' ******************************************************************************************************************
            '   GroupAbr2R1     GroupAbr2R2     GroupAbr2R3     GroupAbr2R4         R1-4 = Rücklagen 1 - 4
            '   LblAbr2R1Name   LblAbr2R2Name   LblAbr2R3Name   LblAbr2R4Name       Rücklagenname
            '   LblAbr2R1Betr   LblAbr2R2Betr   LblAbr2R3Betr   LblAbr2R4Betr       Rücklage Summe WiPlan
            '                   TxtAbr2R2Betr                   TxtAbr2R4Betr       Txt aus LblAbr2R1Betr
            '   LblAbr2R1Auft   LblAbr2R2Auft   LblAbr2R3Auft   LblAbr2R4Auft       Rücklagenauftragsart (GA1,GA2,EHT...)
            ' ******************************************************************************************************************

            ' *** Zuweisung Zeile 1

            ' *** Prozedur HObjGA1-GA5,EHT,Zus eintragen
20:
            ' The first column starts at Oben2.Top + HH30, not at Oben2's bottom edge. Because
            ' Oben2 is HH24 high, this leaves a gap of HH30 − HH24 between banner and columns.
            GroupAbr2R1.Left = 0
            GroupAbr2R1.Top = LblAbr2Oben2.Top + HH30
            GroupAbr2R1.Height = HH510
            ' The width is a quarter of the menu width after reserving HW24 for the three HW6 gaps
            ' between columns. For example, with MenuStrip2.Width 1000 and HW24 = 24, each column
            ' is 976 / 4 = 244. The four columns plus three gaps then total 4 × 244 + 3 × HW6,
            ' which fits as long as 3 × HW6 ≤ HW24. The "/" operator divides as a floating-point
            ' value, and the result is rounded when it is stored in the Integer Width.
            GroupAbr2R1.Width = (MenuStrip2.Width - HW24) / 4

            LblAbr2R1Name.Left = HW6
            LblAbr2R1Name.Top = HH24
            LblAbr2R1Name.Height = HH24
            ' The name label leaves HW18 of the group width unused. The amount row and the Auft
            ' label below are sized against this width rather than the group's.
            LblAbr2R1Name.Width = GroupAbr2R1.Width - HW18
            LblAbr2R1Name.Text = HObjRueckBez1
            LblAbr2R1Name.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblAbr2R1Name.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            ' The help label is HW18 wide and right-aligned inside the name label, overlapping its
            ' last HW18 pixels instead of sitting beside it.
            LblAbr2R1NameHilfe.Left = LblAbr2R1Name.Left + LblAbr2R1Name.Width - HW18
            LblAbr2R1NameHilfe.Top = LblAbr2R1Name.Top
            LblAbr2R1NameHilfe.Height = LblAbr2R1Name.Height
            LblAbr2R1NameHilfe.Width = HW18

            LblAbr2R1Betr.Left = HW6
            ' The amount row starts directly under the name label. The caption label and the text
            ' box share one row: the box starts at the label's right edge, and its width is the
            ' name width minus HW126. Caption plus box therefore span exactly the name label's
            ' width.
            LblAbr2R1Betr.Top = LblAbr2R1Name.Top + LblAbr2R1Name.Height
            LblAbr2R1Betr.Height = HH24
            LblAbr2R1Betr.Width = HW126
            LblAbr2R1Betr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblAbr2R1Betr.Text = "Summe EUR"

            TxtAbr2R1Betr.Left = LblAbr2R1Betr.Left + LblAbr2R1Betr.Width
            TxtAbr2R1Betr.Top = LblAbr2R1Betr.Top
            TxtAbr2R1Betr.Height = HH24
            ' If LblAbr2R1Name.Width were smaller than HW126, this width would be negative, so the
            ' group width must exceed HW126 + HW18.
            TxtAbr2R1Betr.Width = LblAbr2R1Name.Width - LblAbr2R1Betr.Width

            LblAbr2R1Auft.Left = HW6
            ' The allocation-type label adds an extra HW6 gap under the amount row. It takes the
            ' caption width, so it lines up with "Summe EUR" above it.
            LblAbr2R1Auft.Top = TxtAbr2R1Betr.Top + TxtAbr2R1Betr.Height + HW6
            LblAbr2R1Auft.Height = HH24
            LblAbr2R1Auft.Width = LblAbr2R1Betr.Width
            LblAbr2R1Auft.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            ' The sixteen radio buttons stack HH24 apart, starting directly under the Auft label.
            ' Each one takes its Top from the button above it, so their order is GA1 to GA5,
            ' EhtAnz, QM, GarAnz, StpAnz, then Zus1 to Zus7. With, say, HH24 = 24 and the Auft
            ' label ending at 102, the last button's top is 102 + 15 × 24 = 462. It ends at 486,
            ' inside a group of height 510. Adding a button means checking that the total still
            ' fits in HH510.
            RadioAbr2R1GA1.Left = HW9
            RadioAbr2R1GA1.Top = LblAbr2R1Auft.Top + LblAbr2R1Auft.Height
            RadioAbr2R1GA1.Height = HH24
            ' All radio widths chain back to RadioAbr2R1GA1.Width, a fixed HW210 that does not
            ' follow the group width. On narrow screens, radio captions can therefore reach past
            ' the group's right edge.
            RadioAbr2R1GA1.Width = HW210

            RadioAbr2R1GA2.Left = HW9
            RadioAbr2R1GA2.Top = RadioAbr2R1GA1.Top + HH24
            RadioAbr2R1GA2.Height = HH24
            RadioAbr2R1GA2.Width = RadioAbr2R1GA1.Width

            RadioAbr2R1GA3.Left = HW9
            RadioAbr2R1GA3.Top = RadioAbr2R1GA2.Top + HH24
            RadioAbr2R1GA3.Height = HH24
            RadioAbr2R1GA3.Width = RadioAbr2R1GA1.Width

            RadioAbr2R1GA4.Left = HW9
            RadioAbr2R1GA4.Top = RadioAbr2R1GA3.Top + HH24
            RadioAbr2R1GA4.Height = HH24
            RadioAbr2R1GA4.Width = RadioAbr2R1GA1.Width

            RadioAbr2R1GA5.Left = HW9
            RadioAbr2R1GA5.Top = RadioAbr2R1GA4.Top + HH24
            RadioAbr2R1GA5.Height = HH24
            RadioAbr2R1GA5.Width = RadioAbr2R1GA1.Width

            RadioAbr2R1EhtAnz.Left = HW9
            RadioAbr2R1EhtAnz.Top = RadioAbr2R1GA5.Top + HH24
            RadioAbr2R1EhtAnz.Height = HH24
            RadioAbr2R1EhtAnz.Width = RadioAbr2R1GA1.Width

            RadioAbr2R1QM.Left = HW9
            RadioAbr2R1QM.Top = RadioAbr2R1EhtAnz.Top + HH24
            RadioAbr2R1QM.Height = HH24
            RadioAbr2R1QM.Width = RadioAbr2R1GA1.Width

            RadioAbr2R1GarAnz.Left = HW9
            RadioAbr2R1GarAnz.Top = RadioAbr2R1QM.Top + HH24
            RadioAbr2R1GarAnz.Height = HH24
            RadioAbr2R1GarAnz.Width = RadioAbr2R1GA1.Width

            RadioAbr2R1StpAnz.Left = HW9
            RadioAbr2R1StpAnz.Top = RadioAbr2R1GarAnz.Top + HH24
            RadioAbr2R1StpAnz.Height = HH24
            RadioAbr2R1StpAnz.Width = RadioAbr2R1GA1.Width

            RadioAbr2R1Zus1.Left = HW9
            RadioAbr2R1Zus1.Top = RadioAbr2R1StpAnz.Top + HH24
            RadioAbr2R1Zus1.Height = HH24
            RadioAbr2R1Zus1.Width = RadioAbr2R1GA1.Width

            RadioAbr2R1Zus2.Left = HW9
            RadioAbr2R1Zus2.Top = RadioAbr2R1Zus1.Top + HH24
            RadioAbr2R1Zus2.Height = HH24
            RadioAbr2R1Zus2.Width = RadioAbr2R1GA1.Width

            RadioAbr2R1Zus3.Left = HW9
            RadioAbr2R1Zus3.Top = RadioAbr2R1Zus2.Top + HH24
            RadioAbr2R1Zus3.Height = HH24
            RadioAbr2R1Zus3.Width = RadioAbr2R1GA1.Width

            RadioAbr2R1Zus4.Left = HW9
            RadioAbr2R1Zus4.Top = RadioAbr2R1Zus3.Top + HH24
            RadioAbr2R1Zus4.Height = HH24
            RadioAbr2R1Zus4.Width = RadioAbr2R1GA1.Width

            RadioAbr2R1Zus5.Left = HW9
            RadioAbr2R1Zus5.Top = RadioAbr2R1Zus4.Top + HH24
            RadioAbr2R1Zus5.Height = HH24
            RadioAbr2R1Zus5.Width = RadioAbr2R1GA1.Width

            RadioAbr2R1Zus6.Left = HW9
            RadioAbr2R1Zus6.Top = RadioAbr2R1Zus5.Top + HH24
            RadioAbr2R1Zus6.Height = HH24
            RadioAbr2R1Zus6.Width = RadioAbr2R1GA1.Width

            RadioAbr2R1Zus7.Left = HW9
            RadioAbr2R1Zus7.Top = RadioAbr2R1Zus6.Top + HH24
            RadioAbr2R1Zus7.Height = HH24
            RadioAbr2R1Zus7.Width = RadioAbr2R1GA1.Width


            ' *** Zuweisung Zeile 2
            GroupAbr2R2.Left = GroupAbr2R1.Left + GroupAbr2R1.Width + HW6
            GroupAbr2R2.Top = GroupAbr2R1.Top
            GroupAbr2R2.Height = GroupAbr2R1.Height
            GroupAbr2R2.Width = GroupAbr2R1.Width

            LblAbr2R2Name.Left = HW6
            LblAbr2R2Name.Top = HH24
            LblAbr2R2Name.Height = HH24
            ' Inside the group, every control copies the matching control in column one rather
            ' than computing its own values. Column one's controls must therefore be placed before
            ' this point, or these copies would pick up designer defaults.
            LblAbr2R2Name.Width = LblAbr2R1Name.Width
            LblAbr2R2Name.Text = HObjRueckBez2
            LblAbr2R2Name.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblAbr2R2Name.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            LblAbr2R2NameHilfe.Left = LblAbr2R2Name.Left + LblAbr2R2Name.Width - HW18
            LblAbr2R2NameHilfe.Top = LblAbr2R2Name.Top
            LblAbr2R2NameHilfe.Height = LblAbr2R2Name.Height
            LblAbr2R2NameHilfe.Width = HW18

            LblAbr2R2Betr.Left = HW6
            LblAbr2R2Betr.Top = LblAbr2R1Betr.Top
            LblAbr2R2Betr.Height = HH24
            LblAbr2R2Betr.Width = LblAbr2R1Betr.Width
            LblAbr2R2Betr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            ' Copies "Summe EUR" from column one, which was set a few lines earlier. Changing the
            ' caption there changes all four columns.
            LblAbr2R2Betr.Text = LblAbr2R1Betr.Text

            TxtAbr2R2Betr.Left = TxtAbr2R1Betr.Left
            TxtAbr2R2Betr.Top = TxtAbr2R1Betr.Top
            TxtAbr2R2Betr.Height = HH24
            TxtAbr2R2Betr.Width = TxtAbr2R1Betr.Width

            LblAbr2R2Auft.Left = HW6
            LblAbr2R2Auft.Top = LblAbr2R1Auft.Top
            LblAbr2R2Auft.Height = HH24
            LblAbr2R2Auft.Width = LblAbr2R1Auft.Width
            LblAbr2R2Auft.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            ' Column one's Auft label never gets a Text in this method, so columns two to four
            ' inherit whatever text it holds when the form loads.
            LblAbr2R2Auft.Text = LblAbr2R1Auft.Text

            RadioAbr2R2GA1.Left = HW9
            ' The tops repeat column one button by button rather than chaining within this column,
            ' so all four columns line up row for row.
            RadioAbr2R2GA1.Top = RadioAbr2R1GA1.Top
            RadioAbr2R2GA1.Height = HH24
            RadioAbr2R2GA1.Width = RadioAbr2R1GA1.Width

            RadioAbr2R2GA2.Left = HW9
            RadioAbr2R2GA2.Top = RadioAbr2R1GA2.Top
            RadioAbr2R2GA2.Height = HH24
            RadioAbr2R2GA2.Width = RadioAbr2R2GA1.Width

            RadioAbr2R2GA3.Left = HW9
            RadioAbr2R2GA3.Top = RadioAbr2R1GA3.Top
            RadioAbr2R2GA3.Height = HH24
            RadioAbr2R2GA3.Width = RadioAbr2R2GA1.Width

            RadioAbr2R2GA4.Left = HW9
            RadioAbr2R2GA4.Top = RadioAbr2R1GA4.Top
            RadioAbr2R2GA4.Height = HH24
            RadioAbr2R2GA4.Width = RadioAbr2R2GA1.Width

            RadioAbr2R2GA5.Left = HW9
            RadioAbr2R2GA5.Top = RadioAbr2R1GA5.Top
            RadioAbr2R2GA5.Height = HH24
            RadioAbr2R2GA5.Width = RadioAbr2R2GA1.Width

            RadioAbr2R2EhtAnz.Left = HW9
            RadioAbr2R2EhtAnz.Top = RadioAbr2R1EhtAnz.Top
            RadioAbr2R2EhtAnz.Height = HH24
            RadioAbr2R2EhtAnz.Width = RadioAbr2R2GA1.Width

            RadioAbr2R2QM.Left = HW9
            RadioAbr2R2QM.Top = RadioAbr2R1QM.Top
            RadioAbr2R2QM.Height = HH24
            RadioAbr2R2QM.Width = RadioAbr2R2GA1.Width

            RadioAbr2R2GarAnz.Left = HW9
            RadioAbr2R2GarAnz.Top = RadioAbr2R1GarAnz.Top
            RadioAbr2R2GarAnz.Height = HH24
            RadioAbr2R2GarAnz.Width = RadioAbr2R2GA1.Width

            RadioAbr2R2StpAnz.Left = HW9
            RadioAbr2R2StpAnz.Top = RadioAbr2R1StpAnz.Top
            RadioAbr2R2StpAnz.Height = HH24
            RadioAbr2R2StpAnz.Width = RadioAbr2R2GA1.Width

            RadioAbr2R2Zus1.Left = HW9
            RadioAbr2R2Zus1.Top = RadioAbr2R1Zus1.Top
            RadioAbr2R2Zus1.Height = HH24
            RadioAbr2R2Zus1.Width = RadioAbr2R2GA1.Width

            RadioAbr2R2Zus2.Left = HW9
            RadioAbr2R2Zus2.Top = RadioAbr2R1Zus2.Top
            RadioAbr2R2Zus2.Height = HH24
            RadioAbr2R2Zus2.Width = RadioAbr2R2GA1.Width

            RadioAbr2R2Zus3.Left = HW9
            RadioAbr2R2Zus3.Top = RadioAbr2R1Zus3.Top
            RadioAbr2R2Zus3.Height = HH24
            RadioAbr2R2Zus3.Width = RadioAbr2R2GA1.Width

            RadioAbr2R2Zus4.Left = HW9
            RadioAbr2R2Zus4.Top = RadioAbr2R1Zus4.Top
            RadioAbr2R2Zus4.Height = HH24
            RadioAbr2R2Zus4.Width = RadioAbr2R2GA1.Width

            RadioAbr2R2Zus5.Left = HW9
            RadioAbr2R2Zus5.Top = RadioAbr2R1Zus5.Top
            RadioAbr2R2Zus5.Height = HH24
            RadioAbr2R2Zus5.Width = RadioAbr2R2GA1.Width

            RadioAbr2R2Zus6.Left = HW9
            RadioAbr2R2Zus6.Top = RadioAbr2R1Zus6.Top
            RadioAbr2R2Zus6.Height = HH24
            RadioAbr2R2Zus6.Width = RadioAbr2R2GA1.Width

            RadioAbr2R2Zus7.Left = HW9
            RadioAbr2R2Zus7.Top = RadioAbr2R1Zus7.Top
            RadioAbr2R2Zus7.Height = HH24
            RadioAbr2R2Zus7.Width = RadioAbr2R2GA1.Width

            ' *** Zuweisung Zeile 3
30:
            ' Same scheme as column two, one more HW6 step to the right.
            GroupAbr2R3.Left = GroupAbr2R2.Left + GroupAbr2R2.Width + HW6
            GroupAbr2R3.Top = GroupAbr2R1.Top
            GroupAbr2R3.Height = GroupAbr2R1.Height
            GroupAbr2R3.Width = GroupAbr2R1.Width

            LblAbr2R3Name.Left = HW6
            LblAbr2R3Name.Top = HH24
            LblAbr2R3Name.Height = HH24
            LblAbr2R3Name.Width = LblAbr2R1Name.Width
            LblAbr2R3Name.Text = HObjRueckBez3
            LblAbr2R3Name.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblAbr2R3Name.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            LblAbr2R3NameHilfe.Left = LblAbr2R3Name.Left + LblAbr2R3Name.Width - HW18
            LblAbr2R3NameHilfe.Top = LblAbr2R3Name.Top
            LblAbr2R3NameHilfe.Height = LblAbr2R3Name.Height
            LblAbr2R3NameHilfe.Width = HW18

            LblAbr2R3Betr.Left = HW6
            LblAbr2R3Betr.Top = LblAbr2R1Betr.Top
            LblAbr2R3Betr.Height = HH24
            LblAbr2R3Betr.Width = LblAbr2R1Betr.Width
            LblAbr2R3Betr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblAbr2R3Betr.Text = LblAbr2R1Betr.Text

            TxtAbr2R3Betr.Left = TxtAbr2R1Betr.Left
            TxtAbr2R3Betr.Top = TxtAbr2R1Betr.Top
            TxtAbr2R3Betr.Height = HH24
            TxtAbr2R3Betr.Width = TxtAbr2R1Betr.Width

            LblAbr2R3Auft.Left = HW6
            LblAbr2R3Auft.Top = LblAbr2R1Auft.Top
            LblAbr2R3Auft.Height = HH24
            LblAbr2R3Auft.Width = LblAbr2R1Auft.Width
            LblAbr2R3Auft.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblAbr2R3Auft.Text = LblAbr2R1Auft.Text

            RadioAbr2R3GA1.Left = HW9
            RadioAbr2R3GA1.Top = RadioAbr2R1GA1.Top
            RadioAbr2R3GA1.Height = HH24
            RadioAbr2R3GA1.Width = RadioAbr2R1GA1.Width

            RadioAbr2R3GA2.Left = HW9
            RadioAbr2R3GA2.Top = RadioAbr2R1GA2.Top
            RadioAbr2R3GA2.Height = HH24
            RadioAbr2R3GA2.Width = RadioAbr2R3GA1.Width

            RadioAbr2R3GA3.Left = HW9
            RadioAbr2R3GA3.Top = RadioAbr2R1GA3.Top
            RadioAbr2R3GA3.Height = HH24
            RadioAbr2R3GA3.Width = RadioAbr2R3GA1.Width

            RadioAbr2R3GA4.Left = HW9
            RadioAbr2R3GA4.Top = RadioAbr2R1GA4.Top
            RadioAbr2R3GA4.Height = HH24
            RadioAbr2R3GA4.Width = RadioAbr2R3GA1.Width

            RadioAbr2R3GA5.Left = HW9
            RadioAbr2R3GA5.Top = RadioAbr2R1GA5.Top
            RadioAbr2R3GA5.Height = HH24
            RadioAbr2R3GA5.Width = RadioAbr2R3GA1.Width

            RadioAbr2R3EhtAnz.Left = HW9
            RadioAbr2R3EhtAnz.Top = RadioAbr2R1EhtAnz.Top
            RadioAbr2R3EhtAnz.Height = HH24
            RadioAbr2R3EhtAnz.Width = RadioAbr2R3GA1.Width

            RadioAbr2R3QM.Left = HW9
            RadioAbr2R3QM.Top = RadioAbr2R1QM.Top
            RadioAbr2R3QM.Height = HH24
            RadioAbr2R3QM.Width = RadioAbr2R3GA1.Width

            RadioAbr2R3GarAnz.Left = HW9
            RadioAbr2R3GarAnz.Top = RadioAbr2R1GarAnz.Top
            RadioAbr2R3GarAnz.Height = HH24
            RadioAbr2R3GarAnz.Width = RadioAbr2R3GA1.Width

            RadioAbr2R3StpAnz.Left = HW9
            RadioAbr2R3StpAnz.Top = RadioAbr2R1StpAnz.Top
            RadioAbr2R3StpAnz.Height = HH24
            RadioAbr2R3StpAnz.Width = RadioAbr2R3GA1.Width

            RadioAbr2R3Zus1.Left = HW9
            RadioAbr2R3Zus1.Top = RadioAbr2R1Zus1.Top
            RadioAbr2R3Zus1.Height = HH24
            RadioAbr2R3Zus1.Width = RadioAbr2R3GA1.Width

            RadioAbr2R3Zus2.Left = HW9
            RadioAbr2R3Zus2.Top = RadioAbr2R1Zus2.Top
            RadioAbr2R3Zus2.Height = HH24
            RadioAbr2R3Zus2.Width = RadioAbr2R3GA1.Width

            RadioAbr2R3Zus3.Left = HW9
            RadioAbr2R3Zus3.Top = RadioAbr2R1Zus3.Top
            RadioAbr2R3Zus3.Height = HH24
            RadioAbr2R3Zus3.Width = RadioAbr2R3GA1.Width

            RadioAbr2R3Zus4.Left = HW9
            RadioAbr2R3Zus4.Top = RadioAbr2R1Zus4.Top
            RadioAbr2R3Zus4.Height = HH24
            RadioAbr2R3Zus4.Width = RadioAbr2R3GA1.Width

            RadioAbr2R3Zus5.Left = HW9
            RadioAbr2R3Zus5.Top = RadioAbr2R1Zus5.Top
            RadioAbr2R3Zus5.Height = HH24
            RadioAbr2R3Zus5.Width = RadioAbr2R3GA1.Width

            RadioAbr2R3Zus6.Left = HW9
            RadioAbr2R3Zus6.Top = RadioAbr2R1Zus6.Top
            RadioAbr2R3Zus6.Height = HH24
            RadioAbr2R3Zus6.Width = RadioAbr2R3GA1.Width

            RadioAbr2R3Zus7.Left = HW9
            RadioAbr2R3Zus7.Top = RadioAbr2R1Zus7.Top
            RadioAbr2R3Zus7.Height = HH24
            RadioAbr2R3Zus7.Width = RadioAbr2R3GA1.Width


            ' *** Zuweisung Zeile 4
40:
            ' The fourth column is placed last. Its right edge is at 3 × (column width + HW6) +
            ' column width, which is the width check worked out on the first column.
            GroupAbr2R4.Left = GroupAbr2R3.Left + GroupAbr2R3.Width + HW6
            GroupAbr2R4.Top = GroupAbr2R1.Top
            GroupAbr2R4.Height = GroupAbr2R1.Height
            GroupAbr2R4.Width = GroupAbr2R1.Width

            LblAbr2R4Name.Left = HW6
            LblAbr2R4Name.Top = HH24
            LblAbr2R4Name.Height = HH24
            LblAbr2R4Name.Width = LblAbr2R1Name.Width
            LblAbr2R4Name.Text = HObjRueckBez4
            LblAbr2R4Name.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblAbr2R4Name.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            LblAbr2R4NameHilfe.Left = LblAbr2R4Name.Left + LblAbr2R4Name.Width - HW18
            LblAbr2R4NameHilfe.Top = LblAbr2R4Name.Top
            LblAbr2R4NameHilfe.Height = LblAbr2R4Name.Height
            LblAbr2R4NameHilfe.Width = HW18

            LblAbr2R4Betr.Left = HW6
            LblAbr2R4Betr.Top = LblAbr2R1Betr.Top
            LblAbr2R4Betr.Height = HH24
            LblAbr2R4Betr.Width = LblAbr2R1Betr.Width
            LblAbr2R4Betr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblAbr2R4Betr.Text = LblAbr2R1Betr.Text

            TxtAbr2R4Betr.Left = TxtAbr2R1Betr.Left
            TxtAbr2R4Betr.Top = TxtAbr2R1Betr.Top
            TxtAbr2R4Betr.Height = HH24
            TxtAbr2R4Betr.Width = TxtAbr2R1Betr.Width

            LblAbr2R4Auft.Left = HW6
            LblAbr2R4Auft.Top = LblAbr2R1Auft.Top
            LblAbr2R4Auft.Height = HH24
            LblAbr2R4Auft.Width = LblAbr2R1Auft.Width
            LblAbr2R4Auft.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblAbr2R4Auft.Text = LblAbr2R1Auft.Text

            RadioAbr2R4GA1.Left = HW9
            RadioAbr2R4GA1.Top = RadioAbr2R1GA1.Top
            RadioAbr2R4GA1.Height = HH24
            RadioAbr2R4GA1.Width = RadioAbr2R1GA1.Width

            RadioAbr2R4GA2.Left = HW9
            RadioAbr2R4GA2.Top = RadioAbr2R1GA2.Top
            RadioAbr2R4GA2.Height = HH24
            ' Column four's radio widths are copied from column three's first radio, which itself
            ' equals column one's HW210. All four columns therefore still share one width.
            RadioAbr2R4GA2.Width = RadioAbr2R3GA1.Width

            RadioAbr2R4GA3.Left = HW9
            RadioAbr2R4GA3.Top = RadioAbr2R1GA3.Top
            RadioAbr2R4GA3.Height = HH24
            RadioAbr2R4GA3.Width = RadioAbr2R3GA1.Width

            RadioAbr2R4GA4.Left = HW9
            RadioAbr2R4GA4.Top = RadioAbr2R1GA4.Top
            RadioAbr2R4GA4.Height = HH24
            RadioAbr2R4GA4.Width = RadioAbr2R3GA1.Width

            RadioAbr2R4GA5.Left = HW9
            RadioAbr2R4GA5.Top = RadioAbr2R1GA5.Top
            RadioAbr2R4GA5.Height = HH24
            RadioAbr2R4GA5.Width = RadioAbr2R3GA1.Width

            RadioAbr2R4EhtAnz.Left = HW9
            RadioAbr2R4EhtAnz.Top = RadioAbr2R1EhtAnz.Top
            RadioAbr2R4EhtAnz.Height = HH24
            RadioAbr2R4EhtAnz.Width = RadioAbr2R3GA1.Width

            RadioAbr2R4QM.Left = HW9
            RadioAbr2R4QM.Top = RadioAbr2R1QM.Top
            RadioAbr2R4QM.Height = HH24
            RadioAbr2R4QM.Width = RadioAbr2R3GA1.Width

            RadioAbr2R4GarAnz.Left = HW9
            RadioAbr2R4GarAnz.Top = RadioAbr2R1GarAnz.Top
            RadioAbr2R4GarAnz.Height = HH24
            RadioAbr2R4GarAnz.Width = RadioAbr2R3GA1.Width

            RadioAbr2R4StpAnz.Left = HW9
            RadioAbr2R4StpAnz.Top = RadioAbr2R1StpAnz.Top
            RadioAbr2R4StpAnz.Height = HH24
            RadioAbr2R4StpAnz.Width = RadioAbr2R3GA1.Width

            RadioAbr2R4Zus1.Left = HW9
            RadioAbr2R4Zus1.Top = RadioAbr2R1Zus1.Top
            RadioAbr2R4Zus1.Height = HH24
            RadioAbr2R4Zus1.Width = RadioAbr2R3GA1.Width

            RadioAbr2R4Zus2.Left = HW9
            RadioAbr2R4Zus2.Top = RadioAbr2R1Zus2.Top
            RadioAbr2R4Zus2.Height = HH24
            RadioAbr2R4Zus2.Width = RadioAbr2R3GA1.Width

            RadioAbr2R4Zus3.Left = HW9
            RadioAbr2R4Zus3.Top = RadioAbr2R1Zus3.Top
            RadioAbr2R4Zus3.Height = HH24
            RadioAbr2R4Zus3.Width = RadioAbr2R3GA1.Width

            RadioAbr2R4Zus4.Left = HW9
            RadioAbr2R4Zus4.Top = RadioAbr2R1Zus4.Top
            RadioAbr2R4Zus4.Height = HH24
            RadioAbr2R4Zus4.Width = RadioAbr2R3GA1.Width

            RadioAbr2R4Zus5.Left = HW9
            RadioAbr2R4Zus5.Top = RadioAbr2R1Zus5.Top
            RadioAbr2R4Zus5.Height = HH24
            RadioAbr2R4Zus5.Width = RadioAbr2R3GA1.Width

            RadioAbr2R4Zus6.Left = HW9
            RadioAbr2R4Zus6.Top = RadioAbr2R1Zus6.Top
            RadioAbr2R4Zus6.Height = HH24
            RadioAbr2R4Zus6.Width = RadioAbr2R3GA1.Width

            RadioAbr2R4Zus7.Left = HW9
            RadioAbr2R4Zus7.Top = RadioAbr2R1Zus7.Top
            RadioAbr2R4Zus7.Height = HH24
            RadioAbr2R4Zus7.Width = RadioAbr2R3GA1.Width


            ' *** Zuweisung Buttons
            ButtonAbr2Zurueck.Left = GroupAbr2R2.Left
            ' Top uses column two's Top plus column four's Height. Because every group copied its
            ' Height from column one, this places the buttons HH6 below the bottom of the columns.
            ButtonAbr2Zurueck.Top = GroupAbr2R2.Top + GroupAbr2R4.Height + HH6
            ButtonAbr2Zurueck.Height = HH30
            ButtonAbr2Zurueck.Width = GroupAbr2R2.Width
            ButtonAbr2Zurueck.BackColor = Color.White
            ButtonAbr2Zurueck.ForeColor = Color.Black

            ' The back and forward buttons sit under the two middle columns and are each exactly
            ' one column wide, so they stay centred under the four columns.
            ButtonAbr2Vor.Left = GroupAbr2R3.Left
            ButtonAbr2Vor.Top = ButtonAbr2Zurueck.Top
            ButtonAbr2Vor.Height = ButtonAbr2Zurueck.Height
            ButtonAbr2Vor.Width = GroupAbr2R3.Width
            ButtonAbr2Vor.BackColor = Color.White
            ButtonAbr2Vor.ForeColor = Color.Black

            ' **************************************
            ' *** Formularobjekte beschriften
            ' **************************************
            ' *** Gruppe 1
            RadioAbr2R1GA1.Text = HObjGA1Name
            ' All four columns get the same captions, so a given row means the same allocation
            ' type in each column. GA1 to GA5 take the names from HObjGA1Name to HObjGA5Name. The
            ' EhtAnz, QM, GarAnz and StpAnz buttons keep their designer text.
            RadioAbr2R1GA2.Text = HObjGA2Name
            RadioAbr2R1GA3.Text = HObjGA3Name
            RadioAbr2R1GA4.Text = HObjGA4Name
            RadioAbr2R1GA5.Text = HObjGA5Name

            ' The seven extra allocation rows are labelled from HObjKBezZus1 to HObjKBezZus7. An
            ' empty value leaves a radio button showing no caption.
            RadioAbr2R1Zus1.Text = HObjKBezZus1
            RadioAbr2R1Zus2.Text = HObjKBezZus2
            RadioAbr2R1Zus3.Text = HObjKBezZus3
            RadioAbr2R1Zus4.Text = HObjKBezZus4
            RadioAbr2R1Zus5.Text = HObjKBezZus5
            RadioAbr2R1Zus6.Text = HObjKBezZus6
            RadioAbr2R1Zus7.Text = HObjKBezZus7

            ' *** Gruppe 2
            RadioAbr2R2GA1.Text = HObjGA1Name
            RadioAbr2R2GA2.Text = HObjGA2Name
            RadioAbr2R2GA3.Text = HObjGA3Name
            RadioAbr2R2GA4.Text = HObjGA4Name
            RadioAbr2R2GA5.Text = HObjGA5Name

            RadioAbr2R2Zus1.Text = HObjKBezZus1
            RadioAbr2R2Zus2.Text = HObjKBezZus2
            RadioAbr2R2Zus3.Text = HObjKBezZus3
            RadioAbr2R2Zus4.Text = HObjKBezZus4
            RadioAbr2R2Zus5.Text = HObjKBezZus5
            RadioAbr2R2Zus6.Text = HObjKBezZus6
            RadioAbr2R2Zus7.Text = HObjKBezZus7

            ' *** Gruppe 3
            RadioAbr2R3GA1.Text = HObjGA1Name
            RadioAbr2R3GA2.Text = HObjGA2Name
            RadioAbr2R3GA3.Text = HObjGA3Name
            RadioAbr2R3GA4.Text = HObjGA4Name
            RadioAbr2R3GA5.Text = HObjGA5Name

            RadioAbr2R3Zus1.Text = HObjKBezZus1
            RadioAbr2R3Zus2.Text = HObjKBezZus2
            RadioAbr2R3Zus3.Text = HObjKBezZus3
            RadioAbr2R3Zus4.Text = HObjKBezZus4
            RadioAbr2R3Zus5.Text = HObjKBezZus5
            RadioAbr2R3Zus6.Text = HObjKBezZus6
            RadioAbr2R3Zus7.Text = HObjKBezZus7

            ' *** Gruppe 4
            RadioAbr2R4GA1.Text = HObjGA1Name
            RadioAbr2R4GA2.Text = HObjGA2Name
            RadioAbr2R4GA3.Text = HObjGA3Name
            RadioAbr2R4GA4.Text = HObjGA4Name
            RadioAbr2R4GA5.Text = HObjGA5Name

            RadioAbr2R4Zus1.Text = HObjKBezZus1
            RadioAbr2R4Zus2.Text = HObjKBezZus2
            RadioAbr2R4Zus3.Text = HObjKBezZus3
            RadioAbr2R4Zus4.Text = HObjKBezZus4
            RadioAbr2R4Zus5.Text = HObjKBezZus5
            RadioAbr2R4Zus6.Text = HObjKBezZus6
            RadioAbr2R4Zus7.Text = HObjKBezZus7

            ' **************************************
            ' *** Werte und Auftragsarten eintragen
            ' **************************************
            ' *** Auftragsart und Wert einfüllen
            ' *** Gruppe 1
            HNumD = HAbr2RueckSu1
            TxtAbr2R1Betr.Text = FunNumDru72(HNumD)

            ' Maps the stored allocation code to one radio button. Codes 10 to 14 select GA1 to
            ' GA5, 1 selects EhtAnz, 2 GarAnz, 3 QM, 28 StpAnz, and 15 to 21 select Zus1 to Zus7.
            ' For example, HRueckAuft1 = 17 checks RadioAbr2R1Zus3. Because all these buttons
            ' share one group box, Windows Forms clears any other checked button in the same box,
            ' so each column ends with exactly one selection.
            Select Case HRueckAuft1
                Case Is = 10
                    RadioAbr2R1GA1.Checked = True
                Case Is = 11
                    RadioAbr2R1GA2.Checked = True
                Case Is = 12
                    RadioAbr2R1GA3.Checked = True
                Case Is = 13
                    RadioAbr2R1GA4.Checked = True
                Case Is = 14
                    RadioAbr2R1GA5.Checked = True
                Case Is = 1
                    RadioAbr2R1EhtAnz.Checked = True
                Case Is = 3
                    RadioAbr2R1QM.Checked = True
                Case Is = 2
                    RadioAbr2R1GarAnz.Checked = True
                Case Is = 28
                    RadioAbr2R1StpAnz.Checked = True

                Case Is = 15
                    RadioAbr2R1Zus1.Checked = True
                Case Is = 16
                    RadioAbr2R1Zus2.Checked = True
                Case Is = 17
                    RadioAbr2R1Zus3.Checked = True
                Case Is = 18
                    RadioAbr2R1Zus4.Checked = True
                Case Is = 19
                    RadioAbr2R1Zus5.Checked = True
                Case Is = 20
                    RadioAbr2R1Zus6.Checked = True
                Case Is = 21
                    RadioAbr2R1Zus7.Checked = True
                Case Else
                    ' Any code outside the listed ones, including 0 for a reserve never assigned a
                    ' type, falls back to the first allocation type.
                    RadioAbr2R1GA1.Checked = True
            End Select


            ' *** Gruppe 2
            HNumD = HAbr2RueckSu2
            ' Same as column one, using the second reserve's sum and code.
            TxtAbr2R2Betr.Text = FunNumDru72(HNumD)

            ' The code table must stay identical in all four Select blocks. A new code added to
            ' only one column would make the other columns fall through to GA1.
            Select Case HRueckAuft2
                Case Is = 10
                    RadioAbr2R2GA1.Checked = True
                Case Is = 11
                    RadioAbr2R2GA2.Checked = True
                Case Is = 12
                    RadioAbr2R2GA3.Checked = True
                Case Is = 13
                    RadioAbr2R2GA4.Checked = True
                Case Is = 14
                    RadioAbr2R2GA5.Checked = True
                Case Is = 1
                    RadioAbr2R2EhtAnz.Checked = True
                Case Is = 3
                    RadioAbr2R2QM.Checked = True
                Case Is = 2
                    RadioAbr2R2GarAnz.Checked = True
                Case Is = 28
                    RadioAbr2R2StpAnz.Checked = True

                Case Is = 15
                    RadioAbr2R2Zus1.Checked = True
                Case Is = 16
                    RadioAbr2R2Zus2.Checked = True
                Case Is = 17
                    RadioAbr2R2Zus3.Checked = True
                Case Is = 18
                    RadioAbr2R2Zus4.Checked = True
                Case Is = 19
                    RadioAbr2R2Zus5.Checked = True
                Case Is = 20
                    RadioAbr2R2Zus6.Checked = True
                Case Is = 21
                    RadioAbr2R2Zus7.Checked = True
                Case Else
                    RadioAbr2R2GA1.Checked = True
            End Select


            ' *** Gruppe 3
            HNumD = HAbr2RueckSu3
            ' Same as column one, using the third reserve's sum and code.
            TxtAbr2R3Betr.Text = FunNumDru72(HNumD)

            Select Case HRueckAuft3
                Case Is = 10
                    RadioAbr2R3GA1.Checked = True
                Case Is = 11
                    RadioAbr2R3GA2.Checked = True
                Case Is = 12
                    RadioAbr2R3GA3.Checked = True
                Case Is = 13
                    RadioAbr2R3GA4.Checked = True
                Case Is = 14
                    RadioAbr2R3GA5.Checked = True
                Case Is = 1
                    RadioAbr2R3EhtAnz.Checked = True
                Case Is = 3
                    RadioAbr2R3QM.Checked = True
                Case Is = 2
                    RadioAbr2R3GarAnz.Checked = True
                Case Is = 28
                    RadioAbr2R3StpAnz.Checked = True

                Case Is = 15
                    RadioAbr2R3Zus1.Checked = True
                Case Is = 16
                    RadioAbr2R3Zus2.Checked = True
                Case Is = 17
                    RadioAbr2R3Zus3.Checked = True
                Case Is = 18
                    RadioAbr2R3Zus4.Checked = True
                Case Is = 19
                    RadioAbr2R3Zus5.Checked = True
                Case Is = 20
                    RadioAbr2R3Zus6.Checked = True
                Case Is = 21
                    RadioAbr2R3Zus7.Checked = True
                Case Else
                    RadioAbr2R3GA1.Checked = True
            End Select


            ' *** Gruppe 4
            HNumD = HAbr2RueckSu4
            ' Same as column one, using the fourth reserve's sum and code.
            TxtAbr2R4Betr.Text = FunNumDru72(HNumD)

            ' The Case Else default to GA1 means this form always shows some selection, even if
            ' the stored code was invalid.
            Select Case HRueckAuft4
                Case Is = 10
                    RadioAbr2R4GA1.Checked = True
                Case Is = 11
                    RadioAbr2R4GA2.Checked = True
                Case Is = 12
                    RadioAbr2R4GA3.Checked = True
                Case Is = 13
                    RadioAbr2R4GA4.Checked = True
                Case Is = 14
                    RadioAbr2R4GA5.Checked = True
                Case Is = 1
                    RadioAbr2R4EhtAnz.Checked = True
                Case Is = 3
                    RadioAbr2R4QM.Checked = True
                Case Is = 2
                    RadioAbr2R4GarAnz.Checked = True
                Case Is = 28
                    RadioAbr2R4StpAnz.Checked = True

                Case Is = 15
                    RadioAbr2R4Zus1.Checked = True
                Case Is = 16
                    RadioAbr2R4Zus2.Checked = True
                Case Is = 17
                    RadioAbr2R4Zus3.Checked = True
                Case Is = 18
                    RadioAbr2R4Zus4.Checked = True
                Case Is = 19
                    RadioAbr2R4Zus5.Checked = True
                Case Is = 20
                    RadioAbr2R4Zus6.Checked = True
                Case Is = 21
                    RadioAbr2R4Zus7.Checked = True
                Case Else
                    RadioAbr2R4GA1.Checked = True
            End Select


            ' ******************************
            ' *** End Prozedur
            ' ******************************

        Catch excpt As Exception
            ' The error text names this form through its Name property and appends Err.Erl. The
            ' numeric labels 10, 20, 30 and 40 in this method mark the sections of the layout. The
            ' text is handed over in the shared HSubFehlerText1 variable, which SubFehlermeldung
            ' is called with right after.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Load !" & vbNewLine &
                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose with no arguments closes every file opened through the VB file functions.
            ' The End statement that follows stops the whole application at once, without running
            ' the usual form closing events.
            FileClose()
            End
        End Try
    End Sub
End Class
