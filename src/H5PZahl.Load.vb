' Sizes and fills the payment-entry form as it loads, copying window geometry, colours, menu
' captions and the menu-strip layout from Haus6Start so the form matches the start screen. Each
' control is then placed by stacking rows downward, with every Top derived from the Top and Height
' of the row above. DTPZahlDatum.Left is the left edge of the value column for almost every input,
' so a change to LblZahlDatum.Width moves all of them. Last, it checks Haus6Start's house list and
' fills ListViewObjNr only when that list has entries. Any exception ends the whole program.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PZahl
	Inherits System.Windows.Forms.Form
	    ''' <summary>
	    ''' Runs once when the form loads, before it is shown; all positions are absolute pixel
	    ''' values computed here, so controls added later must be placed in the same chain.
	    ''' </summary>
	    Private Sub H5PZahl_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
100:
        ' With Option Strict Off, the divisions by 3, 5 and 3 below return Double values, which
        ' are rounded implicitly into the Integer size properties.
        Try

            ' Window size and position come from Haus6Start, so this form opens over the start
            ' screen at its origin with the same size.
            Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            Me.Width = Haus6Start.Width
            Me.Height = Haus6Start.Height
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            ' KeyPreview makes the form receive key events before the focused control does.
            Me.KeyPreview = True

            '=== STARTBILDSCHIRM
            SubBsFelderAkt()

            '=== MenuStrip1 & 2 analog zu Haus6Start setzen:
            MnuSt.Text = Haus6Start.MnuSt.Text
            MnuStObj.Text = Haus6Start.MnuStObj.Text
            MnuStVKto.Text = Haus6Start.MnuStVKto.Text
            MnuStEht.Text = Haus6Start.MnuStEht.Text
            MnuStAnw.Text = Haus6Start.MnuStAnw.Text
            MnuStAnz.Text = Haus6Start.MnuStAnz.Text
            MnuStWordgO.Text = Haus6Start.MnuStWordgO.Text
            MnuStTermigO.Text = Haus6Start.MnuStTermigO.Text

            ' Each menu caption is copied from the matching item on Haus6Start, so a caption is
            ' maintained in one place only.
            MnuBuch.Text = Haus6Start.MnuBuch.Text
            MnuBuchSolla.Text = Haus6Start.MnuBuchSolla.Text
            MnuBuchSollO.Text = Haus6Start.MnuBuchSollO.Text
            MnuBuchSollm.Text = Haus6Start.MnuBuchSollm.Text
            MnuBuchSollKaut.Text = Haus6Start.MnuBuchSollKaut.Text
            MnuBuchZahl.Text = Haus6Start.MnuBuchZahl.Text
            ' The source item here is MnuBuchBuLoe, whose name differs from the target's, unlike
            ' the other pairs.
            MnuBuchLoe.Text = Haus6Start.MnuBuchBuLoe.Text
            MnuBuchAltDatLoe.Text = Haus6Start.MnuBuchAltDatLoe.Text

            MnuAus.Text = Haus6Start.MnuAus.Text
            MnuAusJour.Text = Haus6Start.MnuAusJour.Text
            MnuAusEinzM.Text = Haus6Start.MnuAusEinzM.Text
            MnuAusEinzE.Text = Haus6Start.MnuAusEinzE.Text
            MnuAusAusl.Text = Haus6Start.MnuAusAusl.Text
            MnuAusKaut.Text = Haus6Start.MnuAusKaut.Text
            MnuAusObjAu.Text = Haus6Start.MnuAusObjAu.Text
            MnuAusEinUeb.Text = Haus6Start.MnuAusEinUeb.Text
            MnuAusVorSt.Text = Haus6Start.MnuAusVorSt.Text
            MnuAusMwSt.Text = Haus6Start.MnuAusMwSt.Text
            MnuAusKonto.Text = Haus6Start.MnuAusKonto.Text
            MnuAusSaldogO.Text = Haus6Start.MnuAusSaldogO.Text
            MnuAusSaldoaO.Text = Haus6Start.MnuAusSaldoaO.Text
            MnuAusMahn.Text = Haus6Start.MnuAusMahn.Text
            MnuAusVermo.Text = Haus6Start.MnuAusVermo.Text

            MnuAbr.Text = Haus6Start.MnuAbr.Text
            MnuAbrManA.Text = Haus6Start.MnuAbrManA.Text
            MnuAbrAbr.Text = Haus6Start.MnuAbrAbr.Text
            MnuAbrWPla.Text = Haus6Start.MnuAbrWPla.Text

            MnuSich.Text = Haus6Start.MnuSich.Text
            MnuSichSich1.Text = Haus6Start.MnuSichSich1.Text
            MnuSichSich2.Text = Haus6Start.MnuSichSich2.Text

            ' Both strips take Haus6Start's bounds and colours, but their font comes from the
            ' label LblBsFontMenus rather than from the strips themselves.
            MenuStrip1.Left = Haus6Start.MenuStrip1.Left
            MenuStrip1.Top = Haus6Start.MenuStrip1.Top
            MenuStrip1.Height = Haus6Start.MenuStrip1.Height
            MenuStrip1.Width = Haus6Start.MenuStrip1.Width
            MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
            MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip1.ShowItemToolTips = True

            MenuStrip2.Left = Haus6Start.MenuStrip2.Left
            MenuStrip2.Top = Haus6Start.MenuStrip2.Top
            MenuStrip2.Height = Haus6Start.MenuStrip2.Height
            MenuStrip2.Width = Haus6Start.MenuStrip2.Width
            MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
            MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.ShowItemToolTips = True

            ' HProgBez is also the title of the no-house message box further down, so it must be
            ' set before that check.
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuBuchZahl.Text

            SubMeTextProgBezAnw()
            ' The caption is read from HMeTextProgBezAnw only after SubMeTextProgBezAnw has run,
            ' and HProgBez is assigned just before that call.
            Me.Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon

            'Label-Farben von H5P.Start übernehmen:
            MnuSt.BackColor = Haus6Start.MenuStrip1.BackColor
            ' MnuBuch gets the yellow logo colour while the other top-level menus get the plain
            ' strip colour, which marks it apart from them.
            MnuBuch.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            MnuAus.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor

            LblZahlUeb1.Left = 0
            ' The heading sits directly under MenuStrip2 and spans its width, and every row below
            ' takes its width from this label.
            LblZahlUeb1.Top = MenuStrip2.Top + MenuStrip2.Height
            LblZahlUeb1.Height = HH24
            LblZahlUeb1.Width = MenuStrip2.Width
            LblZahlUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblZahlUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblZahlUeb1.Text = "Verbuchung aller Zahlungen nach Bankauszug, Ausgabenbeträge mit Minus-Vorzeichen."

            ' The help label lies inside the heading's right end, HW18 wide, so BringToFront is
            ' needed or the heading would cover it.
            LblZahlUeb1Hilfe.Left = LblZahlUeb1.Left + LblZahlUeb1.Width - HW18
            LblZahlUeb1Hilfe.Top = LblZahlUeb1.Top
            LblZahlUeb1Hilfe.Height = LblZahlUeb1.Height
            LblZahlUeb1Hilfe.Width = HW18
            LblZahlUeb1Hilfe.BringToFront()

            '=== aktuelle Labelposition merken und oberes Label drüber schieben:
            '==== Zeilenlabel als obere Rahmen der Eingabe der Zeilen-Werte:
