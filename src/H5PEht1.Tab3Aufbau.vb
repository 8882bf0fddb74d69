' Places, sizes and colours the controls of one tab for entering person counts: a title, then
' three key sections built the same way. Each section has a green caption row (key, count, from,
' to) and three input rows a, b and c, each with a gray label, a text box and two date pickers
' with check boxes. Almost every Left, Top and Width is copied from a control placed earlier, so
' the statements must stay in order, or a control is placed from coordinates not yet set. Sizes
' come from the shared HH and HW fields and colours from labels on Haus6Start. Any exception calls
' SubFehlermeldung and then ends the application.
Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and only sets layout properties. Running it again re-applies the layout
    ''' from the current HH/HW fields, TabPage0 width and Haus6Start label colours.
    ''' </summary>
    Private Sub SubEht1Tab3Aufbau()
        '++++Diese   Version angepasst am    15.09.2023
        '====    Fehler behandeln
10:
        ' The numeric labels 10, 20 and 30 mark the title plus key 1, key 2 and key 3 parts.
        ' Err.Erl in the handler reports the last label passed, so a failure is located only to
        ' its section, not to a single statement.
        Try

        'Überschriftlabel für die Personenanzahl
        LblEht1Tab3Ueb1.Left = 0
        ' A Top of 0 anchors the whole layout: every later Top is built by adding heights and gaps
        ' downward from this title row.
        LblEht1Tab3Ueb1.Top = 0
        LblEht1Tab3Ueb1.Height = HH24
        ' The title uses TabPage0's width at the moment this runs, less HW3. A later resize of
        ' that tab page does not update it.
        LblEht1Tab3Ueb1.Width = TabPage0.Width - HW3
        ' The title and every caption label use the green label's BackColor as background and the
        ' yellow label's BackColor as text colour. Changing those two labels on Haus6Start and
        ' re-running restyles all headers at once.
        LblEht1Tab3Ueb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblEht1Tab3Ueb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
        LblEht1Tab3Ueb1.Text = "Hier erfassen Sie die Personenanzahl dieser Wohnung für max. 3 Personenschlüssel."

        'Label für Personenzahlschlüssel 1
        LblEht1Tab3UebPers1Schl.Left = 0
        ' The key-1 caption sits HH3 below the title: Top = 0 + HH24 + HH3. Its Left of 0 and
        ' Width HW250 define the first column, which all nine row labels reuse.
        LblEht1Tab3UebPers1Schl.Top = LblEht1Tab3Ueb1.Top + LblEht1Tab3Ueb1.Height + HH3
        LblEht1Tab3UebPers1Schl.Height = HH24
        LblEht1Tab3UebPers1Schl.Width = HW250
        LblEht1Tab3UebPers1Schl.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblEht1Tab3UebPers1Schl.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

        'Hilfelabel für Personenzahlschlüssel 1
        LblEht1Tab3UebPers1SchlHilfe.Left = LblEht1Tab3UebPers1Schl.Left + LblEht1Tab3UebPers1Schl.Width - HW18
        ' With Left = caption Left + HW250 - HW18 and Width HW18, the help label's right edge
        ' lines up with the key caption's right edge. It therefore overlaps the caption area
        ' instead of sitting beside it. Only key 1 gets help labels.
        LblEht1Tab3UebPers1SchlHilfe.Top = LblEht1Tab3UebPers1Schl.Top
        LblEht1Tab3UebPers1SchlHilfe.Height = HH24
        LblEht1Tab3UebPers1SchlHilfe.Width = HW18

        'Label für Anzahl Person 1 a
        LblEht1Tab3UebPers1Anz.Left = LblEht1Tab3UebPers1Schl.Left + LblEht1Tab3UebPers1Schl.Width
        ' The count caption starts where the key caption ends, at 0 + HW250. The from caption
        ' starts at HW250 + HW105 and the to caption at HW250 + HW105 + HW126. Every row below
        ' copies these column positions.
        LblEht1Tab3UebPers1Anz.Top = LblEht1Tab3UebPers1Schl.Top
        LblEht1Tab3UebPers1Anz.Height = HH24
        LblEht1Tab3UebPers1Anz.Width = HW105
        LblEht1Tab3UebPers1Anz.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblEht1Tab3UebPers1Anz.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

        'Label für Einzugsdatum Person 1
        LblEht1Tab3UebPers1Von.Left = LblEht1Tab3UebPers1Anz.Left + LblEht1Tab3UebPers1Anz.Width
        LblEht1Tab3UebPers1Von.Top = LblEht1Tab3UebPers1Schl.Top
        LblEht1Tab3UebPers1Von.Height = HH24
        LblEht1Tab3UebPers1Von.Width = HW126
        LblEht1Tab3UebPers1Von.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblEht1Tab3UebPers1Von.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

        'Label für Auszugsdatum Person 1
        LblEht1Tab3UebPers1Bis.Left = LblEht1Tab3UebPers1Von.Left + LblEht1Tab3UebPers1Von.Width
        LblEht1Tab3UebPers1Bis.Top = LblEht1Tab3UebPers1Schl.Top
        LblEht1Tab3UebPers1Bis.Height = HH24
        LblEht1Tab3UebPers1Bis.Width = HW126
        LblEht1Tab3UebPers1Bis.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblEht1Tab3UebPers1Bis.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

        'Hilfelabel für Auszugsdatum Person 1
        LblEht1Tab3UebPers1BisHilfe.Left = LblEht1Tab3UebPers1Bis.Left + LblEht1Tab3UebPers1Bis.Width - HW18
        ' This uses the same flush-right placement as the key help label, so its right edge equals
        ' the to caption's right edge at HW250 + HW105 + HW126 + HW126.
        LblEht1Tab3UebPers1BisHilfe.Top = LblEht1Tab3UebPers1Schl.Top
        LblEht1Tab3UebPers1BisHilfe.Height = HH24
        LblEht1Tab3UebPers1BisHilfe.Width = HW18

        'Label an Personenanzahl Person 1 a   '+++08102024
        LblEht1Tab3Pers1aAnz.Left = 0
        ' Row a starts directly under the caption row with no gap. Rows b and c each add one more
        ' HH24, so row c's Top is caption Top + 3 × HH24.
        LblEht1Tab3Pers1aAnz.Top = LblEht1Tab3UebPers1Schl.Top + LblEht1Tab3UebPers1Schl.Height
        LblEht1Tab3Pers1aAnz.Height = HH24
        ' The width is copied from the key caption, so the gray label fills the first column
        ' exactly.
        LblEht1Tab3Pers1aAnz.Width = LblEht1Tab3UebPers1Schl.Width
        LblEht1Tab3Pers1aAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

        'Text für Personenanzahl Person 1 a   '+++08102024
        TxtEht1Tab3Pers1aAnz.Left = LblEht1Tab3UebPers1Anz.Left
        ' The count text box takes the count caption's Left and Width so it lines up under that
        ' heading. Its Top follows the row label, which must therefore be placed first.
        TxtEht1Tab3Pers1aAnz.Top = LblEht1Tab3Pers1aAnz.Top
        TxtEht1Tab3Pers1aAnz.Height = HH24
        TxtEht1Tab3Pers1aAnz.Width = LblEht1Tab3UebPers1Anz.Width

        'DateTimePicker für Person 1 a vom Datum
        DTPEht1Tab3Pers1aBeg.Visible = True
        ' Begin pickers are made visible here, while end pickers keep whatever Visible state they
        ' already had. The same split holds in every row of all three keys.
        DTPEht1Tab3Pers1aBeg.Left = LblEht1Tab3UebPers1Von.Left
        DTPEht1Tab3Pers1aBeg.Top = LblEht1Tab3Pers1aAnz.Top
        DTPEht1Tab3Pers1aBeg.Height = HH24
        DTPEht1Tab3Pers1aBeg.Width = LblEht1Tab3UebPers1Von.Width
        ' With the check box shown, the user can leave the date unset. The picker's Checked
        ' property is False while the box is cleared, so code reading these pickers can test
        ' Checked rather than relying on Value alone.
        DTPEht1Tab3Pers1aBeg.ShowCheckBox = True
        ' The pattern shows a two-digit day and month and a four-digit year separated by dots. It
        ' takes effect only while the picker's Format is Custom.
        DTPEht1Tab3Pers1aBeg.CustomFormat = "dd.MM.yyyy"

        'DateTimePicker für Person 1 a bis Datum
        DTPEht1Tab3Pers1aEnd.Left = LblEht1Tab3UebPers1Bis.Left
        DTPEht1Tab3Pers1aEnd.Top = LblEht1Tab3Pers1aAnz.Top
        DTPEht1Tab3Pers1aEnd.Height = HH24
        ' The end picker's Width comes from the from caption rather than the to caption. Both
        ' captions were given HW126, so the columns match only while those two widths stay equal.
        DTPEht1Tab3Pers1aEnd.Width = LblEht1Tab3UebPers1Von.Width
        DTPEht1Tab3Pers1aEnd.ShowCheckBox = True
        DTPEht1Tab3Pers1aEnd.CustomFormat = "dd.MM.yyyy"

        'Label für Personenanzahl Person 1 b   '+++08102024
        LblEht1Tab3Pers1bAnz.Left = 0
        ' Row b stacks on row a: Top = row a Top + HH24.
        LblEht1Tab3Pers1bAnz.Top = LblEht1Tab3Pers1aAnz.Top + LblEht1Tab3Pers1aAnz.Height
        LblEht1Tab3Pers1bAnz.Height = HH24
        LblEht1Tab3Pers1bAnz.Width = LblEht1Tab3UebPers1Schl.Width
        LblEht1Tab3Pers1bAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

        'Text für Personenanzahl Person 1b   '+++08102024
        TxtEht1Tab3Pers1bAnz.Left = TxtEht1Tab3Pers1aAnz.Left
        ' The text boxes in rows b and c, and in keys 2 and 3, copy Left and Width from a text box
        ' above. Every chain leads back to the key-1 count caption, so all nine text boxes share
        ' one column.
        TxtEht1Tab3Pers1bAnz.Top = LblEht1Tab3Pers1bAnz.Top
        TxtEht1Tab3Pers1bAnz.Height = HH24
        TxtEht1Tab3Pers1bAnz.Width = TxtEht1Tab3Pers1aAnz.Width

        'DateTimePicker für Person 1 b vom Datum
        DTPEht1Tab3Pers1bBeg.Visible = True
        ' Picker Lefts in every other row are copied from row a of key 1, and all picker widths
        ' from the key-1 from caption. Moving or resizing those moves every picker column.
        DTPEht1Tab3Pers1bBeg.Left = DTPEht1Tab3Pers1aBeg.Left
        DTPEht1Tab3Pers1bBeg.Top = LblEht1Tab3Pers1bAnz.Top
        DTPEht1Tab3Pers1bBeg.Height = HH24
        DTPEht1Tab3Pers1bBeg.Width = LblEht1Tab3UebPers1Von.Width
        DTPEht1Tab3Pers1bBeg.ShowCheckBox = True
        DTPEht1Tab3Pers1bBeg.CustomFormat = "dd.MM.yyyy"

        'DateTimePicker für Person 1 b bis Datum
        DTPEht1Tab3Pers1bEnd.Left = DTPEht1Tab3Pers1aEnd.Left
        DTPEht1Tab3Pers1bEnd.Top = LblEht1Tab3Pers1bAnz.Top
        DTPEht1Tab3Pers1bEnd.Height = HH24
        DTPEht1Tab3Pers1bEnd.Width = LblEht1Tab3UebPers1Von.Width
        DTPEht1Tab3Pers1bEnd.ShowCheckBox = True
        DTPEht1Tab3Pers1bEnd.CustomFormat = "dd.MM.yyyy"

        'Label für Personenanzahl Person 1 c   '+++08102024
        LblEht1Tab3Pers1cAnz.Left = 0
        LblEht1Tab3Pers1cAnz.Top = LblEht1Tab3Pers1bAnz.Top + LblEht1Tab3Pers1bAnz.Height
        LblEht1Tab3Pers1cAnz.Height = HH24
        LblEht1Tab3Pers1cAnz.Width = LblEht1Tab3UebPers1Schl.Width
        LblEht1Tab3Pers1cAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

        'Text für Personenanzahl Person 1c   '+++08102024
        TxtEht1Tab3Pers1cAnz.Left = TxtEht1Tab3Pers1aAnz.Left
        TxtEht1Tab3Pers1cAnz.Top = LblEht1Tab3Pers1cAnz.Top
        TxtEht1Tab3Pers1cAnz.Height = HH24
        TxtEht1Tab3Pers1cAnz.Width = TxtEht1Tab3Pers1bAnz.Width

        'DateTimePicker für Person 1 c vom Datum
        DTPEht1Tab3Pers1cBeg.Visible = True
        DTPEht1Tab3Pers1cBeg.Left = DTPEht1Tab3Pers1aBeg.Left
        DTPEht1Tab3Pers1cBeg.Top = LblEht1Tab3Pers1cAnz.Top
        DTPEht1Tab3Pers1cBeg.Height = HH24
        DTPEht1Tab3Pers1cBeg.Width = LblEht1Tab3UebPers1Von.Width
        DTPEht1Tab3Pers1cBeg.ShowCheckBox = True
        DTPEht1Tab3Pers1cBeg.CustomFormat = "dd.MM.yyyy"

        'DateTimePicker für Person 1 c bis Datum
        DTPEht1Tab3Pers1cEnd.Left = DTPEht1Tab3Pers1aEnd.Left
        DTPEht1Tab3Pers1cEnd.Top = LblEht1Tab3Pers1cAnz.Top
        DTPEht1Tab3Pers1cEnd.Height = HH24
        DTPEht1Tab3Pers1cEnd.Width = LblEht1Tab3UebPers1Von.Width
        DTPEht1Tab3Pers1cEnd.ShowCheckBox = True
        DTPEht1Tab3Pers1cEnd.CustomFormat = "dd.MM.yyyy"

        'Label für Personemanzahl Schlüssel 2
