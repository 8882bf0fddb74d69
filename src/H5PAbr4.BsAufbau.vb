' Builds and refreshes parts of the H5PAbr4 form. It sets which menu items and option groups are
' visible for H5PKonst.HObjEM "E" or "M", then rebuilds PanelAbr4Anzeige by stacking
' label-and-list pairs from top to bottom. One running value, HAnzeigeTOP, carries the next free
' vertical position from block to block, and LblListViewHausgeld gives the left edge and label
' height of every block. Other routines apply one shared font to the fields, reallocate working
' tables, and walk rows 1 to 99 of TVKtoAbr2 through shared fields. Every routine reports any
' exception and then ends the program.
Partial Class H5PAbr4
    Inherits System.Windows.Forms.Form

    '###################################################################################################
    'Schalter


    '###################################################################################################

    '#######################################################################################################################################
    Private Sub SubBsAufbau()
        ' Any exception jumps to the Catch below, which reports it and then terminates the whole
        ' application, so a layout error is not carried on past this routine.
        Try

            'EM beachten========================================================================================================================

            Dim HZPanelAnzeigeLW As Int16

            '------------------------------------------
600:
            ' For "E" the NeueVoraus menu, its option group and both radio buttons are hidden and
            ' the Rueck1234Allg menu is shown; a value other than "E" or "M" leaves every
            ' visibility as it was.
            If H5PKonst.HObjEM = "E" Then
                'Abrechnung
                MnuAbr4ZusNeueVoraus.Visible = False
                GroupAbr4NeueVorausJN.Visible = False
                RadioAbr4NeueVorausJ.Visible = False
                RadioAbr4NeueVorausN.Visible = False
                MnuAbr4ZusRueck1234Allg.Visible = True
                'Rückstellungen
                MnuAbr4ZusRueck1Allg.Visible = False
                MnuAbr4ZusRueck2Allg.Visible = False
                MnuAbr4ZusRueck3Allg.Visible = False
                MnuAbr4ZusRueck4Allg.Visible = False
                If HAnzeigeRueck1 = True Then
                    MnuAbr4ZusRueck1Allg.Visible = True
                End If
                If HAnzeigeRueck2 = True Then
                    MnuAbr4ZusRueck2Allg.Visible = True
                End If
                If HAnzeigeRueck3 = True Then
                    MnuAbr4ZusRueck3Allg.Visible = True
                End If
                If HAnzeigeRueck4 = True Then
                    MnuAbr4ZusRueck4Allg.Visible = True
                End If
            End If

            '-------------------------------------------
700:
            ' The "M" branch reverses the "E" settings for the NeueVoraus controls and the
            ' Rueck1234Allg menu but leaves the four single Rueck menus untouched, so they keep
            ' whatever visibility they last had.
            If H5PKonst.HObjEM = "M" Then
                MnuAbr4ZusNeueVoraus.Visible = True
                GroupAbr4NeueVorausJN.Visible = True
                RadioAbr4NeueVorausJ.Visible = True
                RadioAbr4NeueVorausN.Visible = True
                MnuAbr4ZusRueck1234Allg.Visible = False
            End If

            ' Usable width for every label and list: the panel width less HW24 and HW6. It is held
            ' in an Int16, so a result above 32767 raises an overflow that ends the program
            ' through the Catch.
            HZPanelAnzeigeLW = PanelAbr4Anzeige.Width - H5PKonst.HW24 - H5PKonst.HW6

            ' Removing all children first lets each call rebuild the panel from scratch; without
            ' it, controls from an earlier call, such as a Rueck list whose flag is now False,
            ' would stay on screen. Clear only detaches them, so the control fields remain usable
            ' and are re-added below.
            PanelAbr4Anzeige.Controls.Clear()

            ' HAnzeigeTOP is the running vertical cursor: each block is placed at it, and
            ' afterwards it moves to the block's bottom plus HH3 as a gap.
            HAnzeigeTOP = H5PKonst.HH3
            '=============================================================================================================
            'Zusätzliche Anzeigen


            If H5PKonst.HObjEM = "E" Then
                'Hausgeld