410:

            '=== Zeile 0: Objekt-Nummer, Bank, 
            HListViewObjNrHoeheVoll = HH300
            ' Only the small height is applied now; the full height and the maximum count are kept
            ' in shared variables alongside it.
            HListViewObjNrHoeheKlein = HH120 + HH12
            HListViewObjNrMaxAnz = 5
            ListViewObjNr.Left = 0
            ListViewObjNr.Top = LblZahlUeb1.Top + LblZahlUeb1.Height
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ' The object list gets one third of the row. For example, a heading 1000 wide gives
            ' 333.33, which is rounded to 333.
            ListViewObjNr.Width = LblZahlUeb1.Width / 3
            ListViewBanken.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW6
            ListViewBanken.Top = ListViewObjNr.Top
            ListViewBanken.Height = ListViewObjNr.Height
            ListViewBanken.Width = HW360
            ListViewZahlAlt.Left = ListViewBanken.Left + ListViewBanken.Width + HW6
            ListViewZahlAlt.Top = ListViewBanken.Top
            ListViewZahlAlt.Height = ListViewBanken.Height
            ' ListViewZahlAlt takes whatever remains after the object list, the fixed-width bank
            ' list and two HW6 gaps, so the three lists exactly fill the heading width.
            ListViewZahlAlt.Width = LblZahlUeb1.Width - ListViewObjNr.Width - HW6 - ListViewBanken.Width - HW6

