' Lays out the controls of TabPage0 on the H5PObj1 form: a coloured heading, the ObjNr row with
' the E/M radio panel, the Str, PLZ/Ort and owner rows, phone and Handy pairs, a date picker with
' the UStIdNr field, and a four-row table of reserve designations and amounts. Rows are chained,
' so each Top comes from the row above it (Top + Height, sometimes plus a gap), and inputs line up
' on TxtObj1Tab0ObjNr.Left. Heights and row offsets come from LblObj1Tab0ObjNr, so statement order
' matters: a control must be placed before any control that reads its position. Any exception ends
' the application.
Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

#Region "Sub SubObj1Tab0Aufbau"
    ''' <summary>
    ''' Works in absolute coordinates computed top to bottom, and each value is read from controls
    ''' placed earlier in the same pass. The heading width depends on TabPage0.Width at call time,
    ''' so running this before the tab page has its final size leaves the heading too wide or too
    ''' narrow.
    ''' </summary>
    Private Sub SubObj1Tab0Aufbau()
111:
        ' Everything below shares one handler, so a failure anywhere in the layout reports an
        ' error and then terminates the program instead of leaving a half-arranged tab.
        Try

            'Überschrift
            LblObj1Tab0Ueb1.Left = 0
            LblObj1Tab0Ueb1.Top = 0
            LblObj1Tab0Ueb1.Height = HH24
            LblObj1Tab0Ueb1.Width = TabPage0.Width - HW3
            ' Colours are copied from the BackColor of labels on Haus6Start, so this tab follows
            ' whatever colours those labels hold when this runs.
            LblObj1Tab0Ueb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblObj1Tab0Ueb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            ' HText3 is overwritten here, so any earlier content is lost. The second sentence,
            ' which says the reserves can be given their own names, is added only when HObjEM
            ' equals "E". For any other value the heading has only the first sentence.
            HText3 = "Hier erfassen Sie die allgemeinen Daten für das Haus.  "
            If HObjEM = "E" Then
                HText3 &= "Für die Rücklagen können Sie eigene Bezeichnungen vergeben."
            End If
            LblObj1Tab0Ueb1.Text = HText3

            LblObj1Tab0ObjNr.Left = 0
            ' The first data row starts below the heading, with an HH3 gap. Every later row
            ' derives its Top from this one through the chain.
            LblObj1Tab0ObjNr.Top = LblObj1Tab0Ueb1.Top + LblObj1Tab0Ueb1.Height + HH3
            ' This height becomes the reference for every row on the tab. Most controls copy
            ' LblObj1Tab0ObjNr.Height, so changing it here resizes the whole form section.
            LblObj1Tab0ObjNr.Height = HH24
            LblObj1Tab0ObjNr.Width = HW300
            LblObj1Tab0ObjNr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            ' The input column begins at the label's right edge. Later rows reuse
            ' TxtObj1Tab0ObjNr.Left, so the HW300 label width sets the input column for the entire
            ' tab.
            TxtObj1Tab0ObjNr.Left = LblObj1Tab0ObjNr.Left + LblObj1Tab0ObjNr.Width
            TxtObj1Tab0ObjNr.Top = LblObj1Tab0ObjNr.Top
            TxtObj1Tab0ObjNr.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0ObjNr.Width = HW45
            LblObj1Tab0ObjNr2.Left = TxtObj1Tab0ObjNr.Left + TxtObj1Tab0ObjNr.Width
            LblObj1Tab0ObjNr2.Top = TxtObj1Tab0ObjNr.Top
            LblObj1Tab0ObjNr2.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0ObjNr2.Width = HW105
            LblObj1Tab0ObjNr2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblObj1Tab0ObjNrHilfe.Left = LblObj1Tab0ObjNr2.Left + LblObj1Tab0ObjNr2.Width
            LblObj1Tab0ObjNrHilfe.Top = TxtObj1Tab0ObjNr.Top
            LblObj1Tab0ObjNrHilfe.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0ObjNrHilfe.Width = HW18
            PanelObj1Tab0EM.Left = LblObj1Tab0ObjNrHilfe.Left + LblObj1Tab0ObjNrHilfe.Width + HW3
            PanelObj1Tab0EM.Top = TxtObj1Tab0ObjNr.Top
            PanelObj1Tab0EM.Height = LblObj1Tab0ObjNr.Height
            ' The width is chosen so that the panel ends where TxtObj1Tab0Str ends. The panel's
            ' Left is ObjNr.Left + HW45 + HW105 + HW18 + HW3, and its width is HW480 - HW45 -
            ' HW105 - HW18 - HW3. Both edges therefore land at ObjNr.Left + HW480.
            PanelObj1Tab0EM.Width = HW480 - TxtObj1Tab0ObjNr.Width -
                LblObj1Tab0ObjNr2.Width - LblObj1Tab0ObjNrHilfe.Width - HW3
            ' The radio buttons use coordinates inside the panel, which is why Top is 0 and not
            ' the row's Top.
            RadioObj1Tab0E.Left = HW3
            RadioObj1Tab0E.Top = 0
            RadioObj1Tab0E.Height = LblObj1Tab0ObjNr.Height
            ' RadioObj1Tab0E.Width is not set in this routine, so M's position depends on whatever
            ' width E already has.
            RadioObj1Tab0M.Left = RadioObj1Tab0E.Left + RadioObj1Tab0E.Width + HW9
            RadioObj1Tab0M.Top = RadioObj1Tab0E.Top
            RadioObj1Tab0M.Height = LblObj1Tab0ObjNr.Height
            ' The help label is placed over the last HW18 of the panel's span, so its right edge
            ' matches the panel's right edge and the Str box below.
            LblObj1Tab0EMHilfe.Left = PanelObj1Tab0EM.Left + PanelObj1Tab0EM.Width - HW18
            LblObj1Tab0EMHilfe.Top = PanelObj1Tab0EM.Top
            LblObj1Tab0EMHilfe.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0EMHilfe.Width = HW18

            LblObj1Tab0Str.Left = 0
            ' The Str row sits directly under the panel with no HH3 gap, unlike the PLZ row that
            ' follows.
            LblObj1Tab0Str.Top = PanelObj1Tab0EM.Top + PanelObj1Tab0EM.Height
            LblObj1Tab0Str.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0Str.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0Str.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtObj1Tab0Str.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0Str.Top = LblObj1Tab0Str.Top
            TxtObj1Tab0Str.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0Str.Width = HW480

            LblObj1Tab0PLZ.Left = 0
            LblObj1Tab0PLZ.Top = LblObj1Tab0Str.Top + LblObj1Tab0Str.Height + HH3
            LblObj1Tab0PLZ.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0PLZ.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0PLZ.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtObj1Tab0PLZ.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0PLZ.Top = LblObj1Tab0PLZ.Top
            TxtObj1Tab0PLZ.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0PLZ.Width = HW57
            LblObj1Tab0Ort.Left = TxtObj1Tab0PLZ.Left + TxtObj1Tab0PLZ.Width
            LblObj1Tab0Ort.Top = LblObj1Tab0PLZ.Top
            LblObj1Tab0Ort.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0Ort.Width = HW45
            LblObj1Tab0Ort.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtObj1Tab0Ort.Left = LblObj1Tab0Ort.Left + LblObj1Tab0Ort.Width
            TxtObj1Tab0Ort.Top = TxtObj1Tab0PLZ.Top
            TxtObj1Tab0Ort.Height = LblObj1Tab0ObjNr.Height
            ' The Ort box takes the width that is left, so the PLZ box, the Ort label and the Ort
            ' box together equal TxtObj1Tab0Str.Width. The row therefore ends flush with the Str
            ' row: HW57 + HW45 + (HW480 - HW45 - HW57) = HW480.
            TxtObj1Tab0Ort.Width = TxtObj1Tab0Str.Width - LblObj1Tab0Ort.Width - TxtObj1Tab0PLZ.Width

            LblObj1Tab0Eigen1.Left = 0
            LblObj1Tab0Eigen1.Top = LblObj1Tab0PLZ.Top + LblObj1Tab0PLZ.Height + HH3
            LblObj1Tab0Eigen1.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0Eigen1.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0Eigen1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtObj1Tab0Eigen1.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0Eigen1.Top = LblObj1Tab0Eigen1.Top
            TxtObj1Tab0Eigen1.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0Eigen1.Width = TxtObj1Tab0Str.Width
            ' This help label lies inside the last HW18 of TxtObj1Tab0Eigen1 and shares its right
            ' edge. It covers that part of the text box and does not extend the row.
            LblObj1Tab0EigenHilfe.Left = TxtObj1Tab0Eigen1.Left + TxtObj1Tab0Eigen1.Width - HW18
            LblObj1Tab0EigenHilfe.Top = TxtObj1Tab0Eigen1.Top
            LblObj1Tab0EigenHilfe.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0EigenHilfe.Width = HW18

            LblObj1Tab0Eigen2.Left = 0
            ' The row is offset by HH24 and not by Eigen1's Height. This matches the other rows
            ' only while the reference height set above is HH24. If that height changes, this row
            ' overlaps or gaps relative to Eigen1.
            LblObj1Tab0Eigen2.Top = LblObj1Tab0Eigen1.Top + HH24
            LblObj1Tab0Eigen2.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0Eigen2.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0Eigen2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtObj1Tab0Eigen2.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0Eigen2.Top = LblObj1Tab0Eigen2.Top
            TxtObj1Tab0Eigen2.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0Eigen2.Width = TxtObj1Tab0Eigen1.Width

            LblObj1Tab0EigenStr.Left = 0
            LblObj1Tab0EigenStr.Top = LblObj1Tab0Eigen2.Top + LblObj1Tab0Eigen2.Height
            LblObj1Tab0EigenStr.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0EigenStr.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0EigenStr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtObj1Tab0EigenStr.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0EigenStr.Top = LblObj1Tab0EigenStr.Top
            TxtObj1Tab0EigenStr.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0EigenStr.Width = TxtObj1Tab0Str.Width

            LblObj1Tab0EigenLand.Left = 0
            LblObj1Tab0EigenLand.Top = LblObj1Tab0EigenStr.Top + LblObj1Tab0EigenStr.Height
            LblObj1Tab0EigenLand.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0EigenLand.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0EigenLand.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtObj1Tab0EigenLand.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0EigenLand.Top = LblObj1Tab0EigenLand.Top
            TxtObj1Tab0EigenLand.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0EigenLand.Width = HW45
            LblObj1Tab0EigenPLZ.Left = TxtObj1Tab0EigenLand.Left + TxtObj1Tab0EigenLand.Width
            LblObj1Tab0EigenPLZ.Top = LblObj1Tab0EigenLand.Top
            LblObj1Tab0EigenPLZ.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0EigenPLZ.Width = HW45
            LblObj1Tab0EigenPLZ.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtObj1Tab0EigenPLZ.Left = LblObj1Tab0EigenPLZ.Left + LblObj1Tab0EigenPLZ.Width
            TxtObj1Tab0EigenPLZ.Top = TxtObj1Tab0EigenLand.Top
            TxtObj1Tab0EigenPLZ.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0EigenPLZ.Width = HW57
            LblObj1Tab0EigenOrt.Left = TxtObj1Tab0EigenPLZ.Left + TxtObj1Tab0EigenPLZ.Width
            LblObj1Tab0EigenOrt.Top = LblObj1Tab0EigenLand.Top
            LblObj1Tab0EigenOrt.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0EigenOrt.Width = HW45
            LblObj1Tab0EigenOrt.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtObj1Tab0EigenOrt.Left = LblObj1Tab0EigenOrt.Left + LblObj1Tab0EigenOrt.Width
            TxtObj1Tab0EigenOrt.Top = TxtObj1Tab0EigenLand.Top
            TxtObj1Tab0EigenOrt.Height = LblObj1Tab0ObjNr.Height
            ' The same fill-the-rest rule as the Ort row applies. Land, the PLZ label, PLZ, the
            ' Ort label and Ort add up to TxtObj1Tab0Str.Width, so this row ends on the common
            ' right edge.
            TxtObj1Tab0EigenOrt.Width = TxtObj1Tab0Str.Width -
                TxtObj1Tab0EigenLand.Width - LblObj1Tab0EigenPLZ.Width -
                TxtObj1Tab0EigenPLZ.Width - LblObj1Tab0EigenOrt.Width

            LblObj1Tab0EigenTele12.Left = 0
            LblObj1Tab0EigenTele12.Top = LblObj1Tab0EigenOrt.Top + LblObj1Tab0EigenOrt.Height
            LblObj1Tab0EigenTele12.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0EigenTele12.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0EigenTele12.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtObj1Tab0EigenTele1.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0EigenTele1.Top = LblObj1Tab0EigenTele12.Top
            TxtObj1Tab0EigenTele1.Height = LblObj1Tab0ObjNr.Height
            ' CInt rounds halves to even. With a Str width of 481, 481 / 2 = 240.5 becomes 240,
            ' and the two halves span 480. With 483, 241.5 becomes 242 and they span 484. So the
            ' pair can miss the common right edge by one pixel when the width is odd.
            TxtObj1Tab0EigenTele1.Width = CInt(TxtObj1Tab0Str.Width / 2)
            ' The second phone box starts where the first ends and copies its width, so both boxes
            ' are always equal.
            TxtObj1Tab0EigenTele2.Left = TxtObj1Tab0EigenTele1.Left + TxtObj1Tab0EigenTele1.Width
            TxtObj1Tab0EigenTele2.Top = TxtObj1Tab0EigenTele1.Top
            TxtObj1Tab0EigenTele2.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0EigenTele2.Width = TxtObj1Tab0EigenTele1.Width

            LblObj1Tab0EigenHandy12.Left = 0
            LblObj1Tab0EigenHandy12.Top = LblObj1Tab0EigenTele12.Top + LblObj1Tab0EigenTele12.Height
            LblObj1Tab0EigenHandy12.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0EigenHandy12.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0EigenHandy12.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtObj1Tab0EigenHandy1.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0EigenHandy1.Top = LblObj1Tab0EigenHandy12.Top
            TxtObj1Tab0EigenHandy1.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0EigenHandy1.Width = TxtObj1Tab0EigenTele1.Width
            ' The Handy pair reuses the phone pair's columns and widths, so the two rows stay
            ' aligned whatever the rounding above produced.
            TxtObj1Tab0EigenHandy2.Left = TxtObj1Tab0EigenTele2.Left
            TxtObj1Tab0EigenHandy2.Top = TxtObj1Tab0EigenHandy1.Top
            TxtObj1Tab0EigenHandy2.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0EigenHandy2.Width = TxtObj1Tab0EigenTele2.Width

            LblObj1Tab0lNKAbr.Left = 0
            LblObj1Tab0lNKAbr.Top = LblObj1Tab0EigenHandy12.Top + LblObj1Tab0EigenHandy12.Height + HH3
            LblObj1Tab0lNKAbr.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0lNKAbr.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0lNKAbr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            DTPObj1Tab0lNKAbr.Left = TxtObj1Tab0ObjNr.Left
            DTPObj1Tab0lNKAbr.Top = LblObj1Tab0lNKAbr.Top
            DTPObj1Tab0lNKAbr.Height = LblObj1Tab0ObjNr.Height
            DTPObj1Tab0lNKAbr.Width = HW126
            ' ShowCheckBox lets the user leave the date unchecked. The dd.MM.yyyy pattern governs
            ' the display while the picker's Format is Custom, and Format is not changed in this
            ' routine.
            DTPObj1Tab0lNKAbr.ShowCheckBox = True
            DTPObj1Tab0lNKAbr.CustomFormat = "dd.MM.yyyy"
            LblObj1Tab0lNKAbrHilfe.Left = DTPObj1Tab0lNKAbr.Left + DTPObj1Tab0lNKAbr.Width
            LblObj1Tab0lNKAbrHilfe.Top = DTPObj1Tab0lNKAbr.Top
            LblObj1Tab0lNKAbrHilfe.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0lNKAbrHilfe.Width = HW18

            ' The UStIdNr group shares the date row's Top and starts HW6 to the right of the date
            ' help label.
            LblObj1Tab0UStIdNr.Left = LblObj1Tab0lNKAbrHilfe.Left + LblObj1Tab0lNKAbrHilfe.Width + HW6
            LblObj1Tab0UStIdNr.Top = LblObj1Tab0lNKAbr.Top
            LblObj1Tab0UStIdNr.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0UStIdNr.Width = HW176
            LblObj1Tab0UStIdNr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtObj1Tab0UStIdNr.Left = LblObj1Tab0UStIdNr.Left + LblObj1Tab0UStIdNr.Width
            TxtObj1Tab0UStIdNr.Top = LblObj1Tab0UStIdNr.Top
            TxtObj1Tab0UStIdNr.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0UStIdNr.Width = HW140
            LblObj1Tab0UStIdNrHilfe.Left = TxtObj1Tab0UStIdNr.Left + TxtObj1Tab0UStIdNr.Width
            LblObj1Tab0UStIdNrHilfe.Top = TxtObj1Tab0UStIdNr.Top
            LblObj1Tab0UStIdNrHilfe.Height = LblObj1Tab0ObjNr.Height
            ' The width is what remains of the Handy pair's span after the date picker, its help
            ' label, the HW6 gap, the UStIdNr label and the text box. Because of this the help
            ' label's right edge equals TxtObj1Tab0EigenHandy1.Left + Handy1.Width + Handy2.Width,
            ' which inherits the one-pixel variation from the CInt halving.
            LblObj1Tab0UStIdNrHilfe.Width = TxtObj1Tab0EigenHandy1.Width +
                TxtObj1Tab0EigenHandy2.Width - DTPObj1Tab0lNKAbr.Width -
                LblObj1Tab0lNKAbrHilfe.Width - HW6 - LblObj1Tab0UStIdNr.Width -
                TxtObj1Tab0UStIdNr.Width

            LblObj1Tab0Ueb3R1234Bez.Left = 0
            ' A larger HH18 gap separates the reserve table from the address block above.
            LblObj1Tab0Ueb3R1234Bez.Top = LblObj1Tab0lNKAbr.Top + LblObj1Tab0lNKAbr.Height + HH18
            LblObj1Tab0Ueb3R1234Bez.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0Ueb3R1234Bez.Width = HW210
            LblObj1Tab0Ueb3R1234Bez.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblObj1Tab0Ueb3R1234Bez.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblObj1Tab0Ueb3R1234Anf.Left = LblObj1Tab0Ueb3R1234Bez.Left + LblObj1Tab0Ueb3R1234Bez.Width
            LblObj1Tab0Ueb3R1234Anf.Top = LblObj1Tab0Ueb3R1234Bez.Top
            LblObj1Tab0Ueb3R1234Anf.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0Ueb3R1234Anf.Width = HW240 - HW6
            LblObj1Tab0Ueb3R1234Anf.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblObj1Tab0Ueb3R1234Anf.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            ' The help label sits over the last HW18 of the Anf heading, inside the heading's
            ' right edge.
            LblObj1Tab0R1234Hilfe.Left = LblObj1Tab0Ueb3R1234Anf.Left + LblObj1Tab0Ueb3R1234Anf.Width - HW18
            LblObj1Tab0R1234Hilfe.Top = LblObj1Tab0Ueb3R1234Anf.Top
            LblObj1Tab0R1234Hilfe.Height = LblObj1Tab0ObjNr.Height
            LblObj1Tab0R1234Hilfe.Width = HW18


            ' The first reserve row takes Left and Width from the two heading labels, so the Bez
            ' and Anf inputs sit exactly under their headings.
            TxtObj1Tab0RueckBez1.Left = 0
            TxtObj1Tab0RueckBez1.Top = LblObj1Tab0Ueb3R1234Bez.Top + LblObj1Tab0Ueb3R1234Bez.Height
            TxtObj1Tab0RueckBez1.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0RueckBez1.Width = LblObj1Tab0Ueb3R1234Bez.Width
            TxtObj1Tab0RueckAnf1.Left = LblObj1Tab0Ueb3R1234Anf.Left
            TxtObj1Tab0RueckAnf1.Top = TxtObj1Tab0RueckBez1.Top
            TxtObj1Tab0RueckAnf1.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0RueckAnf1.Width = LblObj1Tab0Ueb3R1234Anf.Width

            ' Rows 2 to 4 copy Left and Width from row 1 and stack by Top + Height. Changing row
            ' 1's geometry moves and resizes all four consistently.
            TxtObj1Tab0RueckBez2.Left = TxtObj1Tab0RueckBez1.Left
            TxtObj1Tab0RueckBez2.Top = TxtObj1Tab0RueckBez1.Top + TxtObj1Tab0RueckBez1.Height
            TxtObj1Tab0RueckBez2.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0RueckBez2.Width = TxtObj1Tab0RueckBez1.Width
            TxtObj1Tab0RueckAnf2.Left = TxtObj1Tab0RueckAnf1.Left
            TxtObj1Tab0RueckAnf2.Top = TxtObj1Tab0RueckBez2.Top
            TxtObj1Tab0RueckAnf2.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0RueckAnf2.Width = TxtObj1Tab0RueckAnf1.Width

            TxtObj1Tab0RueckBez3.Left = TxtObj1Tab0RueckBez1.Left
            TxtObj1Tab0RueckBez3.Top = TxtObj1Tab0RueckBez2.Top + TxtObj1Tab0RueckBez2.Height
            TxtObj1Tab0RueckBez3.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0RueckBez3.Width = TxtObj1Tab0RueckBez1.Width
            TxtObj1Tab0RueckAnf3.Left = TxtObj1Tab0RueckAnf1.Left
            TxtObj1Tab0RueckAnf3.Top = TxtObj1Tab0RueckBez3.Top
            TxtObj1Tab0RueckAnf3.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0RueckAnf3.Width = TxtObj1Tab0RueckAnf1.Width

            TxtObj1Tab0RueckBez4.Left = TxtObj1Tab0RueckBez1.Left
            TxtObj1Tab0RueckBez4.Top = TxtObj1Tab0RueckBez3.Top + TxtObj1Tab0RueckBez3.Height
            TxtObj1Tab0RueckBez4.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0RueckBez4.Width = TxtObj1Tab0RueckBez1.Width
            TxtObj1Tab0RueckAnf4.Left = TxtObj1Tab0RueckAnf1.Left
            TxtObj1Tab0RueckAnf4.Top = TxtObj1Tab0RueckBez4.Top
            TxtObj1Tab0RueckAnf4.Height = LblObj1Tab0ObjNr.Height
            TxtObj1Tab0RueckAnf4.Width = TxtObj1Tab0RueckAnf1.Width

        Catch ex As Exception
            ' The message combines the form's runtime Name with Err.Erl. Err.Erl reports numeric
            ' line labels, and 111 before the Try is the only such label in this routine.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                ".SubObj1Tab0Aufbau !" & vbNewLine &
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            ' FileClose with no arguments closes every file opened through the Visual Basic
            ' FileOpen functions. End then stops the process at once, so no form closing events
            ' run after the error message.
            FileClose()
            End
        End Try
    End Sub
#End Region

End Class