750:
                ' The Hausgeld pair is placed only for "E"; in any other case the later blocks
                ' still copy Left and Height from LblListViewHausgeld, so they take whatever
                ' values that label already holds.
                PanelAbr4Anzeige.Controls.Add(LblListViewHausgeld)
                LblListViewHausgeld.Left = PanelAbr4Anzeige.Left + H5PKonst.HW3
                LblListViewHausgeld.Top = PanelAbr4Anzeige.Dock + HAnzeigeTOP
                LblListViewHausgeld.Height = H5PKonst.HH21
                LblListViewHausgeld.Width = HZPanelAnzeigeLW
                PanelAbr4Anzeige.Controls.Add(ListViewHausgeld)
                ListViewHausgeld.Left = LblListViewHausgeld.Left
                ListViewHausgeld.Top = LblListViewHausgeld.Top + LblListViewHausgeld.Height
                ListViewHausgeld.Height = H5PKonst.HH150
                ListViewHausgeld.Width = HZPanelAnzeigeLW
                ' Example: a label at Top 5 with Height 21 and a list of Height 150 move the
                ' cursor to 176 plus HH3, where the next header starts.
                HAnzeigeTOP = LblListViewHausgeld.Top + LblListViewHausgeld.Height + ListViewHausgeld.Height + H5PKonst.HH3
            End If

            'Nebenkostenabrechnung

            PanelAbr4Anzeige.Controls.Add(LblListViewNKAbr)

            ' With "E" this block starts right below the Hausgeld list; otherwise HAnzeigeTOP is
            ' still HH3 and this becomes the first block in the panel.
            LblListViewNKAbr.Left = LblListViewHausgeld.Left
            LblListViewNKAbr.Top = HAnzeigeTOP
            LblListViewNKAbr.Height = LblListViewHausgeld.Height
            LblListViewNKAbr.Width = HZPanelAnzeigeLW
            ' Both colors are copied from the BackColor of two labels on Haus6Start, so the header
            ' colors follow those labels; every later header uses the same pair.
            LblListViewNKAbr.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblListViewNKAbr.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            PanelAbr4Anzeige.Controls.Add(ListViewNKAbr)
            ListViewNKAbr.Left = LblListViewHausgeld.Left
            ListViewNKAbr.Top = LblListViewNKAbr.Top + LblListViewNKAbr.Height
            ListViewNKAbr.Height = H5PKonst.HH360
            ListViewNKAbr.Width = HZPanelAnzeigeLW

            HAnzeigeTOP = LblListViewNKAbr.Top + LblListViewNKAbr.Height + ListViewNKAbr.Height + H5PKonst.HH3
            '=======================================================================================================================
            'Rückstellungen

            'Rückstellung1
            If HAnzeigeRueck1 = True Then
                ' Each Rueck block appears only when its flag is True, always in the order 1 to 4;
                ' a skipped block leaves HAnzeigeTOP unchanged, so the next one moves up into its
                ' place with no empty gap.
                PanelAbr4Anzeige.Controls.Add(LblListViewRueck1)
                LblListViewRueck1.Left = LblListViewHausgeld.Left
                LblListViewRueck1.Top = HAnzeigeTOP
                LblListViewRueck1.Height = LblListViewHausgeld.Height
                LblListViewRueck1.Width = HZPanelAnzeigeLW
                LblListViewRueck1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
                LblListViewRueck1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

                PanelAbr4Anzeige.Controls.Add(ListViewRueck1)
                ListViewRueck1.Left = LblListViewHausgeld.Left
                ListViewRueck1.Top = LblListViewRueck1.Top + LblListViewRueck1.Height
                ListViewRueck1.Height = H5PKonst.HH120
                ListViewRueck1.Width = HZPanelAnzeigeLW

                HAnzeigeTOP = LblListViewRueck1.Top + LblListViewRueck1.Height + ListViewRueck1.Height + H5PKonst.HH3

            End If

            'Rückstellung2
            If HAnzeigeRueck2 = True Then
                PanelAbr4Anzeige.Controls.Add(LblListViewRueck2)
                ' This block reads Left from ListViewHausgeld rather than its label; the "E"
                ' branch gives both the same Left.
                LblListViewRueck2.Left = ListViewHausgeld.Left
                LblListViewRueck2.Top = HAnzeigeTOP
                LblListViewRueck2.Height = LblListViewHausgeld.Height
                LblListViewRueck2.Width = HZPanelAnzeigeLW
                LblListViewRueck2.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
                LblListViewRueck2.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

                PanelAbr4Anzeige.Controls.Add(ListViewRueck2)
                ListViewRueck2.Left = LblListViewHausgeld.Left
                ListViewRueck2.Top = LblListViewRueck2.Top + LblListViewRueck2.Height
                ListViewRueck2.Height = H5PKonst.HH120
                ListViewRueck2.Width = HZPanelAnzeigeLW

                HAnzeigeTOP = LblListViewRueck2.Top + LblListViewRueck2.Height + ListViewRueck2.Height + H5PKonst.HH3

            End If

            'Rückstellung3
            If HAnzeigeRueck3 = True Then
                PanelAbr4Anzeige.Controls.Add(LblListViewRueck3)
                LblListViewRueck3.Left = LblListViewHausgeld.Left
                LblListViewRueck3.Top = HAnzeigeTOP
                LblListViewRueck3.Height = LblListViewHausgeld.Height
                LblListViewRueck3.Width = HZPanelAnzeigeLW
                LblListViewRueck3.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
                LblListViewRueck3.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

                PanelAbr4Anzeige.Controls.Add(ListViewRueck3)
                ListViewRueck3.Left = LblListViewHausgeld.Left
                ListViewRueck3.Top = LblListViewRueck3.Top + LblListViewRueck3.Height
                ListViewRueck3.Height = H5PKonst.HH120
                ListViewRueck3.Width = HZPanelAnzeigeLW

                HAnzeigeTOP = LblListViewRueck3.Top + LblListViewRueck3.Height + ListViewRueck3.Height + H5PKonst.HH3
            End If

            'Rückstellung4
            If HAnzeigeRueck4 = True Then
                PanelAbr4Anzeige.Controls.Add(LblListViewRueck4)
                LblListViewRueck4.Left = LblListViewHausgeld.Left
                LblListViewRueck4.Top = HAnzeigeTOP
                LblListViewRueck4.Height = LblListViewHausgeld.Height
                LblListViewRueck4.Width = HZPanelAnzeigeLW
                LblListViewRueck4.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
                LblListViewRueck4.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

                PanelAbr4Anzeige.Controls.Add(ListViewRueck4)
                ListViewRueck4.Left = LblListViewHausgeld.Left
                ListViewRueck4.Top = LblListViewRueck4.Top + LblListViewRueck4.Height
                ListViewRueck4.Height = H5PKonst.HH120
                ListViewRueck4.Width = HZPanelAnzeigeLW

                HAnzeigeTOP = LblListViewRueck4.Top + LblListViewRueck4.Height + ListViewRueck4.Height + H5PKonst.HH3

            End If


            '------------------------------------
            'Zusätzliche Anzeigen
            If RadioAbr4IhreEinzJ.Checked = True Then
                ' This block depends on the RadioAbr4IhreEinzJ button, not on HObjEM, so it can
                ' appear in either mode; its header text and visibility are set again on each
                ' rebuild.
                PanelAbr4Anzeige.Controls.Add(LblListViewIhreEinzEM)
                LblListViewIhreEinzEM.Left = LblListViewHausgeld.Left
                LblListViewIhreEinzEM.Top = HAnzeigeTOP
                LblListViewIhreEinzEM.Height = LblListViewHausgeld.Height
                LblListViewIhreEinzEM.Width = HZPanelAnzeigeLW
                LblListViewIhreEinzEM.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
                LblListViewIhreEinzEM.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
                LblListViewIhreEinzEM.Text = "Ihre Einzahlungen"
                LblListViewIhreEinzEM.Visible = True

                PanelAbr4Anzeige.Controls.Add(ListViewIhreEinzEM)

                ListViewIhreEinzEM.Left = LblListViewHausgeld.Left
                ListViewIhreEinzEM.Top = LblListViewIhreEinzEM.Top + LblListViewIhreEinzEM.Height
                ListViewIhreEinzEM.Height = H5PKonst.HH300
                ListViewIhreEinzEM.Width = HZPanelAnzeigeLW

                HAnzeigeTOP = LblListViewIhreEinzEM.Top + LblListViewIhreEinzEM.Height + ListViewIhreEinzEM.Height + H5PKonst.HH3
            End If


            'Lohnanteile
            If RadioAbr4LohnAntJ.Checked = True Then
                ' Like the block above, this depends only on a radio button; it is placed last, so
                ' it always sits at the bottom of the panel when shown.
                PanelAbr4Anzeige.Controls.Add(LblListViewLohnAnt)
                LblListViewLohnAnt.Left = LblListViewHausgeld.Left
                LblListViewLohnAnt.Top = HAnzeigeTOP
                LblListViewLohnAnt.Height = LblListViewHausgeld.Height
                LblListViewLohnAnt.Width = HZPanelAnzeigeLW
                LblListViewLohnAnt.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
                LblListViewLohnAnt.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

                ' HText1 is a shared field and is overwritten here; the header text reaches the
                ' label through it.
                HText1 = "Lohnanteile für Haushaltsnahe Beschäftigungen und Dienstleistungen nach §35a EStG"
                LblListViewLohnAnt.Text = HText1

                PanelAbr4Anzeige.Controls.Add(ListViewLohnAnt)
                ListViewLohnAnt.Left = LblListViewHausgeld.Left
                ListViewLohnAnt.Top = LblListViewLohnAnt.Top + LblListViewLohnAnt.Height
                ListViewLohnAnt.Height = H5PKonst.HH300
                ListViewLohnAnt.Width = HZPanelAnzeigeLW

                ' The cursor is advanced even though no block follows, so after the routine
                ' HAnzeigeTOP holds the bottom of the last placed block plus HH3.
                HAnzeigeTOP = LblListViewLohnAnt.Top + LblListViewLohnAnt.Height + ListViewLohnAnt.Height + H5PKonst.HH3

            End If

        Catch ex As Exception
            ' Err.Erl reports the most recent numeric line label passed, 600, 700 or 750 here,
            ' which shows roughly which section failed. FileClose with no arguments closes every
            ' file opened with FileOpen, and End then terminates the application at once.
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".SubBsAufbau() !" + vbCrLf +
        "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
    '#######################################################################################################################################
    Private Sub SubBsFelderAkt()