430:
            ' This help label overlaps the top right corner of ListViewZahlAlt and is fixed at
            ' HH21 high, so it also needs BringToFront.
            LblListViewZahlAltHilfe.Left = ListViewZahlAlt.Left + ListViewZahlAlt.Width - HW18
            LblListViewZahlAltHilfe.Top = ListViewZahlAlt.Top
            LblListViewZahlAltHilfe.Height = HH21
            LblListViewZahlAltHilfe.Width = HW18
            LblListViewZahlAltHilfe.BringToFront()

            '=== Zeile 1: Datum:
            LblZahlDatum.Left = 0
            ' Row 1 starts below ListViewObjNr's small height set above; if that height changes
            ' before this line, every later row moves with it.
            LblZahlDatum.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
            LblZahlDatum.Height = HH24
            LblZahlDatum.Width = HW200 + HW6
            LblZahlDatum.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            DTPZahlDatum.Left = LblZahlDatum.Left + LblZahlDatum.Width
            DTPZahlDatum.Top = LblZahlDatum.Top
            DTPZahlDatum.Height = LblZahlDatum.Height
            ' The date picker is narrowed by the label width and HW18, so LblZahlDatumHilfe ends
            ' exactly at ListViewObjNr's right edge.
            DTPZahlDatum.Width = ListViewObjNr.Width - LblZahlDatum.Width - HW18
            ' ShowCheckBox lets the user leave the date unchecked.
            DTPZahlDatum.ShowCheckBox = True
            DTPZahlDatum.CustomFormat = "dd.MM.yyyy"

            LblZahlDatumHilfe.Left = DTPZahlDatum.Left + DTPZahlDatum.Width
            LblZahlDatumHilfe.Top = DTPZahlDatum.Top
            LblZahlDatumHilfe.Height = LblZahlDatum.Height
            LblZahlDatumHilfe.Width = HW18

            '=== Zeile 2: AbMonat:
            LblZahlAbMo.Left = 0
            ' The AbMo row follows with no HH6 gap, while the text row below adds one.
            LblZahlAbMo.Top = LblZahlDatum.Top + LblZahlDatum.Height
            LblZahlAbMo.Height = LblZahlDatum.Height
            LblZahlAbMo.Width = LblZahlDatum.Width
            LblZahlAbMo.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            DTPZahlAbMo.Left = DTPZahlDatum.Left
            DTPZahlAbMo.Top = LblZahlAbMo.Top
            DTPZahlAbMo.Height = LblZahlDatum.Height
            DTPZahlAbMo.Width = DTPZahlDatum.Width
            DTPZahlAbMo.ShowCheckBox = True
            DTPZahlAbMo.CustomFormat = "MM.yyyy"
            LblZahlAbMoHilfe.Left = DTPZahlAbMo.Left + DTPZahlAbMo.Width
            LblZahlAbMoHilfe.Top = DTPZahlAbMo.Top
            LblZahlAbMoHilfe.Height = LblZahlDatum.Height
            LblZahlAbMoHilfe.Width = HW18

            '=== Zeile 3: BuchungText um 3 Texte Buchungstext1, 2, 3 ergänzen:
            '===          Buchungstext2 und 3 können gleich sein wg. unterscg. Konten bei bestg. Buchungstext
            LblZahlTexte.Left = 0
            LblZahlTexte.Top = LblZahlAbMo.Top + LblZahlAbMo.Height + HH6
            LblZahlTexte.Height = LblZahlDatum.Height
            LblZahlTexte.Width = LblZahlDatum.Width
            LblZahlTexte.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtZahlText1.Left = DTPZahlDatum.Left
            TxtZahlText1.Top = LblZahlTexte.Top
            TxtZahlText1.Height = LblZahlDatum.Height
            ' The width to the right of the label column is split into fifths: three text boxes
            ' take one fifth each, and ListViewBuTexte takes two. For example, 1000 remaining
            ' gives 200 per box and 400 for the list.
            TxtZahlText1.Width = (LblZahlUeb1.Width - LblZahlDatum.Width) / 5
            TxtZahlText2.Left = TxtZahlText1.Left + TxtZahlText1.Width
            TxtZahlText2.Top = TxtZahlText1.Top
            TxtZahlText2.Height = LblZahlDatum.Height
            TxtZahlText2.Width = TxtZahlText1.Width
            TxtZahlText3.Left = TxtZahlText2.Left + TxtZahlText2.Width
            TxtZahlText3.Top = TxtZahlText2.Top
            TxtZahlText3.Height = LblZahlDatum.Height
            TxtZahlText3.Width = TxtZahlText1.Width

            HListViewBuTexteHoeheVoll = HH300
            ' The small height keeps the text list one row tall at load, and row 4's Top is
            ' computed from this small height.
            HListViewBuTexteHoeheKlein = HH30 - HH3
            ListViewBuTexte.Left = TxtZahlText3.Left + TxtZahlText3.Width
            ListViewBuTexte.Top = LblZahlTexte.Top
            ListViewBuTexte.Height = HListViewBuTexteHoeheKlein
            ListViewBuTexte.Width = TxtZahlText1.Width * 2

            '=== Zeile 4: VKtoNr
            ButtonListViewVKtoNr.Left = 0
            ' The account button is HH3 taller than a normal row, which lines its bottom up with
            ' the list beside it.
            ButtonListViewVKtoNr.Top = ListViewBuTexte.Top + ListViewBuTexte.Height + HH6
            ButtonListViewVKtoNr.Height = LblZahlDatum.Height + HH3
            ButtonListViewVKtoNr.Width = LblZahlDatum.Width
            ButtonListViewVKtoNr.Text = "HAUS6-Konto wählen "

            HListViewVKtoNrHoeheVoll = HH300
            HListViewVKtoNrHoeheKlein = HH60 - HH6
            ListViewVKtoNr.Left = DTPZahlDatum.Left
            ListViewVKtoNr.Top = ButtonListViewVKtoNr.Top
            ' The account list spans the five fifths of the text row minus HW24, the same right
            ' margin used for LblZahlHinweis.
            ListViewVKtoNr.Width = TxtZahlText1.Width + TxtZahlText2.Width _
                                 + TxtZahlText3.Width + ListViewBuTexte.Width - HW24

            ListViewVKtoNr.Height = HListViewVKtoNrHoeheKlein

            '=== Zeilen 5-19: Betr bzw. Erlös-Arten-Zeilen erst ermöglichen, wenn VKtoNr in 5 Betr erfasst wurde:
            LblZahlHinweis.Left = 0
            ' The hint row starts where the small account list ends, so it depends on
            ' HListViewVKtoNrHoeheKlein.
            LblZahlHinweis.Top = ListViewVKtoNr.Top + ListViewVKtoNr.Height
            LblZahlHinweis.Height = LblZahlDatum.Height
            LblZahlHinweis.Width = LblZahlUeb1.Width - HW24
            LblZahlHinweis.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblZahlHinweis.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            LblZahlBetr.Left = 0
            LblZahlBetr.Top = LblZahlHinweis.Top + LblZahlHinweis.Height + HH6
            LblZahlBetr.Height = LblZahlDatum.Height
            LblZahlBetr.Width = LblZahlDatum.Width
            LblZahlBetr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtZahlBetr.Left = DTPZahlDatum.Left
            TxtZahlBetr.Top = LblZahlBetr.Top
            TxtZahlBetr.Height = LblZahlDatum.Height
            TxtZahlBetr.Width = DTPZahlDatum.Width
            ' HNumD is reset to Nothing, its default value, before FunNumDru72 formats it as the
            ' starting text of the amount box.
            HNumD = Nothing
            TxtZahlBetr.Text = FunNumDru72(HNumD)

            LblZahlBetrHilfe.Left = TxtZahlBetr.Left + TxtZahlBetr.Width
            LblZahlBetrHilfe.Top = TxtZahlBetr.Top
            LblZahlBetrHilfe.Height = LblZahlDatum.Height
            LblZahlBetrHilfe.Width = HW18

            LblZahlVStProz.Left = LblZahlBetr.Left
            LblZahlVStProz.Top = LblZahlBetr.Top + LblZahlBetr.Height
            LblZahlVStProz.Height = LblZahlBetr.Height
            LblZahlVStProz.Width = LblZahlBetr.Width
            LblZahlVStProz.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtZahlVStProz.Left = DTPZahlDatum.Left
            TxtZahlVStProz.Top = LblZahlVStProz.Top
            TxtZahlVStProz.Height = LblZahlVStProz.Height
            TxtZahlVStProz.Width = DTPZahlDatum.Width

            ' Each Hilfe label sits at the right end of its value box and is HW18 wide.
            LblZahlVStProzHilfe.Left = TxtZahlVStProz.Left + TxtZahlVStProz.Width
            LblZahlVStProzHilfe.Top = TxtZahlVStProz.Top
            LblZahlVStProzHilfe.Height = TxtZahlVStProz.Height
            LblZahlVStProzHilfe.Width = HW18

            LblZahlVStBetr.Left = LblZahlBetr.Left
            LblZahlVStBetr.Top = LblZahlVStProz.Top + LblZahlVStProz.Height
            LblZahlVStBetr.Height = LblZahlBetr.Height
            LblZahlVStBetr.Width = LblZahlBetr.Width
            LblZahlVStBetr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtZahlVStBetr.Left = DTPZahlDatum.Left
            TxtZahlVStBetr.Top = LblZahlVStBetr.Top
            TxtZahlVStBetr.Height = LblZahlVStBetr.Height
            TxtZahlVStBetr.Width = DTPZahlDatum.Width

            LblZahlVStBetrHilfe.Left = TxtZahlVStBetr.Left + TxtZahlVStBetr.Width
            LblZahlVStBetrHilfe.Top = TxtZahlVStBetr.Top
            LblZahlVStBetrHilfe.Height = TxtZahlVStBetr.Height
            LblZahlVStBetrHilfe.Width = HW18

            LblZahlAufteilungBetr.Left = 0
            ' The split heading skips a single row below LblZahlBetr, so it sits directly under
            ' the VStProz row; the VStBetr row shares its position.
            LblZahlAufteilungBetr.Top = LblZahlBetr.Top + LblZahlBetr.Height + HH6
            LblZahlAufteilungBetr.Height = LblZahlDatum.Height
            LblZahlAufteilungBetr.Width = LblZahlDatum.Width
            LblZahlAufteilungBetr.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblZahlAufteilungBetr.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            LblZahlENK.Left = 0
            ' The E block holds six stacked rows, from ENK through ESumme, each one row height
            ' below the previous.
            LblZahlENK.Top = LblZahlAufteilungBetr.Top + LblZahlAufteilungBetr.Height
            LblZahlENK.Height = LblZahlDatum.Height
            LblZahlENK.Width = LblZahlDatum.Width
            LblZahlENK.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtZahlENK.Left = DTPZahlDatum.Left
            TxtZahlENK.Top = LblZahlENK.Top
            TxtZahlENK.Height = LblZahlDatum.Height
            TxtZahlENK.Width = DTPZahlDatum.Width

            LblZahlENKHilfe.Left = TxtZahlENK.Left + TxtZahlENK.Width
            LblZahlENKHilfe.Top = TxtZahlENK.Top
            LblZahlENKHilfe.Height = LblZahlDatum.Height
            LblZahlENKHilfe.Width = HW18

            LblZahlERueck1.Left = 0
            LblZahlERueck1.Top = LblZahlENK.Top + LblZahlENK.Height
            LblZahlERueck1.Height = LblZahlDatum.Height
            LblZahlERueck1.Width = LblZahlDatum.Width
            LblZahlERueck1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtZahlERueck1.Left = DTPZahlDatum.Left
            TxtZahlERueck1.Top = LblZahlERueck1.Top
            TxtZahlERueck1.Height = LblZahlDatum.Height
            TxtZahlERueck1.Width = DTPZahlDatum.Width

            LblZahlERueck1Hilfe.Left = LblZahlENKHilfe.Left
            LblZahlERueck1Hilfe.Top = TxtZahlERueck1.Top
            LblZahlERueck1Hilfe.Height = LblZahlDatum.Height
            LblZahlERueck1Hilfe.Width = HW18

            LblZahlERueck2.Left = 0
            LblZahlERueck2.Top = LblZahlERueck1.Top + LblZahlERueck1.Height
            LblZahlERueck2.Height = LblZahlDatum.Height
            LblZahlERueck2.Width = LblZahlDatum.Width
            LblZahlERueck2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtZahlERueck2.Left = DTPZahlDatum.Left
            TxtZahlERueck2.Top = LblZahlERueck2.Top
            TxtZahlERueck2.Height = LblZahlDatum.Height
            TxtZahlERueck2.Width = DTPZahlDatum.Width

            LblZahlERueck3.Left = 0
            LblZahlERueck3.Top = LblZahlERueck2.Top + LblZahlERueck2.Height
            LblZahlERueck3.Height = LblZahlDatum.Height
            LblZahlERueck3.Width = LblZahlDatum.Width
            LblZahlERueck3.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtZahlERueck3.Left = DTPZahlDatum.Left
            TxtZahlERueck3.Top = LblZahlERueck3.Top
            TxtZahlERueck3.Height = LblZahlDatum.Height
            TxtZahlERueck3.Width = DTPZahlDatum.Width

            LblZahlERueck4.Left = 0
            LblZahlERueck4.Top = LblZahlERueck3.Top + LblZahlERueck3.Height
            LblZahlERueck4.Height = LblZahlDatum.Height
            LblZahlERueck4.Width = LblZahlDatum.Width
            LblZahlERueck4.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtZahlERueck4.Left = DTPZahlDatum.Left
            TxtZahlERueck4.Top = LblZahlERueck4.Top
            TxtZahlERueck4.Height = LblZahlDatum.Height
            TxtZahlERueck4.Width = DTPZahlDatum.Width

            LblZahlESummeText.Left = 0
            LblZahlESummeText.Top = LblZahlERueck4.Top + LblZahlERueck4.Height
            LblZahlESummeText.Height = LblZahlDatum.Height
            LblZahlESummeText.Width = LblZahlDatum.Width
            LblZahlESummeText.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblZahlESummeBetr.Left = DTPZahlDatum.Left
            LblZahlESummeBetr.Top = LblZahlESummeText.Top
            LblZahlESummeBetr.Height = LblZahlDatum.Height
            LblZahlESummeBetr.Width = DTPZahlDatum.Width
            LblZahlESummeBetr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            LblZahlMKMiete.Left = 0
            ' The M block starts at the same Top as LblZahlENK, so the M rows and E rows occupy
            ' the same screen area. The M block is five rows, from MKMiete to MMwStBetr, one fewer
            ' than the E block.
            LblZahlMKMiete.Top = LblZahlAufteilungBetr.Top + LblZahlAufteilungBetr.Height
            LblZahlMKMiete.Height = LblZahlDatum.Height
            LblZahlMKMiete.Width = LblZahlDatum.Width
            LblZahlMKMiete.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtZahlMKMiete.Left = DTPZahlDatum.Left
            TxtZahlMKMiete.Top = LblZahlMKMiete.Top
            TxtZahlMKMiete.Height = LblZahlDatum.Height
            TxtZahlMKMiete.Width = DTPZahlDatum.Width

            LblZahlMKMieteHilfe.Left = TxtZahlMKMiete.Left + TxtZahlMKMiete.Width
            LblZahlMKMieteHilfe.Top = TxtZahlMKMiete.Top
            LblZahlMKMieteHilfe.Height = LblZahlDatum.Height
            LblZahlMKMieteHilfe.Width = HW18

            LblZahlMGSMiete.Left = 0
            LblZahlMGSMiete.Top = LblZahlMKMiete.Top + LblZahlMKMiete.Height
            LblZahlMGSMiete.Height = LblZahlDatum.Height
            LblZahlMGSMiete.Width = LblZahlDatum.Width
            LblZahlMGSMiete.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtZahlMGSMiete.Left = DTPZahlDatum.Left
            TxtZahlMGSMiete.Top = LblZahlMGSMiete.Top
            TxtZahlMGSMiete.Height = LblZahlDatum.Height
            TxtZahlMGSMiete.Width = DTPZahlDatum.Width

            LblZahlMGSMieteHilfe.Left = LblZahlMKMieteHilfe.Left
            LblZahlMGSMieteHilfe.Top = TxtZahlMGSMiete.Top
            LblZahlMGSMieteHilfe.Height = LblZahlDatum.Height
            LblZahlMGSMieteHilfe.Width = HW18

            LblZahlMNK.Left = 0
            LblZahlMNK.Top = LblZahlMGSMiete.Top + LblZahlMGSMiete.Height
            LblZahlMNK.Height = LblZahlDatum.Height
            LblZahlMNK.Width = LblZahlDatum.Width
            LblZahlMNK.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtZahlMNK.Left = DTPZahlDatum.Left
            TxtZahlMNK.Top = LblZahlMNK.Top
            TxtZahlMNK.Height = LblZahlDatum.Height
            TxtZahlMNK.Width = DTPZahlDatum.Width

            LblZahlMNKHilfe.Left = LblZahlMKMieteHilfe.Left
            LblZahlMNKHilfe.Top = TxtZahlMNK.Top
            LblZahlMNKHilfe.Height = LblZahlDatum.Height
            LblZahlMNKHilfe.Width = HW18

            LblZahlMSummeText.Left = 0
            LblZahlMSummeText.Top = LblZahlMNK.Top + LblZahlMNK.Height
            LblZahlMSummeText.Height = LblZahlDatum.Height
            LblZahlMSummeText.Width = LblZahlDatum.Width
            LblZahlMSummeText.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblZahlMSummeBetr.Left = DTPZahlDatum.Left
            LblZahlMSummeBetr.Top = LblZahlMSummeText.Top
            LblZahlMSummeBetr.Height = LblZahlDatum.Height
            LblZahlMSummeBetr.Width = DTPZahlDatum.Width
            LblZahlMSummeBetr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor


            '=== Ab 24.8.13: zusätzliche Betragszeile 28 mit MwStBetrag nur von Ausgaben zeigen:
            LblZahlMMwStBetr.Left = 0
            ' MMwStBetr comes right after MSumme and lines up with LblZahlERueck4 in the E block.
            LblZahlMMwStBetr.Top = LblZahlMSummeText.Top + LblZahlMSummeText.Height
            LblZahlMMwStBetr.Height = LblZahlDatum.Height
            LblZahlMMwStBetr.Width = LblZahlDatum.Width
            LblZahlMMwStBetr.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtZahlMMwStBetr.Left = DTPZahlDatum.Left
            TxtZahlMMwStBetr.Top = LblZahlMMwStBetr.Top
            TxtZahlMMwStBetr.Height = LblZahlDatum.Height
            TxtZahlMMwStBetr.Width = DTPZahlDatum.Width

            LblZahlMMwStBetrHilfe.Left = LblZahlMKMieteHilfe.Left
            LblZahlMMwStBetrHilfe.Top = TxtZahlMMwStBetr.Top
            LblZahlMMwStBetrHilfe.Height = LblZahlDatum.Height
            LblZahlMMwStBetrHilfe.Width = HW18

            LblZahlKESt.Left = 0
            ' KESt takes the same Top as LblZahlVStProz, and Soli the same as LblZahlVStBetr, so
            ' these two rows overlap the VSt rows.
            LblZahlKESt.Top = LblZahlBetr.Top + LblZahlBetr.Height
            LblZahlKESt.Height = LblZahlDatum.Height
            LblZahlKESt.Width = LblZahlDatum.Width
            LblZahlKESt.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtZahlKESt.Left = DTPZahlDatum.Left
            TxtZahlKESt.Top = LblZahlKESt.Top
            TxtZahlKESt.Height = LblZahlDatum.Height
            TxtZahlKESt.Width = DTPZahlDatum.Width

            LblZahlKEStHilfe.Left = TxtZahlKESt.Left + TxtZahlKESt.Width
            LblZahlKEStHilfe.Top = TxtZahlKESt.Top
            LblZahlKEStHilfe.Height = LblZahlKESt.Height
            LblZahlKEStHilfe.Width = HW18

            LblZahlSoli.Left = 0
            LblZahlSoli.Top = LblZahlKESt.Top + LblZahlKESt.Height
            LblZahlSoli.Height = LblZahlDatum.Height
            LblZahlSoli.Width = LblZahlDatum.Width
            LblZahlSoli.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtZahlSoli.Left = DTPZahlDatum.Left
            TxtZahlSoli.Top = LblZahlSoli.Top
            TxtZahlSoli.Height = LblZahlDatum.Height
            TxtZahlSoli.Width = DTPZahlDatum.Width

            LblZahlSoliHilfe.Left = TxtZahlSoli.Left + TxtZahlSoli.Width
            LblZahlSoliHilfe.Top = TxtZahlSoli.Top
            LblZahlSoliHilfe.Height = LblZahlSoli.Height
            LblZahlSoliHilfe.Width = HW18

            '====================================================================================================

            ButtonZahlAbbruch.Left = 0
            ' The buttons go below ESumme, the last row of the longer E block, which also clears
            ' the shorter M block.
            ButtonZahlAbbruch.Top = LblZahlESummeText.Top + LblZahlESummeText.Height + HH3
            ButtonZahlAbbruch.Height = HH27
            ButtonZahlAbbruch.Width = LblZahlERueck4.Width
            ButtonZahlAbbruch.BackColor = Haus6Start.LblColorLeave.BackColor

            ButtonZahlSp.Left = DTPZahlDatum.Left
            ButtonZahlSp.Top = ButtonZahlAbbruch.Top
            ButtonZahlSp.Height = HH27
            ButtonZahlSp.Width = TxtZahlERueck4.Width
            ButtonZahlSp.BackColor = Haus6Start.LblColorLeave.BackColor
            LblZahlSpHilfe.Left = ButtonZahlSp.Left + ButtonZahlSp.Width
            LblZahlSpHilfe.Top = ButtonZahlAbbruch.Top
            LblZahlSpHilfe.Height = ButtonZahlSp.Height
            LblZahlSpHilfe.Width = HW18

            LblZahlSpEnde.Left = 0
            LblZahlSpEnde.Top = ButtonZahlAbbruch.Top + ButtonZahlAbbruch.Height + HH3
            LblZahlSpEnde.Height = ButtonZahlSp.Height
            LblZahlSpEnde.Width = ButtonZahlAbbruch.Width + ButtonZahlSp.Width
            LblZahlSpEnde.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            ' The end notice spans both button widths and stays hidden when the form opens.
            LblZahlSpEnde.Visible = False

            '=== linke Spalte: Anz-ArbeitLbl in einer Zeile mit ListView breit, davon 3 Spalten-Labels breit,
            '=== 2. Spalte: Arbeit2/3/4 Labels, 3. Spalte: Arbeitstexte 2/3/4:
