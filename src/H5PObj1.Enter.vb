' Handles page setup for printing, focus and hover colouring of the form's inputs, reformatting of
' four numeric entries when they lose focus, a help popup and a menu jump to another form. Page
' setup takes the stored margins in millimetres and converts them to the hundredths of an inch
' that PageSetupDialog uses. After OK it converts the dialog's result back and writes it out
' through SubSys6PutH while the data file numbered DNr6Sys is still open. Most other handlers
' share one pattern: on focus or hover a control takes the BackColor of Haus6Start.LblColorEnter,
' and on leave it takes that of Haus6Start.LblColorLeave, so recolouring those two labels
' recolours every control here. The numeric leave handlers and the help popup work through HNumD
' and Hilfe, which are declared outside these methods, rather than through locals.
Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

#Region "Drucken und einrichten"

    ''' <summary>
    ''' Calls SubSys6Open and SubSys6GetH before any HSysDruRand value is read. It closes DNr6Sys at
    ''' the end however the dialog ends, so that file stays open for the whole time the dialog is
    ''' shown, and is closed on the cancel path as well as on OK.
    ''' </summary>
    Private Sub SeiteEinrichten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click

        Call SubSys6Open()
        ' The order matters: the open must come before the get, and both must come before the
        ' margins below are read, because SubSys6PutH further down relies on the same open file
        ' number.
        Call SubSys6GetH()

        'Druckauswahl
        PageSetupDialog1.Document = PrintDocument1

        'welche Optionen werden im Dialog angezeigt
        PageSetupDialog1.AllowOrientation = False         'keine Ausrichtung
        PageSetupDialog1.AllowMargins = True              'Ränder zulassen
        PageSetupDialog1.AllowPaper = True                'Papierformat zulassen
        PageSetupDialog1.AllowPrinter = False             'kein Printer zulassen
        PageSetupDialog1.EnableMetric = True              'metrisch einstellen

        'der defaultmäßige Rand
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748
        ' Each of the four sides is multiplied by 3.937007874015748, which is 100 / 25.4, turning
        ' a millimetre figure into the Integer hundredths of an inch that Margins holds. For
        ' example, 20 mm gives 78.74, which is stored as 79 when it is assigned to the Integer
        ' property.
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748

        'Drucken - hier werden die Einstellungen erfasst
        If PageSetupDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            'die erzeugten mm umrechnen in 100stel Zoll - das Ergebnis wird mit 4 multipliziert !!
            PageSetupDialog1.PageSettings.Margins.Left = PageSetupDialog1.PageSettings.Margins.Left * 0.254
            ' 0.254 is 25.4 / 100, the inverse of the factor used for the defaults. An unchanged
            ' left margin of 79 therefore becomes 20.066, rounded to 20 on assignment, so the
            ' round trip gives back the original 20 mm, and that rounded Integer is what lands in
            ' HSysDruRandLinks.
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left
            ' Each side is first overwritten in the dialog's page settings and then copied, so
            ' from here on those margins hold millimetre figures rather than hundredths of an
            ' inch. The same two steps repeat for right, bottom and top.
            PageSetupDialog1.PageSettings.Margins.Right = PageSetupDialog1.PageSettings.Margins.Right * 0.254
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right
            PageSetupDialog1.PageSettings.Margins.Bottom = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom
            PageSetupDialog1.PageSettings.Margins.Top = PageSetupDialog1.PageSettings.Margins.Top * 0.254
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top

            ' Only reached on OK, after all four HSysDruRand values have been set. On cancel those
            ' values keep their earlier content and SubSys6PutH is not called, but the file is
            ' still closed below.
            Call SubSys6PutH()

        End If

        '----------------------------------------------------------------------
        '6.2.) Sicherungsdatei schließen nach jeder Satzsicherung
        '----------------------------------------------------------------------
        FileClose(DNr6Sys)

    End Sub

#End Region
#Region "Enter Leave"

    ''' <summary>
    ''' On focus the box's text is trimmed of leading and trailing spaces, so the user edits the
    ''' bare value, and the box is marked active with the shared enter colour. Every Enter handler
    ''' here repeats exactly these two steps for its own box.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenTele1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenTele1.Enter
        TxtObj1Tab0EigenTele1.Text = Trim(TxtObj1Tab0EigenTele1.Text)
        TxtObj1Tab0EigenTele1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Same trim and enter colour for the second phone box.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenTele2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenTele2.Enter
        TxtObj1Tab0EigenTele2.Text = Trim(TxtObj1Tab0EigenTele2.Text)
        TxtObj1Tab0EigenTele2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab0EigenHandy1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenHandy1.Enter
        TxtObj1Tab0EigenHandy1.Text = Trim(TxtObj1Tab0EigenHandy1.Text)
        TxtObj1Tab0EigenHandy1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Same trim and enter colour for the second mobile box; each box needs its own handler because
    ''' each Handles clause names one control.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenHandy2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0EigenHandy2.Enter
        TxtObj1Tab0EigenHandy2.Text = Trim(TxtObj1Tab0EigenHandy2.Text)
        TxtObj1Tab0EigenHandy2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The sixteen remark boxes Bem01 to Bem16 each have their own copy of the trim-and-colour
    ''' handler. A new remark box gets this behaviour only by adding another handler with a matching
    ''' Handles clause.
    ''' </summary>
    Private Sub TxtObj1Tab4Bem01_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab4Bem01.Enter
        TxtObj1Tab4Bem01.Text = Trim(TxtObj1Tab4Bem01.Text)
        TxtObj1Tab4Bem01.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab4Bem02_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab4Bem02.Enter
        TxtObj1Tab4Bem02.Text = Trim(TxtObj1Tab4Bem02.Text)
        TxtObj1Tab4Bem02.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab4Bem03_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab4Bem03.Enter
        TxtObj1Tab4Bem03.Text = Trim(TxtObj1Tab4Bem03.Text)
        TxtObj1Tab4Bem03.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab4Bem04_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab4Bem04.Enter
        TxtObj1Tab4Bem04.Text = Trim(TxtObj1Tab4Bem04.Text)
        TxtObj1Tab4Bem04.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab4Bem05_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab4Bem05.Enter
        TxtObj1Tab4Bem05.Text = Trim(TxtObj1Tab4Bem05.Text)
        TxtObj1Tab4Bem05.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab4Bem06_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab4Bem06.Enter
        TxtObj1Tab4Bem06.Text = Trim(TxtObj1Tab4Bem06.Text)
        TxtObj1Tab4Bem06.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab4Bem07_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab4Bem07.Enter
        TxtObj1Tab4Bem07.Text = Trim(TxtObj1Tab4Bem07.Text)
        TxtObj1Tab4Bem07.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab4Bem08_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab4Bem08.Enter
        TxtObj1Tab4Bem08.Text = Trim(TxtObj1Tab4Bem08.Text)
        TxtObj1Tab4Bem08.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Ninth remark box: same trim and enter colour as the other remark boxes.
    ''' </summary>
    Private Sub TxtObj1Tab4Bem09_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab4Bem09.Enter
        TxtObj1Tab4Bem09.Text = Trim(TxtObj1Tab4Bem09.Text)
        TxtObj1Tab4Bem09.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab4Bem10_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab4Bem10.Enter
        TxtObj1Tab4Bem10.Text = Trim(TxtObj1Tab4Bem10.Text)
        TxtObj1Tab4Bem10.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab4Bem11_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab4Bem11.Enter
        TxtObj1Tab4Bem11.Text = Trim(TxtObj1Tab4Bem11.Text)
        TxtObj1Tab4Bem11.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab4Bem12_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab4Bem12.Enter
        TxtObj1Tab4Bem12.Text = Trim(TxtObj1Tab4Bem12.Text)
        TxtObj1Tab4Bem12.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab4Bem13_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab4Bem13.Enter
        TxtObj1Tab4Bem13.Text = Trim(TxtObj1Tab4Bem13.Text)
        TxtObj1Tab4Bem13.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab4Bem14_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab4Bem14.Enter
        TxtObj1Tab4Bem14.Text = Trim(TxtObj1Tab4Bem14.Text)
        TxtObj1Tab4Bem14.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab4Bem15_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab4Bem15.Enter
        TxtObj1Tab4Bem15.Text = Trim(TxtObj1Tab4Bem15.Text)
        TxtObj1Tab4Bem15.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Last of the remark boxes, Bem16, with the same trim and enter colour.
    ''' </summary>
    Private Sub TxtObj1Tab4Bem16_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab4Bem16.Enter
        TxtObj1Tab4Bem16.Text = Trim(TxtObj1Tab4Bem16.Text)
        TxtObj1Tab4Bem16.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Trim and enter colour for KBezZus2 on tab 3, following the same pattern as the boxes on tab
    ''' 0 and tab 4.
    ''' </summary>
    Private Sub TxtObj1Tab3KBezZus2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab3KBezZus2.Enter
        TxtObj1Tab3KBezZus2.Text = Trim(TxtObj1Tab3KBezZus2.Text)
        TxtObj1Tab3KBezZus2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

#End Region
#Region "Startmenü Termine Ob"
    ''' <summary>
    ''' Switches from this form to H5PTermigO. All files opened through FileOpen are closed first,
    ''' then this form is closed, and only then is the other form shown.
    ''' </summary>
    Private Sub MnuStTermigO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStTermigO.Click

        ' FileClose without arguments closes every file opened with FileOpen, not only those this
        ' form opened, so any other code still holding such a file number would lose it here.
        FileClose()
        Me.Close()
        ' A Close can be cancelled by a closing handler. If the form is still visible, the close
        ' did not happen and the jump is abandoned without showing H5PTermigO.
        If Me.Visible Then Exit Sub
        ' Shows the default instance of H5PTermigO, and only once this form has actually closed.
        H5PTermigO.Show()

    End Sub
#End Region
#Region "Punkt-im-Datum"

    ''' <summary>
    ''' Restores the normal colour, then accepts the text only if both IsNumeric and FunDecOk pass.
    ''' Because of AndAlso, FunDecOk is never called on text that is not numeric.
    ''' </summary>
    Private Sub TxtObj1Tab0RueckAnf1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckAnf1.Leave
        TxtObj1Tab0RueckAnf1.BackColor = Haus6Start.LblColorLeave.BackColor
        ' Anything that fails either test, including an empty box, becomes 0. HNumD is not a
        ' local, so it is overwritten here and keeps this box's value until the next handler
        ' assigns it.
        If IsNumeric(TxtObj1Tab0RueckAnf1.Text) AndAlso FunDecOk(TxtObj1Tab0RueckAnf1.Text) Then HNumD = CDec(TxtObj1Tab0RueckAnf1.Text) Else HNumD = 0
        ' The box is rewritten with FunNumDru72's formatting of HNumD, so it never keeps the raw
        ' typed text. For example, typing "abc" leaves the formatted form of 0 in the box.
        TxtObj1Tab0RueckAnf1.Text = FunNumDru72(HNumD)
    End Sub

    ''' <summary>
    ''' Same parse-or-zero and reformat for the second amount box. All four handlers share HNumD, so
    ''' after several boxes are left only the value of the last one remains in it.
    ''' </summary>
    Private Sub TxtObj1Tab0RueckAnf2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckAnf2.Leave
        TxtObj1Tab0RueckAnf2.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab0RueckAnf2.Text) AndAlso FunDecOk(TxtObj1Tab0RueckAnf2.Text) Then HNumD = CDec(TxtObj1Tab0RueckAnf2.Text) Else HNumD = 0
        TxtObj1Tab0RueckAnf2.Text = FunNumDru72(HNumD)
    End Sub

    ''' <summary>
    ''' Third amount box, with the same rules: numeric and FunDecOk, otherwise 0, then reformatted.
    ''' </summary>
    Private Sub TxtObj1Tab0RueckAnf3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckAnf3.Leave
        TxtObj1Tab0RueckAnf3.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab0RueckAnf3.Text) AndAlso FunDecOk(TxtObj1Tab0RueckAnf3.Text) Then HNumD = CDec(TxtObj1Tab0RueckAnf3.Text) Else HNumD = 0
        TxtObj1Tab0RueckAnf3.Text = FunNumDru72(HNumD)
    End Sub

    ''' <summary>
    ''' Fourth amount box. A fifth box would need its own copy of these three lines and a Handles
    ''' clause.
    ''' </summary>
    Private Sub TxtObj1Tab0RueckAnf4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckAnf4.Leave
        TxtObj1Tab0RueckAnf4.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab0RueckAnf4.Text) AndAlso FunDecOk(TxtObj1Tab0RueckAnf4.Text) Then HNumD = CDec(TxtObj1Tab0RueckAnf4.Text) Else HNumD = 0
        TxtObj1Tab0RueckAnf4.Text = FunNumDru72(HNumD)
    End Sub