20:
        ' Unlike key 1, keys 2 and 3 get no help labels beside their captions.
        LblEht1Tab3UebPers2Schl.Left = 0
        ' Key 2 starts after a blank gap of one HH24 below row 1c: Top = row 1c Top + HH24 + HH24.
        ' The gap under the title is only HH3.
        LblEht1Tab3UebPers2Schl.Top = LblEht1Tab3Pers1cAnz.Top + LblEht1Tab3Pers1cAnz.Height + HH24
        LblEht1Tab3UebPers2Schl.Height = HH24
        LblEht1Tab3UebPers2Schl.Width = LblEht1Tab3UebPers1Schl.Width
        LblEht1Tab3UebPers2Schl.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblEht1Tab3UebPers2Schl.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

        'Label für Anzahl Person 2 a
        LblEht1Tab3UebPers2Anz.Left = LblEht1Tab3UebPers1Anz.Left
        ' The key-2 column captions copy Left and Width from the matching key-1 captions, so the
        ' three sections stay aligned when key 1's sizes change.
        LblEht1Tab3UebPers2Anz.Top = LblEht1Tab3UebPers2Schl.Top
        LblEht1Tab3UebPers2Anz.Height = HH24
        LblEht1Tab3UebPers2Anz.Width = LblEht1Tab3UebPers1Anz.Width
        LblEht1Tab3UebPers2Anz.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblEht1Tab3UebPers2Anz.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

        'Label für Eizugsdatum Person 2
        LblEht1Tab3UebPers2Von.Left = LblEht1Tab3UebPers1Von.Left
        LblEht1Tab3UebPers2Von.Top = LblEht1Tab3UebPers2Schl.Top
        LblEht1Tab3UebPers2Von.Height = HH24
        LblEht1Tab3UebPers2Von.Width = LblEht1Tab3UebPers1Von.Width
        LblEht1Tab3UebPers2Von.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblEht1Tab3UebPers2Von.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

        'Label für Auszugsdatum Person 2
        LblEht1Tab3UebPers2Bis.Left = LblEht1Tab3UebPers1Bis.Left
        LblEht1Tab3UebPers2Bis.Top = LblEht1Tab3UebPers2Schl.Top
        LblEht1Tab3UebPers2Bis.Height = HH24
        LblEht1Tab3UebPers2Bis.Width = LblEht1Tab3UebPers1Bis.Width
        LblEht1Tab3UebPers2Bis.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblEht1Tab3UebPers2Bis.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

        'Label für Personenanzahl Person 2 a   '+++08102024
        LblEht1Tab3Pers2aAnz.Left = 0
        ' Rows of key 2 take their Top from key-2 controls but their Left from key-1 controls.
        ' Vertical position follows the section, horizontal position follows the first section.
        LblEht1Tab3Pers2aAnz.Top = LblEht1Tab3UebPers2Schl.Top + LblEht1Tab3UebPers2Schl.Height
        LblEht1Tab3Pers2aAnz.Height = HH24
        LblEht1Tab3Pers2aAnz.Width = LblEht1Tab3UebPers2Schl.Width
        LblEht1Tab3Pers2aAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

        'Text für Personenanzahl Person 2a   '+++08102024
        TxtEht1Tab3Pers2aAnz.Left = TxtEht1Tab3Pers1aAnz.Left
        ' Each text box's Top follows its own row label, placed just before it. Reordering the row
        ' blocks would give it the wrong row.
        TxtEht1Tab3Pers2aAnz.Top = LblEht1Tab3Pers2aAnz.Top
        TxtEht1Tab3Pers2aAnz.Height = HH24
        TxtEht1Tab3Pers2aAnz.Width = TxtEht1Tab3Pers1aAnz.Width

        'DateTimePicker für Person 2 a vom Datum
        DTPEht1Tab3Pers2aBeg.Visible = True
        DTPEht1Tab3Pers2aBeg.Left = DTPEht1Tab3Pers1aBeg.Left
        DTPEht1Tab3Pers2aBeg.Top = LblEht1Tab3Pers2aAnz.Top
        DTPEht1Tab3Pers2aBeg.Height = HH24
        DTPEht1Tab3Pers2aBeg.Width = LblEht1Tab3UebPers1Von.Width
        DTPEht1Tab3Pers2aBeg.ShowCheckBox = True
        DTPEht1Tab3Pers2aBeg.CustomFormat = "dd.MM.yyyy"

        'DateTimePicker für Person 2 a bis Datum
        DTPEht1Tab3Pers2aEnd.Left = DTPEht1Tab3Pers1aEnd.Left
        DTPEht1Tab3Pers2aEnd.Top = LblEht1Tab3Pers2aAnz.Top
        DTPEht1Tab3Pers2aEnd.Height = HH24
        DTPEht1Tab3Pers2aEnd.Width = LblEht1Tab3UebPers1Von.Width
        DTPEht1Tab3Pers2aEnd.ShowCheckBox = True
        DTPEht1Tab3Pers2aEnd.CustomFormat = "dd.MM.yyyy"

        'Label für Personenanzahl Person 2 b   '+++08102024
        LblEht1Tab3Pers2bAnz.Left = 0
        LblEht1Tab3Pers2bAnz.Top = LblEht1Tab3Pers2aAnz.Top + LblEht1Tab3Pers2aAnz.Height
        LblEht1Tab3Pers2bAnz.Height = HH24
        LblEht1Tab3Pers2bAnz.Width = LblEht1Tab3Pers2aAnz.Width
        LblEht1Tab3Pers2bAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

        'Text für Personenanzahl Person 2b   '+++08102024
        TxtEht1Tab3Pers2bAnz.Left = TxtEht1Tab3Pers1aAnz.Left
        TxtEht1Tab3Pers2bAnz.Top = LblEht1Tab3Pers2bAnz.Top
        TxtEht1Tab3Pers2bAnz.Height = HH24
        TxtEht1Tab3Pers2bAnz.Width = TxtEht1Tab3Pers2aAnz.Width

        'DateTimePicker für Person 2 b vom Datum
        DTPEht1Tab3Pers2bBeg.Visible = True
        DTPEht1Tab3Pers2bBeg.Left = DTPEht1Tab3Pers1aBeg.Left
        DTPEht1Tab3Pers2bBeg.Top = LblEht1Tab3Pers2bAnz.Top
        DTPEht1Tab3Pers2bBeg.Height = HH24
        DTPEht1Tab3Pers2bBeg.Width = LblEht1Tab3UebPers1Von.Width
        DTPEht1Tab3Pers2bBeg.ShowCheckBox = True
        DTPEht1Tab3Pers2bBeg.CustomFormat = "dd.MM.yyyy"

        'DateTimePicker für Person 2 b bis Datum
        DTPEht1Tab3Pers2bEnd.Left = DTPEht1Tab3Pers1aEnd.Left
        DTPEht1Tab3Pers2bEnd.Top = LblEht1Tab3Pers2bAnz.Top
        DTPEht1Tab3Pers2bEnd.Height = HH24
        DTPEht1Tab3Pers2bEnd.Width = LblEht1Tab3UebPers1Von.Width
        DTPEht1Tab3Pers2bEnd.ShowCheckBox = True
        DTPEht1Tab3Pers2bEnd.CustomFormat = "dd.MM.yyyy"

        'Label für Personenanzahl Person 2 c   '+++08102024
        LblEht1Tab3Pers2cAnz.Left = 0
        LblEht1Tab3Pers2cAnz.Top = LblEht1Tab3Pers2bAnz.Top + LblEht1Tab3Pers2bAnz.Height
        LblEht1Tab3Pers2cAnz.Height = HH24
        LblEht1Tab3Pers2cAnz.Width = LblEht1Tab3Pers2aAnz.Width
        LblEht1Tab3Pers2cAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

        'Text für Personenanzahl Person 2c   '+++08102024
        TxtEht1Tab3Pers2cAnz.Left = TxtEht1Tab3Pers2bAnz.Left
        TxtEht1Tab3Pers2cAnz.Top = LblEht1Tab3Pers2cAnz.Top
        TxtEht1Tab3Pers2cAnz.Height = HH24
        TxtEht1Tab3Pers2cAnz.Width = TxtEht1Tab3Pers2bAnz.Width

        'DateTimePicker für Person 2 c vom Datum
        DTPEht1Tab3Pers2cBeg.Visible = True
        DTPEht1Tab3Pers2cBeg.Left = DTPEht1Tab3Pers1aBeg.Left
        DTPEht1Tab3Pers2cBeg.Top = LblEht1Tab3Pers2cAnz.Top
        DTPEht1Tab3Pers2cBeg.Height = HH24
        DTPEht1Tab3Pers2cBeg.Width = LblEht1Tab3UebPers1Von.Width
        DTPEht1Tab3Pers2cBeg.ShowCheckBox = True
        DTPEht1Tab3Pers2cBeg.CustomFormat = "dd.MM.yyyy"

        'DateTimePicker für Person 2 c bis Datum
        DTPEht1Tab3Pers2cEnd.Left = DTPEht1Tab3Pers1aEnd.Left
        DTPEht1Tab3Pers2cEnd.Top = LblEht1Tab3Pers2cAnz.Top
        DTPEht1Tab3Pers2cEnd.Height = HH24
        DTPEht1Tab3Pers2cEnd.Width = LblEht1Tab3UebPers1Von.Width
        DTPEht1Tab3Pers2cEnd.ShowCheckBox = True
        DTPEht1Tab3Pers2cEnd.CustomFormat = "dd.MM.yyyy"

        'Label für Personenanzahl Schlüssel 3
