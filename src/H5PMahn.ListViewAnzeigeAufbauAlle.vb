' Builds one dunning-list row for the tenancy unit currently held in the HEht* fields. It adds
' that unit's carried-forward balances, and each of its payment records dated within the entered
' month range, into four sums, and turns them into a rent balance and a side-cost balance. Rent
' type E or M decides which amount fields are read, and ZAL63 records count with reversed sign. A
' row is added to ListViewAnzeige only when the combined balance is -2.5 or lower and the unit's
' dunning flag is set. The displayed balances are also added to the running totals HEhtSuSaldo1/2,
' which this code never resets.
Partial Friend Class H5PMahn
    Inherits System.Windows.Forms.Form

    Private Sub SubListViewAnzeigeAufbauAlle()
        Try
            ' Su1 collects the size of negative rent amounts and Su2 the positive ones; Su3 and
            ' Su4 do the same for side costs and heating. They are reset on each call, so each
            ' unit starts from zero.
            HEhtSu1 = 0D
            HEhtSu2 = 0D
            HEhtSu3 = 0D
            HEhtSu4 = 0D

5:
            ' If HEhtEM is neither E nor M, no branch runs, both balances stay 0 and no row is
            ' added.
            If HEhtEM = "E" Then

                ' For example, carry-forward parts summing to -120 put 120 into Su1, while a sum
                ' of exactly 0 touches neither sum.
                HEhtERueck1234 = HEhtEVRueck1 + HEhtEVRueck2 + HEhtEVRueck3 + HEhtEVRueck4
                If HEhtERueck1234 < 0 Then
                    HNumD = (HEhtERueck1234 * (-1))
                    HEhtSu1 = HEhtSu1 + HNumD
                End If
                If HEhtERueck1234 > 0 Then
                    HNumD = HEhtERueck1234
                    HEhtSu2 = HEhtSu2 + HNumD
                End If
10:
                If HEhtEVNK + HEhtEVHz < 0 Then
                    HNumD = (HEhtEVNK + HEhtEVHz) * (-1)
                    HEhtSu3 = HEhtSu3 + HNumD
                End If
                If HEhtEVNK + HEhtEVHz > 0 Then
                    HNumD = HEhtEVNK + HEhtEVHz
                    HEhtSu4 = HEhtSu4 + HNumD
                End If
                ' The month alone goes without the carry-forward, as in the Saldenliste.
                If RadioMahnNurMonat.Checked Then HEhtSu1 = 0 : HEhtSu2 = 0 : HEhtSu3 = 0 : HEhtSu4 = 0

100:
                ' All 500 rows are checked, and columns 1001/1002 hold the unit's two numbers.
                ' More than one row may match, and the entries 1 to 1000 of every matching row are
                ' summed.
                IndWoh1 = 1
                Do
                    If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then
                        IndZal = 1
                        Do
200:
                            ' A zero entry is skipped rather than ending the scan, so later
                            ' nonzero entries in the same row are still read.
                            If TWohZalSatzNr(IndWoh1, IndZal) = 0 Then
                                GoTo UeNaechstesWohZal
                            End If
210:
                            HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                            ' The HZal* fields below are read only after this open, get and close
                            ' sequence for record HZalSatzNr.
                            SubZal6Open()
                            SubZal6GetH()
                            FileClose(DNr6Zal)
                            HZalAbMoDate = HZalAbMo
                            ' The range is inclusive: a month equal to HEingabeAbMoVonDate or
                            ' HEingabeAbMoBisDate is kept.
                            If HZalAbMoDate < HEingabeAbMoVonDate Then
                                GoTo UeNaechstesWohZal
                            ElseIf HZalAbMoDate > HEingabeAbMoBisDate Then
                                GoTo UeNaechstesWohZal
                            End If
                            ' Records that FunZalZurAuswahl rejects add nothing to any sum.
                            If Not FunZalZurAuswahl() Then GoTo UeNaechstesWohZal
220:
                            HEhtERueck1234 = HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4
                            '--------- Abfrage, ob es sich um eine 63er Buchung handelt (Ja, dann negativzeichen der Beträge drehen)
300:
                            ' Only the local sum is negated here, so a ZAL63 record whose parts
                            ' total 80 counts as -80 and adds 80 to Su1.
                            If HZalSKZ = "ZAL63" Then
                                HEhtERueck1234 = HEhtERueck1234 * (-1)
                            End If
                            If HEhtERueck1234 < 0 Then
                                HNumD = (HEhtERueck1234 * (-1))
                                HEhtSu1 = HEhtSu1 + HNumD
                            End If
                            If HEhtERueck1234 > 0 Then
                                HNumD = HEhtERueck1234
                                HEhtSu2 = HEhtSu2 + HNumD
                            End If

