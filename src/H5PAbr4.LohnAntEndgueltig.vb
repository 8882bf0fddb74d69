' Works out a unit's share of a labour amount for the settlement and then writes the final results
' back to the object and unit files. H35aArt (2–4) picks which of HZalArbeit2/3/4 is shared out.
' The share is based either on one cost-type row of ListViewNKAbr or on one of four arrears
' totals. Every share routine leaves its result only in the shared field HArbeitIhrAnteil, and its
' early exits leave the previous value there. SubAbr4Endgueltig carries the closing arrears and
' the five End counters into the next period's opening values. SubAbr4EndgNeueVorauszahlungen
' stores new advance payments in each unit record after a Yes/No prompt.
Partial Class H5PAbr4
    Inherits System.Windows.Forms.Form

#Region "Aufteilungsroutinen"
    ''' <summary>
    ''' Finds the ListViewNKAbr row whose NKArt equals TVKtoKurz(HZalVKtoNr) and scales the labour
    ''' amount by that row's NKBetragMiete over TVKtoAbr2(HZalVKtoNr, 1). The loop does not stop at
    ''' a match, so if several rows match the last one decides. If no row matches, HArbeitIhrAnteil
    ''' keeps whatever value it had before the call.
    ''' </summary>
    Private Sub SubAbr4LohnAntAusgabenAufteilung()
        'Sub Abr4LohnantausgabenAufteilung / nach Nebenkostenart
        'letzte Änderung 08.04.2011