30:
        LblEht1Tab3UebPers3Schl.Left = 0
        ' Key 3 repeats the gap rule: Top = row 2c Top + 2 × HH24. Tracing from the title, the
        ' key-2 caption lies at 6 × HH24 + HH3, row 2c at 9 × HH24 + HH3, so the key-3 caption
        ' lies at 11 × HH24 + HH3.
        LblEht1Tab3UebPers3Schl.Top = LblEht1Tab3Pers2cAnz.Top + LblEht1Tab3Pers2cAnz.Height + HH24
        LblEht1Tab3UebPers3Schl.Height = HH24
        LblEht1Tab3UebPers3Schl.Width = LblEht1Tab3UebPers1Schl.Width
        LblEht1Tab3UebPers3Schl.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblEht1Tab3UebPers3Schl.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

        'Label für Anzahl Person 3 a
        LblEht1Tab3UebPers3Anz.Left = LblEht1Tab3UebPers2Anz.Left
        ' The key-3 caption Lefts chain through key 2 for count and from, and go straight to key 1
        ' for to. Every chain ends at the key-1 positions.
        LblEht1Tab3UebPers3Anz.Top = LblEht1Tab3UebPers3Schl.Top
        LblEht1Tab3UebPers3Anz.Height = HH24
        LblEht1Tab3UebPers3Anz.Width = LblEht1Tab3UebPers2Anz.Width
        LblEht1Tab3UebPers3Anz.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblEht1Tab3UebPers3Anz.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

        'Label für Einzugsdatum Person 3
        LblEht1Tab3UebPers3Von.Left = LblEht1Tab3UebPers2Von.Left
        LblEht1Tab3UebPers3Von.Top = LblEht1Tab3UebPers3Schl.Top
        LblEht1Tab3UebPers3Von.Height = HH24
        LblEht1Tab3UebPers3Von.Width = LblEht1Tab3UebPers1Von.Width
        LblEht1Tab3UebPers3Von.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblEht1Tab3UebPers3Von.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

        'Label für Auszugsdatum Person 3
        LblEht1Tab3UebPers3Bis.Left = LblEht1Tab3UebPers1Bis.Left
        LblEht1Tab3UebPers3Bis.Top = LblEht1Tab3UebPers3Schl.Top
        LblEht1Tab3UebPers3Bis.Height = HH24
        LblEht1Tab3UebPers3Bis.Width = LblEht1Tab3UebPers1Bis.Width
        LblEht1Tab3UebPers3Bis.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblEht1Tab3UebPers3Bis.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

        'Label für Personenanzahl Person 3 a   '+++08102024
        LblEht1Tab3Pers3aAnz.Left = 0
        ' The key-3 row labels take their width from key-2 row labels, which chain back to the
        ' HW250 width of the key-1 caption.
        LblEht1Tab3Pers3aAnz.Top = LblEht1Tab3UebPers3Schl.Top + LblEht1Tab3UebPers3Schl.Height
        LblEht1Tab3Pers3aAnz.Height = HH24
        LblEht1Tab3Pers3aAnz.Width = LblEht1Tab3Pers2aAnz.Width
        LblEht1Tab3Pers3aAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

        'Text für Personenanzahl Person 3a   '+++08102024
        TxtEht1Tab3Pers3aAnz.Left = TxtEht1Tab3Pers1aAnz.Left
        TxtEht1Tab3Pers3aAnz.Top = LblEht1Tab3Pers3aAnz.Top
        TxtEht1Tab3Pers3aAnz.Height = HH24
        TxtEht1Tab3Pers3aAnz.Width = TxtEht1Tab3Pers2cAnz.Width

        'DateTimePicker für Person 3 a vom Datum
        DTPEht1Tab3Pers3aBeg.Visible = True
        DTPEht1Tab3Pers3aBeg.Left = DTPEht1Tab3Pers1aBeg.Left
        DTPEht1Tab3Pers3aBeg.Top = LblEht1Tab3Pers3aAnz.Top
        DTPEht1Tab3Pers3aBeg.Height = HH24
        DTPEht1Tab3Pers3aBeg.Width = LblEht1Tab3UebPers1Von.Width
        DTPEht1Tab3Pers3aBeg.ShowCheckBox = True
        DTPEht1Tab3Pers3aBeg.CustomFormat = "dd.MM.yyyy"

        'DateTimePicker für Person 3 a bis Datum
        DTPEht1Tab3Pers3aEnd.Left = DTPEht1Tab3Pers1aEnd.Left
        DTPEht1Tab3Pers3aEnd.Top = LblEht1Tab3Pers3aAnz.Top
        DTPEht1Tab3Pers3aEnd.Height = HH24
        DTPEht1Tab3Pers3aEnd.Width = LblEht1Tab3UebPers1Von.Width
        DTPEht1Tab3Pers3aEnd.ShowCheckBox = True
        DTPEht1Tab3Pers3aEnd.CustomFormat = "dd.MM.yyyy"

        'Label für Personenanzahl Person 3 b   '+++08102024
        LblEht1Tab3Pers3bAnz.Left = 0
        LblEht1Tab3Pers3bAnz.Top = LblEht1Tab3Pers3aAnz.Top + LblEht1Tab3Pers3aAnz.Height
        LblEht1Tab3Pers3bAnz.Height = HH24
        LblEht1Tab3Pers3bAnz.Width = LblEht1Tab3Pers3aAnz.Width
        LblEht1Tab3Pers3bAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

        'Text für Personenanzahl Person 3b   '+++08102024
        TxtEht1Tab3Pers3bAnz.Left = TxtEht1Tab3Pers1aAnz.Left
        TxtEht1Tab3Pers3bAnz.Top = LblEht1Tab3Pers3bAnz.Top
        TxtEht1Tab3Pers3bAnz.Height = HH24
        TxtEht1Tab3Pers3bAnz.Width = TxtEht1Tab3Pers3aAnz.Width

        'DateTimePicker für Person 3 b vom Datum
        DTPEht1Tab3Pers3bBeg.Visible = True
        DTPEht1Tab3Pers3bBeg.Left = DTPEht1Tab3Pers1aBeg.Left
        DTPEht1Tab3Pers3bBeg.Top = LblEht1Tab3Pers3bAnz.Top
        DTPEht1Tab3Pers3bBeg.Height = HH24
        DTPEht1Tab3Pers3bBeg.Width = LblEht1Tab3UebPers1Von.Width
        DTPEht1Tab3Pers3bBeg.ShowCheckBox = True
        DTPEht1Tab3Pers3bBeg.CustomFormat = "dd.MM.yyyy"

        'DateTimePicker für Person 3 b bis Datum
        DTPEht1Tab3Pers3bEnd.Left = DTPEht1Tab3Pers1aEnd.Left
        DTPEht1Tab3Pers3bEnd.Top = LblEht1Tab3Pers3bAnz.Top
        DTPEht1Tab3Pers3bEnd.Height = HH24
        DTPEht1Tab3Pers3bEnd.Width = LblEht1Tab3UebPers1Von.Width
        DTPEht1Tab3Pers3bEnd.ShowCheckBox = True
        DTPEht1Tab3Pers3bEnd.CustomFormat = "dd.MM.yyyy"

        'Label für Personenanzahl Person 3 c   '+++08102024
        LblEht1Tab3Pers3cAnz.Left = 0
        ' Row 3c is the last row. Its Top is 14 × HH24 + HH3, so the layout's lowest edge is at 15
        ' × HH24 + HH3.
        LblEht1Tab3Pers3cAnz.Top = LblEht1Tab3Pers3bAnz.Top + LblEht1Tab3Pers3bAnz.Height
        LblEht1Tab3Pers3cAnz.Height = HH24
        LblEht1Tab3Pers3cAnz.Width = LblEht1Tab3Pers3bAnz.Width
        LblEht1Tab3Pers3cAnz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

        'Text für Personenanzahl Person 3c   '+++08102024
        TxtEht1Tab3Pers3cAnz.Left = TxtEht1Tab3Pers1aAnz.Left
        TxtEht1Tab3Pers3cAnz.Top = LblEht1Tab3Pers3cAnz.Top
        TxtEht1Tab3Pers3cAnz.Height = HH24
        TxtEht1Tab3Pers3cAnz.Width = TxtEht1Tab3Pers3bAnz.Width

        'DateTimePicker für Person 3 c vom Datum
        DTPEht1Tab3Pers3cBeg.Visible = True
        DTPEht1Tab3Pers3cBeg.Left = DTPEht1Tab3Pers1aBeg.Left
        DTPEht1Tab3Pers3cBeg.Top = LblEht1Tab3Pers3cAnz.Top
        DTPEht1Tab3Pers3cBeg.Height = HH24
        DTPEht1Tab3Pers3cBeg.Width = LblEht1Tab3UebPers1Von.Width
        DTPEht1Tab3Pers3cBeg.ShowCheckBox = True
        DTPEht1Tab3Pers3cBeg.CustomFormat = "dd.MM.yyyy"

        'DateTimePicker für Person 3 c bis Datum
        DTPEht1Tab3Pers3cEnd.Left = DTPEht1Tab3Pers1aEnd.Left
        DTPEht1Tab3Pers3cEnd.Top = LblEht1Tab3Pers3cAnz.Top
        DTPEht1Tab3Pers3cEnd.Height = HH24
        DTPEht1Tab3Pers3cEnd.Width = LblEht1Tab3UebPers1Von.Width
        DTPEht1Tab3Pers3cEnd.ShowCheckBox = True
        DTPEht1Tab3Pers3cEnd.CustomFormat = "dd.MM.yyyy"

        Catch ex As Exception
            ' Err.Erl gives 10, 20 or 30 depending on which section failed. It is joined with the
            ' form's Name and the routine's name into the shared HSubFehlerText1, which must be
            ' set before SubFehlermeldung is called.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEht1Tab3Aufbau !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            ' After SubFehlermeldung returns, End stops the whole application. A layout failure
            ' therefore never reaches a caller, and nothing after this routine runs.
            SubFehlermeldung()
            End
        End Try
    End Sub

End Class