#End Region
#Region "Enter"

    ''' <summary>
    ''' Trim and enter colour for the first of the four name boxes RueckBez1 to RueckBez4, which the
    ''' help text below describes as user-chosen reserve names.
    ''' </summary>
    Private Sub TxtObj1Tab0RueckBez1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckBez1.Enter
        TxtObj1Tab0RueckBez1.Text = Trim(TxtObj1Tab0RueckBez1.Text)
        TxtObj1Tab0RueckBez1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab0RueckBez2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckBez2.Enter
        TxtObj1Tab0RueckBez2.Text = Trim(TxtObj1Tab0RueckBez2.Text)
        TxtObj1Tab0RueckBez2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab0RueckBez3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckBez3.Enter
        TxtObj1Tab0RueckBez3.Text = Trim(TxtObj1Tab0RueckBez3.Text)
        TxtObj1Tab0RueckBez3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Fourth name box, handled like the other three.
    ''' </summary>
    Private Sub TxtObj1Tab0RueckBez4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0RueckBez4.Enter
        TxtObj1Tab0RueckBez4.Text = Trim(TxtObj1Tab0RueckBez4.Text)
        TxtObj1Tab0RueckBez4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

#End Region
#Region "Hilfe"

    ''' <summary>
    ''' Builds the help text in Hilfe. The first assignment replaces whatever an earlier help click
    ''' left there, and the second appends a new line to it.
    ''' </summary>
    Private Sub LblObj1Tab0R1234Hilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0R1234Hilfe.Click
        Hilfe = " Die Rücklagen können eine eigene Bezeichnung erhalten, z.B. 'Rückl. Garagen'. "
        Hilfe = Hilfe & vbNewLine & "Endstand der Rücklage nach der letzten endgültigen Abrechnung. "
        ' Help.ShowPopup expects a screen point. PointToScreen turns the offset (100, 20) in the
        ' label's own coordinates into that point, so the popup opens 100 pixels right of and 20
        ' pixels below the label's top-left corner, wherever the form is on screen.
        Help.ShowPopup(Me, Hilfe, LblObj1Tab0R1234Hilfe.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

#End Region
#Region "MouseEvents"
    ''' <summary>
    ''' Hover highlight for the button. MouseEnter sets the enter colour and the matching MouseLeave
    ''' below sets the leave colour, so the button does not stay highlighted once the pointer moves
    ''' away.
    ''' </summary>
    Private Sub ButtonObj1Sp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Sp.MouseEnter
        ButtonObj1Sp.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonObj1Sp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Sp.MouseLeave
        ButtonObj1Sp.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Same hover pair for the cancel button.
    ''' </summary>
    Private Sub ButtonObj1Abbruch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Abbruch.MouseEnter
        ButtonObj1Abbruch.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonObj1Abbruch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Abbruch.MouseLeave
        ButtonObj1Abbruch.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' The six journal buttons, Journal1 to Journal6, each use their own copy of the same enter and
    ''' leave pair.
    ''' </summary>
    Private Sub ButtonObj1Tab1Journal1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal1.MouseEnter
        ButtonObj1Tab1Journal1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonObj1Tab1Journal1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal1.MouseLeave
        ButtonObj1Tab1Journal1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonObj1Tab1Journal2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal2.MouseEnter
        ButtonObj1Tab1Journal2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonObj1Tab1Journal2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal2.MouseLeave
        ButtonObj1Tab1Journal2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonObj1Tab1Journal3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal3.MouseEnter
        ButtonObj1Tab1Journal3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonObj1Tab1Journal3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal3.MouseLeave
        ButtonObj1Tab1Journal3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Fourth journal button enters the highlight colour on hover.
    ''' </summary>
    Private Sub ButtonObj1Tab1Journal4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal4.MouseEnter
        ButtonObj1Tab1Journal4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonObj1Tab1Journal4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal4.MouseLeave
        ButtonObj1Tab1Journal4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonObj1Tab1Journal5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal5.MouseEnter
        ButtonObj1Tab1Journal5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonObj1Tab1Journal5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal5.MouseLeave
        ButtonObj1Tab1Journal5.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonObj1Tab1Journal6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal6.MouseEnter
        ButtonObj1Tab1Journal6.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Leave colour for the last journal button, ending the hover pairs.
    ''' </summary>
    Private Sub ButtonObj1Tab1Journal6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Tab1Journal6.MouseLeave
        ButtonObj1Tab1Journal6.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

#End Region
#Region "TxtEnter"
    ''' <summary>
    ''' Trim and enter colour for the first of the six BIC boxes; BIC2 to BIC6 below repeat the same
    ''' two steps.
    ''' </summary>
    Private Sub TxtObj1Tab1BkBIC1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC1.Enter
        TxtObj1Tab1BkBIC1.Text = Trim(TxtObj1Tab1BkBIC1.Text)
        TxtObj1Tab1BkBIC1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBIC2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC2.Enter
        TxtObj1Tab1BkBIC2.Text = Trim(TxtObj1Tab1BkBIC2.Text)
        TxtObj1Tab1BkBIC2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBIC3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC3.Enter
        TxtObj1Tab1BkBIC3.Text = Trim(TxtObj1Tab1BkBIC3.Text)
        TxtObj1Tab1BkBIC3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBIC4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC4.Enter
        TxtObj1Tab1BkBIC4.Text = Trim(TxtObj1Tab1BkBIC4.Text)
        TxtObj1Tab1BkBIC4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBIC5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC5.Enter
        TxtObj1Tab1BkBIC5.Text = Trim(TxtObj1Tab1BkBIC5.Text)
        TxtObj1Tab1BkBIC5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkBIC6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkBIC6.Enter
        TxtObj1Tab1BkBIC6.Text = Trim(TxtObj1Tab1BkBIC6.Text)
        TxtObj1Tab1BkBIC6.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The IBAN boxes 3, 2, 4, 5 and 6 get the same handler, in that order. The order of handlers
    ''' has no effect on which box each serves; only the Handles clause decides that.
    ''' </summary>
    Private Sub TxtObj1Tab1BkIBAN3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN3.Enter
        TxtObj1Tab1BkIBAN3.Text = Trim(TxtObj1Tab1BkIBAN3.Text)
        TxtObj1Tab1BkIBAN3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkIBAN2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN2.Enter
        TxtObj1Tab1BkIBAN2.Text = Trim(TxtObj1Tab1BkIBAN2.Text)
        TxtObj1Tab1BkIBAN2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkIBAN4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN4.Enter
        TxtObj1Tab1BkIBAN4.Text = Trim(TxtObj1Tab1BkIBAN4.Text)
        TxtObj1Tab1BkIBAN4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkIBAN5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN5.Enter
        TxtObj1Tab1BkIBAN5.Text = Trim(TxtObj1Tab1BkIBAN5.Text)
        TxtObj1Tab1BkIBAN5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Sixth IBAN box, handled like the others.
    ''' </summary>
    Private Sub TxtObj1Tab1BkIBAN6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN6.Enter
        TxtObj1Tab1BkIBAN6.Text = Trim(TxtObj1Tab1BkIBAN6.Text)
        TxtObj1Tab1BkIBAN6.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