500:
            LblZahlArbeit24.Left = TxtZahlText2.Left
            LblZahlArbeit24.Top = LblZahlBetr.Top
            LblZahlArbeit24.Height = LblZahlBetr.Height
            ' The right-hand block begins at TxtZahlText2 and stops HW24 + HW18 short of the text
            ' row's right end; with its help label added, it ends HW24 short.
            LblZahlArbeit24.Width = TxtZahlText2.Width + TxtZahlText3.Width + ListViewBuTexte.Width - HW24 - HW18
            LblZahlArbeit24.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            LblZahlArbeit24Hilfe.Left = LblZahlArbeit24.Left + LblZahlArbeit24.Width
            LblZahlArbeit24Hilfe.Top = LblZahlArbeit24.Top
            LblZahlArbeit24Hilfe.Height = LblZahlArbeit24.Height
            LblZahlArbeit24Hilfe.Width = HW18

            LblZahlArbeit2.Left = LblZahlArbeit24.Left
            LblZahlArbeit2.Top = LblZahlArbeit24.Top + LblZahlArbeit24.Height
            LblZahlArbeit2.Height = LblZahlDatum.Height
            ' Three equal columns each take a third of the block, rounded. For example, 601 gives
            ' 200, so the three together can be a pixel or two narrower than LblZahlArbeit24.
            LblZahlArbeit2.Width = LblZahlArbeit24.Width / 3
            LblZahlArbeit2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblZahlArbeit3.Left = LblZahlArbeit2.Left + LblZahlArbeit2.Width
            LblZahlArbeit3.Top = LblZahlArbeit2.Top
            LblZahlArbeit3.Height = LblZahlDatum.Height
            LblZahlArbeit3.Width = LblZahlArbeit2.Width
            LblZahlArbeit3.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblZahlArbeit4.Left = LblZahlArbeit3.Left + LblZahlArbeit3.Width
            LblZahlArbeit4.Top = LblZahlArbeit2.Top
            LblZahlArbeit4.Height = LblZahlDatum.Height
            LblZahlArbeit4.Width = LblZahlArbeit2.Width
            LblZahlArbeit4.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            TxtZahlArbeit2.Left = LblZahlArbeit2.Left
            TxtZahlArbeit2.Top = LblZahlArbeit2.Top + LblZahlArbeit2.Height
            TxtZahlArbeit2.Height = LblZahlDatum.Height
            TxtZahlArbeit2.Width = LblZahlArbeit2.Width
            TxtZahlArbeit3.Left = LblZahlArbeit3.Left
            TxtZahlArbeit3.Top = TxtZahlArbeit2.Top
            TxtZahlArbeit3.Height = LblZahlDatum.Height
            TxtZahlArbeit3.Width = LblZahlArbeit3.Width
            TxtZahlArbeit4.Left = LblZahlArbeit4.Left
            TxtZahlArbeit4.Top = TxtZahlArbeit2.Top
            TxtZahlArbeit4.Height = LblZahlDatum.Height
            TxtZahlArbeit4.Width = LblZahlArbeit4.Width


            ButtonListViewEhtNr.Left = LblZahlArbeit24.Left
            ButtonListViewEhtNr.Top = TxtZahlArbeit2.Top + TxtZahlArbeit2.Height + HH6
            ButtonListViewEhtNr.Height = HH24
            ButtonListViewEhtNr.AutoSize = True
            ButtonListViewEhtNr.Text = "Wohnung wählen"

            ' Small and full Top and Height for the unit list are kept in shared variables; at
            ' load the list starts small under its button.
            HListViewEhtNrTopKlein = ButtonListViewEhtNr.Top + ButtonListViewEhtNr.Height
            HListViewEhtNrHoeheKlein = HH120
            HListViewEhtNrMaxAnz = 4
            ' The full-size Top is the date row, so an enlarged list would reach up to the level
            ' of LblZahlDatum.
            HListViewEhtNrTopVoll = LblZahlDatum.Top
            HListViewEhtNrHoeheVoll = HH400
            ListViewEhtNr.Left = LblZahlArbeit24.Left
            ListViewEhtNr.Top = HListViewEhtNrTopKlein
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            ListViewEhtNr.Width = LblZahlArbeit24.Width + HW18

            ZKeyPress = 0 'für Beginn Eingabe bei der ersten Zeile

            'nun oben in Zeile 0 ListViewObjNr füllen:

            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                ' When Haus6Start has no houses, the user is told to create one first, and the
                ' object list is left unfilled.
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                     & "Nur Aufruf" & vbCrLf _
                     & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
                     & ">Häuser bearbeiten<" & vbCrLf _
                     & ">Haus erfassen< " & vbCrLf _
                     & "möglich !", MsgBoxStyle.Exclamation, HProgBez)
                ' Leaving here skips SubListViewObjNrFuellen, but the layout above is already
                ' complete.
                Exit Sub
            End If

            ' The object list is filled only after every control has been placed and at least one
            ' house is known to exist.
            SubListViewObjNrFuellen()

        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed (100, 410, 430 or 500), which narrows
            ' down which layout block failed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load !" _
                            & vbCrLf & "Fehlerzeile = " & Err.Erl
            ' After the message is shown, FileClose with no arguments closes all files opened with
            ' FileOpen, and End terminates the whole program rather than only this form.
            SubFehlermeldung() : FileClose() : End
        End Try

    End Sub


End Class
