Partial Friend Class H5PObj1
    Inherits System.Windows.Forms.Form

    '''<summary>
    ''' Mandant 2 Bezeichnung 5: Z1
    '''</summary>
    Private Sub TxtObj1Tab2KBezZ1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2KBezZ1.Enter


        '-----------------------Führende und nachgestellte Leerzeichen entfernen
        TxtObj1Tab2KBezZ1.Text = Trim(TxtObj1Tab2KBezZ1.Text)


        '-----------------------Text farbig markieren
        TxtObj1Tab2KBezZ1.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    '''<summary>
    ''' Mandant 2 Bezeichnung 5: Z1, Z2, Z3
    '''</summary>
    Private Sub TxtObj1Tab2KBezZ123_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2KBezZ123.Enter


        '-----------------------Führende und nachgestellte Leerzeichen entfernen
        TxtObj1Tab2KBezZ123.Text = Trim(TxtObj1Tab2KBezZ123.Text)


        '-----------------------Text farbig markieren
        TxtObj1Tab2KBezZ123.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    '''<summary>
    ''' Mandant 2 Bezeichnung 5: Z2
    '''</summary>
    Private Sub TxtObj1Tab2KBezZ2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2KBezZ2.Enter


        '-----------------------Führende und nachgestellte Leerzeichen entfernen
        TxtObj1Tab2KBezZ2.Text = Trim(TxtObj1Tab2KBezZ2.Text)


        '-----------------------Text farbig markieren
        TxtObj1Tab2KBezZ2.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    '''<summary>
    ''' Mandant 2 Bezeichnung 5: Z2, Z3, Z4
    '''</summary>
    Private Sub TxtObj1Tab2KBezZ234_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2KBezZ234.Enter


        '-----------------------Führende und nachgestellte Leerzeichen entfernen
        TxtObj1Tab2KBezZ234.Text = Trim(TxtObj1Tab2KBezZ234.Text)


        '-----------------------Text farbig markieren
        TxtObj1Tab2KBezZ234.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    '''<summary>
    ''' Mandant 2 Bezeichnung 5: Z3
    '''</summary>
    Private Sub TxtObj1Tab2KBezZ3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2KBezZ3.Enter


        '-----------------------Führende und nachgestellte Leerzeichen entfernen
        TxtObj1Tab2KBezZ3.Text = Trim(TxtObj1Tab2KBezZ3.Text)


        '-----------------------Text farbig markieren
        TxtObj1Tab2KBezZ3.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    '''<summary>
    ''' Mandant 2 Bezeichnung 5: Z3, Z4, Z5
    '''</summary>
    Private Sub TxtObj1Tab2KBezZ345_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2KBezZ345.Enter


        '-----------------------Führende und nachgestellte Leerzeichen entfernen
        TxtObj1Tab2KBezZ345.Text = Trim(TxtObj1Tab2KBezZ345.Text)


        '-----------------------Text farbig markieren
        TxtObj1Tab2KBezZ345.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    '''<summary>
    ''' Mandant 2 Bezeichnung 5: Z4
    '''</summary>
    Private Sub TxtObj1Tab2KBezZ4_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2KBezZ4.Enter


        '-----------------------Führende und nachgestellte Leerzeichen entfernen
        TxtObj1Tab2KBezZ4.Text = Trim(TxtObj1Tab2KBezZ4.Text)


        '-----------------------Text farbig markieren
        TxtObj1Tab2KBezZ4.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    '''<summary>
    ''' Mandant 2 Bezeichnung 5: Z5
    '''</summary>
    Private Sub TxtObj1Tab2KBezZ5_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2KBezZ5.Enter


        '-----------------------Führende und nachgestellte Leerzeichen entfernen
        TxtObj1Tab2KBezZ5.Text = Trim(TxtObj1Tab2KBezZ5.Text)


        '-----------------------Text farbig markieren
        TxtObj1Tab2KBezZ5.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    '''<summary>
    ''' Mandant 2 Anzahl Etagen
    ''' </summary>
    Private Sub TxtObj1Tab2NFl_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2NFl.Leave


        '-----------------------Text farbig markieren
        TxtObj1Tab2NFl.BackColor = Haus6Start.LblColorLeave.BackColor


        '-----------------------umwandeln des eingegebenen Textes in eine Zahl
        If IsNumeric(TxtObj1Tab2NFl.Text) AndAlso FunDecOk(TxtObj1Tab2NFl.Text) Then
            ' IsNumeric and CDec both read the text with the current culture, so with German
            ' settings "12,5" is accepted and becomes 12.5. A numeric text beyond the Decimal
            ' range, such as "1E30", passes IsNumeric but not FunDecOk, and is treated like
            ' non-numeric text.
            HNumD = CDec(TxtObj1Tab2NFl.Text)
        Else
            ' Empty or non-numeric text becomes 0, so the field is always rewritten with a
            ' formatted number. The user gets no message that the typed text was dropped.
            HNumD = 0
        End If


        '-----------------------Zahl feldformatieren
        TxtObj1Tab2NFl.Text = FunNumDru72(HNumD)

    End Sub


    '''<summary>
    ''' Mandant 2 Anzahl Etagen
    ''' </summary>
    Private Sub TxtObj1Tab2EhtAnz_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2EhtAnz.Leave


        '-----------------------Text farbig markieren
        TxtObj1Tab2EhtAnz.BackColor = Haus6Start.LblColorLeave.BackColor


        '-----------------------umwandeln des eingegebenen Textes in eine Zahl
        If IsNumeric(TxtObj1Tab2EhtAnz.Text) AndAlso FunDecOk(TxtObj1Tab2EhtAnz.Text) Then
            ' HNumD is shared, and every Leave handler on this form overwrites it. It only carries
            ' the value from this conversion to the FunNumDru72 call below, so it must not be read
            ' later as this field's value.
            HNumD = CDec(TxtObj1Tab2EhtAnz.Text)
        Else
            ' Unreadable input falls back to 0, not to the value the field held before, so one
            ' wrong keystroke clears the count.
            HNumD = 0
        End If


        '-----------------------Zahl feldformatieren
        TxtObj1Tab2EhtAnz.Text = FunNumDru72(HNumD)

    End Sub


    '''<summary>
    ''' Gesamt-Quadratmeter
    ''' </summary>
    Private Sub TxtObj1Tab2QM_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2QM.Leave


        '-----------------------Text farbig markieren
        TxtObj1Tab2QM.BackColor = Haus6Start.LblColorLeave.BackColor


        '-----------------------umwandeln des eingegebenen Textes in eine Zahl
        If IsNumeric(TxtObj1Tab2QM.Text) AndAlso FunDecOk(TxtObj1Tab2QM.Text) Then
            ' The area field goes through the same culture-dependent conversion, so "120,5" gives
            ' 120.5 under German settings.
            HNumD = CDec(TxtObj1Tab2QM.Text)
        Else
            ' An empty area field ends up as 0 formatted by FunNumDru72, the same formatter used
            ' for the counts on this tab.
            HNumD = 0
        End If


        '-----------------------Zahl feldformatieren
        TxtObj1Tab2QM.Text = FunNumDru72(HNumD)


    End Sub


    '''<summary>
    ''' Mandant 2 Anzahl Strompreise
    ''' </summary>
    Private Sub TxtObj1Tab2StpAnz_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab2StpAnz.Leave


        '-----------------------Text farbig markieren
        TxtObj1Tab2StpAnz.BackColor = Haus6Start.LblColorLeave.BackColor


        '-----------------------umwandeln des eingegebenen Textes in eine Zahl
        If IsNumeric(TxtObj1Tab2StpAnz.Text) AndAlso FunDecOk(TxtObj1Tab2StpAnz.Text) Then
            ' This is the same pattern as the other tab 2 counts. Any change to the conversion
            ' rule should be made in all four handlers so the fields stay consistent.
            HNumD = CDec(TxtObj1Tab2StpAnz.Text)
        Else
            ' Text that cannot be read as a number is replaced by 0 here too.
            HNumD = 0
        End If


        '-----------------------Zahl feldformatieren
        TxtObj1Tab2StpAnz.Text = FunNumDru72(HNumD)

    End Sub

    '''<summary>
    ''' Mandant 3 zusätzliche Bezeichnung 5: für Abrechnung der Energiekosten
    '''</summary>
    Private Sub TxtObj1Tab3KBezZus1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab3KBezZus1.Enter


        '-----------------------Führende und nachgestellte Leerzeichen entfernen
        TxtObj1Tab3KBezZus1.Text = Trim(TxtObj1Tab3KBezZus1.Text)


        '-----------------------Text farbig markieren
        TxtObj1Tab3KBezZus1.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    '''<summary>
    ''' Mandant 3 zusätzliche Bezeichnung 5: für Abrechnung der Energiekosten
    '''</summary>
    Private Sub TxtObj1Tab3KBezZus3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab3KBezZus3.Enter


        '-----------------------Führende und nachgestellte Leerzeichen entfernen
        TxtObj1Tab3KBezZus3.Text = Trim(TxtObj1Tab3KBezZus3.Text)


        '-----------------------Text farbig markieren
        TxtObj1Tab3KBezZus3.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    '''<summary>
    ''' Mandant 3 zusätzliche Bezeichnung 5: für Abrechnung der Energiekosten
    '''</summary>
    Private Sub TxtObj1Tab3KBezZus4_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab3KBezZus4.Enter


        '-----------------------Führende und nachgestellte Leerzeichen entfernen
        TxtObj1Tab3KBezZus4.Text = Trim(TxtObj1Tab3KBezZus4.Text)


        '-----------------------Text farbig markieren
        TxtObj1Tab3KBezZus4.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    '''<summary>
    ''' Mandant 3 zusätzliche Bezeichnung 5: für Abrechnung der Energiekosten
    '''</summary>
    Private Sub TxtObj1Tab3KBezZus5_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab3KBezZus5.Enter


        '-----------------------Führende und nachgestellte Leerzeichen entfernen
        TxtObj1Tab3KBezZus5.Text = Trim(TxtObj1Tab3KBezZus5.Text)


        '-----------------------Text farbig markieren
        TxtObj1Tab3KBezZus5.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    '''<summary>
    ''' Mandant 3 zusätzliche Bezeichnung 5: für Abrechnung der Energiekosten
    '''</summary>
    Private Sub TxtObj1Tab3KBezZus6_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab3KBezZus6.Enter


        '-----------------------Führende und nachgestellte Leerzeichen entfernen
        TxtObj1Tab3KBezZus6.Text = Trim(TxtObj1Tab3KBezZus6.Text)


        '-----------------------Text farbig markieren
        TxtObj1Tab3KBezZus6.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    '''<summary>
    ''' Mandant 3 zusätzliche Bezeichnung 5: für Abrechnung der Energiekosten
    '''</summary>
    Private Sub TxtObj1Tab3KBezZus7_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab3KBezZus7.Enter


        '-----------------------Führende und nachgestellte Leerzeichen entfernen
        TxtObj1Tab3KBezZus7.Text = Trim(TxtObj1Tab3KBezZus7.Text)


        '-----------------------Text farbig markieren
        TxtObj1Tab3KBezZus7.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    '''<summary>
    ''' Mandant 3 Vorauszahlung zusätzliches Konto 1
    ''' </summary>
    Private Sub TxtObj1Tab3Zus1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab3Zus1.Leave


        '-----------------------Text farbig markieren
        TxtObj1Tab3Zus1.BackColor = Haus6Start.LblColorLeave.BackColor


        '-----------------------umwandeln des eingegebenen Textes in eine Zahl
        If IsNumeric(TxtObj1Tab3Zus1.Text) AndAlso FunDecOk(TxtObj1Tab3Zus1.Text) Then
            ' The tab 3 prepayment fields are formatted by FunNumDru73, not FunNumDru72 as on tab
            ' 2. When copying a handler, keep the conversion paired with the formatter of its tab.
            HNumD = CDec(TxtObj1Tab3Zus1.Text)
        Else
            ' An empty prepayment field becomes 0 and is then shown through FunNumDru73.
            HNumD = 0
        End If


        '-----------------------Zahl feldformatieren
        TxtObj1Tab3Zus1.Text = FunNumDru73(HNumD)


    End Sub

    '''<summary>
    ''' Mandant 3 Vorauszahlung zusätzliches Konto 2
    ''' </summary>
    Private Sub TxtObj1Tab3Zus2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab3Zus2.Leave


        '-----------------------Text farbig markieren
        TxtObj1Tab3Zus2.BackColor = Haus6Start.LblColorLeave.BackColor


        '-----------------------umwandeln des eingegebenen Textes in eine Zahl
        If IsNumeric(TxtObj1Tab3Zus2.Text) AndAlso FunDecOk(TxtObj1Tab3Zus2.Text) Then
            ' The culture rule applies here as well, so "1.234,50" is read as 1234.5 under German
            ' settings.
            HNumD = CDec(TxtObj1Tab3Zus2.Text)
        Else
            ' Unreadable text becomes 0, and the old amount is lost.
            HNumD = 0
        End If


        '-----------------------Zahl feldformatieren
        TxtObj1Tab3Zus2.Text = FunNumDru73(HNumD)


    End Sub

    '''<summary>
    ''' Mandant 3 Vorauszahlung zusätzliches Konto 3
    ''' </summary>
    Private Sub TxtObj1Tab3Zus3_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab3Zus3.Leave


        '-----------------------Text farbig markieren
        TxtObj1Tab3Zus3.BackColor = Haus6Start.LblColorLeave.BackColor


        '-----------------------umwandeln des eingegebenen Textes in eine Zahl
        If IsNumeric(TxtObj1Tab3Zus3.Text) AndAlso FunDecOk(TxtObj1Tab3Zus3.Text) Then
            ' This conversion writes into the shared HNumD, just as the other Leave handlers do.
            HNumD = CDec(TxtObj1Tab3Zus3.Text)
        Else
            ' Zero is the fallback for empty or non-numeric input.
            HNumD = 0
        End If


        '-----------------------Zahl feldformatieren
        TxtObj1Tab3Zus3.Text = FunNumDru73(HNumD)


    End Sub

    '''<summary>
    ''' Mandant 3 Vorauszahlung zusätzliches Konto 4
    ''' </summary>
    Private Sub TxtObj1Tab3Zus4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab3Zus4.Leave


        '-----------------------Text farbig markieren
        TxtObj1Tab3Zus4.BackColor = Haus6Start.LblColorLeave.BackColor


        '-----------------------umwandeln des eingegebenen Textes in eine Zahl
        If IsNumeric(TxtObj1Tab3Zus4.Text) AndAlso FunDecOk(TxtObj1Tab3Zus4.Text) Then
            ' This handler must stay identical in its rules to Zus1 to Zus7, because all seven
            ' prepayment accounts are formatted the same way.
            HNumD = CDec(TxtObj1Tab3Zus4.Text)
        Else
            ' Empty input becomes 0.
            HNumD = 0
        End If


        '-----------------------Zahl feldformatieren
        TxtObj1Tab3Zus4.Text = FunNumDru73(HNumD)


    End Sub

    '''<summary>
    ''' Mandant 3 Vorauszahlung zusätzliches Konto 5
    ''' </summary>
    Private Sub TxtObj1Tab3Zus5_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab3Zus5.Leave


        '-----------------------Text farbig markieren
        TxtObj1Tab3Zus5.BackColor = Haus6Start.LblColorLeave.BackColor


        '-----------------------umwandeln des eingegebenen Textes in eine Zahl
        If IsNumeric(TxtObj1Tab3Zus5.Text) AndAlso FunDecOk(TxtObj1Tab3Zus5.Text) Then
            ' IsNumeric is checked first so that CDec never sees plain text. Without the check,
            ' any letters would raise an exception when the field loses focus.
            HNumD = CDec(TxtObj1Tab3Zus5.Text)
        Else
            ' Non-numeric text is replaced by 0 without a warning.
            HNumD = 0
        End If


        '-----------------------Zahl feldformatieren
        TxtObj1Tab3Zus5.Text = FunNumDru73(HNumD)


    End Sub

    '''<summary>
    ''' Mandant 3 Vorauszahlung zusätzliches Konto 6
    ''' </summary>
    Private Sub TxtObj1Tab3Zus6_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab3Zus6.Leave


        '-----------------------Text farbig markieren
        TxtObj1Tab3Zus6.BackColor = Haus6Start.LblColorLeave.BackColor


        '-----------------------umwandeln des eingegebenen Textes in eine Zahl
        If IsNumeric(TxtObj1Tab3Zus6.Text) AndAlso FunDecOk(TxtObj1Tab3Zus6.Text) Then
            ' The value exists only in HNumD until FunNumDru73 turns it back into text on the next
            ' step.
            HNumD = CDec(TxtObj1Tab3Zus6.Text)
        Else
            ' Empty input becomes 0.
            HNumD = 0
        End If


        '-----------------------Zahl feldformatieren
        TxtObj1Tab3Zus6.Text = FunNumDru73(HNumD)

    End Sub

    '''<summary>
    ''' Mandant 3 Vorauszahlung zusätzliches Konto 7
    ''' </summary>
    Private Sub TxtObj1Tab3Zus7_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab3Zus7.Leave


        '-----------------------Text farbig markieren
        TxtObj1Tab3Zus7.BackColor = Haus6Start.LblColorLeave.BackColor


        '-----------------------umwandeln des eingegebenen Textes in eine Zahl
        If IsNumeric(TxtObj1Tab3Zus7.Text) AndAlso FunDecOk(TxtObj1Tab3Zus7.Text) Then
            ' This handler follows the same conversion and FunNumDru73 pairing as the other six
            ' prepayment fields.
            HNumD = CDec(TxtObj1Tab3Zus7.Text)
        Else
            ' Empty or unreadable text becomes 0.
            HNumD = 0
        End If


        '-----------------------Zahl feldformatieren
        TxtObj1Tab3Zus7.Text = FunNumDru73(HNumD)


    End Sub


    '''<summary>
    ''' Stammdaten Objekt
    ''' </summary>
    Private Sub MnuStObj_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuStObj.Click

        ' This menu entry points to this form itself, so the handler only informs the user. No
        ' file is closed and the form stays open. HProgBez is used both as the last line of the
        ' text and as the box title.
        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & HProgBez,
               vbInformation + vbOKOnly, HProgBez)

    End Sub


    '''<summary>
    ''' Stammdaten Verbrauchskonten anlegen - ändern
    ''' </summary>
    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click


        '----------- Wenn noch keine Häuser oder Wohnungen einzugeben sind -> Abbruch
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then

            ' This check reads the list on Haus6Start, not this form's own ListViewObjNr, which
            ' the Buch, Aus and Abr handlers use. An empty list means no house has been saved, and
            ' the consumption-account form must not open.
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", vbCritical, HProgBez)
            ' Leaving here skips FileClose and Me.Close, so when the call is refused the user
            ' stays on this form and its files stay open.
            Exit Sub

        End If


        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub


        '-----------------------------Programmstart
        H5PVKto1.Show()

    End Sub

    '''<summary>
    ''' Stammdaten Heiz-Eigentumsschlüssel
    ''' </summary>
    Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click


        '----------- Wenn noch keine Häuser oder Wohnungen einzugeben sind -> Abbruch
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then

            ' The guard is the same as for the consumption accounts: with no house in Haus6Start's
            ' list, the heating and ownership key form is refused.
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", vbCritical, HProgBez)
            ' Returning before FileClose keeps this form and its files unchanged.
            Exit Sub

        End If

        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub

        '-----------------------------Programmstart
        H5PEht1.Show()

    End Sub

    '''<summary>
    ''' Stammdaten Anwesenheitszeiten
    ''' </summary>
    Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click

        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub

        '-----------------------------Programmstart
        H5PAnw.Show()

    End Sub

    '''<summary>
    ''' Stammdaten Anzahl belegte Heizperioden
    ''' </summary>
    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click

        '----------- Wenn noch keine Häuser oder Wohnungen einzugeben sind -> Abbruch
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then

            ' The heating-period count form is guarded by the same Haus6Start list check. The
            ' attendance-time entry above opens without this check.
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", vbCritical, HProgBez)
            ' Exit before any closing step, so nothing is torn down on refusal.
            Exit Sub

        End If

        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub

        '-----------------------------Programmstart
        H5PAnzSt.Show()

    End Sub

    '''<summary>
    ''' Stammdaten Strompreise für Warmwasser oder Gemeinschaftsstrom
    ''' </summary>
    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click

        '----------- Wenn noch keine Häuser oder Wohnungen einzugeben sind -> Abbruch
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then

            ' The electricity-price form needs at least one saved house, checked in Haus6Start's
            ' list.
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", vbCritical, HProgBez)
            ' On refusal this form stays open.
            Exit Sub

        End If


        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub

        '-----------------------------Programmstart
        H5PWordgO.Show()

    End Sub

    '''<summary>
    ''' Buchungsbereich
    ''' </summary>
    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click
