' Lays out the Tab2 page of form H5PEht1. It sets the position, size and color of each control and
' fills the texts that do not depend on user input, all in one pass through SubEht1Tab2Aufbau. The
' page is a grid: a title bar, a three-column header (key name, "diese Wohnung", "Haus-Summe"),
' seven data rows under it, a second three-column block to the right with five share rows, and
' below these a meter table with five rows. Almost every coordinate is taken from a control placed
' earlier in the same method, so the statements form a chain whose order matters. Colors come from
' label controls on Haus6Start, and texts come from shared fields such as HObjGA1Name and
' HObjKBezZ1. Any exception is reported and then ends the program.
Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The method reads HObjGA1Name to HObjGA5Name, HObjKBezZ1 to HObjKBezZ5 and TabPage0.Width
    ''' only once, when it is called, so later changes to those values show on this page only after
    ''' the method runs again.
    ''' </summary>
    Private Sub SubEht1Tab2Aufbau()
        Try

            '0. Überschrift 1
10:         LblEht1Tab2Ueb1.Left = 0
            ' The numeric labels 10 (on the statement above) and 20 (at the meter section) are the
            ' only line labels in this method. Err.Erl in the handler reports the last one passed,
            ' so the error text shows 10 for a failure in the title, header, data rows or shares
            ' block and 20 for one in the meter table.
            LblEht1Tab2Ueb1.Top = 0
            LblEht1Tab2Ueb1.Height = HH24
            ' The title spans the page width less HW3. This width is read from TabPage0 at call
            ' time, so the page must already have its final size or the bar ends short of the edge
            ' or runs past it.
            LblEht1Tab2Ueb1.Width = TabPage0.Width - HW3
            ' Header cells use the back color of Haus6Start's green label as their fill and the
            ' back color of its yellow label as their text color, so changing those two labels
            ' restyles every header here the next time this method runs.
            LblEht1Tab2Ueb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab2Ueb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblEht1Tab2Ueb1.Text = "Die Haus-Summen der Verteilerschlüssel werden hier auf die Wohnungen aufgeteilt."

            '0. Verteilerschlüssel, diese Wohnung, Haus-Summe
            LblEht1Tab2UebAbrSchl.Left = 0
            LblEht1Tab2UebAbrSchl.Top = LblEht1Tab1Ueb1.Top + LblEht1Tab1Ueb1.Height + HH3
            ' The key column starts at Left 0 and is HW200 wide; the row labels and the meter-name
            ' column below reuse this width indirectly.
            LblEht1Tab2UebAbrSchl.Height = HH24
            LblEht1Tab2UebAbrSchl.Width = HW200
            LblEht1Tab2UebAbrSchl.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab2UebAbrSchl.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblEht1Tab2UebAbrSchl.Text = "Verteilerschlüssel"
            ' Each help label is HW18 wide and sits over the last HW18 of its header, so both
            ' share a right edge: Left = 0 + HW200 - HW18, right edge = HW200. Only geometry is
            ' set for these; their text and color stay as designed.
            LblEht1Tab2UebAbrSchlHilfe.Left = LblEht1Tab2UebAbrSchl.Left + LblEht1Tab2UebAbrSchl.Width - HW18
            LblEht1Tab2UebAbrSchlHilfe.Top = LblEht1Tab2UebAbrSchl.Top
            LblEht1Tab2UebAbrSchlHilfe.Height = HH24
            LblEht1Tab2UebAbrSchlHilfe.Width = HW18
            ' The "diese Wohnung" column begins where the key header ends, at Left = HW200. This
            ' Left later becomes the width of every row label and the left edge of every row text
            ' box, so it must be set before them.
            LblEht1Tab2UebEht.Left = LblEht1Tab2UebAbrSchl.Left + LblEht1Tab2UebAbrSchl.Width
            LblEht1Tab2UebEht.Top = LblEht1Tab2UebAbrSchl.Top
            LblEht1Tab2UebEht.Height = HH24
            LblEht1Tab2UebEht.Width = HW140
            LblEht1Tab2UebEht.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab2UebEht.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblEht1Tab2UebEht.Text = "diese Wohnung"
            ' Same help-label rule: Left = HW200 + HW140 - HW18, flush with the right edge of
            ' "diese Wohnung".
            LblEht1Tab2UebEhtHilfe.Left = LblEht1Tab2UebEht.Left + LblEht1Tab2UebEht.Width - HW18
            LblEht1Tab2UebEhtHilfe.Top = LblEht1Tab2UebEht.Top
            LblEht1Tab2UebEhtHilfe.Height = HH24
            LblEht1Tab2UebEhtHilfe.Width = HW18
            ' The Haus-Summe column follows at HW200 + HW140.
            LblEht1Tab2UebObjSu.Left = LblEht1Tab2UebEht.Left + LblEht1Tab2UebEht.Width
            LblEht1Tab2UebObjSu.Top = LblEht1Tab2UebEht.Top
            ' The height is copied from the previous header instead of using HH24; this gives the
            ' same value only because that header was just set to HH24.
            LblEht1Tab2UebObjSu.Height = LblEht1Tab2UebEht.Height
            LblEht1Tab2UebObjSu.Width = HW140
            LblEht1Tab2UebObjSu.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab2UebObjSu.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblEht1Tab2UebObjSu.Text = "Haus-Summe"
            LblEht1Tab2UebObjSuHilfe.Left = LblEht1Tab2UebObjSu.Left + LblEht1Tab2UebObjSu.Width - HW18
            LblEht1Tab2UebObjSuHilfe.Top = LblEht1Tab2UebObjSu.Top
            LblEht1Tab2UebObjSuHilfe.Height = HH24
            LblEht1Tab2UebObjSuHilfe.Width = HW18

            '0. Zeilen
            LblEht1Tab2EhtAnz.Left = 0
            ' The first data row sits directly under the header with no gap: Top = header Top +
            ' HH24.
            LblEht1Tab2EhtAnz.Top = LblEht1Tab2UebEht.Top + LblEht1Tab2UebEht.Height
            LblEht1Tab2EhtAnz.Height = HH24
            ' The row label width is the Left of the "diese Wohnung" header, which is HW200, so
            ' the label fills exactly the key column. This line must run after the header's Left
            ' is set.
            LblEht1Tab2EhtAnz.Width = LblEht1Tab2UebEht.Left
            LblEht1Tab2EhtAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            ' The input box starts where the row label ends, at 0 + HW200, under "diese Wohnung".
            ' All later row boxes copy this Left, so moving it moves the whole input column.
            TxtEht1Tab2EhtAnz.Left = LblEht1Tab2EhtAnz.Left + LblEht1Tab2EhtAnz.Width
            TxtEht1Tab2EhtAnz.Top = LblEht1Tab2EhtAnz.Top
            TxtEht1Tab2EhtAnz.Height = HH24
            TxtEht1Tab2EhtAnz.Width = HW140
            ' The house-sum labels take Left and Width from the Haus-Summe header and Top and
            ' Height from their row's box, so each one lines up with both its column and its row.
            LblEht1Tab2ObjSuEhtAnz.Left = LblEht1Tab2UebObjSu.Left
            LblEht1Tab2ObjSuEhtAnz.Top = TxtEht1Tab2EhtAnz.Top
            LblEht1Tab2ObjSuEhtAnz.Height = TxtEht1Tab2EhtAnz.Height
            LblEht1Tab2ObjSuEhtAnz.Width = LblEht1Tab2UebObjSu.Width
            LblEht1Tab2ObjSuEhtAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab2QM.Left = 0
            ' Each further row stacks under the previous one with Top = previous Top + Height.
            ' With every row HH24 tall, row k (counting EhtAnz as 1) starts at header Top + k *
            ' HH24; QM, for example, starts at header Top + 2 * HH24.
            LblEht1Tab2QM.Top = LblEht1Tab2EhtAnz.Top + LblEht1Tab2EhtAnz.Height
            LblEht1Tab2QM.Height = HH24
            LblEht1Tab2QM.Width = LblEht1Tab2EhtAnz.Width
            LblEht1Tab2QM.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtEht1Tab2QM.Left = TxtEht1Tab2EhtAnz.Left
            TxtEht1Tab2QM.Top = LblEht1Tab2QM.Top
            TxtEht1Tab2QM.Height = HH24
            TxtEht1Tab2QM.Width = HW140
            LblEht1Tab2ObjSuQM.Left = LblEht1Tab2UebObjSu.Left
            LblEht1Tab2ObjSuQM.Top = TxtEht1Tab2QM.Top
            LblEht1Tab2ObjSuQM.Height = TxtEht1Tab2QM.Height
            LblEht1Tab2ObjSuQM.Width = LblEht1Tab2UebObjSu.Width
            LblEht1Tab2ObjSuQM.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab2NFl.Left = 0
            ' NFl is row 3, so its Top = header Top + 3 * HH24.
            LblEht1Tab2NFl.Top = LblEht1Tab2QM.Top + LblEht1Tab2QM.Height
            LblEht1Tab2NFl.Height = HH24
            LblEht1Tab2NFl.Width = LblEht1Tab2EhtAnz.Width
            LblEht1Tab2NFl.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtEht1Tab2NFl.Left = TxtEht1Tab2EhtAnz.Left
            TxtEht1Tab2NFl.Top = LblEht1Tab2NFl.Top
            TxtEht1Tab2NFl.Height = HH24
            TxtEht1Tab2NFl.Width = HW140
            LblEht1Tab2ObjSuNFl.Left = LblEht1Tab2UebObjSu.Left
            LblEht1Tab2ObjSuNFl.Top = TxtEht1Tab2NFl.Top
            LblEht1Tab2ObjSuNFl.Height = TxtEht1Tab2NFl.Height
            LblEht1Tab2ObjSuNFl.Width = LblEht1Tab2UebObjSu.Width
            LblEht1Tab2ObjSuNFl.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab2GarAnz.Left = 0
            ' GarAnz is row 4, at header Top + 4 * HH24.
            LblEht1Tab2GarAnz.Top = LblEht1Tab2NFl.Top + LblEht1Tab2NFl.Height
            LblEht1Tab2GarAnz.Height = HH24
            LblEht1Tab2GarAnz.Width = LblEht1Tab2EhtAnz.Width
            LblEht1Tab2GarAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtEht1Tab2GarAnz.Left = TxtEht1Tab2EhtAnz.Left
            TxtEht1Tab2GarAnz.Top = LblEht1Tab2GarAnz.Top
            TxtEht1Tab2GarAnz.Height = HH24
            TxtEht1Tab2GarAnz.Width = HW140
            LblEht1Tab2ObjSuGarAnz.Left = LblEht1Tab2UebObjSu.Left
            LblEht1Tab2ObjSuGarAnz.Top = TxtEht1Tab2GarAnz.Top
            LblEht1Tab2ObjSuGarAnz.Height = TxtEht1Tab2GarAnz.Height
            LblEht1Tab2ObjSuGarAnz.Width = LblEht1Tab2UebObjSu.Width
            LblEht1Tab2ObjSuGarAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab2StpAnz.Left = 0
            ' StpAnz is row 5 and the last row that has a partner in the shares block on the
            ' right.
            LblEht1Tab2StpAnz.Top = LblEht1Tab2GarAnz.Top + LblEht1Tab2GarAnz.Height
            LblEht1Tab2StpAnz.Height = HH24
            LblEht1Tab2StpAnz.Width = LblEht1Tab2EhtAnz.Width
            LblEht1Tab2StpAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtEht1Tab2StpAnz.Left = TxtEht1Tab2EhtAnz.Left
            TxtEht1Tab2StpAnz.Top = LblEht1Tab2StpAnz.Top
            TxtEht1Tab2StpAnz.Height = HH24
            TxtEht1Tab2StpAnz.Width = HW140
            LblEht1Tab2ObjSuStpAnz.Left = LblEht1Tab2UebObjSu.Left
            LblEht1Tab2ObjSuStpAnz.Top = TxtEht1Tab2StpAnz.Top
            LblEht1Tab2ObjSuStpAnz.Height = TxtEht1Tab2StpAnz.Height
            LblEht1Tab2ObjSuStpAnz.Width = LblEht1Tab2UebObjSu.Width
            LblEht1Tab2ObjSuStpAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab2Proz1.Left = 0
            ' Proz1 is row 6, at header Top + 6 * HH24; no share row sits beside it.
            LblEht1Tab2Proz1.Top = LblEht1Tab2StpAnz.Top + LblEht1Tab2StpAnz.Height
            LblEht1Tab2Proz1.Height = HH24
            LblEht1Tab2Proz1.Width = LblEht1Tab2EhtAnz.Width
            LblEht1Tab2Proz1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtEht1Tab2Proz1.Left = TxtEht1Tab2EhtAnz.Left
            TxtEht1Tab2Proz1.Top = LblEht1Tab2Proz1.Top
            TxtEht1Tab2Proz1.Height = HH24
            TxtEht1Tab2Proz1.Width = HW140
            LblEht1Tab2ObjSuProz1.Left = LblEht1Tab2UebObjSu.Left
            LblEht1Tab2ObjSuProz1.Top = TxtEht1Tab2Proz1.Top
            LblEht1Tab2ObjSuProz1.Height = TxtEht1Tab2Proz1.Height
            LblEht1Tab2ObjSuProz1.Width = LblEht1Tab2UebObjSu.Width
            LblEht1Tab2ObjSuProz1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            ' The two percentage rows have a fixed house sum of 100. It is passed to FunNumDru72
            ' through the shared HNumD for display; these two are the only house-sum labels that
            ' get their text in this method.
            HNumD = 100
            LblEht1Tab2ObjSuProz1.Text = FunNumDru72(HNumD)
            LblEht1Tab2Proz2.Left = 0
            ' Proz2 is row 7, at header Top + 7 * HH24. The meter table is placed relative to this
            ' Top, so inserting a row after it shifts the meters only if the reference is changed
            ' as well.
            LblEht1Tab2Proz2.Top = LblEht1Tab2Proz1.Top + LblEht1Tab2Proz1.Height
            LblEht1Tab2Proz2.Height = HH24
            LblEht1Tab2Proz2.Width = LblEht1Tab2EhtAnz.Width
            LblEht1Tab2Proz2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtEht1Tab2Proz2.Left = TxtEht1Tab2EhtAnz.Left
            TxtEht1Tab2Proz2.Top = LblEht1Tab2Proz2.Top
            TxtEht1Tab2Proz2.Height = HH24
            TxtEht1Tab2Proz2.Width = HW140
            LblEht1Tab2ObjSuProz2.Left = LblEht1Tab2UebObjSu.Left
            LblEht1Tab2ObjSuProz2.Top = TxtEht1Tab2Proz2.Top
            LblEht1Tab2ObjSuProz2.Height = TxtEht1Tab2Proz2.Height
            LblEht1Tab2ObjSuProz2.Width = LblEht1Tab2UebObjSu.Width
            LblEht1Tab2ObjSuProz2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            ' HNumD is assigned again before the second call instead of relying on the value left
            ' from the first call.
            HNumD = 100
            LblEht1Tab2ObjSuProz2.Text = FunNumDru72(HNumD)

            '0. Anteile
            LblEht1Tab2UebBezAnteile.Left = LblEht1Tab2UebObjSu.Left + LblEht1Tab2UebObjSu.Width + HW18
            LblEht1Tab2UebBezAnteile.Top = LblEht1Tab2UebObjSu.Top
            LblEht1Tab2UebBezAnteile.Height = HH24
            LblEht1Tab2UebBezAnteile.Width = HW200
            LblEht1Tab2UebBezAnteile.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab2UebBezAnteile.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            ' The second block repeats the widths of the first (HW200, HW140, HW140), each with
            ' its own help label flush at the right edge of its header.
            LblEht1Tab2UebBezAnteileHilfe.Left = LblEht1Tab2UebBezAnteile.Left + LblEht1Tab2UebBezAnteile.Width - HW18
            LblEht1Tab2UebBezAnteileHilfe.Top = LblEht1Tab2UebBezAnteile.Top
            LblEht1Tab2UebBezAnteileHilfe.Height = HH24
            LblEht1Tab2UebBezAnteileHilfe.Width = HW18
            LblEht1Tab2UebEhtAnteile.Left = LblEht1Tab2UebBezAnteile.Left + LblEht1Tab2UebBezAnteile.Width
            LblEht1Tab2UebEhtAnteile.Top = LblEht1Tab2UebBezAnteile.Top
            LblEht1Tab2UebEhtAnteile.Height = HH24
            LblEht1Tab2UebEhtAnteile.Width = HW140
            LblEht1Tab2UebEhtAnteile.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab2UebEhtAnteile.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblEht1Tab2UebEhtAnteileHilfe.Left = LblEht1Tab2UebEhtAnteile.Left + LblEht1Tab2UebEhtAnteile.Width - HW18
            LblEht1Tab2UebEhtAnteileHilfe.Top = LblEht1Tab2UebEhtAnteile.Top
            LblEht1Tab2UebEhtAnteileHilfe.Height = HH24
            LblEht1Tab2UebEhtAnteileHilfe.Width = HW18
            LblEht1Tab2UebObjSuAnteile.Left = LblEht1Tab2UebEhtAnteile.Left + LblEht1Tab2UebEhtAnteile.Width
            LblEht1Tab2UebObjSuAnteile.Top = LblEht1Tab2UebEhtAnteile.Top
            LblEht1Tab2UebObjSuAnteile.Height = HH24
            LblEht1Tab2UebObjSuAnteile.Width = HW140
            LblEht1Tab2UebObjSuAnteile.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab2UebObjSuAnteile.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblEht1Tab2UebObjSuAnteileHilfe.Left = LblEht1Tab2UebObjSuAnteile.Left + LblEht1Tab2UebObjSuAnteile.Width - HW18
            LblEht1Tab2UebObjSuAnteileHilfe.Top = LblEht1Tab2UebObjSuAnteile.Top
            ' This help label copies the header's height, which equals HH24 as set just above.
            LblEht1Tab2UebObjSuAnteileHilfe.Height = LblEht1Tab2UebObjSuAnteile.Height
            LblEht1Tab2UebObjSuAnteileHilfe.Width = HW18
            ' The GA1 row shares its Top with the EhtAnz row, and GA2 to GA5 align with QM, NFl,
            ' GarAnz and StpAnz. The five share rows therefore sit beside the first five data
            ' rows, and the two percentage rows have no partner.
            LblEht1Tab2GA1.Left = LblEht1Tab2UebBezAnteile.Left
            LblEht1Tab2GA1.Top = LblEht1Tab2EhtAnz.Top
            LblEht1Tab2GA1.Height = HH24
            LblEht1Tab2GA1.Width = LblEht1Tab2UebBezAnteile.Width
            LblEht1Tab2GA1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            ' The share names come from shared fields. Trim removes leading and trailing spaces,
            ' so padding in a stored name does not shift the displayed text.
            LblEht1Tab2GA1.Text = Trim(HObjGA1Name)
            TxtEht1Tab2GA1.Left = LblEht1Tab2UebEhtAnteile.Left
            TxtEht1Tab2GA1.Top = LblEht1Tab2GA1.Top
            TxtEht1Tab2GA1.Height = HH24
            TxtEht1Tab2GA1.Width = HW140
            LblEht1Tab2ObjSuGA1.Left = LblEht1Tab2UebObjSuAnteile.Left
            LblEht1Tab2ObjSuGA1.Top = TxtEht1Tab2GA1.Top
            ' The share house-sum labels use HH24 directly rather than copying the box height as
            ' the left block does; both give the same height only while the boxes are HH24 tall.
            LblEht1Tab2ObjSuGA1.Height = HH24
            LblEht1Tab2ObjSuGA1.Width = LblEht1Tab2UebObjSuAnteile.Width
            LblEht1Tab2ObjSuGA1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab2GA2.Left = LblEht1Tab2GA1.Left
            LblEht1Tab2GA2.Top = LblEht1Tab2QM.Top
            LblEht1Tab2GA2.Height = HH24
            LblEht1Tab2GA2.Width = LblEht1Tab2GA1.Width
            LblEht1Tab2GA2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab2GA2.Text = Trim(HObjGA2Name)
            TxtEht1Tab2GA2.Left = TxtEht1Tab2GA1.Left
            TxtEht1Tab2GA2.Top = LblEht1Tab2GA2.Top
            TxtEht1Tab2GA2.Height = HH24
            ' The boxes for GA2 to GA5 copy GA1's Left and Width, so GA1 acts as the template for
            ' the whole column.
            TxtEht1Tab2GA2.Width = TxtEht1Tab2GA1.Width
            LblEht1Tab2ObjSuGA2.Left = LblEht1Tab2UebObjSuAnteile.Left
            LblEht1Tab2ObjSuGA2.Top = TxtEht1Tab2GA2.Top
            LblEht1Tab2ObjSuGA2.Height = HH24
            LblEht1Tab2ObjSuGA2.Width = LblEht1Tab2UebObjSuAnteile.Width
            LblEht1Tab2ObjSuGA2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab2GA3.Left = LblEht1Tab2GA1.Left
            LblEht1Tab2GA3.Top = LblEht1Tab2NFl.Top
            LblEht1Tab2GA3.Height = HH24
            LblEht1Tab2GA3.Width = LblEht1Tab2GA1.Width
            LblEht1Tab2GA3.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab2GA3.Text = Trim(HObjGA3Name)
            TxtEht1Tab2GA3.Left = TxtEht1Tab2GA1.Left
            TxtEht1Tab2GA3.Top = LblEht1Tab2GA3.Top
            TxtEht1Tab2GA3.Height = HH24
            TxtEht1Tab2GA3.Width = TxtEht1Tab2GA1.Width
            LblEht1Tab2ObjSuGA3.Left = LblEht1Tab2UebObjSuAnteile.Left
            LblEht1Tab2ObjSuGA3.Top = TxtEht1Tab2GA3.Top
            LblEht1Tab2ObjSuGA3.Height = HH24
            LblEht1Tab2ObjSuGA3.Width = LblEht1Tab2UebObjSuAnteile.Width
            LblEht1Tab2ObjSuGA3.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab2GA4.Left = LblEht1Tab2GA1.Left
            LblEht1Tab2GA4.Top = LblEht1Tab2GarAnz.Top
            LblEht1Tab2GA4.Height = HH24
            LblEht1Tab2GA4.Width = LblEht1Tab2GA1.Width
            LblEht1Tab2GA4.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab2GA4.Text = Trim(HObjGA4Name)
            TxtEht1Tab2GA4.Left = TxtEht1Tab2GA1.Left
            TxtEht1Tab2GA4.Top = LblEht1Tab2GA4.Top
            TxtEht1Tab2GA4.Height = HH24
            TxtEht1Tab2GA4.Width = TxtEht1Tab2GA1.Width
            LblEht1Tab2ObjSuGA4.Left = LblEht1Tab2UebObjSuAnteile.Left
            LblEht1Tab2ObjSuGA4.Top = TxtEht1Tab2GA4.Top
            LblEht1Tab2ObjSuGA4.Height = HH24
            LblEht1Tab2ObjSuGA4.Width = LblEht1Tab2UebObjSuAnteile.Width
            LblEht1Tab2ObjSuGA4.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab2GA5.Left = LblEht1Tab2GA1.Left
            LblEht1Tab2GA5.Top = LblEht1Tab2StpAnz.Top
            LblEht1Tab2GA5.Height = HH24
            LblEht1Tab2GA5.Width = LblEht1Tab2GA1.Width
            LblEht1Tab2GA5.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab2GA5.Text = Trim(HObjGA5Name)
            TxtEht1Tab2GA5.Left = TxtEht1Tab2GA1.Left
            TxtEht1Tab2GA5.Top = LblEht1Tab2GA5.Top
            TxtEht1Tab2GA5.Height = HH24
            TxtEht1Tab2GA5.Width = TxtEht1Tab2GA1.Width
            LblEht1Tab2ObjSuGA5.Left = LblEht1Tab2UebObjSuAnteile.Left
            LblEht1Tab2ObjSuGA5.Top = TxtEht1Tab2GA5.Top
            LblEht1Tab2ObjSuGA5.Height = HH24
            LblEht1Tab2ObjSuGA5.Width = LblEht1Tab2UebObjSuAnteile.Width
            LblEht1Tab2ObjSuGA5.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            '0. Zähler
20:         LblEht1Tab2UebZ15Bez.Left = 0
            ' The meter table starts HH75 below the Top of the Proz2 row, which leaves a gap of
            ' HH75 minus that row's HH24 height under the last data row.
            LblEht1Tab2UebZ15Bez.Top = LblEht1Tab2Proz2.Top + H5PKonst.HH75
            LblEht1Tab2UebZ15Bez.Height = HH24
            ' The width of the meter-name header is the Left of the EhtAnz box, which is HW200, so
            ' the meter columns start at the same x as the input column above.
            LblEht1Tab2UebZ15Bez.Width = TxtEht1Tab2EhtAnz.Left
            LblEht1Tab2UebZ15Bez.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab2UebZ15Bez.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblEht1Tab2UebZ15Bez.Text = "Zählerbezeichnung"
            LblEht1Tab2UebZ15BezHilfe.Left = LblEht1Tab2UebZ15Bez.Left + LblEht1Tab2UebZ15Bez.Width - HW18
            LblEht1Tab2UebZ15BezHilfe.Top = LblEht1Tab2UebZ15Bez.Top
            LblEht1Tab2UebZ15BezHilfe.Height = HH24
            LblEht1Tab2UebZ15BezHilfe.Width = HW18
            ' The meter number column lies under "diese Wohnung", at HW200, and is HW140 wide.
            LblEht1Tab2UebZ15Nr.Left = TxtEht1Tab2EhtAnz.Left
            LblEht1Tab2UebZ15Nr.Top = LblEht1Tab2UebZ15Bez.Top
            LblEht1Tab2UebZ15Nr.Height = HH24
            LblEht1Tab2UebZ15Nr.Width = HW140
            LblEht1Tab2UebZ15Nr.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab2UebZ15Nr.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            ' The start reading column follows at HW200 + HW140 and is HW140 wide.
            LblEht1Tab2UebZ15Anf.Left = LblEht1Tab2UebZ15Nr.Left + LblEht1Tab2UebZ15Nr.Width
            LblEht1Tab2UebZ15Anf.Top = LblEht1Tab2UebZ15Nr.Top
            LblEht1Tab2UebZ15Anf.Height = HH24
            LblEht1Tab2UebZ15Anf.Width = HW140
            LblEht1Tab2UebZ15Anf.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab2UebZ15Anf.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            ' The end reading column follows at HW200 + 2 * HW140 and is narrower, at HW111.
            LblEht1Tab2UebZ15End.Left = LblEht1Tab2UebZ15Anf.Left + LblEht1Tab2UebZ15Anf.Width
            LblEht1Tab2UebZ15End.Top = LblEht1Tab2UebZ15Nr.Top
            LblEht1Tab2UebZ15End.Height = HH24
            LblEht1Tab2UebZ15End.Width = HW111
            LblEht1Tab2UebZ15End.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab2UebZ15End.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            ' The consumption column follows at HW200 + 2 * HW140 + HW111 and is also HW111 wide.
            LblEht1Tab2UebZ15Verbrauch.Left = LblEht1Tab2UebZ15End.Left + LblEht1Tab2UebZ15End.Width
            LblEht1Tab2UebZ15Verbrauch.Top = LblEht1Tab2UebZ15Nr.Top
            LblEht1Tab2UebZ15Verbrauch.Height = HH24
            LblEht1Tab2UebZ15Verbrauch.Width = HW111
            LblEht1Tab2UebZ15Verbrauch.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab2UebZ15Verbrauch.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            ' In this method only the name and consumption headers get a help label; the number,
            ' start and end headers get none.
            LblEht1Tab2UebZ15VerbrauchHilfe.Left = LblEht1Tab2UebZ15Verbrauch.Left + LblEht1Tab2UebZ15Verbrauch.Width - HW18
            LblEht1Tab2UebZ15VerbrauchHilfe.Top = LblEht1Tab2UebZ15Verbrauch.Top
            LblEht1Tab2UebZ15VerbrauchHilfe.Height = HH24
            LblEht1Tab2UebZ15VerbrauchHilfe.Width = HW18

            LblEht1Tab2Z1Bez.Left = 0
            ' The first meter row uses header Top + HH24 directly rather than the header's Height;
            ' both agree while the header is HH24 tall.
            LblEht1Tab2Z1Bez.Top = LblEht1Tab2UebZ15Bez.Top + HH24
            LblEht1Tab2Z1Bez.Height = HH24
            LblEht1Tab2Z1Bez.Width = LblEht1Tab2UebZ15Bez.Width
            LblEht1Tab2Z1Bez.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            ' Meter names are not trimmed, unlike share names, and get one trailing space, so any
            ' leading spaces in HObjKBezZ1 remain visible.
            LblEht1Tab2Z1Bez.Text = HObjKBezZ1 & Space(1)
            ' The three boxes of a meter row take their Left and Width from their header column,
            ' so the end box is HW111 wide while the number and start boxes are HW140.
            TxtEht1Tab2Z1Nr.Left = TxtEht1Tab2EhtAnz.Left
            TxtEht1Tab2Z1Nr.Top = LblEht1Tab2Z1Bez.Top
            TxtEht1Tab2Z1Nr.Height = HH24
            TxtEht1Tab2Z1Nr.Width = LblEht1Tab2UebZ15Nr.Width
            TxtEht1Tab2Z1Anf.Left = LblEht1Tab2UebZ15Anf.Left
            TxtEht1Tab2Z1Anf.Top = TxtEht1Tab2Z1Nr.Top
            TxtEht1Tab2Z1Anf.Height = HH24
            TxtEht1Tab2Z1Anf.Width = LblEht1Tab2UebZ15Anf.Width
            TxtEht1Tab2Z1End.Left = LblEht1Tab2UebZ15End.Left
            TxtEht1Tab2Z1End.Top = TxtEht1Tab2Z1Nr.Top
            TxtEht1Tab2Z1End.Height = HH24
            TxtEht1Tab2Z1End.Width = LblEht1Tab2UebZ15End.Width
            ' Consumption is a label, not a text box, so it cannot be typed into on this page. It
            ' is only positioned and grayed here and gets no text.
            LblEht1Tab2Z1Verbrauch.Left = LblEht1Tab2UebZ15Verbrauch.Left
            LblEht1Tab2Z1Verbrauch.Top = TxtEht1Tab2Z1Nr.Top
            LblEht1Tab2Z1Verbrauch.Height = HH24
            LblEht1Tab2Z1Verbrauch.Width = LblEht1Tab2UebZ15Verbrauch.Width
            LblEht1Tab2Z1Verbrauch.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            LblEht1Tab2Z2Bez.Left = 0
            ' Rows Z2 to Z5 stack under the previous row, so Z5 starts at header Top + 5 * HH24.
            LblEht1Tab2Z2Bez.Top = LblEht1Tab2Z1Bez.Top + LblEht1Tab2Z1Bez.Height
            LblEht1Tab2Z2Bez.Height = HH24
            LblEht1Tab2Z2Bez.Width = LblEht1Tab2Z1Bez.Width
            LblEht1Tab2Z2Bez.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab2Z2Bez.Text = HObjKBezZ2 & Space(1)
            ' The Z2 to Z5 boxes copy the Left and Width of the Z1 boxes, so the Z1 row acts as
            ' the template for the meter rows.
            TxtEht1Tab2Z2Nr.Left = TxtEht1Tab2Z1Nr.Left
            TxtEht1Tab2Z2Nr.Top = LblEht1Tab2Z2Bez.Top
            TxtEht1Tab2Z2Nr.Height = HH24
            TxtEht1Tab2Z2Nr.Width = TxtEht1Tab2Z1Nr.Width
            TxtEht1Tab2Z2Anf.Left = TxtEht1Tab2Z1Anf.Left
            TxtEht1Tab2Z2Anf.Top = TxtEht1Tab2Z2Nr.Top
            TxtEht1Tab2Z2Anf.Height = HH24
            TxtEht1Tab2Z2Anf.Width = TxtEht1Tab2Z1Anf.Width
            TxtEht1Tab2Z2End.Left = TxtEht1Tab2Z1End.Left
            TxtEht1Tab2Z2End.Top = TxtEht1Tab2Z2Nr.Top
            TxtEht1Tab2Z2End.Height = HH24
            TxtEht1Tab2Z2End.Width = TxtEht1Tab2Z1End.Width
            LblEht1Tab2Z2Verbrauch.Left = LblEht1Tab2UebZ15Verbrauch.Left
            LblEht1Tab2Z2Verbrauch.Top = TxtEht1Tab2Z2Nr.Top
            LblEht1Tab2Z2Verbrauch.Height = HH24
            LblEht1Tab2Z2Verbrauch.Width = LblEht1Tab2UebZ15Verbrauch.Width
            LblEht1Tab2Z2Verbrauch.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            LblEht1Tab2Z3Bez.Left = 0
            LblEht1Tab2Z3Bez.Top = LblEht1Tab2Z2Bez.Top + LblEht1Tab2Z2Bez.Height
            LblEht1Tab2Z3Bez.Height = HH24
            LblEht1Tab2Z3Bez.Width = LblEht1Tab2Z1Bez.Width
            LblEht1Tab2Z3Bez.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab2Z3Bez.Text = HObjKBezZ3 & Space(1)
            TxtEht1Tab2Z3Nr.Left = TxtEht1Tab2Z1Nr.Left
            TxtEht1Tab2Z3Nr.Top = LblEht1Tab2Z3Bez.Top
            TxtEht1Tab2Z3Nr.Height = HH24
            TxtEht1Tab2Z3Nr.Width = TxtEht1Tab2Z1Nr.Width
            TxtEht1Tab2Z3Anf.Left = TxtEht1Tab2Z1Anf.Left
            TxtEht1Tab2Z3Anf.Top = TxtEht1Tab2Z3Nr.Top
            TxtEht1Tab2Z3Anf.Height = HH24
            TxtEht1Tab2Z3Anf.Width = TxtEht1Tab2Z1Anf.Width
            TxtEht1Tab2Z3End.Left = TxtEht1Tab2Z1End.Left
            TxtEht1Tab2Z3End.Top = TxtEht1Tab2Z3Nr.Top
            TxtEht1Tab2Z3End.Height = HH24
            TxtEht1Tab2Z3End.Width = TxtEht1Tab2Z1End.Width
            LblEht1Tab2Z3Verbrauch.Left = LblEht1Tab2UebZ15Verbrauch.Left
            LblEht1Tab2Z3Verbrauch.Top = TxtEht1Tab2Z3Nr.Top
            LblEht1Tab2Z3Verbrauch.Height = HH24
            LblEht1Tab2Z3Verbrauch.Width = LblEht1Tab2UebZ15Verbrauch.Width
            LblEht1Tab2Z3Verbrauch.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            LblEht1Tab2Z4Bez.Left = 0
            LblEht1Tab2Z4Bez.Top = LblEht1Tab2Z3Bez.Top + LblEht1Tab2Z3Bez.Height
            LblEht1Tab2Z4Bez.Height = HH24
            LblEht1Tab2Z4Bez.Width = LblEht1Tab2Z1Bez.Width
            LblEht1Tab2Z4Bez.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab2Z4Bez.Text = HObjKBezZ4 & Space(1)
            TxtEht1Tab2Z4Nr.Left = TxtEht1Tab2Z1Nr.Left
            TxtEht1Tab2Z4Nr.Top = LblEht1Tab2Z4Bez.Top
            TxtEht1Tab2Z4Nr.Height = HH24
            TxtEht1Tab2Z4Nr.Width = TxtEht1Tab2Z1Nr.Width
            TxtEht1Tab2Z4Anf.Left = TxtEht1Tab2Z1Anf.Left
            TxtEht1Tab2Z4Anf.Top = TxtEht1Tab2Z4Nr.Top
            TxtEht1Tab2Z4Anf.Height = HH24
            TxtEht1Tab2Z4Anf.Width = TxtEht1Tab2Z1Anf.Width
            TxtEht1Tab2Z4End.Left = TxtEht1Tab2Z1End.Left
            TxtEht1Tab2Z4End.Top = TxtEht1Tab2Z4Nr.Top
            TxtEht1Tab2Z4End.Height = HH24
            TxtEht1Tab2Z4End.Width = TxtEht1Tab2Z1End.Width
            LblEht1Tab2Z4Verbrauch.Left = LblEht1Tab2UebZ15Verbrauch.Left
            LblEht1Tab2Z4Verbrauch.Top = TxtEht1Tab2Z4Nr.Top
            LblEht1Tab2Z4Verbrauch.Height = HH24
            LblEht1Tab2Z4Verbrauch.Width = LblEht1Tab2UebZ15Verbrauch.Width
            LblEht1Tab2Z4Verbrauch.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            LblEht1Tab2Z5Bez.Left = 0
            LblEht1Tab2Z5Bez.Top = LblEht1Tab2Z4Bez.Top + LblEht1Tab2Z4Bez.Height
            LblEht1Tab2Z5Bez.Height = HH24
            LblEht1Tab2Z5Bez.Width = LblEht1Tab2Z1Bez.Width
            LblEht1Tab2Z5Bez.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab2Z5Bez.Text = HObjKBezZ5 & Space(1)
            TxtEht1Tab2Z5Nr.Left = TxtEht1Tab2Z1Nr.Left
            TxtEht1Tab2Z5Nr.Top = LblEht1Tab2Z5Bez.Top
            TxtEht1Tab2Z5Nr.Height = HH24
            TxtEht1Tab2Z5Nr.Width = TxtEht1Tab2Z1Nr.Width
            TxtEht1Tab2Z5Anf.Left = TxtEht1Tab2Z1Anf.Left
            TxtEht1Tab2Z5Anf.Top = TxtEht1Tab2Z5Nr.Top
            TxtEht1Tab2Z5Anf.Height = HH24
            TxtEht1Tab2Z5Anf.Width = TxtEht1Tab2Z1Anf.Width
            TxtEht1Tab2Z5End.Left = TxtEht1Tab2Z1End.Left
            TxtEht1Tab2Z5End.Top = TxtEht1Tab2Z5Nr.Top
            TxtEht1Tab2Z5End.Height = HH24
            TxtEht1Tab2Z5End.Width = TxtEht1Tab2Z1End.Width
            LblEht1Tab2Z5Verbrauch.Left = LblEht1Tab2UebZ15Verbrauch.Left
            LblEht1Tab2Z5Verbrauch.Top = TxtEht1Tab2Z5Nr.Top
            LblEht1Tab2Z5Verbrauch.Height = HH24
            LblEht1Tab2Z5Verbrauch.Width = LblEht1Tab2UebZ15Verbrauch.Width
            LblEht1Tab2Z5Verbrauch.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

        '----------------------------------------------------------------------------
        'Fehlerbehandlung
        '----------------------------------------------------------------------------
        Catch ex As Exception
            ' The message names the form through Me.Name and adds the Err.Erl value (10 or 20, as
            ' described above), which tells which section failed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEht1Tab2Aufbau !" & vbCrLf _
                            & "Fehlerzeile = " & CStr(Err.Erl)
            ' No argument is passed, so the error text is placed in the shared HSubFehlerText1
            ' before SubFehlermeldung is called.
            SubFehlermeldung()
            ' FileClose with no arguments closes every file opened with FileOpen. End then stops
            ' the application at once, so after a failure here neither the caller nor any later
            ' code runs.
            FileClose()
            End
        End Try

    End Sub

End Class
