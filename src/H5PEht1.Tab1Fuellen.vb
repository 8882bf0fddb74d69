' Copies the current record's shared HEht* and HObj* fields into the controls of the form's Tab1
' and decides which of those controls are visible. Every amount goes through the scratch field
' HNumD into FunNumDru72, and the formatted result becomes the control text. The direct-debit,
' bank and dunning fields are filled for every record. After that, HEhtEM picks one of two
' layouts: "E" shows carry-forward and running amounts with totals plus a VAT choice, and "M"
' shows rent amounts with five dated staggered-rent rows. Each branch hides the other branch's
' controls. The labels 150, 160 and 180 let the error handler report which section failed, and any
' exception ends the program.
Partial Class H5PEht1
    Inherits Form

    ''' <summary>
    ''' Call this only after the HEht* and HObj* fields hold the record to display, and after Tab0
    ''' has been filled, because the "M" branch may copy DTPEht1Tab0VBeg.Value. Besides controls, it
    ''' assigns only HNumD and, on error, HSubFehlerText1.
    ''' </summary>
    Sub SubEht1Tab1Fuellen()
        '-----------------------------------------------------------------------------
        '   Beschreibung: Tab1 in Eingabemaske füllen und anpassen
        '-----------------------------------------------------------------------------
        Dim WFZiel As Boolean = True
150:    Try
            ' Exactly one of the two direct-debit buttons is set here. Any value that is not equal
            ' to True checks the N button, so an unset flag shows as no.
            If HEhtLastAbrJN = WFZiel Then
                RadioEht1Tab1LastAbrJ.Checked = True
            Else
                RadioEht1Tab1LastAbrN.Checked = True
            End If
            ' The four bank fields are copied as stored, with no formatting or checks, and they
            ' are filled whichever direct-debit button is checked.
            TxtEht1Tab1LastBkBez.Text = HEhtLastBkBez
            TxtEht1Tab1LastBkIBAN.Text = HEhtLastBkIBAN
            TxtEht1Tab1LastBkBIC.Text = HEhtLastBkBIC
            TxtEht1Tab1LastBkInh.Text = HEhtLastBkInh
            ' The Case Else repeats the False branch, so any value other than True checks the N
            ' button, which matches the If used for the direct-debit flag above.
            Select Case HEhtMahnJN
                Case False
                    RadioEht1Tab1MahnN.Checked = True
                Case WFZiel
                    RadioEht1Tab1MahnJ.Checked = True
                Case Else
                    RadioEht1Tab1MahnN.Checked = True
            End Select
            ' The label text is set again on every call rather than being left to the designer
            ' value.
            LblEht1Tab1MahnGeb.Text = "Mahngebühr EUR "
            ' HNumD is a shared scratch field. Each amount is copied into it and then passed to
            ' FunNumDru72, and the result becomes the control text. The same pattern repeats for
            ' every amount below, so HNumD holds the last amount handled when the method ends.
            HNumD = HEhtMahnGeb : TxtEht1Tab1MahnGeb.Text = FunNumDru72(HNumD)

160:        Select Case HEhtEM
                '-------------------------------------------------------------------------
                '   Fill Eigentümerdaten
                '-------------------------------------------------------------------------
                Case "E"
                    ' The "E" branch first hides the MV, ML, MUmlAusf, MGewerbe and staggered-rent
                    ' controls of all five rows. This ensures that a tab which previously showed
                    ' an "M" record doesn't keep them on screen.
                    LblEht1Tab1MVKGSMiete.Visible = False
                    TxtEht1Tab1MVKGSMiete.Visible = False
                    LblEht1Tab1MVKGSMieteHilfe.Visible = False
                    LblEht1Tab1MVNK.Visible = False
                    TxtEht1Tab1MVNK.Visible = False
                    LblEht1Tab1MVNKHilfe.Visible = False
                    LblEht1Tab1MLNK.Visible = False
                    TxtEht1Tab1MLNK.Visible = False
                    LblEht1Tab1MLNKHilfe.Visible = False
                    LblEht1Tab1MUmlAusf.Visible = False
                    TxtEht1Tab1MUmlAusf.Visible = False
                    LblEht1Tab1MUmlAusfHilfe.Visible = False
                    LblEht1Tab1MGewerbeMwStJN.Visible = False
                    PanelEht1Tab1MGewerbeMwStJN.Visible = False
                    RadioEht1Tab1MGewerbeMwStJ.Visible = False
                    RadioEht1Tab1MGewerbeMwStN.Visible = False
                    LblEht1Tab1MGewerbeMwStJNHilfe.Visible = False
                    LblEht1Tab1MStMiete.Visible = False
                    LblEht1Tab1MStMieteHilfe.Visible = False
                    LblEht1Tab1MKMiete.Visible = False
                    LblEht1Tab1MGMiete.Visible = False
                    LblEht1Tab1MSMiete.Visible = False
                    LblEht1Tab1MMiete1Von.Visible = False
                    DTPEht1Tab1MMiete1Von.Visible = False
                    LblEht1Tab1MMiete1Bis.Visible = False
                    DTPEht1Tab1MMiete1Bis.Visible = False
                    TxtEht1Tab1MKMiete1.Visible = False
                    TxtEht1Tab1MGMiete1.Visible = False
                    TxtEht1Tab1MSMiete1.Visible = False
                    LblEht1Tab1MMiete2Von.Visible = False
                    DTPEht1Tab1MMiete2Von.Visible = False
                    LblEht1Tab1MMiete2Bis.Visible = False
                    DTPEht1Tab1MMiete2Bis.Visible = False
                    TxtEht1Tab1MKMiete2.Visible = False
                    TxtEht1Tab1MGMiete2.Visible = False
                    TxtEht1Tab1MSMiete2.Visible = False
                    LblEht1Tab1MMiete3Von.Visible = False
                    DTPEht1Tab1MMiete3Von.Visible = False
                    LblEht1Tab1MMiete3Bis.Visible = False
                    DTPEht1Tab1MMiete3Bis.Visible = False
                    TxtEht1Tab1MKMiete3.Visible = False
                    TxtEht1Tab1MGMiete3.Visible = False
                    TxtEht1Tab1MSMiete3.Visible = False
                    LblEht1Tab1MMiete4Von.Visible = False
                    DTPEht1Tab1MMiete4Von.Visible = False
                    LblEht1Tab1MMiete4Bis.Visible = False
                    DTPEht1Tab1MMiete4Bis.Visible = False
                    TxtEht1Tab1MKMiete4.Visible = False
                    TxtEht1Tab1MGMiete4.Visible = False
                    TxtEht1Tab1MSMiete4.Visible = False
                    LblEht1Tab1MMiete5Von.Visible = False
                    DTPEht1Tab1MMiete5Von.Visible = False
                    LblEht1Tab1MMiete5Bis.Visible = False
                    DTPEht1Tab1MMiete5Bis.Visible = False
                    TxtEht1Tab1MKMiete5.Visible = False
                    TxtEht1Tab1MGMiete5.Visible = False
                    TxtEht1Tab1MSMiete5.Visible = False

                    ' The label is built in two concatenation steps: the fixed prefix,
                    ' HTextBkOderNkVoll and "/Hzg. ", then HObjlNKAbr and " EUR ". Its wording
                    ' therefore changes with those object-level fields.
                    LblEht1Tab1EVNK.Visible = True
                    LblEht1Tab1EVNK.Text = "Vortrag " & HTextBkOderNkVoll & "/Hzg. "
                    LblEht1Tab1EVNK.Text = LblEht1Tab1EVNK.Text & HObjlNKAbr & " EUR "
                    TxtEht1Tab1EVNK.Visible = True
                    ' One text box shows the sum of two fields. For example, HEhtEVNK 120.50 plus
                    ' HEhtEVHz 80.00 displays 200.50, and the two parts can't be told apart from
                    ' this box.
                    HNumD = HEhtEVNK + HEhtEVHz : TxtEht1Tab1EVNK.Text = FunNumDru72(HNumD)
                    LblEht1Tab1EVNKHilfe.Visible = True

                    LblEht1Tab1EVRueck1.Visible = True
                    ' Each carry-forward Rueck label joins the trimmed designation HObjRueckBez1
                    ' to 4, two spaces, HObjlNKAbr and " EUR ". A blank designation still yields a
                    ' visible label that reads "Vortrag" followed by spaces.
                    LblEht1Tab1EVRueck1.Text = "Vortrag " & Trim(HObjRueckBez1) & Space(2) & HObjlNKAbr & " EUR "
                    TxtEht1Tab1EVRueck1.Visible = True
                    HNumD = HEhtEVRueck1 : TxtEht1Tab1EVRueck1.Text = FunNumDru72(HNumD)
                    ' Only row 1 gets a Hilfe label; rows 2 to 4 show just a label and a text box.
                    LblEht1Tab1EVRueck1Hilfe.Visible = True
                    LblEht1Tab1EVRueck2.Visible = True
                    LblEht1Tab1EVRueck2.Text = "Vortrag " & Trim(HObjRueckBez2) & Space(2) & HObjlNKAbr & " EUR "
                    TxtEht1Tab1EVRueck2.Visible = True
                    HNumD = HEhtEVRueck2 : TxtEht1Tab1EVRueck2.Text = FunNumDru72(HNumD)
                    LblEht1Tab1EVRueck3.Visible = True
                    LblEht1Tab1EVRueck3.Text = "Vortrag " & Trim(HObjRueckBez3) & Space(2) & HObjlNKAbr & " EUR "
                    TxtEht1Tab1EVRueck3.Visible = True
                    HNumD = HEhtEVRueck3 : TxtEht1Tab1EVRueck3.Text = FunNumDru72(HNumD)
                    LblEht1Tab1EVRueck4.Visible = True
                    LblEht1Tab1EVRueck4.Text = "Vortrag " & Trim(HObjRueckBez4) & Space(2) & HObjlNKAbr & " EUR "
                    TxtEht1Tab1EVRueck4.Visible = True
                    HNumD = HEhtEVRueck4 : TxtEht1Tab1EVRueck4.Text = FunNumDru72(HNumD)
                    ' The total text uses the same HObjlNKAbr suffix as the carry-forward rows
                    ' above it.
                    LblEht1Tab1EVSummeText.Visible = True
                    LblEht1Tab1EVSummeText.Text = "Vortrag Hausgeld Summe " & Space(2) & HObjlNKAbr & " EUR "
                    LblEht1Tab1EVSummeBetr.Visible = True
                    ' The total adds the same six fields shown above, counting NK and heating
                    ' separately. For example, 120.50 + 80.00 + 10.00 + 20.00 + 0 + 5.00 gives
                    ' 235.50. It is computed from the fields, not from the text boxes, and it
                    ' lands in a label rather than an editable box.
                    HNumD = HEhtEVNK + HEhtEVHz + HEhtEVRueck1 + HEhtEVRueck2 + HEhtEVRueck3 + HEhtEVRueck4
                    LblEht1Tab1EVSummeBetr.Text = FunNumDru72(HNumD)

                    LblEht1Tab1ELNK.Visible = True
                    ' Unlike the carry-forward labels, the running labels carry no HObjlNKAbr
                    ' suffix.
                    LblEht1Tab1ELNK.Text = "lfd. " & HTextBkOderNkVoll & "/Heizung EUR "
                    TxtEht1Tab1ELNK.Visible = True
                    ' As with the carry-forward box, one box shows ELNK plus ELHz combined, e.g.
                    ' 300.00 + 100.00 shows 400.00.
                    HNumD = HEhtELNK + HEhtELHz : TxtEht1Tab1ELNK.Text = FunNumDru72(HNumD)
                    LblEht1Tab1ELNKHilfe.Visible = True
                    LblEht1Tab1ELRueck1.Visible = True
                    LblEht1Tab1ELRueck1.Text = "lfd. " & Trim(HObjRueckBez1) & " EUR "
                    TxtEht1Tab1ELRueck1.Visible = True
                    HNumD = HEhtELRueck1 : TxtEht1Tab1ELRueck1.Text = FunNumDru72(HNumD)
                    LblEht1Tab1ELRueck1Hilfe.Visible = True

                    ' The VAT choice block sits between running rows 1 and 2 in the code. This
                    ' order only decides the sequence of assignments; on-screen placement comes
                    ' from the designer.
                    LblEht1Tab1EGewerbeVStJN.Visible = True
                    PanelEht1Tab1EGewerbeVStJN.Visible = True
                    RadioEht1Tab1EGewerbeVStJ.Visible = True
                    RadioEht1Tab1EGewerbeVStN.Visible = True
                    ' Only False and True are matched here, with no Case Else.
                    Select Case HEhtEGewerbeVStJN
                        Case False
                            RadioEht1Tab1EGewerbeVStN.Checked = True
                        Case WFZiel
                            RadioEht1Tab1EGewerbeVStJ.Checked = True
                    End Select
                    LblEht1Tab1EGewerbeVStJNHilfe.Visible = True

                    LblEht1Tab1ELRueck2.Visible = True
                    LblEht1Tab1ELRueck2.Text = "lfd. " & Trim(HObjRueckBez2) & " EUR "
                    TxtEht1Tab1ELRueck2.Visible = True
                    HNumD = HEhtELRueck2 : TxtEht1Tab1ELRueck2.Text = FunNumDru72(HNumD)
                    LblEht1Tab1ELRueck3.Visible = True
                    LblEht1Tab1ELRueck3.Text = "lfd. " & Trim(HObjRueckBez3) & " EUR "
                    TxtEht1Tab1ELRueck3.Visible = True
                    HNumD = HEhtELRueck3 : TxtEht1Tab1ELRueck3.Text = FunNumDru72(HNumD)
                    LblEht1Tab1ELRueck4.Visible = True
                    LblEht1Tab1ELRueck4.Text = "lfd. " & Trim(HObjRueckBez4) & " EUR "
                    TxtEht1Tab1ELRueck4.Visible = True
                    HNumD = HEhtELRueck4 : TxtEht1Tab1ELRueck4.Text = FunNumDru72(HNumD)
                    LblEht1Tab1ELSummeText.Visible = True
                    LblEht1Tab1ELSummeText.Text = "lfd. Hausgeld Summe EUR "
                    LblEht1Tab1ELSummeBetr.Visible = True
                    ' The running total adds the six running fields, e.g. ELNK 300.00 + ELHz
                    ' 100.00 + Rueck 50.00 + 0 + 0 + 0 gives 450.00.
                    HNumD = HEhtELNK + HEhtELHz + HEhtELRueck1 + HEhtELRueck2 + HEhtELRueck3 + HEhtELRueck4
                    LblEht1Tab1ELSummeBetr.Text = FunNumDru72(HNumD)

            End Select

            '-------------------------------------------------------------------------
            '   Fill Mieterdaten Kopf
            '-------------------------------------------------------------------------
180:        Select Case HEhtEM
                Case "M"
                    ' The "M" branch mirrors the "E" branch by hiding the E carry-forward,
                    ' running, VAT and total controls. The two Select blocks are separate and each
                    ' acts only on its own code. As a result, a value of HEhtEM other than "E" or
                    ' "M" changes no visibility at all, and the tab keeps whatever layout it had.
                    LblEht1Tab1EVNK.Visible = False
                    TxtEht1Tab1EVNK.Visible = False
                    LblEht1Tab1EVNKHilfe.Visible = False
                    LblEht1Tab1ELNK.Visible = False
                    TxtEht1Tab1ELNK.Visible = False
                    LblEht1Tab1ELNKHilfe.Visible = False
                    LblEht1Tab1ELRueck1.Visible = False
                    TxtEht1Tab1ELRueck1.Visible = False
                    LblEht1Tab1ELRueck1Hilfe.Visible = False
                    LblEht1Tab1ELRueck2.Visible = False
                    TxtEht1Tab1ELRueck2.Visible = False
                    LblEht1Tab1ELRueck3.Visible = False
                    TxtEht1Tab1ELRueck3.Visible = False
                    LblEht1Tab1ELRueck4.Visible = False
                    TxtEht1Tab1ELRueck4.Visible = False
                    LblEht1Tab1ELSummeText.Visible = False
                    LblEht1Tab1ELSummeBetr.Visible = False

                    LblEht1Tab1EGewerbeVStJN.Visible = False
                    PanelEht1Tab1EGewerbeVStJN.Visible = False
                    RadioEht1Tab1EGewerbeVStJ.Visible = False
                    RadioEht1Tab1EGewerbeVStN.Visible = False
                    LblEht1Tab1EGewerbeVStJNHilfe.Visible = False

                    LblEht1Tab1EVRueck1.Visible = False
                    TxtEht1Tab1EVRueck1.Visible = False
                    LblEht1Tab1EVRueck1Hilfe.Visible = False
                    LblEht1Tab1EVRueck2.Visible = False
                    TxtEht1Tab1EVRueck2.Visible = False
                    LblEht1Tab1EVRueck3.Visible = False
                    TxtEht1Tab1EVRueck3.Visible = False
                    LblEht1Tab1EVRueck4.Visible = False
                    TxtEht1Tab1EVRueck4.Visible = False
                    LblEht1Tab1EVSummeText.Visible = False
                    LblEht1Tab1EVSummeBetr.Visible = False

                    ' Like the "E" carry-forward labels, the rent carry-forward label ends with
                    ' HObjlNKAbr and " EUR ".
                    LblEht1Tab1MVKGSMiete.Visible = True
                    LblEht1Tab1MVKGSMiete.Text = "Vortrag Miete/Garage " & HObjlNKAbr & " EUR "
                    TxtEht1Tab1MVKGSMiete.Visible = True
                    HNumD = HEhtMVKGSMiete : TxtEht1Tab1MVKGSMiete.Text = FunNumDru72(HNumD)
                    LblEht1Tab1MVKGSMieteHilfe.Visible = True

                    LblEht1Tab1MVNK.Visible = True
                    LblEht1Tab1MVNK.Text = "Vortrag " & HTextBkOderNkVoll & "/Hzg. " & HObjlNKAbr & " EUR "
                    TxtEht1Tab1MVNK.Visible = True
                    ' This is the same combined display as in the "E" branch: HEhtMVNK plus
                    ' HEhtMVHz in one box, e.g. 90.00 + 60.00 shows 150.00.
                    HNumD = HEhtMVNK + HEhtMVHz
                    TxtEht1Tab1MVNK.Text = FunNumDru72(HNumD)
                    LblEht1Tab1MVNKHilfe.Visible = True

                    LblEht1Tab1MLNK.Visible = True
                    LblEht1Tab1MLNK.Text = "lfd. " & HTextBkOderNkVoll & "/Heizung EUR "
                    TxtEht1Tab1MLNK.Visible = True
                    HNumD = HEhtMLNK + HEhtMLHz : TxtEht1Tab1MLNK.Text = FunNumDru72(HNumD)
                    LblEht1Tab1MLNKHilfe.Visible = True
                    LblEht1Tab1MUmlAusf.Visible = True
                    TxtEht1Tab1MUmlAusf.Visible = True
                    ' HEhtMUmlAusf is shown on its own, without being added to another field.
                    HNumD = HEhtMUmlAusf : TxtEht1Tab1MUmlAusf.Text = FunNumDru72(HNumD)
                    LblEht1Tab1MUmlAusfHilfe.Visible = True

                    LblEht1Tab1MGewerbeMwStJN.Visible = True
                    PanelEht1Tab1MGewerbeMwStJN.Visible = True
                    RadioEht1Tab1MGewerbeMwStJ.Visible = True
                    RadioEht1Tab1MGewerbeMwStN.Visible = True
                    ' Any value that isn't True checks the N button, so exactly one of the two
                    ' buttons ends up set.
                    If HEhtMGewerbeMwStJN = True Then
                        RadioEht1Tab1MGewerbeMwStJ.Checked = True
                    Else
                        RadioEht1Tab1MGewerbeMwStN.Checked = True
                    End If
                    LblEht1Tab1MGewerbeMwStJNHilfe.Visible = True

                    LblEht1Tab1MStMiete.Visible = True
                    ' The column heading texts for the five staggered-rent rows are fixed strings
                    ' and are set on every call.
                    LblEht1Tab1MStMiete.Text = "Staffelmiete von-bis-Monat / Jahr "
                    LblEht1Tab1MStMieteHilfe.Visible = True
                    LblEht1Tab1MKMiete.Visible = True
                    LblEht1Tab1MKMiete.Text = "Kaltmiete EUR "
                    LblEht1Tab1MGMiete.Visible = True
                    LblEht1Tab1MGMiete.Text = "Garagenmiete EUR "
                    LblEht1Tab1MSMiete.Visible = True
                    LblEht1Tab1MSMiete.Text = "Stellplatzmiete EUR "

                    LblEht1Tab1MMiete1Von.Visible = True
                    DTPEht1Tab1MMiete1Von.Visible = True
                    LblEht1Tab1MMiete1Bis.Visible = True
                    DTPEht1Tab1MMiete1Bis.Visible = True
                    ' Every date picker follows the same pattern. If the stored value passes
                    ' IsDate, it is assigned and Checked becomes True. Otherwise the picker gets a
                    ' placeholder from HTagesDatumTTMMJJJJ and Checked becomes False. Checked is
                    ' therefore what tells a stored date apart from a placeholder.
                    If IsDate(HEhtMMiete1Von) Then
                        DTPEht1Tab1MMiete1Von.Value = HEhtMMiete1Von
                        DTPEht1Tab1MMiete1Von.Checked = True
                    Else
                        ' The placeholder is the last seven characters of HTagesDatumTTMMJJJJ,
                        ' assigned to Value through VB's implicit String-to-Date conversion. A
                        ' string that doesn't convert raises an exception, which goes to the
                        ' Catch.
                        DTPEht1Tab1MMiete1Von.Value = Microsoft.VisualBasic.Right(HTagesDatumTTMMJJJJ, 7)
                        DTPEht1Tab1MMiete1Von.Checked = False
                    End If
                    ' This test runs after the IsDate branch and overrides its placeholder. When
                    ' HEhtErfAend is "E" and the stored from-value is exactly seven spaces, the
                    ' picker takes the date of DTPEht1Tab0VBeg. Checked stays False, and only row
                    ' 1's from-date gets this default.
                    If HEhtErfAend = "E" Then
                        If HEhtMMiete1Von = Microsoft.VisualBasic.Space(7) Then DTPEht1Tab1MMiete1Von.Value = DTPEht1Tab0VBeg.Value
                    End If
                    ' Row 1's to-date has no Tab0 default; without a valid date it keeps the
                    ' placeholder.
                    If IsDate(HEhtMMiete1Bis) Then
                        DTPEht1Tab1MMiete1Bis.Value = HEhtMMiete1Bis
                        DTPEht1Tab1MMiete1Bis.Checked = True
                    Else
                        DTPEht1Tab1MMiete1Bis.Value = Microsoft.VisualBasic.Right(HTagesDatumTTMMJJJJ, 7)
                        DTPEht1Tab1MMiete1Bis.Checked = False
                    End If

                    ' The three amount boxes of a row are made visible separately from its date
                    ' pickers. Each shows its own field, cold rent, garage and parking, with no
                    ' summing.
                    TxtEht1Tab1MKMiete1.Visible = True
                    TxtEht1Tab1MGMiete1.Visible = True
                    TxtEht1Tab1MSMiete1.Visible = True
                    HNumD = HEhtMKMiete1 : TxtEht1Tab1MKMiete1.Text = FunNumDru72(HNumD)
                    HNumD = HEhtMGMiete1 : TxtEht1Tab1MGMiete1.Text = FunNumDru72(HNumD)
                    HNumD = HEhtMSMiete1 : TxtEht1Tab1MSMiete1.Text = FunNumDru72(HNumD)


                    LblEht1Tab1MMiete2Von.Visible = True
                    DTPEht1Tab1MMiete2Von.Visible = True
                    LblEht1Tab1MMiete2Bis.Visible = True
                    DTPEht1Tab1MMiete2Bis.Visible = True
                    ' Row 2 repeats row 1's date handling without the Tab0 default.
                    If IsDate(HEhtMMiete2Von) Then
                        DTPEht1Tab1MMiete2Von.Value = HEhtMMiete2Von
                        DTPEht1Tab1MMiete2Von.Checked = True
                    Else
                        DTPEht1Tab1MMiete2Von.Value = Microsoft.VisualBasic.Right(HTagesDatumTTMMJJJJ, 7)
                        DTPEht1Tab1MMiete2Von.Checked = False
                    End If
                    If IsDate(HEhtMMiete2Bis) Then
                        DTPEht1Tab1MMiete2Bis.Value = HEhtMMiete2Bis
                        DTPEht1Tab1MMiete2Bis.Checked = True
                    Else
                        DTPEht1Tab1MMiete2Bis.Value = Microsoft.VisualBasic.Right(HTagesDatumTTMMJJJJ, 7)
                        DTPEht1Tab1MMiete2Bis.Checked = False
                    End If

                    TxtEht1Tab1MKMiete2.Visible = True
                    TxtEht1Tab1MGMiete2.Visible = True
                    TxtEht1Tab1MSMiete2.Visible = True
                    HNumD = HEhtMKMiete2 : TxtEht1Tab1MKMiete2.Text = FunNumDru72(HNumD)
                    HNumD = HEhtMGMiete2 : TxtEht1Tab1MGMiete2.Text = FunNumDru72(HNumD)
                    HNumD = HEhtMSMiete2 : TxtEht1Tab1MSMiete2.Text = FunNumDru72(HNumD)


                    LblEht1Tab1MMiete3Von.Visible = True
                    DTPEht1Tab1MMiete3Von.Visible = True
                    LblEht1Tab1MMiete3Bis.Visible = True
                    DTPEht1Tab1MMiete3Bis.Visible = True

                    LblEht1Tab1MMiete3Von.Visible = True
                    DTPEht1Tab1MMiete3Von.Visible = True
                    LblEht1Tab1MMiete3Bis.Visible = True
                    DTPEht1Tab1MMiete3Bis.Visible = True
                    ' Row 3 uses the same IsDate test and placeholder rule as rows 1 and 2.
                    If IsDate(HEhtMMiete3Von) Then
                        DTPEht1Tab1MMiete3Von.Value = HEhtMMiete3Von
                        DTPEht1Tab1MMiete3Von.Checked = True
                    Else
                        DTPEht1Tab1MMiete3Von.Value = Microsoft.VisualBasic.Right(HTagesDatumTTMMJJJJ, 7)
                        DTPEht1Tab1MMiete3Von.Checked = False
                    End If
                    If IsDate(HEhtMMiete3Bis) Then
                        DTPEht1Tab1MMiete3Bis.Value = HEhtMMiete3Bis
                        DTPEht1Tab1MMiete3Bis.Checked = True
                    Else
                        DTPEht1Tab1MMiete3Bis.Value = Microsoft.VisualBasic.Right(HTagesDatumTTMMJJJJ, 7)
                        DTPEht1Tab1MMiete3Bis.Checked = False
                    End If

                    TxtEht1Tab1MKMiete3.Visible = True
                    TxtEht1Tab1MGMiete3.Visible = True
                    TxtEht1Tab1MSMiete3.Visible = True
                    ' Row 3's amounts are formatted one field per box, just as in the other rows.
                    HNumD = HEhtMKMiete3 : TxtEht1Tab1MKMiete3.Text = FunNumDru72(HNumD)
                    HNumD = HEhtMGMiete3 : TxtEht1Tab1MGMiete3.Text = FunNumDru72(HNumD)
                    HNumD = HEhtMSMiete3 : TxtEht1Tab1MSMiete3.Text = FunNumDru72(HNumD)

                    LblEht1Tab1MMiete4Von.Visible = True
                    DTPEht1Tab1MMiete4Von.Visible = True
                    LblEht1Tab1MMiete4Bis.Visible = True
                    DTPEht1Tab1MMiete4Bis.Visible = True
                    ' Row 4 follows the identical date pattern, with placeholder and Checked False
                    ' when no valid date is stored.
                    If IsDate(HEhtMMiete4Von) Then
                        DTPEht1Tab1MMiete4Von.Value = HEhtMMiete4Von
                        DTPEht1Tab1MMiete4Von.Checked = True
                    Else
                        DTPEht1Tab1MMiete4Von.Value = Microsoft.VisualBasic.Right(HTagesDatumTTMMJJJJ, 7)
                        DTPEht1Tab1MMiete4Von.Checked = False
                    End If
                    If IsDate(HEhtMMiete4Bis) Then
                        DTPEht1Tab1MMiete4Bis.Value = HEhtMMiete4Bis
                        DTPEht1Tab1MMiete4Bis.Checked = True
                    Else
                        DTPEht1Tab1MMiete4Bis.Value = Microsoft.VisualBasic.Right(HTagesDatumTTMMJJJJ, 7)
                        DTPEht1Tab1MMiete4Bis.Checked = False
                    End If
                    TxtEht1Tab1MKMiete4.Visible = True
                    TxtEht1Tab1MGMiete4.Visible = True
                    TxtEht1Tab1MSMiete4.Visible = True
                    HNumD = HEhtMKMiete4 : TxtEht1Tab1MKMiete4.Text = FunNumDru72(HNumD)
                    HNumD = HEhtMGMiete4 : TxtEht1Tab1MGMiete4.Text = FunNumDru72(HNumD)
                    HNumD = HEhtMSMiete4 : TxtEht1Tab1MSMiete4.Text = FunNumDru72(HNumD)


                    LblEht1Tab1MMiete5Von.Visible = True
                    DTPEht1Tab1MMiete5Von.Visible = True
                    LblEht1Tab1MMiete5Bis.Visible = True
                    DTPEht1Tab1MMiete5Bis.Visible = True
                    ' Row 5 is the last one. The five rows are written out one by one, so an extra
                    ' row would need its own controls, hide lines in the "E" branch and a block
                    ' here.
                    If IsDate(HEhtMMiete5Von) Then
                        DTPEht1Tab1MMiete5Von.Value = HEhtMMiete5Von
                        DTPEht1Tab1MMiete5Von.Checked = True
                    Else
                        DTPEht1Tab1MMiete5Von.Value = Microsoft.VisualBasic.Right(HTagesDatumTTMMJJJJ, 7)
                        DTPEht1Tab1MMiete5Von.Checked = False
                    End If
                    If IsDate(HEhtMMiete5Bis) Then
                        DTPEht1Tab1MMiete5Bis.Value = HEhtMMiete5Bis
                        DTPEht1Tab1MMiete5Bis.Checked = True
                    Else
                        DTPEht1Tab1MMiete5Bis.Value = Microsoft.VisualBasic.Right(HTagesDatumTTMMJJJJ, 7)
                        DTPEht1Tab1MMiete5Bis.Checked = False
                    End If
                    TxtEht1Tab1MKMiete5.Visible = True
                    TxtEht1Tab1MGMiete5.Visible = True
                    TxtEht1Tab1MSMiete5.Visible = True
                    ' After the fifth row, HNumD holds HEhtMSMiete5 when the method leaves the "M"
                    ' branch.
                    HNumD = HEhtMKMiete5 : TxtEht1Tab1MKMiete5.Text = FunNumDru72(HNumD)
                    HNumD = HEhtMGMiete5 : TxtEht1Tab1MGMiete5.Text = FunNumDru72(HNumD)
                    HNumD = HEhtMSMiete5 : TxtEht1Tab1MSMiete5.Text = FunNumDru72(HNumD)
            End Select
        Catch ex As Exception
            ' Err.Erl returns the last numbered label passed: 150, 160 or 180. The message
            ' therefore narrows the failure to the common part, the "E" block or the "M" block.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEht1Tab1Fuellen !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            ' SubFehlermeldung is called after HSubFehlerText1 has been set, since the message
            ' text has to exist first.
            SubFehlermeldung()
            ' FileClose with no arguments closes every file opened through FileOpen. End then
            ' terminates the whole application at once, so the caller never regains control after
            ' an error here.
            FileClose()
            End
        End Try
    End Sub

End Class