#End Region
#Region "LblEnter"

    ''' <summary>
    ''' Help labels are highlighted with the shared enter colour when the pointer is over them. The
    ''' reset to the leave colour is done by the MouseLeave handlers, most of which sit in the
    ''' LeaveColor region.
    ''' </summary>
    Private Sub LblListViewObjNrHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewObjNrHilfe.MouseEnter
        LblListViewObjNrHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblObj1Tab0lNKAbrHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0lNKAbrHilfe.MouseEnter
        LblObj1Tab0lNKAbrHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblObj1Tab0ObjNrHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0ObjNrHilfe.MouseEnter
        LblObj1Tab0ObjNrHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Highlight for the label whose click opens the reserve help popup above.
    ''' </summary>
    Private Sub LblObj1Tab0R1234Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0R1234Hilfe.MouseEnter
        LblObj1Tab0R1234Hilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblObj1Tab0UStIdNrHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0UStIdNrHilfe.MouseEnter
        LblObj1Tab0UStIdNrHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblObj1Tab1Ueb3BevBkHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab1Ueb3BevBkHilfe.MouseEnter
        LblObj1Tab1Ueb3BevBkHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblObj1Tab1Ueb3KtoAnfHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab1Ueb3KtoAnfHilfe.MouseEnter
        LblObj1Tab1Ueb3KtoAnfHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblObj1Tab2EhtAnzHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab2EhtAnzHilfe.MouseEnter
        LblObj1Tab2EhtAnzHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblObj1Tab2GarAnzHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab2GarAnzHilfe.MouseEnter
        LblObj1Tab2GarAnzHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblObj1Tab2QMHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab2QMHilfe.MouseEnter
        LblObj1Tab2QMHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' This label's MouseEnter and MouseLeave handlers sit together, unlike most other help labels,
    ''' whose MouseLeave handlers are grouped in the next region.
    ''' </summary>
    Private Sub LblOBj1Tab2StpAnzHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblOBj1Tab2StpAnzHilfe.MouseEnter
        LblOBj1Tab2StpAnzHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblOBj1Tab2StpAnzHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblOBj1Tab2StpAnzHilfe.MouseLeave
        LblOBj1Tab2StpAnzHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblObj1Tab2Ueb2KBezZ15Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab2Ueb2KBezZ15Hilfe.MouseEnter
        LblObj1Tab2Ueb2KBezZ15Hilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblObj1Tab2Ueb3GA15ObjSuHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab2Ueb3GA15ObjSuHilfe.MouseEnter
        LblObj1Tab2Ueb3GA15ObjSuHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblObj1Tab3ZusAllgHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab3ZusAllgHilfe.MouseEnter
        LblObj1Tab3ZusAllgHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblObj1Tab0EigenHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0EigenHilfe.MouseEnter
        LblObj1Tab0EigenHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblObj1Tab0EMHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0EMHilfe.MouseEnter
        LblObj1Tab0EMHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Highlight for the last help label in this group.
    ''' </summary>
    Private Sub LblObj1Tab2NFlHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab2NFlHilfe.MouseEnter
        LblObj1Tab2NFlHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

#End Region
#Region "LeaveColor"
    ''' <summary>
    ''' Resets a help label to the shared leave colour when the pointer moves off, undoing the
    ''' highlight set in its MouseEnter handler.
    ''' </summary>
    Private Sub LblListViewObjNrHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewObjNrHilfe.MouseLeave
        LblListViewObjNrHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblObj1Tab0EigenHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0EigenHilfe.MouseLeave
        LblObj1Tab0EigenHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblObj1Tab0EMHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0EMHilfe.MouseLeave
        LblObj1Tab0EMHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblObj1Tab0lNKAbrHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0lNKAbrHilfe.MouseLeave
        LblObj1Tab0lNKAbrHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblObj1Tab0ObjNrHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0ObjNrHilfe.MouseLeave
        LblObj1Tab0ObjNrHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Leave colour for the reserve help label, which pairs with its MouseEnter handler and its
    ''' Click popup above.
    ''' </summary>
    Private Sub LblObj1Tab0R1234Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0R1234Hilfe.MouseLeave
        LblObj1Tab0R1234Hilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Last of the leave handlers; a help label gets its highlight reset only if it has a handler
    ''' of this form.
    ''' </summary>
    Private Sub LblObj1Tab0UStIdNrHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0UStIdNrHilfe.MouseLeave
        LblObj1Tab0UStIdNrHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

#End Region
End Class