590:
        Try
            ' Only H35aArt values 2, 3 and 4 have a labour amount; any other value shows a message
            ' and returns without touching HArbeitIhrAnteil.
            If H35aArt < 2 Or H35aArt > 4 Then
                MsgBox("falsche Vorgabe für die Routine SubAbr4LohnantAusgabenAufteilung !", MsgBoxStyle.Critical)
                Exit Try
            End If
            For H5PKonst.Z1 = 0 To ListViewNKAbr.Items.Count - 1
                LVItemNKAbr = ListViewNKAbr.Items(H5PKonst.Z1)
                'NKArt aus der Liste holen
                H5PKonst.HText3 = LVItemNKAbr.SubItems(KopfNKAbrNr.NKArt).Text
                H5PKonst.HText3 = Trim(H5PKonst.HText3)
                'Text aus TVKtoKurz zuweisen
                H5PKonst.HText2 = H5PKonst.TVKtoKurz(H5PKonst.HZalVKtoNr)
                ' Both texts are trimmed, so padding in the list cell or in the table entry does
                ' not prevent a match.
                H5PKonst.HText2 = Trim(H5PKonst.HText2)
                'NKArt vergleichen
                If H5PKonst.HText3 = H5PKonst.HText2 Then
                    'Nebenkostenbetrag aus der Liste holen
                    H5PKonst.HText1 = LVItemNKAbr.SubItems(KopfNKAbrNr.NKBetragMiete).Text
                    ' A blank or non-numeric amount counts as 0, which gives a share of 0 for that
                    ' row instead of a conversion error.
                    If IsNumeric(H5PKonst.HText1) Then
                        H5PKonst.Hilf1 = CDec(H5PKonst.HText1)
                    Else
                        H5PKonst.Hilf1 = 0.0
                    End If
                    HArbeitIhrAnteil = 0
                    ' The range check above guarantees that exactly one of these cases assigns
                    ' Hilf2.
                    Select Case H35aArt
                        Case 2
                            H5PKonst.Hilf2 = H5PKonst.HZalArbeit2
                        Case 3
                            H5PKonst.Hilf2 = H5PKonst.HZalArbeit3
                        Case 4
                            H5PKonst.Hilf2 = H5PKonst.HZalArbeit4
                    End Select
                    'Ermittlung des Rückständigen Anteils des Hauswarts bezogen auf die NK-Miete
                    'Schritt 1
                    HArbeitIhrAnteil = H5PKonst.Hilf2 / 100 * (H5PKonst.Hilf1 * 100 / H5PKonst.TVKtoAbr2(H5PKonst.HZalVKtoNr, 1))
                    ' The formula above multiplies by 100 and divides by 100 again, so it reduces
                    ' to Hilf2 * Hilf1 / TVKtoAbr2(HZalVKtoNr, 1). Example: Hilf2 = 1200, Hilf1 =
                    ' 300 and a table value of 6000 give 12 * 5 = 60.00.
                    HArbeitIhrAnteil = Math.Round(HArbeitIhrAnteil, 2)
                End If
            Next
        Catch exctherror As Exception
            ' Err.Erl returns the last numbered label passed, such as 590 here, which locates the
            ' failing region. FileClose() without arguments then closes every open file, and End
            ' stops the whole program rather than returning to the caller.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4LohnanteileAusgabenAufteilung !" & vbNewLine _
                                  & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Shares the labour amount by the first arrears total. It returns unchanged when HSuRueckEnt1
    ''' is 0. When the object total HAbr2RueckSu1 is 0 it splits by area and days. Otherwise it uses
    ''' the selected unit's TVKtoEht(101, ·) entry over the negated total.
    ''' </summary>
    Private Sub SubAbr4LohnAntRueck1EntnAufteilung()
        'Sub Abr4LohnantRueck1Entnahme / nach Mieteinheiten
        'letzte Änderung 08.04.2011
800:
        Try
            If H35aArt < 2 Or H35aArt > 4 Then
                MsgBox("falsche Vorgabe für die Routine SubAbr4LohnantRueck1EntnAufteilung !", MsgBoxStyle.Critical)
                Exit Try
            End If
            If H5PKonst.HSuRueckEnt1 = 0 Then Exit Try
            ' With no object total there is nothing to form a ratio against, so the amount is
            ' split by HEhtGA1/HObjGA1 and HWohAbrTT/HObjAbrTT. A zero area on either side yields
            ' 0 and avoids dividing by a zero area.
            If H5PKonst.HAbr2RueckSu1 = 0 Then
                If H5PKonst.HEhtGA1 > 0 And H5PKonst.HObjGA1 > 0 Then
                    Select Case H35aArt
                        Case 2
                            H5PKonst.Hilf1 = H5PKonst.HZalArbeit2
                        Case 3
                            H5PKonst.Hilf1 = H5PKonst.HZalArbeit3
                        Case 4
                            H5PKonst.Hilf1 = H5PKonst.HZalArbeit4
                    End Select
                    ' Example: Hilf1 = 1200, HObjGA1 = 1000, HEhtGA1 = 80 and HObjAbrTT =
                    ' HWohAbrTT = 365 give 1200 / 1000 / 365 * 365 * 80 = 96.00.
                    HArbeitIhrAnteil = H5PKonst.Hilf1 / H5PKonst.HObjGA1 / H5PKonst.HObjAbrTT * HWohAbrTT * H5PKonst.HEhtGA1
                    HArbeitIhrAnteil = Math.Round(HArbeitIhrAnteil, 2)
                Else
                    HArbeitIhrAnteil = 0.0
                End If
                Exit Try
            End If
            'Aufteilung nach Rückstand vom Objekt zum Verteilungsschlüssel
            Select Case H35aArt
                Case 2
                    H5PKonst.Hilf1 = H5PKonst.HZalArbeit2
                Case 3
                    H5PKonst.Hilf1 = H5PKonst.HZalArbeit3
                Case 4
                    H5PKonst.Hilf1 = H5PKonst.HZalArbeit4
            End Select
            ' The loop leaves Z3 at the last selected index. With several units selected only the
            ' last one counts; with none selected, Z3 keeps its earlier value.
            EnumEhtNr = ListViewEhtNr.SelectedIndices.GetEnumerator
190:        Do While EnumEhtNr.MoveNext
200:            H5PKonst.Z3 = EnumEhtNr.Current
            Loop
            ' Reduces to Hilf1 * TVKtoEht(101, Z3) / -HAbr2RueckSu1, and negating the total turns
            ' a negative object total into a positive divisor. Example: Hilf1 = 1200, an entry of
            ' 50 and HAbr2RueckSu1 = -500 give 12 * (5000 / 500) = 120.00.
            HArbeitIhrAnteil = H5PKonst.Hilf1 / 100 * (H5PKonst.TVKtoEht(101, H5PKonst.Z3) * 100 / (H5PKonst.HAbr2RueckSu1 * -1))
            HArbeitIhrAnteil = Math.Round(HArbeitIhrAnteil, 2)
        Catch excetherror As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4LohnanteileRueckEntn1Aufteilung !" & vbNewLine _
                                  & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Same scheme as the first arrears routine, driven by HSuRueckEnt2, HAbr2RueckSu2 and TVKtoEht
    ''' row 102. The zero-total fallback still uses HEhtGA1 and HObjGA1.
    ''' </summary>
    Private Sub SubAbr4LohnAntRueck2EntnAufteilung()
        'Sub Abr4LohnantRueck2Entnahme / nach Mieteinheiten
        'letzte Änderung 08.04.2011
        Try
            If H35aArt < 2 Or H35aArt > 4 Then
                MsgBox("falsche Vorgabe für die Routine SubAbr4LohnanteileRueckEntn2Aufteilung !", MsgBoxStyle.Critical)
                Exit Try
            End If
            If H5PKonst.HSuRueckEnt2 = 0 Then Exit Try
            If H5PKonst.HAbr2RueckSu2 = 0 Then
                If H5PKonst.HEhtGA1 > 0 And H5PKonst.HObjGA1 > 0 Then
                    Select Case H35aArt
                        Case 2
                            H5PKonst.Hilf1 = H5PKonst.HZalArbeit2
                        Case 3
                            H5PKonst.Hilf1 = H5PKonst.HZalArbeit3
                        Case 4
                            H5PKonst.Hilf1 = H5PKonst.HZalArbeit4
                    End Select
                    HArbeitIhrAnteil = H5PKonst.Hilf1 / H5PKonst.HObjGA1 / H5PKonst.HObjAbrTT * HWohAbrTT * H5PKonst.HEhtGA1
                    HArbeitIhrAnteil = Math.Round(HArbeitIhrAnteil, 2)
                Else
                    HArbeitIhrAnteil = 0.0
                End If
                Exit Try
            End If
            'Aufteilung nach Rückstand vom Objekt zum Verteilungsschlüssel
            HArbeitIhrAnteil = 0.0
            Select Case H35aArt
                Case 2
                    H5PKonst.Hilf1 = H5PKonst.HZalArbeit2
                Case 3
                    H5PKonst.Hilf1 = H5PKonst.HZalArbeit3
                Case 4
                    H5PKonst.Hilf1 = H5PKonst.HZalArbeit4
            End Select

            EnumEhtNr = ListViewEhtNr.SelectedIndices.GetEnumerator
190:        Do While EnumEhtNr.MoveNext
200:            H5PKonst.Z3 = EnumEhtNr.Current
            Loop
            ' Example: Hilf1 = 800, TVKtoEht(102, Z3) = 30 and HAbr2RueckSu2 = -240 give 8 * 12.5
            ' = 100.00.
            HArbeitIhrAnteil = H5PKonst.Hilf1 / 100 * (H5PKonst.TVKtoEht(102, H5PKonst.Z3) * 100 / (H5PKonst.HAbr2RueckSu2 * -1))
            HArbeitIhrAnteil = Math.Round(HArbeitIhrAnteil, 2)
        Catch excetherror As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4LohnanteileRueckEntn2Aufteilung !" & vbNewLine _
                                  & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Same scheme again for the third arrears total, using HSuRueckEnt3, HAbr2RueckSu3 and
    ''' TVKtoEht row 103.
    ''' </summary>
    Private Sub SubAbr4LohnAntRueck3EntnAufteilung()
        'Sub Abr4LohnantRueck3Entnahme / nach Mieteinheiten
        'letzte Änderung 08.04.2011
        Try
            If H35aArt < 2 Or H35aArt > 4 Then
                MsgBox("falsche Vorgabe für die Routine SubAbr4LohnantRueck3Entn3Aufteilung !", MsgBoxStyle.Critical)
                Exit Try
            End If
            If H5PKonst.HSuRueckEnt3 = 0 Then Exit Try
            If H5PKonst.HAbr2RueckSu3 = 0 Then
                If H5PKonst.HEhtGA1 > 0 And H5PKonst.HObjGA1 > 0 Then
                    Select Case H35aArt
                        Case 2
                            H5PKonst.Hilf1 = H5PKonst.HZalArbeit2
                        Case 3
                            H5PKonst.Hilf1 = H5PKonst.HZalArbeit3
                        Case 4
                            H5PKonst.Hilf1 = H5PKonst.HZalArbeit4
                    End Select
                    HArbeitIhrAnteil = H5PKonst.Hilf1 / H5PKonst.HObjGA1 / H5PKonst.HObjAbrTT * HWohAbrTT * H5PKonst.HEhtGA1
                    HArbeitIhrAnteil = Math.Round(HArbeitIhrAnteil, 2)
                Else
                    HArbeitIhrAnteil = 0.0
                End If
                Exit Try
            End If
            'Aufteilung nach Rückstand vom Objekt zum Verteilungsschlüssel
            HArbeitIhrAnteil = 0.0
            Select Case H35aArt
                Case 2
                    H5PKonst.Hilf1 = H5PKonst.HZalArbeit2
                Case 3
                    H5PKonst.Hilf1 = H5PKonst.HZalArbeit3
                Case 4
                    H5PKonst.Hilf1 = H5PKonst.HZalArbeit4
            End Select
            EnumEhtNr = ListViewEhtNr.SelectedIndices.GetEnumerator
190:        Do While EnumEhtNr.MoveNext
200:            H5PKonst.Z3 = EnumEhtNr.Current
            Loop
            HArbeitIhrAnteil = H5PKonst.Hilf1 / 100 * (H5PKonst.TVKtoEht(103, H5PKonst.Z3) * 100 / (H5PKonst.HAbr2RueckSu3 * -1))
            HArbeitIhrAnteil = Math.Round(HArbeitIhrAnteil, 2)
        Catch excetherror As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4LohnanteileRueckEnt3Aufteilung !" & vbNewLine _
                                  & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Fourth variant, using HSuRueckEnt4, HAbr2RueckSu4 and TVKtoEht row 104.
    ''' </summary>
    Private Sub SubAbr4LohnAntRueck4EntnAufteilung()
        'Sub Abr4LohnantRueck4Entnahme / nach Mieteinheiten
        'letzte Änderung 08.04.2011
        Try
            If H35aArt < 2 Or H35aArt > 4 Then
                MsgBox("falsche Vorgabe für die Routine SubAbr4LohnantRueck4EntAufteilung !", MsgBoxStyle.Critical)
                Exit Try
            End If
            If H5PKonst.HSuRueckEnt4 = 0 Then Exit Try
            If H5PKonst.HAbr2RueckSu4 = 0 Then
                If H5PKonst.HEhtGA1 > 0 And H5PKonst.HObjGA1 > 0 Then
                    Select Case H35aArt
                        Case 2
                            H5PKonst.Hilf1 = H5PKonst.HZalArbeit2
                        Case 3
                            H5PKonst.Hilf1 = H5PKonst.HZalArbeit3
                        Case 4
                            H5PKonst.Hilf1 = H5PKonst.HZalArbeit4
                    End Select
                    HArbeitIhrAnteil = H5PKonst.Hilf1 / H5PKonst.HObjGA1 / H5PKonst.HObjAbrTT * HWohAbrTT * H5PKonst.HEhtGA1
                    HArbeitIhrAnteil = Math.Round(HArbeitIhrAnteil, 2)
                Else
                    HArbeitIhrAnteil = 0.0
                End If
                Exit Try
            End If
            'Aufteilung nach Rückstand vom Objekt zum Verteilungsschlüssel
            HArbeitIhrAnteil = 0.0
            Select Case H35aArt
                Case 2
                    H5PKonst.Hilf1 = H5PKonst.HZalArbeit2
                Case 3
                    H5PKonst.Hilf1 = H5PKonst.HZalArbeit3
                Case 4
                    H5PKonst.Hilf1 = H5PKonst.HZalArbeit4
            End Select
            EnumEhtNr = ListViewEhtNr.SelectedIndices.GetEnumerator