202:
        ' Every listed control gets the same Font object from LblBsFontFelder on Haus6Start, so
        ' changing that label's font and calling this routine again restyles all of them; a
        ' control not listed here keeps its own font.
        Try

            'Alle Schriften gleich machen

            LblAbr4Oben1.Font = Haus6Start.LblBsFontFelder.Font

            '#### Titelzeile

            'Label und Linien
            ListViewEhtNr.Font = Haus6Start.LblBsFontFelder.Font
            LblListViewHausgeld.Font = Haus6Start.LblBsFontFelder.Font
            ListViewHausgeld.Font = Haus6Start.LblBsFontFelder.Font
            LblListViewRueck1.Font = Haus6Start.LblBsFontFelder.Font
            ListViewRueck1.Font = Haus6Start.LblBsFontFelder.Font
            LblListViewRueck2.Font = Haus6Start.LblBsFontFelder.Font
            ListViewRueck2.Font = Haus6Start.LblBsFontFelder.Font
            LblListViewRueck3.Font = Haus6Start.LblBsFontFelder.Font
            ListViewRueck3.Font = Haus6Start.LblBsFontFelder.Font
            LblListViewRueck4.Font = Haus6Start.LblBsFontFelder.Font
            ListViewRueck4.Font = Haus6Start.LblBsFontFelder.Font

            LblListViewNKAbr.Font = Haus6Start.LblBsFontFelder.Font
            ListViewNKAbr.Font = Haus6Start.LblBsFontFelder.Font

            LblListViewIhreEinzEM.Font = Haus6Start.LblBsFontFelder.Font
            ListViewIhreEinzEM.Font = Haus6Start.LblBsFontFelder.Font

            ' Controls outside PanelAbr4Anzeige, such as these text boxes and the option groups
            ' below, receive the font as well, not only the blocks that SubBsAufbau places.
            TxtAbr4Z1.Font = Haus6Start.LblBsFontFelder.Font
            TxtAbr4Z2.Font = Haus6Start.LblBsFontFelder.Font
            TxtAbr4Z3.Font = Haus6Start.LblBsFontFelder.Font
            TxtAbr4Z4.Font = Haus6Start.LblBsFontFelder.Font


            GroupAbr4IhrAnsprechDruJN.Font = Haus6Start.LblBsFontFelder.Font
            RadioAbr4IhrAnsprechDruJ.Font = Haus6Start.LblBsFontFelder.Font
            RadioAbr4IhrAnsprechDruN.Font = Haus6Start.LblBsFontFelder.Font
            TxtAbr4IhrAnsprechZ1.Font = Haus6Start.LblBsFontFelder.Font
            TxtAbr4IhrAnsprechZ2.Font = Haus6Start.LblBsFontFelder.Font
            TxtAbr4IhrAnsprechZ3.Font = Haus6Start.LblBsFontFelder.Font
            LblAbr4Banken.Font = Haus6Start.LblBsFontFelder.Font
            CboAbr4Banken.Font = Haus6Start.LblBsFontFelder.Font

            GroupAbr4NeueVorausJN.Font = Haus6Start.LblBsFontFelder.Font
            RadioAbr4NeueVorausJ.Font = Haus6Start.LblBsFontFelder.Font
            RadioAbr4NeueVorausN.Font = Haus6Start.LblBsFontFelder.Font

            GroupAbr4IhreZaehlerJN.Font = Haus6Start.LblBsFontFelder.Font
            RadioAbr4ZaehlerDruJ.Font = Haus6Start.LblBsFontFelder.Font
            RadioAbr4ZaehlerDruN.Font = Haus6Start.LblBsFontFelder.Font

            GroupAbr4IhreEinzJN.Font = Haus6Start.LblBsFontFelder.Font
            RadioAbr4IhreEinzJ.Font = Haus6Start.LblBsFontFelder.Font
            RadioAbr4IhreEinzN.Font = Haus6Start.LblBsFontFelder.Font

            GroupAbr4LohnAntJN.Font = Haus6Start.LblBsFontFelder.Font
            RadioAbr4LohnAntJ.Font = Haus6Start.LblBsFontFelder.Font
            RadioAbr4LohnAntN.Font = Haus6Start.LblBsFontFelder.Font

            GroupAbr4RechNrJN.Font = Haus6Start.LblBsFontFelder.Font
            RadioAbr4RechNrJ.Font = Haus6Start.LblBsFontFelder.Font
            RadioAbr4RechNrN.Font = Haus6Start.LblBsFontFelder.Font
            LblGroupAbr4RechNr.Font = Haus6Start.LblBsFontFelder.Font
            TxtAbr4RechNr.Font = Haus6Start.LblBsFontFelder.Font


            LblListViewLohnAnt.Font = Haus6Start.LblBsFontFelder.Font

            ListViewLohnAnt.Font = Haus6Start.LblBsFontFelder.Font

            ButtonListViewZusEnde.Font = Haus6Start.LblBsFontFelder.Font
            LblListViewZus.Font = Haus6Start.LblBsFontFelder.Font
            ListViewZus.Font = Haus6Start.LblBsFontFelder.Font
            ButtonAbr4Zurueck.Font = Haus6Start.LblBsFontFelder.Font


        Catch ex As Exception
            ' Label 202 is the only numeric label in this routine and precedes the Try, so Err.Erl
            ' shows 202 for any error here.
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".SubBsFelderAkt() !" + vbCrLf +
        "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
    '#######################################################################################################################################

    Private Sub SubAbr4TabLoe()

        Try

            '---------------------------------------------------------------
