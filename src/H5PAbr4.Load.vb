' Sets up and runs the keyboard handling for a form that holds the parameters for the Abrechnung
' printout, taking its colours, size, menu geometry and icon from the Haus6Start form. Load stacks
' almost every control by deriving its Top from the control above, so the order of the With blocks
' matters. It then fills the bank combo, the recipient lines, the text lines and the menu captions
' from shared H-prefixed values, and fills the apartment list and selects its first entry. Missing
' bank or apartment data ends the load early with a message. Any exception in either handler shows
' an error text and terminates the program.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PAbr4
	Inherits System.Windows.Forms.Form
	
	'UPGRADE_NOTE: Das Ereignis H5PAbr4.KeyPress kann nicht automatisch aktualisiert werden. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
    Private Sub H5PAbr4_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

111:
        Try
            'https://msdn.microsoft.com/de-de/library/682sw445%28v=vs.100%29.aspx
            Select Case Asc(eventArgs.KeyChar)
                ' Keys.Escape and Keys.Enter have the values 27 and 13, the same as the character
                ' codes of Esc and carriage return, so comparing them with Asc of the typed
                ' character works. This handler only sees these keys while a child control has
                ' focus because Load sets KeyPreview.
                Case System.Windows.Forms.Keys.Escape
                    ' Escape first collapses the apartment list if it is exactly at full height.
                    ' Only when it is not at full height does Escape close the summary overlay, so
                    ' a single press does one of the two and never both. Any height other than the
                    ' stored full value falls through to the overlay check.
                    If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor

                        ' After shrinking, the selected apartment could be scrolled out of the
                        ' small view, so it is brought back into sight.
                        If ListViewEhtNr.SelectedItems.Count > 0 Then
310:                        HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                            If HListViewEhtNrIndex >= 0 Then
312:                            ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                            End If
                        End If
                    ElseIf ListViewZus.Visible = True Then
                        ' The button, label and list were laid out as one overlay in Load, so they
                        ' are hidden together.
                        ButtonListViewZusEnde.Visible = False
                        LblListViewZus.Visible = False
                        ListViewZus.Visible = False
                    End If

                Case System.Windows.Forms.Keys.Enter
                    ' Replacing the character with Chr(0) and marking it handled keeps Enter away
                    ' from the focused control. SendKeys then queues a TAB, so Enter moves focus
                    ' to the next control in tab order.
                    eventArgs.KeyChar = Chr(0)
                    eventArgs.Handled = True
                    System.Windows.Forms.SendKeys.Send("{TAB}")
            End Select

        Catch ex As Exception
            ' Err.Erl gives the most recent numeric line label reached before the exception, or 0
            ' if none was passed. That is why some statements carry numeric labels.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose with no argument closes every file opened through the Visual Basic file
            ' functions. End then stops the whole application, so after an error the caller never
            ' regains control.
            FileClose()
            End
        End Try
    End Sub

    'UPGRADE_WARNING: Das Ereignis System.Windows.Forms.Form.Load hat ein neues Verhalten. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub H5PAbr4_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Load runs in three phases: copy the look from Haus6Start, place the controls, then fill
        ' them with stored values. An exception in any phase reaches the Catch below and ends the
        ' program.
        Try
