' Lays out the second tab page of this form entirely in code: it sets the Left, Top, Height, Width
' and colours of its labels and text boxes, and fills in some heading texts. The page has three
' areas: a left column of house-sum rows, each made of a label, a text box and a narrow help
' label; a right column of eight meter-name rows starting at the fixed position HW570; and, below
' the left column, five rows that each have a name, a short name and a house-sum box. Almost every
' control takes its position from a control placed earlier, so the order of the assignments
' matters. Size comes from the shared HH… and HW… values and from TabPage0.Width, and colours are
' copied from labels on Haus6Start. Any exception sets an error text, reports it, closes open
' files and ends the application.
Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only moves, sizes and colours controls and sets some texts. It reads no data and writes no
    ''' values, so it can run again whenever the layout must be rebuilt.
    ''' </summary>
    Private Sub SubObj1Tab2Aufbau()

        Dim ZuwMB As Integer = 20 ' 04.09.16 ermöglicht das Fortsetzen nach Dim !

        ' Every layout step is inside this Try, so one failing control, for example a null
        ' reference, stops the rest of the layout and ends the program in the Catch.
        Try

            ' Zeile 1
            LblObj1Tab2Ueb1.Left = 0
            ' The first heading is the anchor at the top left corner of the tab. Every other Top
            ' on the left side chains down from it.
            LblObj1Tab2Ueb1.Top = 0
            LblObj1Tab2Ueb1.Height = HH24
            ' Only this heading and the one below it follow the width of the tab page. All other
            ' widths are fixed HW values, so TabPage0 must already have its final width when this
            ' runs.
            LblObj1Tab2Ueb1.Width = TabPage0.Width - HW3
            ' Both colours are read from the BackColor of labels on Haus6Start, one for background
            ' and one for text. Haus6Start and those labels must therefore exist before this
            ' method runs.
            LblObj1Tab2Ueb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblObj1Tab2Ueb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblObj1Tab2Ueb1.Text = "Hier erfassen Sie die Haus-Summen der Verteilerschlüssel und die Zählerbezeichnungen, sofern Sie diese Schlüssel nutzen."

            ' Zeile 2
            LblObj1Tab2Ueb2.Left = 0
            ' Sits directly below row 1 with no gap, because its Top is the previous Top plus the
            ' previous Height.
            LblObj1Tab2Ueb2.Top = LblObj1Tab2Ueb1.Top + LblObj1Tab2Ueb1.Height
            LblObj1Tab2Ueb2.Height = HH24
            LblObj1Tab2Ueb2.Width = LblObj1Tab2Ueb1.Width
            LblObj1Tab2Ueb2.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblObj1Tab2Ueb2.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblObj1Tab2Ueb2.Text = "Die Verteilerschlüssel für die Personenanzahl, die Prozentsätze und die Zählerstände werden nur in den Wohnungs-Stammdaten erfasst."

            ' Linke Seite
            LblObj1Tab2Ueb2AbrSchl.Left = 0
            ' The HH9 gap separates the two explanation rows from the table. This Top is also
            ' reused as the Top of the right-hand "Zähler" header, so both columns start level.
            LblObj1Tab2Ueb2AbrSchl.Top = LblObj1Tab2Ueb2.Top + LblObj1Tab2Ueb2.Height + HH9
            LblObj1Tab2Ueb2AbrSchl.Height = HH24
            ' HW210 sets the label column width, which the data labels copy below through
            ' LblObj1Tab2EhtAnz.Width.
            LblObj1Tab2Ueb2AbrSchl.Width = HW210
            LblObj1Tab2Ueb2AbrSchl.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblObj1Tab2Ueb2AbrSchl.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            ' Starts exactly where the label header ends. Its Left becomes the Left of every text
            ' box in the left column (see TxtObj1Tab2EhtAnz.Left).
            LblObj1Tab2Ueb2ObjSu.Left = LblObj1Tab2Ueb2AbrSchl.Left + LblObj1Tab2Ueb2AbrSchl.Width
            LblObj1Tab2Ueb2ObjSu.Top = LblObj1Tab2Ueb2AbrSchl.Top
            LblObj1Tab2Ueb2ObjSu.Height = HH24
            ' The width is the text box width plus the help label width. For example, with HW126 =
            ' 126 and HW18 = 18 the header is 144 wide, covering the box from 0 to 126 and the
            ' help label from 126 to 144 relative to its Left.
            LblObj1Tab2Ueb2ObjSu.Width = HW126 + HW18
            LblObj1Tab2Ueb2ObjSu.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblObj1Tab2Ueb2ObjSu.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            'LblObj1Tab2EhtAnz

            LblObj1Tab2EhtAnz.Left = 0
            ' First data row, placed directly under the column headers.
            LblObj1Tab2EhtAnz.Top = LblObj1Tab2Ueb2AbrSchl.Top + LblObj1Tab2Ueb2AbrSchl.Height
            LblObj1Tab2EhtAnz.Height = HH24
            LblObj1Tab2EhtAnz.Width = LblObj1Tab2Ueb2AbrSchl.Width
            ' Data labels get the Gainsboro background, while headings use the green and yellow
            ' pair.
            LblObj1Tab2EhtAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtObj1Tab2EhtAnz.Left = LblObj1Tab2Ueb2ObjSu.Left
            TxtObj1Tab2EhtAnz.Top = LblObj1Tab2EhtAnz.Top
            TxtObj1Tab2EhtAnz.Height = HH24
            ' HW126 is the reference width; the other left-column text boxes copy it from this
            ' box.
            TxtObj1Tab2EhtAnz.Width = HW126

            ' The help label sits right after the text box and is HW18 wide, so it ends exactly at
            ' the right edge of the header above.
            LblObj1Tab2EhtAnzHilfe.Left = TxtObj1Tab2EhtAnz.Left + TxtObj1Tab2EhtAnz.Width
            LblObj1Tab2EhtAnzHilfe.Top = TxtObj1Tab2EhtAnz.Top
            LblObj1Tab2EhtAnzHilfe.Height = TxtObj1Tab2EhtAnz.Height
            LblObj1Tab2EhtAnzHilfe.Width = HW18

            'LblObj1Tab2QM

            LblObj1Tab2QM.Left = 0
            ' This and the following left rows add HH24 to the previous Top instead of adding the
            ' previous Height. That gives the same result only while every row height stays HH24,
            ' so changing a height here also means changing these offsets.
            LblObj1Tab2QM.Top = LblObj1Tab2EhtAnz.Top + HH24
            LblObj1Tab2QM.Height = HH24
            LblObj1Tab2QM.Width = LblObj1Tab2EhtAnz.Width
            LblObj1Tab2QM.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            ' Left and Width are copied from TxtObj1Tab2EhtAnz, so moving or resizing that box
            ' moves every text box in this column.
            TxtObj1Tab2QM.Left = TxtObj1Tab2EhtAnz.Left
            TxtObj1Tab2QM.Top = LblObj1Tab2QM.Top
            TxtObj1Tab2QM.Height = HH24
            TxtObj1Tab2QM.Width = TxtObj1Tab2EhtAnz.Width

            LblObj1Tab2QMHilfe.Left = TxtObj1Tab2QM.Left + TxtObj1Tab2QM.Width
            LblObj1Tab2QMHilfe.Top = TxtObj1Tab2QM.Top
            LblObj1Tab2QMHilfe.Height = TxtObj1Tab2QM.Height
            LblObj1Tab2QMHilfe.Width = HW18

            'LblObj1Tab2NFl

            LblObj1Tab2NFl.Left = 0
            LblObj1Tab2NFl.Top = LblObj1Tab2QM.Top + HH24
            LblObj1Tab2NFl.Height = HH24
            LblObj1Tab2NFl.Width = LblObj1Tab2EhtAnz.Width
            LblObj1Tab2NFl.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtObj1Tab2NFl.Left = TxtObj1Tab2EhtAnz.Left
            TxtObj1Tab2NFl.Top = LblObj1Tab2NFl.Top
            TxtObj1Tab2NFl.Height = HH24
            TxtObj1Tab2NFl.Width = TxtObj1Tab2EhtAnz.Width

            LblObj1Tab2NFlHilfe.Left = TxtObj1Tab2NFl.Left + TxtObj1Tab2NFl.Width
            LblObj1Tab2NFlHilfe.Top = TxtObj1Tab2NFl.Top
            LblObj1Tab2NFlHilfe.Height = TxtObj1Tab2NFl.Height
            LblObj1Tab2NFlHilfe.Width = HW18

            'LblObj1Tab2GarAnz

            LblObj1Tab2GarAnz.Left = 0
            LblObj1Tab2GarAnz.Top = LblObj1Tab2NFl.Top + HH24
            LblObj1Tab2GarAnz.Height = HH24
            LblObj1Tab2GarAnz.Width = LblObj1Tab2EhtAnz.Width
            LblObj1Tab2GarAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtObj1Tab2GarAnz.Left = TxtObj1Tab2EhtAnz.Left
            TxtObj1Tab2GarAnz.Top = LblObj1Tab2GarAnz.Top
            TxtObj1Tab2GarAnz.Height = HH24
            TxtObj1Tab2GarAnz.Width = TxtObj1Tab2EhtAnz.Width

            LblObj1Tab2GarAnzHilfe.Left = TxtObj1Tab2GarAnz.Left + TxtObj1Tab2GarAnz.Width
            LblObj1Tab2GarAnzHilfe.Top = TxtObj1Tab2GarAnz.Top
            LblObj1Tab2GarAnzHilfe.Height = TxtObj1Tab2GarAnz.Height
            LblObj1Tab2GarAnzHilfe.Width = HW18

            ' LblObj1Tab2StpAnz

            LblObj1Tab2StpAnz.Left = 0
            ' This is the last left row. Its Top plus Height also places the lower block heading
            ' LblObj1Tab2Ueb3.
            LblObj1Tab2StpAnz.Top = LblObj1Tab2GarAnz.Top + HH24
            LblObj1Tab2StpAnz.Height = HH24
            LblObj1Tab2StpAnz.Width = LblObj1Tab2EhtAnz.Width
            LblObj1Tab2StpAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtObj1Tab2StpAnz.Left = TxtObj1Tab2EhtAnz.Left
            TxtObj1Tab2StpAnz.Top = LblObj1Tab2StpAnz.Top
            TxtObj1Tab2StpAnz.Height = HH24
            TxtObj1Tab2StpAnz.Width = TxtObj1Tab2EhtAnz.Width

            LblOBj1Tab2StpAnzHilfe.Left = TxtObj1Tab2StpAnz.Left + TxtObj1Tab2StpAnz.Width
            LblOBj1Tab2StpAnzHilfe.Top = TxtObj1Tab2StpAnz.Top
            LblOBj1Tab2StpAnzHilfe.Height = TxtObj1Tab2StpAnz.Height
            LblOBj1Tab2StpAnzHilfe.Width = HW18

            'Rechte Seite
            LblObj1Tab2Ueb2Zaehler.Left = HW570
            LblObj1Tab2Ueb2Zaehler.Top = LblObj1Tab2Ueb2AbrSchl.Top
            ' Double height holds the two text lines of the neighbouring header, which are split
            ' by vbCrLf.
            LblObj1Tab2Ueb2Zaehler.Height = HH21 * 2
            LblObj1Tab2Ueb2Zaehler.Width = HW200
            LblObj1Tab2Ueb2Zaehler.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblObj1Tab2Ueb2Zaehler.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblObj1Tab2Ueb2Zaehler.Text = "Zähler"

            LblObj1Tab2Ueb2KBezZ15.Left = LblObj1Tab2Ueb2Zaehler.Left + LblObj1Tab2Ueb2Zaehler.Width
            LblObj1Tab2Ueb2KBezZ15.Top = LblObj1Tab2Ueb2Zaehler.Top
            LblObj1Tab2Ueb2KBezZ15.Height = LblObj1Tab2Ueb2Zaehler.Height
            ' Header width plus the HW18 help label next to it adds up to HW176 in total.
            LblObj1Tab2Ueb2KBezZ15.Width = HW176 - HW18
            LblObj1Tab2Ueb2KBezZ15.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor

            LblObj1Tab2Ueb2KBezZ15.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblObj1Tab2Ueb2KBezZ15.Text = "Bezeichnung erfassen," + vbCrLf + "z. B. Wasser"

            LblObj1Tab2Ueb2KBezZ15Hilfe.Left = LblObj1Tab2Ueb2KBezZ15.Left + LblObj1Tab2Ueb2KBezZ15.Width
            LblObj1Tab2Ueb2KBezZ15Hilfe.Top = LblObj1Tab2Ueb2KBezZ15.Top
            LblObj1Tab2Ueb2KBezZ15Hilfe.Height = LblObj1Tab2Ueb2KBezZ15.Height
            LblObj1Tab2Ueb2KBezZ15Hilfe.Width = HW18
            ' BringToFront puts this white help label in front of any sibling control that
            ' overlaps it, so it is not hidden.
            LblObj1Tab2Ueb2KBezZ15Hilfe.BackColor = Color.White
            LblObj1Tab2Ueb2KBezZ15Hilfe.BringToFront()

            'LblObj1Tab2KBezZ1

            LblObj1Tab2KBezZ1.Left = LblObj1Tab2Ueb2Zaehler.Left
            ' The meter rows start below the double-height header, not one HH24 lower.
            LblObj1Tab2KBezZ1.Top = LblObj1Tab2Ueb2Zaehler.Top + LblObj1Tab2Ueb2Zaehler.Height
            LblObj1Tab2KBezZ1.Height = HH24
            LblObj1Tab2KBezZ1.Width = LblObj1Tab2Ueb2Zaehler.Width
            LblObj1Tab2KBezZ1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            ' The meter text boxes line up under the description header, not under the "Zähler"
            ' header.
            TxtObj1Tab2KBezZ1.Left = LblObj1Tab2Ueb2KBezZ15.Left
            TxtObj1Tab2KBezZ1.Top = LblObj1Tab2KBezZ1.Top
            TxtObj1Tab2KBezZ1.Height = HH24
            ' Header width plus HW18 equals HW176, so each text box spans the header and its help
            ' label together.
            TxtObj1Tab2KBezZ1.Width = LblObj1Tab2Ueb2KBezZ15.Width + HW18


            LblObj1Tab2KBezZ2.Left = LblObj1Tab2KBezZ1.Left
            ' Unlike the left side, each meter row chains from the previous row's Top plus Height,
            ' so changing one row height shifts all rows below it.
            LblObj1Tab2KBezZ2.Top = LblObj1Tab2KBezZ1.Top + LblObj1Tab2KBezZ1.Height
            LblObj1Tab2KBezZ2.Height = HH24
            LblObj1Tab2KBezZ2.Width = LblObj1Tab2KBezZ1.Width
            LblObj1Tab2KBezZ2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtObj1Tab2KBezZ2.Left = LblObj1Tab2Ueb2KBezZ15.Left
            TxtObj1Tab2KBezZ2.Top = LblObj1Tab2KBezZ2.Top
            TxtObj1Tab2KBezZ2.Height = HH24
            TxtObj1Tab2KBezZ2.Width = TxtObj1Tab2KBezZ1.Width

            LblObj1Tab2KBezZ3.Left = LblObj1Tab2KBezZ1.Left
            LblObj1Tab2KBezZ3.Top = LblObj1Tab2KBezZ2.Top + LblObj1Tab2KBezZ2.Height
            LblObj1Tab2KBezZ3.Height = HH24
            LblObj1Tab2KBezZ3.Width = LblObj1Tab2KBezZ1.Width
            LblObj1Tab2KBezZ3.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtObj1Tab2KBezZ3.Left = LblObj1Tab2Ueb2KBezZ15.Left
            TxtObj1Tab2KBezZ3.Top = LblObj1Tab2KBezZ3.Top
            TxtObj1Tab2KBezZ3.Height = HH24
            TxtObj1Tab2KBezZ3.Width = TxtObj1Tab2KBezZ1.Width


            LblObj1Tab2KBezZ4.Left = LblObj1Tab2KBezZ1.Left
            LblObj1Tab2KBezZ4.Top = LblObj1Tab2KBezZ3.Top + LblObj1Tab2KBezZ3.Height
            LblObj1Tab2KBezZ4.Height = HH24
            LblObj1Tab2KBezZ4.Width = LblObj1Tab2KBezZ1.Width
            LblObj1Tab2KBezZ4.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtObj1Tab2KBezZ4.Left = LblObj1Tab2Ueb2KBezZ15.Left
            TxtObj1Tab2KBezZ4.Top = LblObj1Tab2KBezZ4.Top
            TxtObj1Tab2KBezZ4.Height = HH24
            TxtObj1Tab2KBezZ4.Width = TxtObj1Tab2KBezZ1.Width

            LblObj1Tab2KBezZ5.Left = LblObj1Tab2KBezZ1.Left
            LblObj1Tab2KBezZ5.Top = LblObj1Tab2KBezZ4.Top + LblObj1Tab2KBezZ4.Height
            LblObj1Tab2KBezZ5.Height = HH24
            LblObj1Tab2KBezZ5.Width = LblObj1Tab2KBezZ1.Width
            LblObj1Tab2KBezZ5.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtObj1Tab2KBezZ5.Left = LblObj1Tab2Ueb2KBezZ15.Left
            TxtObj1Tab2KBezZ5.Top = LblObj1Tab2KBezZ5.Top
            TxtObj1Tab2KBezZ5.Height = HH24
            TxtObj1Tab2KBezZ5.Width = TxtObj1Tab2KBezZ1.Width


            ' The three combined rows (123, 234, 345) continue the same chain after row 5, giving
            ' eight meter rows in all.
            LblObj1Tab2KBezZ123.Left = LblObj1Tab2KBezZ1.Left
            LblObj1Tab2KBezZ123.Top = LblObj1Tab2KBezZ5.Top + LblObj1Tab2KBezZ5.Height
            LblObj1Tab2KBezZ123.Height = HH24
            LblObj1Tab2KBezZ123.Width = LblObj1Tab2KBezZ1.Width
            LblObj1Tab2KBezZ123.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtObj1Tab2KBezZ123.Left = LblObj1Tab2Ueb2KBezZ15.Left
            TxtObj1Tab2KBezZ123.Top = LblObj1Tab2KBezZ123.Top
            TxtObj1Tab2KBezZ123.Height = HH24
            TxtObj1Tab2KBezZ123.Width = TxtObj1Tab2KBezZ1.Width

            LblObj1Tab2KBezZ234.Left = LblObj1Tab2KBezZ1.Left
            LblObj1Tab2KBezZ234.Top = LblObj1Tab2KBezZ123.Top + LblObj1Tab2KBezZ123.Height
            LblObj1Tab2KBezZ234.Height = HH24
            LblObj1Tab2KBezZ234.Width = LblObj1Tab2KBezZ1.Width
            LblObj1Tab2KBezZ234.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtObj1Tab2KBezZ234.Left = LblObj1Tab2Ueb2KBezZ15.Left
            TxtObj1Tab2KBezZ234.Top = LblObj1Tab2KBezZ234.Top
            TxtObj1Tab2KBezZ234.Height = HH24
            TxtObj1Tab2KBezZ234.Width = TxtObj1Tab2KBezZ1.Width

            LblObj1Tab2KBezZ345.Left = LblObj1Tab2KBezZ1.Left
            LblObj1Tab2KBezZ345.Top = LblObj1Tab2KBezZ234.Top + LblObj1Tab2KBezZ234.Height
            LblObj1Tab2KBezZ345.Height = HH24
            LblObj1Tab2KBezZ345.Width = LblObj1Tab2KBezZ1.Width
            LblObj1Tab2KBezZ345.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            TxtObj1Tab2KBezZ345.Left = LblObj1Tab2Ueb2KBezZ15.Left
            TxtObj1Tab2KBezZ345.Top = LblObj1Tab2KBezZ345.Top
            TxtObj1Tab2KBezZ345.Height = HH24
            TxtObj1Tab2KBezZ345.Width = TxtObj1Tab2KBezZ1.Width

            ' Zueberschrift 3 GA1 bis GA5

            LblObj1Tab2Ueb3.Left = 0
            ' The lower block is placed HH18 below the last left row and takes no account of the
            ' height of the right column.
            LblObj1Tab2Ueb3.Top = LblObj1Tab2StpAnz.Top + LblObj1Tab2StpAnz.Height + HH18
            LblObj1Tab2Ueb3.Height = HH24
            ' The width adds up the three column headers below it: HW210, HW126 + HW18, and HW140.
            ' The heading therefore spans exactly the name, short-name and house-sum columns.
            LblObj1Tab2Ueb3.Width = LblObj1Tab2Ueb2AbrSchl.Width + LblObj1Tab2Ueb2ObjSu.Width + HW140
            LblObj1Tab2Ueb3.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblObj1Tab2Ueb3.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblObj1Tab2Ueb3.Text = " Hier erfassen Sie die Miteigentums-Anteile für das Haus"

            ' GA1 bis GA5

            LblObj1Tab2Ueb3GA15Bez.Left = 0
            ' The column headers sit directly under the heading, with no gap.
            LblObj1Tab2Ueb3GA15Bez.Top = LblObj1Tab2Ueb3.Top + LblObj1Tab2Ueb3.Height
            LblObj1Tab2Ueb3GA15Bez.Height = HH24
            ' Same width as the left data labels, which is HW210 through LblObj1Tab2Ueb2AbrSchl.
            LblObj1Tab2Ueb3GA15Bez.Width = LblObj1Tab2EhtAnz.Width
            LblObj1Tab2Ueb3GA15Bez.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblObj1Tab2Ueb3GA15Bez.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblObj1Tab2Ueb3GA15Bez.Text = "Bezeichnung"

            LblObj1Tab2Ueb3GA15Kurzbez.Left = LblObj1Tab2Ueb3GA15Bez.Left + LblObj1Tab2Ueb3GA15Bez.Width
            LblObj1Tab2Ueb3GA15Kurzbez.Top = LblObj1Tab2Ueb3GA15Bez.Top
            LblObj1Tab2Ueb3GA15Kurzbez.Height = HH24
            ' Takes the left header width HW126 + HW18, so the short-name column lines up with the
            ' left text boxes plus their help labels.
            LblObj1Tab2Ueb3GA15Kurzbez.Width = LblObj1Tab2Ueb2ObjSu.Width
            LblObj1Tab2Ueb3GA15Kurzbez.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblObj1Tab2Ueb3GA15Kurzbez.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblObj1Tab2Ueb3GA15Kurzbez.Text = "Kurzbezeichnung"

            LblObj1Tab2Ueb3GA15ObjSu.Left = LblObj1Tab2Ueb3GA15Kurzbez.Left + LblObj1Tab2Ueb3GA15Kurzbez.Width
            LblObj1Tab2Ueb3GA15ObjSu.Top = LblObj1Tab2Ueb3GA15Bez.Top
            LblObj1Tab2Ueb3GA15ObjSu.Height = HH24
            LblObj1Tab2Ueb3GA15ObjSu.Width = HW140
            LblObj1Tab2Ueb3GA15ObjSu.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblObj1Tab2Ueb3GA15ObjSu.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblObj1Tab2Ueb3GA15ObjSu.Text = "Haus-Summe"

            ' Subtracting HW18 puts the help label inside the last HW18 of the "Haus-Summe" header
            ' instead of beside it, so the header keeps its total width of HW140.
            LblObj1Tab2Ueb3GA15ObjSuHilfe.Left = LblObj1Tab2Ueb3GA15ObjSu.Left + LblObj1Tab2Ueb3GA15ObjSu.Width - HW18
            LblObj1Tab2Ueb3GA15ObjSuHilfe.Top = LblObj1Tab2Ueb3GA15ObjSu.Top
            LblObj1Tab2Ueb3GA15ObjSuHilfe.Height = LblObj1Tab2Ueb3GA15ObjSu.Height
            LblObj1Tab2Ueb3GA15ObjSuHilfe.Width = HW18


            TxtObj1Tab2GA1Name.Left = 0
            ' First input row. The name box starts at 0 and takes the HW210 width of its header.
            TxtObj1Tab2GA1Name.Top = LblObj1Tab2Ueb3GA15Bez.Top + LblObj1Tab2Ueb3GA15Bez.Height
            TxtObj1Tab2GA1Name.Height = HH24
            TxtObj1Tab2GA1Name.Width = LblObj1Tab2Ueb3GA15Bez.Width

            TxtObj1Tab2GA1Kurz.Left = LblObj1Tab2Ueb3GA15Kurzbez.Left
            TxtObj1Tab2GA1Kurz.Top = TxtObj1Tab2GA1Name.Top
            TxtObj1Tab2GA1Kurz.Height = HH24
            TxtObj1Tab2GA1Kurz.Width = LblObj1Tab2Ueb3GA15Kurzbez.Width

            ' The sum box takes the full HW140 header width, so it also runs under the help label
            ' above.
            TxtObj1Tab2GA1.Left = LblObj1Tab2Ueb3GA15ObjSu.Left
            TxtObj1Tab2GA1.Top = TxtObj1Tab2GA1Name.Top
            TxtObj1Tab2GA1.Height = HH24
            TxtObj1Tab2GA1.Width = LblObj1Tab2Ueb3GA15ObjSu.Width


            ' ########
            TxtObj1Tab2GA2Name.Left = TxtObj1Tab2GA1Name.Left
            ' Rows 2 to 5 chain from the previous name box's Top plus Height. The short-name and
            ' sum boxes of each row copy that row's name box Top.
            TxtObj1Tab2GA2Name.Top = TxtObj1Tab2GA1Name.Top + TxtObj1Tab2GA1Name.Height
            TxtObj1Tab2GA2Name.Height = HH24
            TxtObj1Tab2GA2Name.Width = TxtObj1Tab2GA1Name.Width

            TxtObj1Tab2GA2Kurz.Left = TxtObj1Tab2GA1Kurz.Left
            TxtObj1Tab2GA2Kurz.Top = TxtObj1Tab2GA2Name.Top
            TxtObj1Tab2GA2Kurz.Height = HH24
            TxtObj1Tab2GA2Kurz.Width = TxtObj1Tab2GA1Kurz.Width

            TxtObj1Tab2GA2.Left = TxtObj1Tab2GA1.Left
            TxtObj1Tab2GA2.Top = TxtObj1Tab2GA2Name.Top
            TxtObj1Tab2GA2.Height = HH24
            ' The width is read from the header, not from TxtObj1Tab2GA1; both give the same
            ' HW140.
            TxtObj1Tab2GA2.Width = LblObj1Tab2Ueb3GA15ObjSu.Width

            ' #####

            TxtObj1Tab2GA3Name.Left = TxtObj1Tab2GA1Name.Left
            TxtObj1Tab2GA3Name.Top = TxtObj1Tab2GA2Name.Top + TxtObj1Tab2GA2Name.Height
            TxtObj1Tab2GA3Name.Height = HH24
            TxtObj1Tab2GA3Name.Width = TxtObj1Tab2GA1Name.Width

            TxtObj1Tab2GA3Kurz.Left = TxtObj1Tab2GA1Kurz.Left
            TxtObj1Tab2GA3Kurz.Top = TxtObj1Tab2GA3Name.Top
            TxtObj1Tab2GA3Kurz.Height = HH24
            TxtObj1Tab2GA3Kurz.Width = TxtObj1Tab2GA1Kurz.Width

            TxtObj1Tab2GA3.Left = TxtObj1Tab2GA1.Left
            TxtObj1Tab2GA3.Top = TxtObj1Tab2GA3Name.Top
            TxtObj1Tab2GA3.Height = HH24
            TxtObj1Tab2GA3.Width = LblObj1Tab2Ueb3GA15ObjSu.Width

            ' ######
            TxtObj1Tab2GA4Name.Left = TxtObj1Tab2GA1Name.Left
            TxtObj1Tab2GA4Name.Top = TxtObj1Tab2GA3Name.Top + TxtObj1Tab2GA3Name.Height
            TxtObj1Tab2GA4Name.Height = HH24
            TxtObj1Tab2GA4Name.Width = TxtObj1Tab2GA1Name.Width

            TxtObj1Tab2GA4Kurz.Left = TxtObj1Tab2GA1Kurz.Left
            TxtObj1Tab2GA4Kurz.Top = TxtObj1Tab2GA4Name.Top
            TxtObj1Tab2GA4Kurz.Height = HH24
            TxtObj1Tab2GA4Kurz.Width = TxtObj1Tab2GA1Kurz.Width

            TxtObj1Tab2GA4.Left = TxtObj1Tab2GA1.Left
            TxtObj1Tab2GA4.Top = TxtObj1Tab2GA4Name.Top
            TxtObj1Tab2GA4.Height = HH24
            TxtObj1Tab2GA4.Width = LblObj1Tab2Ueb3GA15ObjSu.Width

            TxtObj1Tab2GA5Name.Left = TxtObj1Tab2GA1Name.Left
            TxtObj1Tab2GA5Name.Top = TxtObj1Tab2GA4Name.Top + TxtObj1Tab2GA4Name.Height
            TxtObj1Tab2GA5Name.Height = HH24
            TxtObj1Tab2GA5Name.Width = TxtObj1Tab2GA1Name.Width

            TxtObj1Tab2GA5Kurz.Left = TxtObj1Tab2GA1Kurz.Left
            TxtObj1Tab2GA5Kurz.Top = TxtObj1Tab2GA5Name.Top
            TxtObj1Tab2GA5Kurz.Height = HH24
            TxtObj1Tab2GA5Kurz.Width = TxtObj1Tab2GA1Kurz.Width

            TxtObj1Tab2GA5.Left = TxtObj1Tab2GA1.Left
            TxtObj1Tab2GA5.Top = TxtObj1Tab2GA5Name.Top
            TxtObj1Tab2GA5.Height = HH24
            TxtObj1Tab2GA5.Width = LblObj1Tab2Ueb3GA15ObjSu.Width

        Catch ex As Exception
            ' The error text names this form through Me.Name and this routine, and it is handed on
            ' through the shared field HSubFehlerText1. That field must therefore be set before
            ' SubFehlermeldung is called.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubObj1Tab2Aufbau !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose with no arguments closes every file opened with FileOpen. The End that
            ' follows stops the application at once, without running form closing events.
            FileClose()
            End
        End Try

    End Sub


End Class