100:
            ' ReDim without Preserve discards the old arrays and creates new ones with every
            ' element at its default value, which empties the tables. Upper bounds are inclusive,
            ' so the first two hold 105 entries, index 0 to 104, and TVKtoEht is 105 by 501.
            ReDim TVKtoAbr3(104)
            ReDim TVKtoAbrL(104)
            ReDim TVKtoEht(104, 500)
            '---------------------------------------------------------------

        Catch ex As Exception
            ' Label 100 precedes the ReDim lines, so Err.Erl reports 100 for any failure in this
            ' routine.
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".SubAbr4TabLoe!" + vbCrLf +
            "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
    '######################################################################################################################################

    Private Sub SubAbr4AbrZeilen()

670:
        Try

            ' Rows 1 to 99 are walked and index 0 is never read. A row is skipped by jumping to
            ' SWRO, the label just before Next, which acts as a continue.
            For Z2 = 1 To 99
                '-------------------------------------------------------------
                'Abruf der Einzelzeile aus der Tabelle


                HVKtoNr = Z2
                ' Column 1 of TVKtoAbr2 serves both as the skip test, where 0 means no work for
                ' the row, and below as the start value of HFRe1 and HWB1; column 2 becomes
                ' HVKtoVSt.
                HVKtoAus = TVKtoAbr2(Z2, 1)
                If HVKtoAus = 0 Then GoTo SWRO

                HVKtoVer = TVKtoVer(Z2)

                HVKtoE1M2 = TVKtoE1M2(Z2)
                ' With "E" a row is also skipped when its TVKtoE1M2 entry differs from IndAbrE1M2;
                ' with "M" no such filter applies, and for any other HObjEM value the row is read
                ' but nothing is called.
                If HObjEM = "E" Then
                    If IndAbrE1M2 <> HVKtoE1M2 Then GoTo SWRO

                    HVKtoVSt = TVKtoAbr2(Z2, 2)

                    HTextSpalte1 = TVKtoKurz(Z2)

                    ' HFRe1 and HWB1 both start equal to HVKtoAus. SubAbr4Aufteilung and
                    ' SubAbr4AbrEinzelzeile take no arguments, so the fields set above must be in
                    ' place before they are called, and the order of the two calls is kept as
                    ' shown.
                    HFRe1 = HVKtoAus
                    HWB1 = HVKtoAus
                    SubAbr4Aufteilung()

                    'Zeileneinheit1
                    SubAbr4AbrEinzelzeile()
                End If

                ' The "M" branch runs the same steps as "E", only without the IndAbrE1M2 filter.
                If HObjEM = "M" Then
                    HVKtoVSt = TVKtoAbr2(Z2, 2)

                    HTextSpalte1 = TVKtoKurz(Z2)

                    HFRe1 = HVKtoAus
                    HWB1 = HVKtoAus

                    SubAbr4Aufteilung()

                    'Zeileneinheit1
                    SubAbr4AbrEinzelzeile()
                End If

                '----------------------------------
SWRO:
            Next

            '##################################################################################################
            Exit Sub

        Catch ex As Exception
            ' Label 670 precedes the Try and SWRO is not numeric, so Err.Erl reports 670 for any
            ' error inside this loop.
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".SubAbr4AbrZeilen !" + vbCrLf +
        "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
    '#######################################################################################################################################
End Class
