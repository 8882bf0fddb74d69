' Shows German help popups and handles menu switches and amount fields for the H5PEht1 form. Each
' help label's Click handler builds its text in the shared field Hilfe and shows it with
' Help.ShowPopup next to the related control. The menu handlers close all VB files and then this
' form, and open the target form only if closing really hid it. The Leave handlers of the reserve
' amount boxes turn the typed text into a Decimal in the shared field HNumD, using 0 when the text
' is not accepted. They write the value back in FunNumDru72 format and recompute the total of
' their group.
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

    ' #-#-#-#-#-#-#-#   in TxtEht1Tab1EVNK   #-#-#-#-#-#-#-#-#-#-#-#-#-#-#
    Private Sub LblEht1Tab1EVNKHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab1EVNKHilfe.Click

        ' The first line uses = and not +=, because Hilfe is a field shared by all handlers and
        ' would otherwise still hold the text of the last popup; the lines after it append, each
        ' starting with vbCrLf, to make a multi-line popup.
        Hilfe = "Vortrag der letzten Nebenkostenabrechnung für den Woh.-Eigentümer! "
        Hilfe += vbCrLf & "Ein Vortrag mit Minuszeichen bedeutet Nachzahlung, ohne Vorzeichen entspricht einem Guthaben."
        Hilfe += vbCrLf & "Die Vorträge werden auch eingegeben, wenn ein Ausgleich bereits stattfand. "
        Hilfe += vbCrLf & "Dieses Feld wird in der endgültigen Abrechnung von HAUS6 gefüllt!"
        ' PointToScreen turns the point (100, 20) inside the text box into screen coordinates. If
        ' the box's top-left corner is at screen (400, 300), the popup opens at (500, 320), to the
        ' right of and just below the field's top edge.
        Help.ShowPopup(Me, Hilfe, TxtEht1Tab1EVNK.PointToScreen(New Point(100, 20)))

    End Sub

    ' #-#-#-#-#-#-#-#   in TxtEht1Tab1ELRueck1    #-#-#-#-#-#-#-#-#-#-#-#-#-#-#
    Private Sub LblEht1Tab1ELRueck1Hilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab1ELRueck1Hilfe.Click

        Hilfe = "Die lfd. monatliche Zahlung des Woh.-Eigentümers für diese Rücklage."
        ' Every help handler anchors its popup at the same offset, so popups show up in the same
        ' place relative to their field.
        Help.ShowPopup(Me, Hilfe, TxtEht1Tab1ELRueck1.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblEht1Tab1MahnGebHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab1MahnGebHilfe.Click

        Hilfe = "Mahngebühren je Mahnung !"
        Help.ShowPopup(Me, Hilfe, TxtEht1Tab1MahnGeb.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblEht1Tab1EGewerbeVStJNHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab1EGewerbeVStJNHilfe.Click

        Hilfe = "Für gewerbliche Woh.-Eigentümer die Vorsteuer errechnen und in der Abrechnung ausweisen ?."
        Hilfe += vbCrLf & "Den MwSt-Satz erfassen Sie im Bildschirm 'Stammdaten/HAUS6-Konten'."
        ' The anchor is the panel that holds the yes/no choice, not a single text box, so the
        ' popup lines up with the whole choice.
        Help.ShowPopup(Me, Hilfe, PanelEht1Tab1EGewerbeVStJN.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblEht1Tab1MGewerbeMWStJNHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab1MGewerbeMwStJNHilfe.Click

        Hilfe = "Regelfall: Privatmieter = Nein, gewerbliche Mieter = Ja"
        Hilfe += vbCrLf & "Der MwSt.-Prozentsatz wird im Buchungsvorgang aus den Konten mit den Verarbeitungsarten 'Zahlungen Mieter Vorjahr oder Abrechnungs-Jahr' genommen."
        ' As with the owner setting above, the popup is anchored at the panel around the yes/no
        ' controls.
        Help.ShowPopup(Me, Hilfe, PanelEht1Tab1MGewerbeMwStJN.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblEht1Tab1MVNKHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab1MVNKHilfe.Click

        Hilfe = "Ergebnis der letzten Nebenkostenabrechnung für den Mieter ! "
        Hilfe += vbCrLf & "Ein Vortrag mit Minuszeichen bedeutet Nachzahlung, ohne Vorzeichen entspricht einem Guthaben."
        Hilfe += vbCrLf & "Die Vorträge werden auch eingegeben, wenn ein Ausgleich bereits stattfand. "
        Hilfe += vbCrLf & "Dieses Feld wird in der endgültigen Abrechnung von HAUS6 gefüllt!"
        Help.ShowPopup(Me, Hilfe, TxtEht1Tab1MVNK.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblEht1Tab1MLNKHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab1MLNKHilfe.Click

        Hilfe = "Monatliche Nebenkosten des Mieters; bei Gewerbemietern einschl. MwSt."
        Hilfe += vbCrLf & "Miete und Nebenkosten sind immer getrennt zu betrachten."
        Hilfe += vbCrLf & "Die Heizkostenpauschale gehört zu den Nebenkosten."
        Help.ShowPopup(Me, Hilfe, TxtEht1Tab1MLNK.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblEht1Tab1MUmlAusfHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab1MUmlAusfHilfe.Click

        Hilfe = "Das Umlageausfallwagnis (z. Zt. 2,04%) für Mieter im sozialen Wohnungsbau kann den Nebenkosten zugeschlagen werden."
        Help.ShowPopup(Me, Hilfe, TxtEht1Tab1MUmlAusf.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblEht1Tab1MVKGSMieteHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab1MVKGSMieteHilfe.Click

        Hilfe = "Der Kontostand der Miete:"
        Hilfe += vbCrLf & "Miete und Nebenkosten und sind immer getrennt zu betrachten."
        Hilfe += vbCrLf & "Ein Vortrag mit Minuszeichen bedeutet Nachzahlung, ohne Vorzeichen entspricht einem Guthaben."
        Hilfe += vbCrLf & "Die Vorträge werden auch eingegeben, wenn ein Ausgleich bereits stattfand. "
        Hilfe += vbCrLf & "Dieses Feld wird in der endgültigen Abrechnung von HAUS6 gefüllt!"
        ' The five lines use the same pattern as the other balance help texts, with one extra line
        ' saying rent and service charges are kept apart.
        Help.ShowPopup(Me, Hilfe, TxtEht1Tab1MVKGSMiete.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblEht1Tab1MStMieteHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab1MStMieteHilfe.Click

        Hilfe = "Die lfd. Zahlungen für Kaltmiete, Garagenmiete und Stellplatzmiete werden in Form der Staffelmiete erfasst, Format Monat/Jahr."
        Hilfe += vbCrLf & "Für die lfd. Miete geben Sie keinen bis-Monat an."
        Hilfe += vbCrLf & "Bei gewerblichen Mietern werden Brutto-Mieten einschl. MwSt. erfasst."
        ' The menu item captions are read at run time, so the text names the menu entry exactly as
        ' MnuSt and MnuStAnz show it. The line uses Hilfe = Hilfe & …, which appends just like +=.
        Hilfe = Hilfe & vbCrLf & "Für eine Kontrolle beachten Sie bitte den Programmaufruf >" & MnuSt.Text & " / " & MnuStAnz.Text & "<."
        Hilfe += vbCrLf & "Aus den Staffelmieten werden die lfd. Beträge für die automatische Sollstellung bestimmt,"
        Hilfe += vbCrLf & "d.h. mit diesen Beträgen werden die Mieter belastet."
        Hilfe += vbCrLf & "Außerdem werden diese Beträge beim Zahlungseingang zum Abgleich mit dem Zahlungsbetrag herangezogen."
        ' The popup is anchored at the label LblEht1Tab1MStMiete and not at an input box.
        Help.ShowPopup(Me, Hilfe, LblEht1Tab1MStMiete.PointToScreen(New Point(100, 20)))

    End Sub

    ''' <summary>
    ''' The Handles clause ties this method to LblEht1Tab2UebObjSuHilfe; the method name plays no
    ''' part in which click runs it.
    ''' </summary>
    Private Sub LblEht1Tab2UebObjSuLinksHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab2UebObjSuHilfe.Click

        Hilfe = "Die Haus-Summen aus den Haus-Stammdaten werden hier zum Vergleich mit angezeigt !"
        Help.ShowPopup(Me, Hilfe, LblEht1Tab2UebObjSu.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblEht1Tab2UebEhtLinksHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab2UebEhtHilfe.Click

        Hilfe = "Hier erfassen Sie den Anteil der Wohnung an den Verteilerschlüsseln ! "
        ' The double vbCrLf puts an empty line between the heading sentence and the explanation in
        ' the popup.
        Hilfe += vbCrLf & vbCrLf & "Die Wohnungsanzahl als Verteilerschlüssel ist hier in der Regel = 1, d.h. eine einzige Wohnung !"
        Hilfe += vbCrLf & "Hat ein Mieter z.B. nur eine Garage oder einen Lagerraum gemietet, so wird die Anzahl der Wohnungen auf Null gesetzt."
        Hilfe += vbCrLf & "Damit wird erreicht, dass der Mieter nicht an den Ausgaben beteiligt wird, die nach Wohnungsanzahl abgerechnet werden."
        Hilfe += vbCrLf & "Zur Prüfung der Aufteilungen beachten Sie bitte auch den Aufruf"
        Hilfe += vbCrLf & ">Verteilerschlüssel anzeigen<."
        Help.ShowPopup(Me, Hilfe, LblEht1Tab2UebEht.PointToScreen(New Point(100, 20)))

    End Sub

    ''' <summary>
    ''' The text is the same as in the left-hand column's handler, but the popup is anchored at
    ''' LblEht1Tab2UebObjSuAnteile so it appears over the shares column.
    ''' </summary>
    Private Sub LblEht1Tab2UebObjSuRechtsHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab2UebObjSuAnteileHilfe.Click

        Hilfe = "Die Haus-Summen aus den Haus-Stammdaten werden hier zum Vergleich mit angezeigt !"
        Help.ShowPopup(Me, Hilfe, LblEht1Tab2UebObjSuAnteile.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblEht1Tab2UebEhtRechtsHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab2UebEhtAnteileHilfe.Click

        Hilfe = "Hier erfassen Sie den Anteil der Wohnung an den Miteigentumsanteilen,"
        Hilfe += vbCrLf & "3 Dezimalstellen sind zulässig."
        Hilfe += vbCrLf & "Die Bezeichnung der Miteigentumsanteile wird in den Haus-Stammdaten vergeben !"
        Hilfe += vbCrLf & "Zur Prüfung der Aufteilungen beachten Sie bitte auch den Aufruf"
        Hilfe += vbCrLf & ">Verteilerschlüssel anzeigen / Miteigentumsanteile<."
        Help.ShowPopup(Me, Hilfe, LblEht1Tab2UebEhtAnteile.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblEht1Tab2UebZ15BezHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab2UebZ15BezHilfe.Click

        Hilfe = "Die Zählerbezeichnung wird in den Haus-Stammdaten vergeben !"
        ' Here the popup is anchored at the clicked help label itself, not at a heading or input
        ' field.
        Help.ShowPopup(Me, Hilfe, LblEht1Tab2UebZ15BezHilfe.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblEht1Tab2UebZ15VerbrauchHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab2UebZ15VerbrauchHilfe.Click

        Hilfe = "Die Kurzbezeichnungen der Zähler werden in den Haus-Stammdaten vergeben."
        Hilfe += vbCrLf & vbCrLf & "Bei der Aufteilung nach Zählerständen erfolgt hier die Eingabe der Zählernummern "
        Hilfe += vbCrLf & "und der Zählerstände spätestens vor der Abrechnung. "
        Hilfe += vbCrLf & "Der Endstand muss größer sein als der Anfangsstand; 3 Dezimalstellen sind zulässig. "
        Hilfe += vbCrLf & vbCrLf & "Dieser Schlüssel wird unabhängig von allen Datumsangaben verarbeitet."
        Hilfe += vbCrLf & "Zur Erfassung und Prüfung der Zählerstände beachten Sie bitte auch den Aufruf"
        Hilfe += vbCrLf & ">Verteilerschlüssel anzeigen / Zählerstände< und "
        Hilfe += vbCrLf & "die Zusatzauswertungen bei der Abrechnung."
        ' As in the meter name handler, the popup is anchored at the help label, so it opens at
        ' the label that was clicked.
        Help.ShowPopup(Me, Hilfe, LblEht1Tab2UebZ15VerbrauchHilfe.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblEht1Tab3UebPersSchl1Hilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab3UebPers1SchlHilfe.Click

        Hilfe = "In der Abrechnung finden Sie als Bezeichnung 'Pers1*Tg'"
        Help.ShowPopup(Me, Hilfe, LblEht1Tab3UebPers1SchlHilfe.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblEht1Tab3UebPersBis1Hilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab3UebPers1BisHilfe.Click

        ' This handler does not set Hilfe itself. The popup shows whatever Hilfe holds after
        ' SubEht1Tab3HilfeBilden returns, so that routine has to fill it, or the text of an
        ' earlier popup would appear.
        SubEht1Tab3HilfeBilden()
        ' The anchor is LblEht1Tab3UebPers1Von, not the clicked label, so the popup opens at the
        ' start of the from/to column pair.
        Help.ShowPopup(Me, Hilfe, LblEht1Tab3UebPers1Von.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblEht1Tab4Ueb2ObjBezHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab4Ueb2ObjBezHilfe.Click

        Hilfe = "Bezeichnung der Zusatzschlüssel aus den Haus-Stammdaten."
        Help.ShowPopup(Me, Hilfe, LblEht1Tab4Ueb2ObjBez.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblEht1Tab4Ueb2EhtHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab4Ueb2EhtHilfe.Click

        Hilfe = "Anteil dieser Wohnung an dem Zusatzschlüssel, sofern dieser Verteilerschlüssel genutzt wird."
        Hilfe += vbCrLf & "Zur Prüfung der Aufteilungen beachten Sie bitte auch den Aufruf"
        Hilfe += vbCrLf & ">Verteilerschlüssel anzeigen<."
        Help.ShowPopup(Me, Hilfe, LblEht1Tab4Ueb2Eht.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblEht1Tab4Ueb2ObjSuHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab4Ueb2ObjSuHilfe.Click

        Hilfe = "Die Haus-Summen aus den Haus-Stammdaten werden zum Vergleich mit angezeigt !"
        Help.ShowPopup(Me, Hilfe, LblEht1Tab4Ueb2ObjSu.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub MnuBuchSollKaut_Click(sender As Object, e As EventArgs) Handles MnuBuchSollKaut.Click

        ' FileClose with no arguments closes every file opened through the VB FileOpen functions,
        ' before the form goes away.
        FileClose()
        Close()
        ' Close raises FormClosing, and a handler there can cancel it. The form then stays
        ' visible, and this line stops the switch so the other form is not opened while this one
        ' is still open.
        If Visible Then Exit Sub
        ' This is reached only after this form has really closed, so one form replaces the other.
        H5PSollKaut.Show()

    End Sub

    Private Sub MnuAusKaut_Click(sender As Object, e As EventArgs) Handles MnuAusKaut.Click

        FileClose()
        Close()
        If Visible Then Exit Sub
        H5PKaut.Show()

    End Sub

    Private Sub MnuAusEinzM_Click(sender As Object, e As EventArgs) Handles MnuAusEinzM.Click

        FileClose()
        Close()
        If Visible Then Exit Sub
        H5PEinzM.Show()

    End Sub

    Private Sub MnuAusAusl_Click(sender As Object, e As EventArgs) Handles MnuAusAusl.Click

        FileClose()
        Close()
        If Visible Then Exit Sub
        H5PAusl.Show()

    End Sub

    ' #-#-#-#-#-#-#-#   in TxtEht1Tab1ELRueck2 #-#-#-#-#-#-#-#-#-#-#-#-#-#-#
    Private Sub TxtEht1Tab1ELRueck2_Leave(sender As Object, e As EventArgs) Handles TxtEht1Tab1ELRueck2.Leave

        ' The background comes from the label LblColorLeave on Haus6Start, so changing that
        ' label's colour changes the leave colour of every box handled here.
        TxtEht1Tab1ELRueck2.BackColor = Haus6Start.LblColorLeave.BackColor

        ' IsNumeric returns False for an empty or non-numeric entry, so such input becomes 0
        ' instead of raising an error. A number beyond Decimal's range still passes IsNumeric, but
        ' not FunDecOk, and also becomes 0.
        If IsNumeric(TxtEht1Tab1ELRueck2.Text) AndAlso FunDecOk(TxtEht1Tab1ELRueck2.Text) Then
            ' CDec parses with the current culture, so under a German culture "12,5" gives 12.5.
            ' HNumD is a shared field that each Leave handler overwrites before use.
            HNumD = CDec(TxtEht1Tab1ELRueck2.Text)
        Else
            HNumD = 0
        End If
        ' Writing the text back means the box shows the accepted value, or 0 for rejected input
        ' such as "abc", in FunNumDru72's format.
        TxtEht1Tab1ELRueck2.Text = FunNumDru72(HNumD)

        ' The EL total is recomputed on every leave, even when nothing changed. It runs after the
        ' text is rewritten, so if it reads this box it sees the normalised value and not the raw
        ' entry.
        SubEht1Tab1ELSumme()

    End Sub

    ' #-#-#-#-#-#-#-#   in  TxtEht1Tab1ELRueck3    #-#-#-#-#-#-#-#-#-#-#-#-#-#-#
    Private Sub TxtEht1Tab1ELRueck3_Leave(sender As Object, e As EventArgs) Handles TxtEht1Tab1ELRueck3.Leave

        TxtEht1Tab1ELRueck3.BackColor = Haus6Start.LblColorLeave.BackColor

        ' The same check as in the Rueck2 handler: empty, non-numeric or too large input all fall
        ' through to 0.
        If IsNumeric(TxtEht1Tab1ELRueck3.Text) AndAlso FunDecOk(TxtEht1Tab1ELRueck3.Text) Then
            HNumD = CDec(TxtEht1Tab1ELRueck3.Text)
        Else
            HNumD = 0
        End If
        TxtEht1Tab1ELRueck3.Text = FunNumDru72(HNumD)

        ' The call comes after the rewrite, as in the other EL boxes, so the group total always
        ' uses the normalised text of this box.
        SubEht1Tab1ELSumme()


    End Sub

    ' #-#-#-#-#-#-#-#   in TxtEht1Tab1ELRueck4    #-#-#-#-#-#-#-#-#-#-#-#-#-#-#
    Private Sub TxtEht1Tab1ELRueck4_Leave(sender As Object, e As EventArgs) Handles TxtEht1Tab1ELRueck4.Leave

        TxtEht1Tab1ELRueck4.BackColor = Haus6Start.LblColorLeave.BackColor

        If IsNumeric(TxtEht1Tab1ELRueck4.Text) AndAlso FunDecOk(TxtEht1Tab1ELRueck4.Text) Then
            HNumD = CDec(TxtEht1Tab1ELRueck4.Text)
        Else
            HNumD = 0
        End If
        TxtEht1Tab1ELRueck4.Text = FunNumDru72(HNumD)

        ' EL boxes 2 to 4 each call the same EL total, so a new EL box needs this call too, or the
        ' total will not follow its changes.
        SubEht1Tab1ELSumme()


    End Sub


    Private Sub LblEht1Tab2UebAbrSchlHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab2UebAbrSchlHilfe.Click

        Hilfe = "Hier stehen die fest vorgegebenen Verteilerschlüssel für die Nebenkosten."
        Help.ShowPopup(Me, Hilfe, LblEht1Tab2UebAbrSchl.PointToScreen(New Point(100, 20)))

    End Sub


    Private Sub LblEht1Tab2UebBezAnteileHilfe_Click(sender As Object, e As EventArgs) Handles LblEht1Tab2UebBezAnteileHilfe.Click

        Hilfe = "Die Bezeichnung für die Miteigentumsanteile bei Eigentumswohnungen"
        Hilfe += vbCrLf & "finden Sie in den Haus-Stammdaten."
        Help.ShowPopup(Me, Hilfe, LblEht1Tab2UebBezAnteile.PointToScreen(New Point(100, 20)))

    End Sub

    ' #-#-#-#-#-#-#-#   in TxtEht1Tab1EVRueck1  #-#-#-#-#-#-#-#-#-#-#-#-#-#-#
    Private Sub TxtEht1Tab1EVRueck1_Leave(sender As Object, e As EventArgs) Handles TxtEht1Tab1EVRueck1.Leave

        ' The EV boxes use the same leave colour and the same parsing as the EL boxes.
        TxtEht1Tab1EVRueck1.BackColor = Haus6Start.LblColorLeave.BackColor

        If IsNumeric(TxtEht1Tab1EVRueck1.Text) AndAlso FunDecOk(TxtEht1Tab1EVRueck1.Text) Then
            HNumD = CDec(TxtEht1Tab1EVRueck1.Text)
        Else
            HNumD = 0
        End If
        TxtEht1Tab1EVRueck1.Text = FunNumDru72(HNumD)

        ' The EV boxes feed SubEht1Tab1EVSumme, while the EL boxes feed SubEht1Tab1ELSumme; a box
        ' must call the total of its own group, or it would update the wrong sum.
        SubEht1Tab1EVSumme()

    End Sub

    ' #-#-#-#-#-#-#-#   in TxtEht1Tab1EVRueck2 #-#-#-#-#-#-#-#-#-#-#-#-#-#-#
    Private Sub TxtEht1Tab1EVRueck2_Leave(sender As Object, e As EventArgs) Handles TxtEht1Tab1EVRueck2.Leave

        TxtEht1Tab1EVRueck2.BackColor = Haus6Start.LblColorLeave.BackColor

        If IsNumeric(TxtEht1Tab1EVRueck2.Text) AndAlso FunDecOk(TxtEht1Tab1EVRueck2.Text) Then
            HNumD = CDec(TxtEht1Tab1EVRueck2.Text)
        Else
            HNumD = 0
        End If
        TxtEht1Tab1EVRueck2.Text = FunNumDru72(HNumD)

        ' As in the other EV boxes, the total runs after the box text has been rewritten.
        SubEht1Tab1EVSumme()

    End Sub

    ' #-#-#-#-#-#-#-#   in  TxtEht1Tab1EVRueck3 #-#-#-#-#-#-#-#-#-#-#-#-#-#-#
    Private Sub TxtEht1Tab1EVRueck3_Leave(sender As Object, e As EventArgs) Handles TxtEht1Tab1EVRueck3.Leave

        TxtEht1Tab1EVRueck3.BackColor = Haus6Start.LblColorLeave.BackColor

        If IsNumeric(TxtEht1Tab1EVRueck3.Text) AndAlso FunDecOk(TxtEht1Tab1EVRueck3.Text) Then
            HNumD = CDec(TxtEht1Tab1EVRueck3.Text)
        Else
            HNumD = 0
        End If
        TxtEht1Tab1EVRueck3.Text = FunNumDru72(HNumD)

        ' Rejected input is written back as 0 before this call, so it adds nothing to the EV
        ' total.
        SubEht1Tab1EVSumme()


    End Sub

    ' #-#-#-#-#-#-#-#   in TxtEht1Tab1EVRueck4 #-#-#-#-#-#-#-#-#-#-#-#-#-#-#
    Private Sub TxtEht1Tab1EVRueck4_Leave(sender As Object, e As EventArgs) Handles TxtEht1Tab1EVRueck4.Leave

        TxtEht1Tab1EVRueck4.BackColor = Haus6Start.LblColorLeave.BackColor

        If IsNumeric(TxtEht1Tab1EVRueck4.Text) AndAlso FunDecOk(TxtEht1Tab1EVRueck4.Text) Then
            HNumD = CDec(TxtEht1Tab1EVRueck4.Text)
        Else
            HNumD = 0
        End If
        TxtEht1Tab1EVRueck4.Text = FunNumDru72(HNumD)

        ' The last EV box follows the same order: parse, rewrite, then recompute the EV total.
        SubEht1Tab1EVSumme()


    End Sub

    Private Sub MnuAusEinzE_Click(sender As Object, e As EventArgs) Handles MnuAusEinzE.Click

        FileClose()
        ' The order is the same as in the other menu handlers: close the VB files, close the form,
        ' and continue only if the form is no longer visible.
        Close()
        If Visible Then Exit Sub
        ' Shown only when the close above was not cancelled.
        H5PEinzE.Show()

    End Sub


End Class