250:
                            If HZalSKZ = "ZAL63" Then
                                ' Unlike the rent sum, these fields themselves are negated in
                                ' place; HZalAusl is not negated but still joins the side-cost
                                ' sum.
                                HZalENK = HZalENK * (-1)
                                HZalEHz = HZalEHz * (-1)
                            End If
                            If HZalENK + HZalEHz + HZalAusl < 0 Then
                                HNumD = (HZalENK + HZalEHz + HZalAusl) * (-1)
                                HEhtSu3 = HEhtSu3 + HNumD
                            End If
260:
                            If HZalENK + HZalEHz + HZalAusl > 0 Then
                                HNumD = HZalENK + HZalEHz + HZalAusl
                                HEhtSu4 = HEhtSu4 + HNumD
                            End If
UeNaechstesWohZal:
                            IndZal += 1
                        Loop While IndZal <= 1000
                    End If
                    IndWoh1 += 1
                Loop While IndWoh1 <= 500
            End If ' Ende der Anzeigeaufbereitung für Einzelmiete
440:
            If HEhtEM = "M" Then
                ' For type M, the carry-forward rent is the single field HEhtMVKGSMiete and the
                ' side costs are HEhtMVNK plus HEhtMVHz.
                If HEhtMVKGSMiete < 0 Then
                    HNumD = (HEhtMVKGSMiete) * (-1)
                    HEhtSu1 = HEhtSu1 + HNumD
                End If
                If HEhtMVKGSMiete > 0 Then
                    HNumD = HEhtMVKGSMiete
                    HEhtSu2 = HEhtSu2 + HNumD
                End If

                If HEhtMVNK + HEhtMVHz < 0 Then
                    HNumD = (HEhtMVNK + HEhtMVHz) * (-1)
                    HEhtSu3 = HEhtSu3 + HNumD
                End If
                If HEhtMVNK + HEhtMVHz > 0 Then
                    HNumD = HEhtMVNK + HEhtMVHz
                    HEhtSu4 = HEhtSu4 + HNumD
                End If
                ' Zeroing comes after the carry-forward and before the payment loop, so only
                ' in-range payments remain in the sums.
                If RadioMahnNurMonat.Checked Then HEhtSu1 = 0 : HEhtSu2 = 0 : HEhtSu3 = 0 : HEhtSu4 = 0
                '--- in Verbindung mit der Abfrage (Wohnnummer stimmt überein) darf keine exit do-Anweisung erfolgen
                '--- da die Zahlungsbedingungen mit verschiedenen ZahlBez-Nachkommen-Nr. - Nr. in der Datei 5 abgelegt sind
                '--- Nachkommen-Nr. von 1 bis 1000 !
596:
                IndWoh1 = 1
                Do
597:
                    If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then
598:
                        IndZal = 1
                        Do
600:
                            ' Unlike the E loop, a zero entry falls through this If straight to
                            ' the increment, which gives the same skip.
                            If TWohZalSatzNr(IndWoh1, IndZal) > 0 Then
610:
                                HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                                SubZal6Open()
                                SubZal6GetH()
                                FileClose(DNr6Zal)
                                HZalAbMoDate = HZalAbMo
                                If HZalAbMoDate < HEingabeAbMoVonDate Then
                                    GoTo UeNaechstesWohZalM
                                ElseIf HZalAbMoDate > HEingabeAbMoBisDate Then
                                    GoTo UeNaechstesWohZalM
                                End If
                                If Not FunZalZurAuswahl() Then GoTo UeNaechstesWohZalM
620:
650:
                                '--------- Abfrage, ob es sich um eine 63er Buchung handelt (Ja, dann negativzeichen der Beträge drehen)
                                If HZalSKZ = "ZAL63" Then
                                    ' Both rent fields are negated in place before they are added
                                    ' together.
                                    HZalMKMiete = HZalMKMiete * (-1)
                                    HZalMGSMiete = HZalMGSMiete * (-1)
                                End If

                                If HZalMKMiete + HZalMGSMiete < 0 Then
                                    HNumD = (HZalMKMiete + HZalMGSMiete) * (-1)
                                    HEhtSu1 = HEhtSu1 + HNumD
                                End If
660:
                                If HZalMKMiete + HZalMGSMiete > 0 Then
                                    HNumD = HZalMKMiete + HZalMGSMiete
                                    HEhtSu2 = HEhtSu2 + HNumD
                                End If

670:
                                If HZalSKZ = "ZAL63" Then
                                    HZalMNK = HZalMNK * (-1)
                                    HZalMHz = HZalMHz * (-1)
                                End If
                                If HZalMNK + HZalMHz + HZalAusl < 0 Then
                                    HNumD = (HZalMNK + HZalMHz + HZalAusl) * (-1)
                                    HEhtSu3 = HEhtSu3 + HNumD
                                End If
                                If HZalMNK + HZalMHz + HZalAusl > 0 Then
                                    HNumD = HZalMNK + HZalMHz + HZalAusl
                                    HEhtSu4 = HEhtSu4 + HNumD
                                End If
                            End If