10:         Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor

            SubBsFelderAkt()

            Me.Width = Haus6Start.Width
            Me.Height = Haus6Start.Height

            ' The size set just above is repeated, and the form is moved to position 0,0.
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)

            ' Without KeyPreview the form's KeyPress handler would miss keys typed into its text
            ' boxes and lists, so Enter-as-Tab and Escape would stop working.
            Me.KeyPreview = True

            With MenuStrip2
                .Left = Haus6Start.MenuStrip1.Left
                .Top = Haus6Start.MenuStrip1.Top
                .Height = Haus6Start.MenuStrip1.Height
                .Width = Haus6Start.MenuStrip1.Width
                ' Position and size come from Haus6Start.MenuStrip1, but the colours come from
                ' Haus6Start.MenuStrip2.
                .ForeColor = Haus6Start.MenuStrip2.ForeColor
                .BackColor = Haus6Start.MenuStrip2.BackColor
                .Font = Haus6Start.LblBsFontMenus.Font
                .ShowItemToolTips = True
            End With

            ' HProgBez is also the title of every MsgBox below. SubMeTextProgBezAnw is called
            ' after it is set, and HMeTextProgBezAnw is read right afterwards as the window
            ' caption.
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAbrAbr.Text
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw

            Me.Icon = Haus6Start.Icon

            '----------

            With LblAbr4Oben1
                .Left = 0
                .Top = HH30
                .Height = HH24 ' Festgeschrieben !
                ' The right-hand column later takes its width from this label, so the label's
                ' width fixes where that column's right edge ends.
                .Width = MenuStrip2.Width
                .BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
                .ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
                .Text = HAbrLblOben1 ' "Parameter für die Abrechnung/Ausdruck"
            End With

            ' These two heights are stored in shared fields because KeyPress compares the list's
            ' current height against the full value to decide whether Escape collapses it.
            HListViewEhtNrHoeheKlein = HH120 + HH12 'ca 1 LiViewTextzeile
            HListViewEhtNrHoeheVoll = HH450 'ca. 20 LiViewTextzeilen

            HListViewEhtNrMaxAnz = 5 'Anzahl der maximal darstellbaren WohnungsNr
            '----------

