' Builds the cost-settlement view for the row selected in ListViewEhtNr. It marks the selection
' and loads the unit record behind it. It then decides which of the four reserve blocks are shown,
' rebuilds the result columns and empties the result lists. Next it scans a two-level table of
' payment record numbers for that unit and totals deposits, loans and the HWKGSMiete sum, writing
' that sum back into the row. Last it calls the settlement routines in an order chosen by the
' HObjEM, HEhtEM and H3FormAbr flags; all data passes through shared form-level variables, and
' Option Strict Off lets list texts be assigned straight to numeric variables.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    'Wohn-Listview------------------------------------------------

    '========================================================================================================
    Private Sub SubAbr4Woh1()
        'Feld-Verarbeitung beim Start

        Try

            'Startvorgang-Verarbeitung ausführen, nicht bei Back-Retour
            '--------------------------------------------------------------
2:
            'Bei nichtvorhandenen Eht-Positionen alles löschen, ENDE
            If ListViewEhtNr.Items.Count = 0 Then
                ' With no rows at all the method returns before any list or total is touched, so
                ' the previous display stays as it was.
                Exit Sub
            End If

            ' A list with rows but no selection also returns early, because everything below reads
            ' from a selected row.
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            '------------------------------------------
            'ListviewEhtNr-Items bearbeiten, Pfeil ListViewEhtNr Löschen
            '------------------------------------------
            For Each LVItemEhtNr In ListViewEhtNr.Items

                ' The arrow in the first column marks each selected row; every unselected row has
                ' its marker cleared, so only the current selection shows one.
                If LVItemEhtNr.Selected = False Then
                    'Pfeil löschen
                    LVItemEhtNr.SubItems(0).Text = Nothing
                Else
                    LVItemEhtNr.SubItems(0).Text = "►"
                End If

            Next LVItemEhtNr

            '------------------------------------------
            'Loop keine Medifizierung Listview --------------------------------------------------------
            '------------------------------------------
            'SelectedItems.Item zählt bei Null an, doch .Items zählt bei Null an
            '-----------------------------------------
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems

                'Lesen vom Satz Bew-Satz
                HText1 = LVItemEhtNr.SubItems(7).Text
                ' Column 7 must hold the unit's record number. On non-numeric text the method
                ' warns and stops, and records of earlier selected rows have by then already been
                ' loaded.
                If Not IsNumeric(HText1) Then
                    MsgBox("interner Fehler in SubAbr4Woh1 ! ", MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
                ' HEhtSatzNr drives SubEht6Open and SubEht6GetH, which read the record into the
                ' shared variables. The file is closed right after each read so that the next
                ' iteration can open it again.
                HEhtSatzNr = HText1
                Call SubEht6Open()
                Call SubEht6GetH()
                FileClose(DNr6Eht)

            Next LVItemEhtNr

            'Mit/Ohne Einnahmeerlöse Ehtige
            If HObjEM = "E" Then

                'Rücklauf-Anzeige true/false je Rücklauf
                If HZRueckBew1 <> 0 Or HSuRueckEnt1 <> 0 Or HObjRueckAnf1 <> 0 Or HAbr2RueckSu1 <> 0 Or HEinzRueckSu1VorJ <> 0 Or HEinzRueckSu1AbrJ <> 0 Then
                    ' A reserve block is shown when any of its six sums is nonzero; for example,
                    ' HEinzRueckSu1AbrJ = 5 with the other five at 0 still sets block 1 to True.
                    HAnzeigeRueck1 = True
                Else
                    HAnzeigeRueck1 = False
                End If

                'Rücklauf-Anzeige true/false je Rücklauf
                If HZRueckBew2 <> 0 Or HSuRueckEnt2 <> 0 Or HObjRueckAnf2 <> 0 Or HAbr2RueckSu2 <> 0 Or HEinzRueckSu2VorJ <> 0 Or HEinzRueckSu2AbrJ <> 0 Then
                    HAnzeigeRueck2 = True
                Else
                    HAnzeigeRueck2 = False
                End If

                'Rücklauf-Anzeige true/false je Rücklauf
                If HZRueckBew3 <> 0 Or HSuRueckEnt3 <> 0 Or HObjRueckAnf3 <> 0 Or HAbr2RueckSu3 <> 0 Or HEinzRueckSu3VorJ <> 0 Or HEinzRueckSu3AbrJ <> 0 Then
                    HAnzeigeRueck3 = True
                Else
                    HAnzeigeRueck3 = False
                End If

                'Rücklauf-Anzeige true/false je Rücklauf
                If HZRueckBew4 <> 0 Or HSuRueckEnt4 <> 0 Or HObjRueckAnf4 <> 0 Or HAbr2RueckSu4 <> 0 Or HEinzRueckSu4VorJ <> 0 Or HEinzRueckSu4AbrJ <> 0 Then
                    ' Blocks 2 to 4 follow the same rule, each with its own six sums.
                    HAnzeigeRueck4 = True
                Else
                    HAnzeigeRueck4 = False
                End If

            End If

            'Mit/Ohne Einnahmeerlöse Ehtige
            If HObjEM = "M" Then
                ' For "M" objects no reserve block is shown; any HObjEM value other than "E" or
                ' "M" leaves the four flags as they were before.
                HAnzeigeRueck1 = False
                HAnzeigeRueck2 = False
                HAnzeigeRueck3 = False
                HAnzeigeRueck4 = False
            End If

            'Objekt-Daten lesen
            '-----------------------------------------
18:
            '-----------------------------------------
            'Weg-Daten lesen
            '-----------------------------------------
20:
            'Ausgaben-Summen
            ListViewNKAbr.Columns.Clear()
            ' The result list is rebuilt with eight columns on every call, so its headers and
            ' widths depend only on the current HW width values.
            ListViewNKAbr.Columns.Add("Text", HW200, HorizontalAlignment.Left)
            ListViewNKAbr.Columns.Add("Ausgaben EUR", HW105, HorizontalAlignment.Right)
            ListViewNKAbr.Columns.Add("Basis", HW90, HorizontalAlignment.Right)
            ListViewNKAbr.Columns.Add("Kurzbez.", HW90, HorizontalAlignment.Left)
            ListViewNKAbr.Columns.Add("Ihr Anteil", HW105, HorizontalAlignment.Right)
            ListViewNKAbr.Columns.Add("Tage", HW57, HorizontalAlignment.Right)
            ' The amount column is narrower than the other 105-wide columns by HW9.
            ListViewNKAbr.Columns.Add("Betrag EUR", HW105 - HW9, HorizontalAlignment.Right)
            'Feld eingeben ---------------------------------------------------------------
            If HEhtMGewerbeMwStJN = True Or HEhtEGewerbeVStJN = True Then
                HText1 = "VorSt. EUR"
            Else
                HText1 = Nothing
            End If
            ' The eighth column is added even when its header is Nothing, so the column positions
            ' stay the same whether or not either VAT flag is set.
            ListViewNKAbr.Columns.Add(HText1, HW90, HorizontalAlignment.Right)

            ' All eight result lists are emptied here, before the called routines fill them again.
            ListViewHausgeld.Items.Clear()
            ListViewNKAbr.Items.Clear()
            ListViewRueck1.Items.Clear()
            ListViewRueck2.Items.Clear()
            ListViewRueck3.Items.Clear()
            ListViewRueck4.Items.Clear()
            ListViewIhreEinzEM.Items.Clear()
            ListViewLohnAnt.Items.Clear()

            'Ehtige-Datum Abrechnungszeitraum von
            '-------------------------------------------------
50:
            ' After the For Each loop LVItemEhtNr still refers to the last selected row, so the
            ' dates, days and person counts below all come from that row.
            HWAbrVon = LVItemEhtNr.SubItems(8).Text

            'Ehtige-Datum Abrechnungszeitraum bis
            '-------------------------------------------------
60:
            HWAbrBis = LVItemEhtNr.SubItems(9).Text

            'Ehtige Abrechnungszeitraum Tage
            '-------------------------------------------------
            HWohAbrTT = LVItemEhtNr.SubItems(10).Text

            'Wohnungsvermieter-Adresse für den Druck bilden
            '------------------------------------------------
            Call SubDruAnschriftWohBilden()

62:
            ' The totals are reset before the payment scan because the loop below only adds to
            ' them or subtracts from them.
            HWEinzELNKHz = 0
            HWEinzELRueck1 = 0
            HWEinzELRueck2 = 0
            HWEinzELRueck3 = 0
            HWEinzELRueck4 = 0
            HWEinzMLNKHz = 0
            HWKGSMiete = 0
            HWAuslGut = 0
            HWSuAbrAusgaben = 0
            HWSuAbrBetrag = 0
            HWSuAbrVorSt = 0
            'Ehtige Personenzahlen Ehtiger Anfang
            '------------------------------------------------------------
            HEhtPers1aTT = 0
            HEhtPers1bTT = 0
            HEhtPers1cTT = 0
            HEhtPers2aTT = 0
            HEhtPers2bTT = 0
            HEhtPers2cTT = 0
            HEhtPers3aTT = 0
            HEhtPers3bTT = 0
            HEhtPers3cTT = 0

            'Abz. Zahler Personenzahlen Ehtiger
            '------------------------------------------------------------
            If IsNumeric(LVItemEhtNr.SubItems(11).Text) Then
64:
                ' Person counts sit in every second column from 11 to 27, in three groups of
                ' three. A column whose text is not numeric leaves its count at zero.
                HEhtPers1aTT = LVItemEhtNr.SubItems(11).Text 'Abzug Zahler Pers Anf
            End If

            If IsNumeric(LVItemEhtNr.SubItems(13).Text) Then
65:
                HEhtPers1bTT = LVItemEhtNr.SubItems(13).Text 'Abzug Zahler Pers Ehtg
            End If

66:
            If IsNumeric(LVItemEhtNr.SubItems(15).Text) Then
                HEhtPers1cTT = LVItemEhtNr.SubItems(15).Text 'Abzug Zahler Pers Nea
            End If

68:
            If IsNumeric(LVItemEhtNr.SubItems(17).Text) Then
                HEhtPers2aTT = LVItemEhtNr.SubItems(17).Text 'Abzug Zahler Pers Anf
            End If
            If IsNumeric(LVItemEhtNr.SubItems(19).Text) Then
                HEhtPers2bTT = LVItemEhtNr.SubItems(19).Text 'Abzug Zahler Pers Ehtg
            End If
            If IsNumeric(LVItemEhtNr.SubItems(21).Text) Then
                HEhtPers2cTT = LVItemEhtNr.SubItems(21).Text 'Abzug Zahler Pers Nea
            End If

            If IsNumeric(LVItemEhtNr.SubItems(23).Text) Then
70:
                HEhtPers3aTT = LVItemEhtNr.SubItems(23).Text 'Abzug Zahler Pers Anf
            End If
            If IsNumeric(LVItemEhtNr.SubItems(25).Text) Then
                HEhtPers3bTT = LVItemEhtNr.SubItems(25).Text 'Abzug Zahler Pers Ehtg
            End If
            If IsNumeric(LVItemEhtNr.SubItems(27).Text) Then
                HEhtPers3cTT = LVItemEhtNr.SubItems(27).Text 'Abzug Zahler Pers Nea
            End If


            ' For "M" objects the HWKGSMiete total starts from HEhtMVKGSMiete instead of zero.
            If HObjEM = "M" Then
                HWKGSMiete = HEhtMVKGSMiete
            End If

170:
            'Wohnungsver einzelne Zalsätze-Verarbeitung 1
            '==========================================================================
            HWohAbrTT = 0
            ' The days value read earlier from column 10 as text is reset to zero here and
            ' replaced only when the text is numeric, so a blank column gives 0.
            If IsNumeric(LVItemEhtNr.SubItems(10).Text) Then
                HWohAbrTT = LVItemEhtNr.SubItems(10).Text
            End If

196:
            'Wohn-Objekt-Verarbeitung
            '----------------------------------------------------------------------------
            IndWoh1 = 1
            ' TWohZalSatzNr is scanned over rows 1 to 500. A row belongs to this unit when its
            ' columns 1001 and 1002 equal HEhtNr1 and HEhtNr2, and every matching row is
            ' processed, not just the first one.
            Do

197:
                'Wohnungsverarbeitung
                '==================================================================
                If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then

                    'Zalsatzverarbeitung
                    '----------------------------------------------------------------------------
198:
                    IndZal = 1
                    Do

200:
                        ' Columns 1 to 1000 of a matching row hold payment record numbers. A zero
                        ' marks an empty slot and is skipped rather than ending the scan, so gaps
                        ' do not cut the list short.
                        If TWohZalSatzNr(IndWoh1, IndZal) = 0 Then

                            'Weiter oder ENDE
                            '===========================================================================
                        Else

210:
                            ' Each payment record is opened, read into the HZal variables and
                            ' closed before any of its values are used.
                            HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                            Call SubZal6Open()
                            Call SubZal6GetH()
                            FileClose(DNr6Zal)

                            'Ehtige Personenzahl-Verarbeitung
                            If HZalSKZ = "ZAL62" Then

                                ' Only "ZAL62" records are added. Their account number is mapped
                                ' through TVKtoVer to a type code, and only codes 32 and 30 are
                                ' handled below.
                                HVKtoVer = TVKtoVer(HZalVKtoNr)

                                'Einzahlungen pro Ehtiger
                                '----------------------------------------------------------------------
                                If HEhtEM = "E" Then
                                    ' The unit type is tested with HEhtEM here, not HObjEM. An "E"
                                    ' unit adds the NK and Hz deposits into one total, and each
                                    ' reserve deposit into its own total.
                                    If HVKtoVer = 32 Then   'Einzahlung Hausgeld
                                        HWEinzELNKHz = HWEinzELNKHz + HZalENK + HZalEHz
                                        HWEinzELRueck1 = HWEinzELRueck1 + HZalERueck1
                                        HWEinzELRueck2 = HWEinzELRueck2 + HZalERueck2
                                        HWEinzELRueck3 = HWEinzELRueck3 + HZalERueck3
                                        HWEinzELRueck4 = HWEinzELRueck4 + HZalERueck4
                                    End If
                                End If

                                If HEhtEM = "M" Then
                                    If HVKtoVer = 32 Then   'Einzahlung Hausgeld
                                        ' Example for an "M" object and "M" unit: HEhtMVKGSMiete
                                        ' 100, then a type-32 record with HZalMKMiete 50 and
                                        ' HZalMGSMiete 20, gives 170.
                                        HWKGSMiete = HWKGSMiete + HZalMKMiete
                                        HWKGSMiete = HWKGSMiete + HZalMGSMiete
                                        HWEinzMLNKHz = HWEinzMLNKHz + HZalMNK + HZalMHz
                                    End If
                                End If

                                If HVKtoVer = 30 Then  'Ausleihungen aus Guthaben ist positiver Block
                                    ' Only positive HZalAusl amounts count, so a zero or negative
                                    ' value on a type-30 record is ignored.
                                    If HZalAusl > 0 Then
                                        HWAuslGut = HWAuslGut + HZalAusl
                                    End If
                                End If

                            End If

                            'Zahlungen nach Abrechnung ENTFALLEN
                            If HZalSKZ = "ZAL63" And HEhtEM = "M" Then
                                ' A "ZAL63" record for an "M" unit takes both amounts off again;
                                ' continuing the example, 30 and 10 bring 170 down to 130.
                                HWKGSMiete = HWKGSMiete - HZalMKMiete
                                HWKGSMiete = HWKGSMiete - HZalMGSMiete
                            End If

                        End If

                        IndZal += 1
                    Loop Until IndZal > 1000
                End If

                IndWoh1 += 1
            Loop Until IndWoh1 > 500

            ' The final HWKGSMiete total is stored as text in column 30 of the same row that
            ' supplied the dates.
            LVItemEhtNr.SubItems(30).Text = HWKGSMiete.ToString

            'START Nebenkosten-Abrechnung
            '==============================================================================================
            'Ehtige-Abrechnung
            '==============================================================================================
            'Ehtige Kosten Nkst-Kostenarten-Abrechnungen
310:
            ' For "E" objects the routines run only when H3FormAbr equals one of the exact
            ' two-character values tested below. Any other value produces no settlement lines in
            ' this block.
            If HObjEM = "E" Then

                'Bei Abrechnung nach VB oder (E/M) andruck-
                If H3FormAbr = "E " Then
                    'Abrechnung Vollständig
                    LblListViewNKAbr.Text = HTextBkOderNkVoll & "abrechnung"

                    'Eigentums-Abrechnung Textzeilen-Ausgaben pro Kostenart Abr, Leerzeile, abr Gesamt
                    'IndAbrE1M2 ist Ausgabe-/Abrechnungsindex beim Drucken Text 1 bis 2
                    IndAbrE1M2 = 1
                    ' IndAbrE1M2 = 1 is set before these calls, so the line and closing routines
                    ' work with the first text set.
                    Call SubAbr4AuslBel()
                    Call SubAbr4AbrZeilen()
                    Call SubAbr4AbschlussNKAbrEigent()

                    'Abrechnung ist Vollständig
                    'Eigentums-Abrechnung Rücklauf-Text-Ausgabe pro Rücklauf gesamt, zwischensumme
                    Call SubAbr4Rueck1234Start()
                    ' Both H3FormAbr branches end with the same calls for the reserve, Hausgeld,
                    ' deposit and wage-share sections, after the closing routine.
                    Call SubAbr4Hausgeld()
                    Call SubAbr4IhreEinzahlungenE()
                    Call SubAbr4LohnanteileStart()
                End If

                'Bei Abrechnung nach VB oder (E/M) andruck-
312:
                ' In these forms the index-2 lines and a subtotal are produced first. The index-1
                ' sequence of the "E " branch then follows unchanged, so both sets end up in the
                ' same lists.
                If H3FormAbr = "EM" Or H3FormAbr = " M" Or H3FormAbr = "  " Then
                    'Abrechnung Vollständig
                    LblListViewNKAbr.Text = HTextBkOderNkVoll & "abrechnung"

                    'Eigentums-Abrechnung Textzeilen-Ausgaben pro Kostenart MIETER
                    'IndAbrE1M2 ist Ausgabe-/Abrechnungsindex beim Drucken Text 1 bis 2
                    IndAbrE1M2 = 2
                    Call SubAbr4AbrZeilen()
                    Call SubAbr4ZwSumme()

                    'Eigentums-Abrechnung Textzeilen-Ausgaben pro Kostenart Abr, Leerzeile, abr Gesamt
                    'IndAbrE1M2 ist Ausgabe-/Abrechnungsindex beim Drucken Text 1 bis 2
                    IndAbrE1M2 = 1
                    Call SubAbr4AuslBel()
                    Call SubAbr4AbrZeilen()
                    Call SubAbr4AbschlussNKAbrEigent()

                    'Abrechnung ist Vollständig
                    'Eigentums-Abrechnung Rücklauf-Text-Ausgabe pro Rücklauf gesamt, zwischensumme
                    Call SubAbr4Rueck1234Start()
                    Call SubAbr4Hausgeld()
                    Call SubAbr4IhreEinzahlungenE()
                    Call SubAbr4LohnanteileStart()
                End If

            End If

400:
            'Ehtige-Abrechnung
            '==============================================================================================
            'Ehtige Kosten Nkst-Kostenarten-Abrechnungen
            'Ehtige Kosten Nkst-Kostenarten-Abrechnungen
            If HEhtEM = "M" Then
                'Abrechnung Vollständig
                LblListViewNKAbr.Text = HTextBkOderNkVoll & "abrechnung"

                'Mieter-Abrechnung Textzeilen-Ausgaben pro Kostenart MIETER
                'IndAbrE1M2 ist Ausgabe-/Abrechnungsindex beim Drucken Text 1 bis 2
                IndAbrE1M2 = 2
                ' This block tests HEhtEM, not HObjEM, so it is independent of the block above.
                ' For an "M" unit in an "E" object, both blocks run one after the other.
                Call SubAbr4AuslBel()
                Call SubAbr4AbrZeilen()
                Call SubAbr4AbschlussNKAbrMieter()

                'Abrechnung ist Vollständig
                'Mieter-Abrechnung Rücklauf-Text-Ausgabe pro Rücklauf gesamt, zwischensumme
                Call SubAbr4IhreEinzahlungenM()
                ' The "M" path uses SubAbr4IhreEinzahlungenM in place of the E version and calls
                ' neither the reserve routine nor the Hausgeld routine.
                Call SubAbr4LohnanteileStart()

            End If

410:
            ' SubBsAufbau runs on every path that gets past the early exits without an exception,
            ' whatever the flags are.
            Call SubBsAufbau()

        Catch ex As Exception
            ' Err.Erl reports the last numeric line label passed before the failure, so the labels
            ' placed between the steps let the message show roughly where it happened.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4Woh1 !" & vbNewLine _
                                 & "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            ' FileClose without arguments closes all open files, and End then stops the whole
            ' program, so no exception reaches the caller.
            FileClose()                               'alle Dateien schließen
            End
        End Try

    End Sub

End Class