UeNaechstesWohZalM:
                            IndZal += 1
                        Loop While IndZal <= 1000
                    End If
                    IndWoh1 += 1
                Loop While IndWoh1 <= 500

            End If ' Ende der Anzeigeaufbereitung für Mittelstandsmiete
            ' Saldo1 = Su2 - Su1 is the signed net of all rent amounts; for example, 50 in Su2 and
            ' 120 in Su1 give -70.
            HEhtSaldo1 = HEhtSu2 - HEhtSu1
            HEhtSaldo2 = HEhtSu4 - HEhtSu3
            HNumD = HEhtSaldo1 + HEhtSaldo2
            ' Only a combined balance of -2.5 or less qualifies: -2.00 plus -0.40 gives -2.40,
            ' which adds no row.
            If HNumD <= -2.5 Then
                If HEhtMahnJN = False Then
                    ' ---------- Mahnkennzeichnung ist nicht gesetzt -> es soll also nichts angezeigt werden
                Else
                    HFunAnz1 = HEhtNr1
                    HFunAnz2 = HEhtNr2
                    HText1 = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                    ' The item text and the first subitem both get HText1, the formatted number
                    ' pair from FunAnzEhtNr12, and the alpha code is likewise added twice, so
                    ' every later column position depends on these duplicates.
                    LVItemAnzeige = ListViewAnzeige.Items.Add(HText1) '---- Datei 2 / Spalte 1 : EhtNr1
                    LVItemAnzeige.SubItems.Add(HText1)                '---- Datei 2 / Spalte 2 : EhtNr2
                    '---------------------------------------------------
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))                  '---- Datei 2 / Spalte 3 : EhtAlphacode (Alpha)
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))                  '---- Datei 2 / Spalte 3 : EhtAlphacode (Alpha)

                    '------------------------------------------------------
                    HNumD = HEhtSaldo1
                    ' The display columns use FunNumDru72, and the sort columns further on repeat
                    ' the same three balances in the same order.
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = HEhtSaldo2
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    '------------------------------------------------------
                    HEhtSuSaldo1 = HEhtSuSaldo1 + HEhtSaldo1
                    ' The running totals grow only for rows that are displayed and are not reset
                    ' in this method.
                    HEhtSuSaldo2 = HEhtSuSaldo2 + HEhtSaldo2
                    HNumD = HEhtSaldo1 + HEhtSaldo2
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    '------------------------------------------------------
                    HSortBetrAuf = HEhtSaldo1
                    ' Each call leaves its text in HSortBetrAusgabeStr, which is read right after
                    ' it, so every call must come before its Add.
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAuf = HEhtSaldo2
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAuf = HEhtSaldo1 + HEhtSaldo2
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    '--------------------------------------------- Invertierte Belegung EhtNr12 für letzte Sortierung wieder auf
                    '--------------------------------------------- EhtNr12 beim Anzeigeausdruck
                    HFunAnz1 = 1000 - HEhtNr1
                    ' Inverting the numbers lets an ascending sort give descending unit order; for
                    ' example, unit 12/3 becomes 988/97.
                    HFunAnz2 = 100 - HEhtNr2
                    LVItemAnzeige.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))


                    '------------------------------------------------------
                    ' Sortierspalte HSortAlphaFeldAus wird nun mit Alpha-Code aus Tabelle 2 befüllt
                    '------------------------------------------------------
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    ' The routine reads HSortAlphaFeldAbVorgabe set just above, and its result is
                    ' taken from HSortAlphaFeldAbAusgabe.
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe) '------- Sortierspalte für Alpha auf-absteigend
                    '------------------------------------------------------
                    '------ Betragsspalten umsortieren
                    HSortBetrAb = HEhtSaldo1
                    ' The Ab variants fill the same HSortBetrAusgabeStr as the Auf variants, so
                    ' each Add must directly follow its own call.
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = HEhtSaldo2
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = HEhtSaldo1 + HEhtSaldo2
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    LVItemAnzeige.SubItems.Add(HEhtSatzNr.ToString)                    '----- Anzahl auf Mietkonto
                End If
            End If
        Catch ex As Exception
            ' Err.Erl gives the last numeric line label passed before the error, such as 210 or
            ' 650, so the labels throughout the routine show where it failed.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAnzeigeAufbauAlle !" & vbCrLf & _
                        "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose without arguments closes every open file, including DNr6Zal if the error
            ' struck between its open and close, before End stops the whole program.
            FileClose()
            End
        End Try


    End Sub

End Class