111:
        ' The Try wraps only the house check. Any exception in it ends the whole program in the
        ' Catch below, not just this handler.
        Try

            '----------- Wenn noch keine Häuser oder Wohnungen einzugeben sind -> Abbruch
            If ListViewObjNr.Items.Count = 0 Then

                ' This reads this form's own ListViewObjNr. The handler opens nothing even when
                ' houses exist. The sub-items such as MnuBuchSolla, MnuBuchSollO and MnuBuchZahl
                ' close this form and open their forms without repeating this check.
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", vbCritical, HProgBez)
                ' When no house exists, the handler returns here and leaves the form open.
                Exit Sub

            End If


        Catch ex As Exception
            ' The text names the form through Me.Name and appends Err.Erl as the line reference.
            ' The label 111 above the Try is the only numbered line in this method.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuBuch !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            ' HSubFehlerText1 is assigned on the line above, before this call.
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened through FileOpen, so nothing is
            ' left open when End stops the program on the next line.
            FileClose()
            End
        End Try

    End Sub

    '''<summary>
    ''' Buchungsbereich: Kontoauszug laden
    ''' </summary>
    Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click

        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub

        '-----------------------------Programmstart
        H5PSolla.Show()

    End Sub

    '''<summary>
    ''' Buchungsbereich: neue Ist-Buchungen OHNE Belegdaten erfassen
    ''' </summary>
    Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click

        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub

        '-----------------------------Programmstart
        H5PSollO.Show()

    End Sub

    '''<summary>
    ''' Buchungsbereich: neue Ist-Buchungen MIT Belegdaten erfassen
    ''' </summary>
    Public Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click

        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub

        '-----------------------------Programmstart
        H5PSollm.Show()

    End Sub

    '''<summary>
    ''' Buchungsbereich: Geldeingänge
    '''</summary>
    Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click


        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub


        '-----------------------------Programmstart
        H5PZahl.Show()

    End Sub

    '''<summary>
    ''' Buchungsbereich: Buchungen löschen
    '''</summary>
    Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click

        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub

        '-----------------------------Programmstart
        H5PBuLoe.Show()

    End Sub

    '''<summary>
    ''' Bereich Auswertungen
    '''</summary>
    Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click