20:         With ListViewEhtNr

                .Left = 0
                ' From here each control's Top is the bottom of the previous one plus a gap.
                ' Changing one height therefore shifts everything placed after it.
                .Top = LblAbr4Oben1.Top + LblAbr4Oben1.Height + HH3
                .Height = HListViewEhtNrHoeheKlein
                .Width = H5PKonst.HW800 + H5PKonst.HW9

            End With
            '-----------

            With PanelAbr4Anzeige
                .Left = 0
                ' The panel sits below the collapsed list height. When the list is at full height
                ' it covers the panel and the text lines rather than pushing them down.
                .Top = ListViewEhtNr.Top + ListViewEhtNr.Height + HH3
                .Height = HH400 - HH30
                .Width = ListViewEhtNr.Width
            End With

            With TxtAbr4Z1
                .Left = 0
                .Top = PanelAbr4Anzeige.Top + PanelAbr4Anzeige.Height + HH3
                .Height = HH18 ' Festgeschrieben !

                .Width = PanelAbr4Anzeige.Width

            End With

            With LblTxtAbr4Z1Hilfe
                ' The help label overlays the last HW18 of TxtAbr4Z1's width, at the same top and
                ' height, so it appears inside the right end of the text box.
                .Left = TxtAbr4Z1.Left + TxtAbr4Z1.Width - HW18
                .Top = TxtAbr4Z1.Top
                .Height = TxtAbr4Z1.Height
                .Width = HW18
            End With

            With TxtAbr4Z2
                .Left = 0
                .Top = TxtAbr4Z1.Top + TxtAbr4Z1.Height
                .Height = TxtAbr4Z1.Height
                .Width = TxtAbr4Z1.Width
            End With

            With TxtAbr4Z3
                .Left = 0
                .Top = TxtAbr4Z2.Top + TxtAbr4Z2.Height
                .Height = TxtAbr4Z1.Height
                .Width = TxtAbr4Z1.Width
            End With

            With TxtAbr4Z4
                .Left = 0
                .Top = TxtAbr4Z3.Top + TxtAbr4Z3.Height
                .Height = TxtAbr4Z1.Height
                .Width = TxtAbr4Z1.Width
            End With

            '---- rechte Seite----------

            With GroupAbr4IhrAnsprechDruJN
                ' For example, with panel width P and menu width M, the group starts at P + HW9
                ' and is M - P - HW9 wide. Its right edge therefore lands exactly at M.
                .Left = PanelAbr4Anzeige.Left + PanelAbr4Anzeige.Width + HW9
                .Top = ListViewEhtNr.Top
                .Height = HH150 ' Festgeschrieben !
                .Width = LblAbr4Oben1.Width - PanelAbr4Anzeige.Width - HW9
            End With

            With LblAbr4IhrAnsprechDruJN
                .Left = HW6
                .Top = HH18
                .Height = HH21
                .Width = HW75
            End With

            With RadioAbr4IhrAnsprechDruJ
                .Left = HW6
                .Top = LblAbr4IhrAnsprechDruJN.Top + LblAbr4IhrAnsprechDruJN.Height + HW3
                .Height = HH21
                .Width = HW57
                .BackColor = System.Drawing.Color.WhiteSmoke
            End With

            With RadioAbr4IhrAnsprechDruN
                ' Each J/N pair is side by side: the N button starts where the J button ends.
                .Left = RadioAbr4IhrAnsprechDruJ.Left + RadioAbr4IhrAnsprechDruJ.Width
                .Top = RadioAbr4IhrAnsprechDruJ.Top
                .Height = HH21
                .Width = HW75
                .BackColor = System.Drawing.Color.WhiteSmoke
            End With

            With TxtAbr4IhrAnsprechZ1
                .Left = HW6
                .Top = RadioAbr4IhrAnsprechDruN.Top + RadioAbr4IhrAnsprechDruN.Height + HW3
                .Height = HH21
                ' The group width minus HW6 twice leaves the same margin on both sides as the HW6
                ' left offset.
                .Width = GroupAbr4IhrAnsprechDruJN.Width - HW6 - HW6
            End With

            With TxtAbr4IhrAnsprechZ2
                .Left = HW6
                .Top = TxtAbr4IhrAnsprechZ1.Top + TxtAbr4IhrAnsprechZ1.Height
                .Height = TxtAbr4IhrAnsprechZ1.Height
                .Width = TxtAbr4IhrAnsprechZ1.Width
            End With

            With TxtAbr4IhrAnsprechZ3
                .Left = HW6
                .Top = TxtAbr4IhrAnsprechZ2.Top + TxtAbr4IhrAnsprechZ2.Height
                .Height = TxtAbr4IhrAnsprechZ1.Height
                .Width = TxtAbr4IhrAnsprechZ1.Width
            End With

            '---- ComboBox Banken bevorzugte ----------

            With LblAbr4Banken
                .Left = GroupAbr4IhrAnsprechDruJN.Left
                .Top = GroupAbr4IhrAnsprechDruJN.Top + GroupAbr4IhrAnsprechDruJN.Height + HH6
                .Height = HH48
                .Width = GroupAbr4IhrAnsprechDruJN.Width
            End With

            With CboAbr4Banken
                .Left = GroupAbr4IhrAnsprechDruJN.Left
                ' The combo's height is not set here. Whatever height the ComboBox itself reports
                ' decides where the next group starts.
                .Top = LblAbr4Banken.Top + LblAbr4Banken.Height
                .Width = GroupAbr4IhrAnsprechDruJN.Width
            End With

            '---- rechte Seite----------

            With GroupAbr4NeueVorausJN
                .Left = GroupAbr4IhrAnsprechDruJN.Left
                .Top = CboAbr4Banken.Top + CboAbr4Banken.Height + HH6
                .Height = HH45 ' Festgeschrieben !
                .Width = GroupAbr4IhrAnsprechDruJN.Width
            End With

            With RadioAbr4NeueVorausJ
                .Left = HW6
                .Top = HH18
                .Height = HH21
                .Width = HW57
                .BackColor = System.Drawing.Color.WhiteSmoke
            End With

            With RadioAbr4NeueVorausN
                .Left = RadioAbr4NeueVorausJ.Left + RadioAbr4NeueVorausJ.Width
                .Top = RadioAbr4NeueVorausJ.Top
                .Height = RadioAbr4NeueVorausJ.Height
                .Width = HW81
                .BackColor = System.Drawing.Color.WhiteSmoke
            End With

            With LblGroupAbr4NeueVorausJNHilfe
                ' The help label follows the N button directly. The same J, N, help pattern
                ' repeats in the next three groups.
                .Left = RadioAbr4NeueVorausN.Left + RadioAbr4NeueVorausN.Width
                .Top = RadioAbr4NeueVorausJ.Top
                .Height = RadioAbr4NeueVorausJ.Height
                .Width = HW18
            End With

            ' Groups after GroupAbr4NeueVorausJN copy its height and width and stack with an HH6
            ' gap between them.
            With GroupAbr4IhreZaehlerJN
                .Left = GroupAbr4NeueVorausJN.Left
                .Top = GroupAbr4NeueVorausJN.Top + GroupAbr4NeueVorausJN.Height + HH6
                .Height = GroupAbr4NeueVorausJN.Height
                .Width = GroupAbr4NeueVorausJN.Width
            End With

            With RadioAbr4ZaehlerDruJ
                .Left = RadioAbr4NeueVorausJ.Left
                .Top = HH18
                .Height = HH21
                .Width = HW57
                .BackColor = System.Drawing.Color.WhiteSmoke
            End With

            With RadioAbr4ZaehlerDruN
                .Left = RadioAbr4ZaehlerDruJ.Left + RadioAbr4ZaehlerDruJ.Width
                .Top = RadioAbr4ZaehlerDruJ.Top
                .Height = HH21
                .Width = HW81
                .BackColor = System.Drawing.Color.WhiteSmoke
            End With

            With LblGroupAbr4IhreZaehlerJNHilfe
                .Left = RadioAbr4ZaehlerDruN.Left + RadioAbr4ZaehlerDruN.Width
                .Top = RadioAbr4ZaehlerDruJ.Top
                .Height = RadioAbr4ZaehlerDruJ.Height
                .Width = HW18
            End With

            With GroupAbr4IhreEinzJN
                .Left = GroupAbr4NeueVorausJN.Left
                .Top = GroupAbr4IhreZaehlerJN.Top + GroupAbr4IhreZaehlerJN.Height + HH6
                .Height = GroupAbr4NeueVorausJN.Height
                .Width = GroupAbr4NeueVorausJN.Width
            End With

            With RadioAbr4IhreEinzJ
                .Left = RadioAbr4NeueVorausJ.Left
                .Top = HH18
                .Height = HH21
                .Width = HW57
                .BackColor = System.Drawing.Color.WhiteSmoke
            End With

            With RadioAbr4IhreEinzN
                .Left = RadioAbr4IhreEinzJ.Left + RadioAbr4IhreEinzJ.Width
                .Top = RadioAbr4IhreEinzJ.Top
                .Height = RadioAbr4IhreEinzJ.Height
                .Width = HW81
                .BackColor = System.Drawing.Color.WhiteSmoke
            End With

            With LblGroupAbr4IhreEinzJNHilfe
                .Left = RadioAbr4IhreEinzN.Left + RadioAbr4IhreEinzN.Width
                .Top = RadioAbr4IhreEinzJ.Top
                .Height = RadioAbr4IhreEinzJ.Height
                .Width = HW18
            End With

            With GroupAbr4LohnAntJN
                .Left = GroupAbr4NeueVorausJN.Left
                .Top = GroupAbr4IhreEinzJN.Top + GroupAbr4IhreEinzJN.Height + HH6
                .Height = GroupAbr4NeueVorausJN.Height
                .Width = GroupAbr4NeueVorausJN.Width
            End With

            With RadioAbr4LohnAntJ
                .Left = RadioAbr4NeueVorausJ.Left
                ' RadioAbr4IhreEinzJ.Top is HH18, so this row lines up with the rows in the groups
                ' above.
                .Top = RadioAbr4IhreEinzJ.Top
                .Height = HH21
                .Width = HW57
                .BackColor = System.Drawing.Color.WhiteSmoke
            End With

            With RadioAbr4LohnAntN
                .Left = RadioAbr4LohnAntJ.Left + RadioAbr4LohnAntJ.Width
                .Top = RadioAbr4LohnAntJ.Top
                .Height = HH21
                .Width = HW81
                .BackColor = System.Drawing.Color.WhiteSmoke
            End With

            With LblGroupAbr4LohnAntJNHilfe
                .Left = RadioAbr4LohnAntN.Left + RadioAbr4LohnAntN.Width
                .Top = RadioAbr4LohnAntJ.Top
                .Height = RadioAbr4LohnAntJ.Height
                .Width = HW18
            End With

            With GroupAbr4RechNrJN
                .Left = GroupAbr4NeueVorausJN.Left
                .Top = GroupAbr4LohnAntJN.Top + GroupAbr4LohnAntJN.Height + HH6
                ' This group is taller because it holds a radio row plus a caption and a text box.
                .Height = HH75 + HH30 ' Festgeschrieben !
                .Width = GroupAbr4IhrAnsprechDruJN.Width
            End With

            With RadioAbr4RechNrJ
                .Left = RadioAbr4NeueVorausJ.Left
                .Top = RadioAbr4NeueVorausJ.Top
                .Height = RadioAbr4NeueVorausJ.Height
                .Width = RadioAbr4IhrAnsprechDruJ.Width
                .BackColor = System.Drawing.Color.WhiteSmoke
            End With

            With RadioAbr4RechNrN
                ' The N button and the help label below are aligned with the columns of the
                ' earlier groups, not with this group's J button. This keeps the J/N/help columns
                ' straight.
                .Left = RadioAbr4NeueVorausN.Left
                .Top = RadioAbr4RechNrJ.Top
                .Height = RadioAbr4RechNrJ.Height
                .Width = RadioAbr4IhrAnsprechDruJ.Width
                .BackColor = System.Drawing.Color.WhiteSmoke
            End With
            With LblGroupAbr4RechNrJNHilfe
                .Left = LblGroupAbr4IhreZaehlerJNHilfe.Left
                .Top = RadioAbr4RechNrJ.Top
                .Height = RadioAbr4LohnAntJ.Height
                .Width = HW18
            End With

            With LblGroupAbr4RechNr
                .Left = RadioAbr4RechNrJ.Left
                .Top = RadioAbr4RechNrJ.Top + RadioAbr4RechNrJ.Height + HH6
                .Height = RadioAbr4RechNrJ.Height
                .Width = TxtAbr4IhrAnsprechZ1.Width
            End With

            With TxtAbr4RechNr
                .Left = RadioAbr4RechNrJ.Left
                .Top = LblGroupAbr4RechNr.Top + LblGroupAbr4RechNr.Height
                .Height = TxtAbr4IhrAnsprechZ1.Height
                .Width = TxtAbr4IhrAnsprechZ1.Width
            End With

            '---- Zurueck ----------

            With ButtonAbr4Zurueck
                .Left = GroupAbr4IhrAnsprechDruJN.Left
                ' The Zurueck button goes below the last group, so it moves whenever any group
                ' above changes height.
                .Top = GroupAbr4RechNrJN.Top + GroupAbr4RechNrJN.Height + HH6
                .Height = HH30
                .Width = GroupAbr4IhrAnsprechDruJN.Width
                .BackColor = Haus6Start.LblColorLeave.BackColor
                .ForeColor = Color.Black
            End With

            '---- ListView Zusammenfassung Posten ----------

            With LblListViewZus
                ' The summary overlay uses fixed coordinates outside the stacking chain and starts
                ' hidden. When shown, it lies over the other controls.
                .Left = HW18
                .Top = HH75
                .Height = HH30
                .Width = HW710
                .BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
                .ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
                .Visible = False
            End With

            With ButtonListViewZusEnde
                .Left = LblListViewZus.Left + LblListViewZus.Width
                .Top = LblListViewZus.Top
                .Height = LblListViewZus.Height
                .Width = HW126
                .BackColor = Haus6Start.LblColorLeave.BackColor
                .ForeColor = Color.Black
                .Visible = False
            End With

            With ListViewZus
                .Left = LblListViewZus.Left
                .Top = LblListViewZus.Top + LblListViewZus.Height
                .Height = HH510
                ' The list spans the width of the caption plus the close button, forming one
                ' rectangle under both.
                .Width = LblListViewZus.Width + ButtonListViewZusEnde.Width
                .Visible = False
            End With

            '---- Banken ----------

            CboAbr4Banken.Items.Clear()
            ' Six slots are added in a fixed order, so the preferred-bank number n corresponds to
            ' index n - 1.
            CboAbr4Banken.Items.Add(HObjBkIBAN1)
            CboAbr4Banken.Items.Add(HObjBkIBAN2)
            CboAbr4Banken.Items.Add(HObjBkIBAN3)
            CboAbr4Banken.Items.Add(HObjBkIBAN4)
            CboAbr4Banken.Items.Add(HObjBkIBAN5)
            CboAbr4Banken.Items.Add(HObjBkIBAN6)

            ' HBkBevBank16 is read right after this call. A value of 0 is treated as "no preferred
            ' bank marked".
            SubBkBevBank16()

            If HBkBevBank16 = 0 Then
                ' After both messages Exit Sub skips the rest of Load. The radio buttons, text
                ' lines, menu captions and apartment list keep their designer state, but the form
                ' still opens.
                MsgBox("Die Kennzeichnung für die bevorzugte Bank fehlt !" & vbNewLine & "Die Bankdaten müssen vor der weiteren Verarbeitung erfasst sein, siehe Programm >Stammdaten / Häuser<", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation, HProgBez)
                MsgBox("Die IBAN-Nr. für die markierte Bank fehlt !", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation, HProgBez)

                Exit Sub

            Else
                ' For example, HBkBevBank16 = 3 gives SelectedIndex 2, which is HObjBkIBAN3. A
                ' value above 6 makes SelectedIndex throw, and the Catch then ends the program.
                CboAbr4Banken.SelectedIndex = HBkBevBank16 - 1 'Nummer des nach Nr. sortierten Strings, beginnend dort mit Zaehler 0

            End If


            '---- Texte ----------

