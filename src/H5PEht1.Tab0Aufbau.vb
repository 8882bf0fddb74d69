' Positions and sizes the labels, text boxes, combo box, radio buttons and date pickers on
' TabPage0, the entry page for a unit's occupant data, and sets a few captions, date formats and
' length limits. The controls are laid out as stacked rows: each row's Top comes from the row
' above (its Top plus Height, sometimes plus a gap), and each control's Left comes from the right
' edge of the control before it, so the order of the statements matters. The height of
' LblEht1Tab0EhtNr1 serves as the row height, and the left edge of TxtEht1Tab0EhtNr1 serves as the
' input column for the rows below. Widths come from the HW and HH size members and from a summed
' width stored in Z1, which lets the wider rows end at the same right edge. Any exception shows a
' message through SubFehlermeldung, closes open files and ends the program.
Imports System.IO                               'für: File

Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

#Region "Sub-routinen"
#Region "Aufbau des Formular"
    ''' <summary>
    ''' Sets only geometry, colors, texts and display properties, and reads no stored data. It must
    ''' run after the controls exist, because every statement reads or writes a control field. Only
    ''' the header's width follows TabPage0's own width; every other width is built from the size
    ''' members and from Z1.
    ''' </summary>
    Public Sub SubEht1Tab0Aufbau()