111:
        ' As in the posting menu, the Try covers only the house check, and an exception in it
        ' terminates the program.
        Try

            '----------- Wenn noch keine Häuser oder Wohnungen einzugeben sind -> Abbruch
            If ListViewObjNr.Items.Count = 0 Then

                ' The reports header uses this form's own list, like MnuBuch. The report sub-items
                ' below open their forms without this check.
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", vbCritical, HProgBez)
                ' The form stays open when no house exists.
                Exit Sub

            End If


        Catch ex As Exception
            ' The form name is written literally here instead of using Me.Name, so renaming the
            ' form leaves this text unchanged.
            HSubFehlerText1 = "Fehler in H5PObj1.MnuAus" & vbCrLf & "Fehlerzeile = " & Err.Erl
            ' HSubFehlerText1 is set first, then the message routine is called.
            SubFehlermeldung()
            ' All files opened with FileOpen are closed before End stops the program.
            FileClose()
            End
        End Try

    End Sub

    '''<summary>
    ''' Bereich Auswertungen: Kontoauszug für das Journal drucken
    '''</summary>
    Public Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click


        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub


        '-----------------------------Programmstart
        H5PJour.Show()

    End Sub

    '''<summary>
    ''' Bereich Auswertungen: alle Einzelbuchungen eines Zeitraumes drucken
    '''</summary>
    Public Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click

        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub


        '-----------------------------Programmstart
        H5PEinzM.Show()

    End Sub

    '''<summary>
    ''' Bereich Auswertungen: Ausgleichsliste drucken
    '''</summary>
    Public Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click


        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub


        '-----------------------------Programmstart
        H5PAusl.Show()

    End Sub

    '''<summary>
    ''' Bereich Auswertungen: Konten drucken
    '''</summary>
    Public Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click

        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub


        '-----------------------------Programmstart
        H5PKaut.Show()

    End Sub

    '''<summary>
    ''' Bereich Auswertungen: Objekt-Aufteilung drucken
    '''</summary>
    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click


        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub


        '-----------------------------Programmstart
        H5PObjAu.Show()

    End Sub

    '''<summary>
    ''' Bereich Auswertungen: Einheit-Mieter
    '''</summary>
    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click


        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub


        '-----------------------------Programmstart
        H5PEinUeb.Show()

    End Sub

    '''<summary>
    ''' Bereich Auswertungen: Vorauszahlungen für alle Kontengruppen
    '''</summary>
    Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click


        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub


        '-----------------------------Programmstart
        H5PVorSt.Show()

    End Sub

    '''<summary>
    ''' Bereich Auswertungen: Mehrwertsteuer
    '''</summary>
    Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMwSt.Click


        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub


        '-----------------------------Programmstart
        H5PMwSt.Show()

    End Sub

    '''<summary>
    ''' Bereich Auswertungen: Einzelkonto drucken
    '''</summary>
    Public Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click


        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub

        '-----------------------------Programmstart
        H5PKonto.Show()

    End Sub

    '''<summary>
    ''' Bereich Auswertungen: Saldenliste gesamt drucken
    '''</summary>
    Public Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click

        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub


        '-----------------------------Programmstart
        H5PSaldogO.Show()

    End Sub

    '''<summary>
    ''' Bereich Auswertungen: Saldenliste am Objekt drucken
    '''</summary>
    Public Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click

        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub


        '-----------------------------Programmstart
        H5PSaldoaO.Show()

    End Sub

    '''<summary>
    ''' Bereich Auswertungen: Mahnjournal drucken
    '''</summary>
    Public Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click

        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub


        '-----------------------------Programmstart
        H5PMahn.Show()

    End Sub

    '''<summary>
    ''' Bereich Kostenabrechnung
    '''</summary>
    Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click

        '----------- Wenn noch keine Häuser oder Wohnungen einzugeben sind -> Abbruch
        If ListViewObjNr.Items.Count = 0 Then

            ' The cost-statement header only warns and opens nothing. MnuAbrManA and MnuAbrWPla
            ' open their forms without this check, while MnuAbrAbr repeats it.
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", vbCritical, HProgBez)
            ' On refusal the user stays on this form.
            Exit Sub

        End If


    End Sub

    '''<summary>
    ''' Bereich Kostenabrechnung: Parameter bearbeiten, neuer Abrechnungszeitraum
    '''</summary>
    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click

        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub


        '-----------------------------Programmstart
        H5PManA.Show()

    End Sub

    '''<summary>
    ''' Bereich Kostenabrechnung: Abrechnung durchführen
    '''</summary>
    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click


        '----------- Wenn noch keine Häuser oder Wohnungen einzugeben sind -> Abbruch
        If ListViewObjNr.Items.Count = 0 Then

            ' This repeats the guard from the menu header, so the cost statement H5PAbr1 is
            ' refused when this form's list is empty, even if it is reached without the header.
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", vbCritical, HProgBez)
            ' Returning here keeps the files open and this form visible.
            Exit Sub

        End If


        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub


        '-----------------------------Programmstart
        H5PAbr1.Show()

    End Sub

    '''<summary>
    ''' Bereich Kostenabrechnung: Wirtschaftsplan
    '''</summary>
    Public Sub MnuAbrWPla_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrWPla.Click

        '-----------------------------Datei schliessen
        FileClose()

        '-----------------------------aktuelles Fenster schließen
        Me.Close()
        If Me.Visible Then Exit Sub


        '-----------------------------Programmstart
        H5PWPla1.Show()

    End Sub

End Class