190:        Do While EnumEhtNr.MoveNext
200:            H5PKonst.Z3 = EnumEhtNr.Current
            Loop
            ' If HAbr2RueckSu4 is positive, the negation makes the divisor negative, so a positive
            ' unit entry yields a negative share.
            HArbeitIhrAnteil = H5PKonst.Hilf1 / 100 * (H5PKonst.TVKtoEht(104, H5PKonst.Z3) * 100 / (H5PKonst.HAbr2RueckSu4 * -1))
            HArbeitIhrAnteil = Math.Round(HArbeitIhrAnteil, 2)
        Catch excetherror As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4LohnanteileRueckEntn4Aufteilung !" & vbNewLine _
                                  & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region

#Region "Abschliessende Aufgaben"
    ''' <summary>
    ''' Closes the settlement in fixed order. It writes the end date and closing arrears into the
    ''' object header, shows the date in Haus6Start's object list, then updates each unit record
    ''' with the settled amounts and rolls its five Z counters forward.
    ''' </summary>
    Private Sub SubAbr4Endgueltig()
        'Sub Abr4Endgüktig
        'letzte Änderung 08.04.2011
        Try
            'Objektdateirueckstaende verbuffern und Ehtfile updaten und Wohnungen updaten
300:        Me.Cursor = Cursors.WaitCursor
            H5PALLG2.SubObj6Open()
            H5PALLG2.SubObj6GetH()
            ' The closing arrears HAbr4RueckEnd1..4 become the opening arrears HObjRueckAnf1..4 of
            ' the next period, together with the settlement end date.
            H5PKonst.HObjlNKAbr = H5PKonst.HAbrBisDatumString
            H5PKonst.HObjRueckAnf1 = HAbr4RueckEnd1
            H5PKonst.HObjRueckAnf2 = HAbr4RueckEnd2
            H5PKonst.HObjRueckAnf3 = HAbr4RueckEnd3
            H5PKonst.HObjRueckAnf4 = HAbr4RueckEnd4
            H5PALLG2.SubObj6PutH()
            FileClose(H5PKonst.DNr6Obj)
            'In Haus6Start / ListViewObjekt letztmalig Abgerechnet mit dem akutellen Datum bestücken 
454:        For H5PKonst.Z2 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
456:            Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items(H5PKonst.Z2)
                'ObjekteNr aus der Liste holen
460:            H5PKonst.HText1 = Haus6Start.LVItemObjNr.SubItems(KopfObj6Nr.ObjHausNr).Text
                ' Rows with a non-numeric ObjHausNr are skipped; the first row equal to H6ObjNr
                ' gets the date and the search stops there.
                If IsNumeric(H5PKonst.HText1) Then
                    If CShort(H5PKonst.HText1) = H5PKonst.H6ObjNr Then
470:                    Haus6Start.LVItemObjNr.SubItems(KopfObj6Nr.ObjLetzNKAbr).Text = H5PKonst.HAbrBisDatumString
                        Exit For
                    End If
                End If
            Next
            'EhtFile erweitern --> Umlagen verbuchen und Rückstandsbuchungen vorbereiten

530:        For H5PKonst.IndEhtAnf = 0 To ListViewEhtNr.Items.Count - 1
                'EhtSatz aus der Liste holen und updaten
                LVItemEhtNr = ListViewEhtNr.Items(H5PKonst.IndEhtAnf)
                H5PKonst.HText1 = LVItemEhtNr.SubItems(KopfEhtNr.EhtSatzNr).Text
                ' A bad record number aborts the routine with the cursor reset. The object header
                ' and any unit records written in earlier passes stay written.
                If IsNumeric(H5PKonst.HText1) = False Then
                    MsgBox("Fehler in SubAbr4Endgueltig, falsche EhtSatzNr!")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                H5PKonst.HEhtSatzNr = CInt(H5PKonst.HText1)
                ' The unit file is opened and closed once per row, and HEhtSatzNr is set before
                ' the Get and Put calls.
                H5PALLG2.SubEht6Open()
                H5PALLG2.SubEht6GetH()
                'Eventuelle Umlagebeträge verbuchen und die Rückämntebeträge vorbereiten
                'Wenn Eigentümer
540:            If H5PKonst.HEhtEM = "E" Then
                    ' For owners the four arrears cells and the settlement income are copied, and
                    ' HEhtEVHz is set to 0. A non-numeric cell leaves that field as it was.
                    H5PKonst.HText1 = LVItemEhtNr.SubItems(KopfEhtNr.EhtRueckAnf1).Text
                    If IsNumeric(H5PKonst.HText1) Then H5PKonst.HEhtEVRueck1 = CDec(H5PKonst.HText1)
                    H5PKonst.HText1 = LVItemEhtNr.SubItems(KopfEhtNr.EhtRueckAnf2).Text
                    If IsNumeric(H5PKonst.HText1) Then H5PKonst.HEhtEVRueck2 = CDec(H5PKonst.HText1)
                    H5PKonst.HText1 = LVItemEhtNr.SubItems(KopfEhtNr.EhtRueckAnf3).Text
                    If IsNumeric(H5PKonst.HText1) Then H5PKonst.HEhtEVRueck3 = CDec(H5PKonst.HText1)
                    H5PKonst.HText1 = LVItemEhtNr.SubItems(KopfEhtNr.EhtRueckAnf4).Text
                    If IsNumeric(H5PKonst.HText1) Then H5PKonst.HEhtEVRueck4 = CDec(H5PKonst.HText1)
                    H5PKonst.HText1 = LVItemEhtNr.SubItems(KopfEhtNr.EhtLNKEinnahme).Text
                    If IsNumeric(H5PKonst.HText1) Then H5PKonst.HEhtEVNK = CDec(H5PKonst.HText1)
                    H5PKonst.HEhtEVHz = 0.0
                End If
                'Wenn Mieter
550:            If H5PKonst.HEhtEM = "M" Then
                    ' Tenants get the settlement income and the EhtAusNKMiete amount, and HEhtMVHz
                    ' is set to 0. Any HEhtEM value other than "E" or "M" changes neither group of
                    ' fields.
                    H5PKonst.HText1 = LVItemEhtNr.SubItems(KopfEhtNr.EhtLNKEinnahme).Text
                    If IsNumeric(H5PKonst.HText1) Then H5PKonst.HEhtMVNK = CDec(H5PKonst.HText1)
                    H5PKonst.HText1 = LVItemEhtNr.SubItems(KopfEhtNr.EhtAusNKMiete).Text
                    If IsNumeric(H5PKonst.HText1) Then H5PKonst.HEhtMVKGSMiete = CDec(H5PKonst.HText1)
                    H5PKonst.HEhtMVHz = 0.0
                End If
                ' Each End counter moves to Anf and is then zeroed for the new period; the copy
                ' must come first or Anf would receive 0. This runs for every unit whatever HEhtEM
                ' is.
                H5PKonst.HEhtZ1Anf = H5PKonst.HEhtZ1End
                H5PKonst.HEhtZ1End = 0.0
                H5PKonst.HEhtZ2Anf = H5PKonst.HEhtZ2End
                H5PKonst.HEhtZ2End = 0.0
                H5PKonst.HEhtZ3Anf = H5PKonst.HEhtZ3End
                H5PKonst.HEhtZ3End = 0.0
                H5PKonst.HEhtZ4Anf = H5PKonst.HEhtZ4End
                H5PKonst.HEhtZ4End = 0.0
                H5PKonst.HEhtZ5Anf = H5PKonst.HEhtZ5End
                H5PKonst.HEhtZ5End = 0.0
                H5PALLG2.SubEht6PutH()
                FileClose(H5PKonst.DNr6Eht)
            Next
            ' The cursor is reset here only on normal completion; the error path ends the program
            ' instead.
            Me.Cursor = Cursors.Default
        Catch excetherror As Exception
            ' The labels 300 to 550 give Err.Erl distinct values for the object header, the list
            ' update and the unit loop.
            H5PKonst.HSubFehlerText1 = "Fehler In der Routine " & Me.Name & ".SubAbr4Endgueltig" & vbNewLine _
                                  & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Writes the EhtNeuVoraus column into each unit record as the new advance payment. It runs
    ''' only when HObjEM is not "E", RadioAbr4NeueVorausN is unchecked and the user answers Yes.
    ''' </summary>
    Private Sub SubAbr4EndgNeueVorauszahlungen()
        'Sub Abr4EndgNeueVorauszahlungen in Stammdaten(Mieter) übernehmen
        'letzte Änderung 08.04.2011
        Try
            'Ändern der Vorauszahlungen des Mieters in dessen Stammdaten
400:        If H5PKonst.HObjEM = "E" Then Exit Sub
            If RadioAbr4NeueVorausN.Checked = True Then Exit Sub
            ' All three early exits come before the wait cursor is set, so they have no cursor to
            ' restore.
            If MsgBox("neue Vorauszahlungen für " & H5PKonst.HTextBkOderNkVoll & " In die Stammdaten des Mieters übernehmen ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, H5PKonst.HProgBez) = MsgBoxResult.No Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            'Neue Nkosten der Ehtsätze in den Stammdaten übernehmen
            H5PALLG2.SubEht6Open()
            ' The unit file is opened once before this loop and closed once after it, so the exit
            ' on a bad record number has to close it itself.
            For H5PKonst.IndEhtAnf = 0 To ListViewEhtNr.Items.Count - 1
                'EhtSatz aus der Liste holen und updaten
                LVItemEhtNr = ListViewEhtNr.Items(H5PKonst.IndEhtAnf)
                H5PKonst.HText1 = LVItemEhtNr.SubItems(KopfEhtNr.EhtSatzNr).Text
                If IsNumeric(H5PKonst.HText1) = False Then
                    MsgBox("Fehler In SubAbr4EndgNeueVorauszahlungen, falsche EhtSatzNr!")
                    FileClose(H5PKonst.DNr6Eht)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                H5PKonst.HEhtSatzNr = CInt(H5PKonst.HText1)
                H5PALLG2.SubEht6GetH()
                H5PKonst.HText1 = LVItemEhtNr.SubItems(KopfEhtNr.EhtNeuVoraus).Text
                ' A non-numeric new advance leaves HEhtMLNK and HEhtMLHz as they were, but
                ' SubEht6PutH still writes the record back.
                If IsNumeric(H5PKonst.HText1) Then
                    H5PKonst.HEhtMLNK = CDec(H5PKonst.HText1)
                    H5PKonst.HEhtMLHz = 0.0
                End If
                H5PALLG2.SubEht6PutH()
            Next
            FileClose(H5PKonst.DNr6Eht)
            Me.Cursor = Cursors.Default
        Catch excetherror As Exception
            H5PKonst.HSubFehlerText1 = "Fehler In der Routine " & Me.Name & ".SubAbr4EndgNeueVorauszahlungen !" & vbNewLine _
                                  & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region

End Class