100:

        '      Aufbau des Formulars unter TabPage0 (i.dR. conEht1Tab0 !)
        '      Stammdatendaten eingeben
        '# bis Z = Zeilen-Nr. vertikal (bzgl. TabPage0)
        '# bis Sp = Spalten-Nr. horizontal (bzgl. TabPage0)
        '# Top = Abstand nach oben


        Try


            '# 0,5  Hinweis-Textzeile 1 am oberen Rand unter TabPage0
            LblEht1Tab0Ueb1.Left = 0
            ' The header row sits at the very top and is HH24 high, one pixel taller than the data
            ' rows, which use HH24 - 1.
            LblEht1Tab0Ueb1.Top = 0
            LblEht1Tab0Ueb1.Height = HH24
            LblEht1Tab0Ueb1.Width = TabPage0.Width - HW3
            ' Both colors are read from the BackColor of labels on Haus6Start, so recoloring those
            ' labels changes this header's look too.
            LblEht1Tab0Ueb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab0Ueb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            ' Any value of HObjEM other than "E" gets the tenant wording, commercial tenants
            ' included.
            If HObjEM = "E" Then
                LblEht1Tab0Ueb1.Text = "Hier erfassen Sie die allgemeinen Daten für den Wohnungseigentümer. "
            Else
                LblEht1Tab0Ueb1.Text = "Hier erfassen Sie die allgemeinen Daten für den Mieter, einschl. Gewerbemieter. "
            End If
            ' Appended with &= after either branch, so the two-part number note appears in both
            ' texts.
            LblEht1Tab0Ueb1.Text &= "Die Wohnungs-Nr. ist 2-teilig."

            '# 1. Adress-Nr.="EHT-Nr. 2-stellig + lfd. Nr. 3-stellig, max. 999 EHT je Haus 
            LblEht1Tab0EhtNr1.Left = 0
            ' The first data row starts HH3 below the header. Top + Height + gap separates groups,
            ' while rows within a group stack with Top + Height and no gap.
            LblEht1Tab0EhtNr1.Top = LblEht1Tab0Ueb1.Top + LblEht1Tab0Ueb1.Height + HH3
            ' Most controls below copy this height, so changing it here resizes nearly every row
            ' together.
            LblEht1Tab0EhtNr1.Height = HH24 - 1
            LblEht1Tab0EhtNr1.Width = HW200
            LblEht1Tab0EhtNr1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            '           Txt
            TxtEht1Tab0EhtNr1.Left = LblEht1Tab0EhtNr1.Left + LblEht1Tab0EhtNr1.Width
            ' The text box starts at the label's right edge; later rows copy this Left, which
            ' makes it the common input column.
            TxtEht1Tab0EhtNr1.Top = LblEht1Tab0EhtNr1.Top
            TxtEht1Tab0EhtNr1.Height = LblEht1Tab0EhtNr1.Height
            TxtEht1Tab0EhtNr1.Width = HW57
            '           Hilfe
            LblEht1Tab0EhtNr1Hilfe.Left = TxtEht1Tab0EhtNr1.Left + TxtEht1Tab0EhtNr1.Width
            LblEht1Tab0EhtNr1Hilfe.Top = LblEht1Tab0EhtNr1.Top
            LblEht1Tab0EhtNr1Hilfe.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0EhtNr1Hilfe.Width = HW18
            ' The description label follows the HW18 help marker, so the row reads: label, input,
            ' help marker, description.
            LblEht1Tab0EhtNr1b.Left = LblEht1Tab0EhtNr1Hilfe.Left + LblEht1Tab0EhtNr1Hilfe.Width
            LblEht1Tab0EhtNr1b.Top = LblEht1Tab0EhtNr1.Top
            LblEht1Tab0EhtNr1b.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0EhtNr1b.Width = HW520
            LblEht1Tab0EhtNr1b.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            LblEht1Tab0EhtNr1b.Text = " lfd. Nr. 1 - 999 der Wohnung im Haus "
            ' Z1 is the distance from the input column to the right end of LblEht1Tab0EhtNr1b:
            ' input width + HW18 + HW520. The address, salutation, phone, e-mail and remark rows
            ' use it so they end at this right edge. It must be set before those rows are sized.
            Z1 = TxtEht1Tab0EhtNr1.Width + LblEht1Tab0EhtNr1Hilfe.Width + LblEht1Tab0EhtNr1b.Width

            '# 1. Adress-Nr.="EHT-Nr. 2-stellig + lfd. Nr. 3-stellig, max. 999 EHT je Haus 
            LblEht1Tab0EhtNr2.Left = 0
            ' The second number part sits directly below the first with no gap, and its dimensions
            ' are copied from the first row, so both parts line up column by column.
            LblEht1Tab0EhtNr2.Top = LblEht1Tab0EhtNr1.Top + LblEht1Tab0EhtNr1.Height
            LblEht1Tab0EhtNr2.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0EhtNr2.Width = LblEht1Tab0EhtNr1.Width
            LblEht1Tab0EhtNr2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            '           Txt
            TxtEht1Tab0EhtNr2.Left = TxtEht1Tab0EhtNr1.Left
            TxtEht1Tab0EhtNr2.Top = LblEht1Tab0EhtNr2.Top
            TxtEht1Tab0EhtNr2.Height = LblEht1Tab0EhtNr1.Height
            TxtEht1Tab0EhtNr2.Width = TxtEht1Tab0EhtNr1.Width
            '           Hilfe
            LblEht1Tab0EhtNr2Hilfe.Left = TxtEht1Tab0EhtNr2.Left + TxtEht1Tab0EhtNr2.Width
            LblEht1Tab0EhtNr2Hilfe.Top = TxtEht1Tab0EhtNr2.Top
            LblEht1Tab0EhtNr2Hilfe.Height = TxtEht1Tab0EhtNr1.Height
            LblEht1Tab0EhtNr2Hilfe.Width = HW18
            LblEht1Tab0EhtNr2b.Left = LblEht1Tab0EhtNr2Hilfe.Left + LblEht1Tab0EhtNr2Hilfe.Width
            LblEht1Tab0EhtNr2b.Top = LblEht1Tab0EhtNr2.Top
            LblEht1Tab0EhtNr2b.Height = LblEht1Tab0EhtNr1.Height
            ' Copies the description width from the first row, so both descriptions end at the
            ' same right edge.
            LblEht1Tab0EhtNr2b.Width = LblEht1Tab0EhtNr1b.Width
            LblEht1Tab0EhtNr2b.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro

            '# 2. Wohnlage/Wohnmöglichkeit='lfd. Nr. der Wohnung, 3-stellig 1-999 + EHT-Art als Zahladressierung, aber keine Zuordnung 
            LblEht1Tab0Lage.Left = 0
            ' An HH3 gap separates the location row from the number block.
            LblEht1Tab0Lage.Top = LblEht1Tab0EhtNr2.Top + LblEht1Tab0EhtNr2.Height + HH3
            LblEht1Tab0Lage.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0Lage.Width = LblEht1Tab0EhtNr1.Width
            LblEht1Tab0Lage.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            '           Txt
            TxtEht1Tab0Lage.Left = TxtEht1Tab0EhtNr1.Left
            TxtEht1Tab0Lage.Top = LblEht1Tab0Lage.Top
            TxtEht1Tab0Lage.Height = LblEht1Tab0EhtNr1.Height
            TxtEht1Tab0Lage.Width = HW126
            '           EheArt/WohneinheitsArt   Kombo
            LblEht1Tab0EhtArt.Left = TxtEht1Tab0Lage.Left + TxtEht1Tab0Lage.Width + HW18
            LblEht1Tab0EhtArt.Top = LblEht1Tab0Lage.Top
            LblEht1Tab0EhtArt.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0EhtArt.Width = HW126
            LblEht1Tab0EhtArt.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            CboEht1Tab0EhtArt.Left = LblEht1Tab0EhtArt.Left + LblEht1Tab0EhtArt.Width
            ' The combo gets no Height here and keeps its own. The help label after it copies that
            ' height instead of the row height.
            CboEht1Tab0EhtArt.Top = TxtEht1Tab0Lage.Top
            CboEht1Tab0EhtArt.Width = HW105
            LblEht1Tab0EhtArtHilfe.Left = CboEht1Tab0EhtArt.Left + CboEht1Tab0EhtArt.Width
            LblEht1Tab0EhtArtHilfe.Top = CboEht1Tab0EhtArt.Top
            LblEht1Tab0EhtArtHilfe.Height = CboEht1Tab0EhtArt.Height
            LblEht1Tab0EhtArtHilfe.Width = HW18
            '           LeerJN mit Radio-Boxen
            LblEht1Tab0LeerJN.Left = LblEht1Tab0EhtArtHilfe.Left + LblEht1Tab0EhtArtHilfe.Width + HW6
            LblEht1Tab0LeerJN.Top = LblEht1Tab0Lage.Top
            LblEht1Tab0LeerJN.Height = TxtEht1Tab0EhtNr1.Height
            LblEht1Tab0LeerJN.Width = HW81
            LblEht1Tab0LeerJN.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            '           Panel für Radio-Buttons
            PanelEht1Tab0LeerJN.Left = LblEht1Tab0LeerJN.Left + LblEht1Tab0LeerJN.Width
            PanelEht1Tab0LeerJN.Top = CboEht1Tab0EhtArt.Top
            PanelEht1Tab0LeerJN.Height = LblEht1Tab0LeerJN.Height
            PanelEht1Tab0LeerJN.Width = HW105 - HW9
            '               Radio J
            RadioEht1Tab0LeerJ.Left = HW3
            RadioEht1Tab0LeerJ.Top = HH3
            RadioEht1Tab0LeerJ.Height = LblEht1Tab0EhtNr1.Height
            RadioEht1Tab0LeerJ.Width = HW45 - HW3
            '               Radio N
            RadioEht1Tab0LeerN.Left = RadioEht1Tab0LeerJ.Left + RadioEht1Tab0LeerJ.Width + 0
            RadioEht1Tab0LeerN.Top = RadioEht1Tab0LeerJ.Top
            RadioEht1Tab0LeerN.Height = LblEht1Tab0EhtNr1.Height
            RadioEht1Tab0LeerN.Width = HW57
            ' The help marker sits after the panel, not after the radios, so it stays outside the
            ' panel.
            LblEht1Tab0LeerJNHilfe.Left = PanelEht1Tab0LeerJN.Left + PanelEht1Tab0LeerJN.Width
            LblEht1Tab0LeerJNHilfe.Top = PanelEht1Tab0LeerJN.Top
            LblEht1Tab0LeerJNHilfe.Height = PanelEht1Tab0LeerJN.Height
            LblEht1Tab0LeerJNHilfe.Width = HW18

            '# 3. Nachnamen, Vorname + x    =  2 Zeilen (+ Z) 
            LblEht1Tab0Name1.Left = 0
            ' A larger HH6 gap opens the name block.
            LblEht1Tab0Name1.Top = LblEht1Tab0Lage.Top + LblEht1Tab0Lage.Height + HH6
            LblEht1Tab0Name1.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0Name1.Width = LblEht1Tab0EhtNr1.Width
            LblEht1Tab0Name1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            '           Txt
            TxtEht1Tab0Name1.Left = TxtEht1Tab0EhtNr2.Left
            TxtEht1Tab0Name1.Top = LblEht1Tab0Name1.Top
            TxtEht1Tab0Name1.Height = LblEht1Tab0EhtNr1.Height
            ' The name width is HW360 + HW33 and does not come from Z1, so this row need not end
            ' at the common right edge.
            TxtEht1Tab0Name1.Width = HW360 + HW33
            LblEht1Tab0Name2.Left = 0
            LblEht1Tab0Name2.Top = LblEht1Tab0Name1.Top + LblEht1Tab0Name1.Height
            LblEht1Tab0Name2.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0Name2.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Name2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            TxtEht1Tab0Name2.Left = TxtEht1Tab0EhtNr1.Left
            TxtEht1Tab0Name2.Top = LblEht1Tab0Name2.Top
            TxtEht1Tab0Name2.Height = LblEht1Tab0EhtNr1.Height
            TxtEht1Tab0Name2.Width = TxtEht1Tab0Name1.Width

            ' The street row follows the second name row with no gap, and its input copies the
            ' name width.
            LblEht1Tab0Str.Left = 0
            LblEht1Tab0Str.Top = LblEht1Tab0Name2.Top + LblEht1Tab0Name2.Height
            LblEht1Tab0Str.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0Str.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Str.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            '           Txt
            TxtEht1Tab0Str.Left = TxtEht1Tab0Name1.Left
            TxtEht1Tab0Str.Top = LblEht1Tab0Str.Top
            TxtEht1Tab0Str.Height = LblEht1Tab0EhtNr1.Height
            TxtEht1Tab0Str.Width = TxtEht1Tab0Name1.Width

            LblEht1Tab0Land.Left = 0
            ' An HH3 gap separates the city row from the street above.
            LblEht1Tab0Land.Top = LblEht1Tab0Str.Top + LblEht1Tab0Str.Height + HH3
            LblEht1Tab0Land.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0Land.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Land.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            '           Txt
            TxtEht1Tab0Land.Left = TxtEht1Tab0EhtNr1.Left
            TxtEht1Tab0Land.Top = LblEht1Tab0Land.Top
            TxtEht1Tab0Land.Height = LblEht1Tab0EhtNr1.Height
            TxtEht1Tab0Land.Width = HW57
            ' Each label in this row is placed HW18 after the previous input, so the row runs:
            ' country, gap, postal label, postal box, gap, city label, city box.
            LblEht1Tab0PLZ.Left = TxtEht1Tab0Land.Left + TxtEht1Tab0Land.Width + HW18
            LblEht1Tab0PLZ.Top = LblEht1Tab0Land.Top
            LblEht1Tab0PLZ.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0PLZ.Width = HW45
            LblEht1Tab0PLZ.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            TxtEht1Tab0PLZ.Left = LblEht1Tab0PLZ.Left + LblEht1Tab0PLZ.Width
            TxtEht1Tab0PLZ.Top = TxtEht1Tab0Land.Top
            TxtEht1Tab0PLZ.Height = LblEht1Tab0EhtNr1.Height
            TxtEht1Tab0PLZ.Width = HW57
            LblEht1Tab0Ort.Left = TxtEht1Tab0PLZ.Left + TxtEht1Tab0PLZ.Width + HW18
            LblEht1Tab0Ort.Top = LblEht1Tab0PLZ.Top
            LblEht1Tab0Ort.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0Ort.Width = HW33
            LblEht1Tab0Ort.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            TxtEht1Tab0Ort.Left = LblEht1Tab0Ort.Left + LblEht1Tab0Ort.Width
            TxtEht1Tab0Ort.Top = TxtEht1Tab0PLZ.Top
            TxtEht1Tab0Ort.Height = LblEht1Tab0EhtNr1.Height
            ' The city box gets whatever Z1 leaves after every width and gap before it in this
            ' row: HW57 + HW18 + HW45 + HW57 + HW18 + HW33. Its right edge therefore lands on the
            ' common right edge. A control added or widened in this row must also be subtracted
            ' here, or the city box overhangs that edge.
            TxtEht1Tab0Ort.Width = Z1 - TxtEht1Tab0Land.Width - HW18 - LblEht1Tab0PLZ.Width - HW18 - TxtEht1Tab0PLZ.Width - LblEht1Tab0Ort.Width

            LblEht1Tab0Anrede1.Left = 0
            ' An HH3 gap separates the salutation rows from the address block.
            LblEht1Tab0Anrede1.Top = LblEht1Tab0Land.Top + LblEht1Tab0Land.Height + HH3
            LblEht1Tab0Anrede1.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0Anrede1.Width = LblEht1Tab0EhtNr1.Width
            LblEht1Tab0Anrede1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            '           Txt
            TxtEht1Tab0Anrede1.Left = TxtEht1Tab0EhtNr2.Left
            TxtEht1Tab0Anrede1.Top = LblEht1Tab0Anrede1.Top
            TxtEht1Tab0Anrede1.Height = LblEht1Tab0EhtNr1.Height
            ' The full common width Z1. MaxLength caps typed input at 45 characters no matter how
            ' wide the box is.
            TxtEht1Tab0Anrede1.Width = Z1
            TxtEht1Tab0Anrede1.MaxLength = 45

            LblEht1Tab0Anrede2.Left = 0
            LblEht1Tab0Anrede2.Top = LblEht1Tab0Anrede1.Top + LblEht1Tab0Anrede1.Height
            LblEht1Tab0Anrede2.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0Anrede2.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Anrede2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            '           Txt
            TxtEht1Tab0Anrede2.Left = TxtEht1Tab0EhtNr2.Left
            TxtEht1Tab0Anrede2.Top = LblEht1Tab0Anrede2.Top
            TxtEht1Tab0Anrede2.Height = LblEht1Tab0EhtNr1.Height
            TxtEht1Tab0Anrede2.Width = TxtEht1Tab0Anrede1.Width
            ' Copies the first salutation's limit, so changing the 45 above changes both rows.
            TxtEht1Tab0Anrede2.MaxLength = TxtEht1Tab0Anrede1.MaxLength

            '# Tel., 1+2, Handy 4    =  2 Zeilen (+ Z) 
            LblEht1Tab0Tele12.Left = 0
            ' The phone rows continue the salutation block with no gap.
            LblEht1Tab0Tele12.Top = LblEht1Tab0Anrede2.Top + LblEht1Tab0Anrede2.Height
            LblEht1Tab0Tele12.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0Tele12.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Tele12.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            '           Txt
            TxtEht1Tab0Tele1.Left = TxtEht1Tab0EhtNr2.Left
            TxtEht1Tab0Tele1.Top = LblEht1Tab0Tele12.Top
            TxtEht1Tab0Tele1.Height = LblEht1Tab0EhtNr1.Height
            ' CInt rounds to the nearest whole number, with ties going to the even one, so the
            ' pair can differ by a pixel from the full width. For a width of 595, 297.5 becomes
            ' 298 and the two boxes total 596; for 601, 300.5 becomes 300 and they total 600.
            TxtEht1Tab0Tele1.Width = CInt(TxtEht1Tab0Anrede1.Width / 2)
            ' The second phone box begins at the first one's right edge, with no gap.
            TxtEht1Tab0Tele2.Left = TxtEht1Tab0Tele1.Left + TxtEht1Tab0Tele1.Width
            TxtEht1Tab0Tele2.Top = TxtEht1Tab0Tele1.Top
            TxtEht1Tab0Tele2.Height = LblEht1Tab0EhtNr1.Height
            TxtEht1Tab0Tele2.Width = TxtEht1Tab0Tele1.Width

            '# Tel., 1+2, Handy 4    =  2 Zeilen (+ Z) 
            LblEht1Tab0Handy12.Left = 0
            LblEht1Tab0Handy12.Top = LblEht1Tab0Tele12.Top + LblEht1Tab0Tele12.Height
            LblEht1Tab0Handy12.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0Handy12.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Handy12.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            '           Txt
            TxtEht1Tab0Handy1.Left = TxtEht1Tab0EhtNr1.Left
            TxtEht1Tab0Handy1.Top = LblEht1Tab0Handy12.Top
            TxtEht1Tab0Handy1.Height = LblEht1Tab0EhtNr1.Height
            ' The mobile boxes copy the phone boxes' Left and Width, so the four numbers form an
            ' aligned two-by-two grid.
            TxtEht1Tab0Handy1.Width = TxtEht1Tab0Tele1.Width
            TxtEht1Tab0Handy2.Left = TxtEht1Tab0Tele2.Left
            TxtEht1Tab0Handy2.Top = TxtEht1Tab0Handy1.Top
            TxtEht1Tab0Handy2.Height = LblEht1Tab0EhtNr1.Height
            TxtEht1Tab0Handy2.Width = TxtEht1Tab0Tele2.Width

            '# EMail1/2    =  2 Zeilen (+ Z) 
            LblEht1Tab0EMail1.Left = 0
            LblEht1Tab0EMail1.Top = LblEht1Tab0Handy12.Top + LblEht1Tab0Handy12.Height
            LblEht1Tab0EMail1.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0EMail1.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0EMail1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            '           Txt
            TxtEht1Tab0EMail1.Left = TxtEht1Tab0EhtNr1.Left
            TxtEht1Tab0EMail1.Top = LblEht1Tab0EMail1.Top
            TxtEht1Tab0EMail1.Height = LblEht1Tab0EhtNr1.Height
            ' Both e-mail boxes use the full salutation width, which is Z1.
            TxtEht1Tab0EMail1.Width = TxtEht1Tab0Anrede1.Width
            LblEht1Tab0EMail2.Left = 0
            LblEht1Tab0EMail2.Top = LblEht1Tab0EMail1.Top + LblEht1Tab0EMail1.Height
            LblEht1Tab0EMail2.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0EMail2.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0EMail2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            TxtEht1Tab0EMail2.Left = TxtEht1Tab0EhtNr1.Left
            TxtEht1Tab0EMail2.Top = LblEht1Tab0EMail2.Top
            TxtEht1Tab0EMail2.Height = LblEht1Tab0EhtNr1.Height
            TxtEht1Tab0EMail2.Width = TxtEht1Tab0Anrede1.Width

            '# 4. Vermittelt durch Makler, alphanumerische Alpha-Code  
            LblEht1Tab0AlphaCode.Left = 0
            ' An HH3 gap separates the agent code group from the contact block.
            LblEht1Tab0AlphaCode.Top = LblEht1Tab0EMail2.Top + LblEht1Tab0EMail2.Height + HH3
            LblEht1Tab0AlphaCode.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0AlphaCode.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0AlphaCode.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            TxtEht1Tab0AlphaCode.Left = TxtEht1Tab0EhtNr2.Left
            TxtEht1Tab0AlphaCode.Top = LblEht1Tab0AlphaCode.Top
            TxtEht1Tab0AlphaCode.Height = LblEht1Tab0EhtNr1.Height
            ' The code box is HW126 wide, followed by its HW18 help marker.
            TxtEht1Tab0AlphaCode.Width = HW126
            LblEht1Tab0AlphaCodeHilfe.Left = TxtEht1Tab0AlphaCode.Left + TxtEht1Tab0AlphaCode.Width
            LblEht1Tab0AlphaCodeHilfe.Top = TxtEht1Tab0AlphaCode.Top
            LblEht1Tab0AlphaCodeHilfe.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0AlphaCodeHilfe.Width = HW18

            LblEht1Tab0VBeg.Left = 0
            ' The contract start row follows the agent row with no gap.
            LblEht1Tab0VBeg.Top = LblEht1Tab0AlphaCode.Top + LblEht1Tab0AlphaCode.Height
            LblEht1Tab0VBeg.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0VBeg.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0VBeg.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            DTPEht1Tab0VBeg.Left = TxtEht1Tab0EhtNr1.Left
            DTPEht1Tab0VBeg.Top = LblEht1Tab0VBeg.Top
            DTPEht1Tab0VBeg.Height = LblEht1Tab0EhtNr1.Height
            DTPEht1Tab0VBeg.Width = HW126
            ' With ShowCheckBox the user can uncheck the picker, and Checked then reports false,
            ' so no date is given. CustomFormat shows day.month.year, but only while the picker's
            ' Format is Custom.
            DTPEht1Tab0VBeg.ShowCheckBox = True
            DTPEht1Tab0VBeg.CustomFormat = "dd.MM.yyyy"
            LblEht1Tab0VBegHilfe.Left = DTPEht1Tab0VBeg.Left + DTPEht1Tab0VBeg.Width
            LblEht1Tab0VBegHilfe.Top = DTPEht1Tab0VBeg.Top
            LblEht1Tab0VBegHilfe.Height = DTPEht1Tab0VBeg.Height
            LblEht1Tab0VBegHilfe.Width = HW18

            ' The end date shares the start row. It begins HW18 after the start date's help
            ' marker, and its label is HW150 - HW3 wide.
            LblEht1Tab0VEnd.Left = LblEht1Tab0VBegHilfe.Left + LblEht1Tab0VBegHilfe.Width + HW18
            LblEht1Tab0VEnd.Top = LblEht1Tab0VBeg.Top
            LblEht1Tab0VEnd.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0VEnd.Width = HW150 - HW3
            LblEht1Tab0VEnd.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            DTPEht1Tab0VEnd.Left = LblEht1Tab0VEnd.Left + LblEht1Tab0VEnd.Width
            DTPEht1Tab0VEnd.Top = LblEht1Tab0VBeg.Top
            DTPEht1Tab0VEnd.Height = LblEht1Tab0EhtNr1.Height
            ' Copies the start picker's width so both dates look alike.
            DTPEht1Tab0VEnd.Width = DTPEht1Tab0VBeg.Width
            DTPEht1Tab0VEnd.ShowCheckBox = True
            DTPEht1Tab0VEnd.CustomFormat = "dd.MM.yyyy"
            LblEht1Tab0VEndHilfe.Left = DTPEht1Tab0VEnd.Left + DTPEht1Tab0VEnd.Width
            LblEht1Tab0VEndHilfe.Top = DTPEht1Tab0VEnd.Top
            LblEht1Tab0VEndHilfe.Height = DTPEht1Tab0VEnd.Height
            LblEht1Tab0VEndHilfe.Width = HW18

            '# Bemerkung 1
            LblEht1Tab0Bem1.Left = 0
            ' An HH6 gap, measured from the contract start row, opens the remark block.
            LblEht1Tab0Bem1.Top = LblEht1Tab0VBeg.Top + LblEht1Tab0VBeg.Height + HH6
            LblEht1Tab0Bem1.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0Bem1.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Bem1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            '           Txt
            TxtEht1Tab0Bem1.Left = TxtEht1Tab0EhtNr1.Left
            TxtEht1Tab0Bem1.Top = LblEht1Tab0Bem1.Top
            TxtEht1Tab0Bem1.Height = LblEht1Tab0EhtNr1.Height
            ' Z1 minus HW126 and HW18, which are exactly the widths of the date picker and help
            ' marker that follow. The marker's right edge therefore meets the common right edge:
            ' Left + (Z1 - HW126 - HW18) + HW126 + HW18 = Left + Z1.
            TxtEht1Tab0Bem1.Width = TxtEht1Tab0Anrede1.Width - HW126 - HW18
            '           Termin
            DTPEht1Tab0Termi1.Left = TxtEht1Tab0Bem1.Left + TxtEht1Tab0Bem1.Width
            ' The deadline picker shares the first remark's row, right after its text box.
            DTPEht1Tab0Termi1.Top = LblEht1Tab0Bem1.Top
            DTPEht1Tab0Termi1.Height = LblEht1Tab0EhtNr1.Height
            DTPEht1Tab0Termi1.Width = HW126
            DTPEht1Tab0Termi1.ShowCheckBox = True
            DTPEht1Tab0Termi1.CustomFormat = "dd.MM.yyyy"
            '           Lable Hilfe
            LblEht1Tab0Termi1Hilfe.Left = DTPEht1Tab0Termi1.Left + DTPEht1Tab0Termi1.Width
            LblEht1Tab0Termi1Hilfe.Top = DTPEht1Tab0Termi1.Top
            LblEht1Tab0Termi1Hilfe.Height = DTPEht1Tab0Termi1.Height
            LblEht1Tab0Termi1Hilfe.Width = HW18

            '# Bemerkung 2
            LblEht1Tab0Bem2.Left = 0
            LblEht1Tab0Bem2.Top = LblEht1Tab0Bem1.Top + LblEht1Tab0Bem1.Height
            LblEht1Tab0Bem2.Height = LblEht1Tab0EhtNr1.Height
            LblEht1Tab0Bem2.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Bem2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor '   Col11  Gainsboro
            '           Txt
            TxtEht1Tab0Bem2.Left = TxtEht1Tab0EhtNr1.Left
            TxtEht1Tab0Bem2.Top = LblEht1Tab0Bem2.Top
            TxtEht1Tab0Bem2.Height = LblEht1Tab0EhtNr1.Height
            TxtEht1Tab0Bem2.Width = TxtEht1Tab0Bem1.Width
            '           Termin
            DTPEht1Tab0Termi2.Left = DTPEht1Tab0Termi1.Left
            DTPEht1Tab0Termi2.Top = LblEht1Tab0Bem2.Top
            DTPEht1Tab0Termi2.Height = LblEht1Tab0EhtNr1.Height
            DTPEht1Tab0Termi2.Width = DTPEht1Tab0Termi1.Width
            DTPEht1Tab0Termi2.ShowCheckBox = True
            DTPEht1Tab0Termi2.CustomFormat = "dd.MM.yyyy"

        Catch ex As Exception
            ' The message names the form through Me.Name and the routine. Err.Erl adds the most
            ' recent numeric line label reached before the error.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                    & ".SubEht1Tab0Aufbau !" & vbNewLine _
                    & "Fehlerzeile = " & CStr(Err.Erl)
            ' The text goes into the shared HSubFehlerText1 field first, because SubFehlermeldung
            ' is called without arguments.
            SubFehlermeldung()
            ' FileClose without arguments closes all files opened with FileOpen. End then stops
            ' the whole application at once, so a layout error is fatal instead of leaving a
            ' half-built page.
            FileClose()
            End
        End Try

    End Sub
#End Region 'Aufbau des Formular
#End Region 'Sub-routinen
End Class