40:         If HObjIhrAnsprechDruJN = False Then
                ' Only False selects N. Any other stored value selects J.
                RadioAbr4IhrAnsprechDruN.Checked = True
            Else
                RadioAbr4IhrAnsprechDruJ.Checked = True
            End If

            TxtAbr4IhrAnsprechZ1.Text = HObjIhrAnsprechZ1
            TxtAbr4IhrAnsprechZ2.Text = HObjIhrAnsprechZ2
            TxtAbr4IhrAnsprechZ3.Text = HObjIhrAnsprechZ3

            ' The menu captions are taken from stored names, so renaming them only changes the
            ' shared values, not the menu code.
            MnuAbr4ZusZ1.Text = HObjKBezZ1
            MnuAbr4ZusZ2.Text = HObjKBezZ2
            MnuAbr4ZusZ3.Text = HObjKBezZ3
            MnuAbr4ZusZ4.Text = HObjKBezZ4
            MnuAbr4ZusZ5.Text = HObjKBezZ5

            MnuAbr4ZusZ123.Text = HObjKBezZ123
            MnuAbr4ZusZ234.Text = HObjKBezZ234
            MnuAbr4ZusZ345.Text = HObjKBezZ345

            MnuAbr4ZusRueck1Allg.Text = HObjRueckBez1
            MnuAbr4ZusRueck2Allg.Text = HObjRueckBez2
            MnuAbr4ZusRueck3Allg.Text = HObjRueckBez3
            MnuAbr4ZusRueck4Allg.Text = HObjRueckBez4

            ' The four stored text lines go into the stacked text boxes.
            TxtAbr4Z1.Text = HObjTextAbrZ1
            TxtAbr4Z2.Text = HObjTextAbrZ2
            TxtAbr4Z3.Text = HObjTextAbrZ3
            TxtAbr4Z4.Text = HObjTextAbrZ4

            '----------

            Me.Cursor = System.Windows.Forms.Cursors.Default

60:         SubAbr4TabLoe()

            ' This is called right after SubAbr4TabLoe, and that order is kept here.
            SubListViewEhtNrFuellen()

61:         If ListViewEhtNr.Items.Count > 0 Then
                ' Selecting the first item gives the list a current entry. With no items, Load
                ' shows a message and stops instead, leaving the list empty.
                ListViewEhtNr.Items(0).Selected = True
            Else
                MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbNewLine & "Keine weitere Verarbeitung möglich !" & vbNewLine & "keine Abrechnung möglich !", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, HProgBez)
                Exit Sub

            End If

        Catch ex As Exception
            ' This uses the same reporting as KeyPress: the routine name, the last numeric label
            ' reached, then the program ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load ! " & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' SubAbr4Ende runs first, then FileClose closes all files opened through the Visual Basic file
    ''' functions. Unlike the error path, only this form is closed and the application keeps
    ''' running.
    ''' </summary>
    Public Sub MnuAbr4Ende_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbr4Ende.Click

        SubAbr4Ende()

        FileClose()

        Me.Close()
    End Sub

End Class
