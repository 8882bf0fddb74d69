' Builds the distribution rows of the Wirtschaftsplan for one unit, working entirely through
' shared fields on H5PKonst and form fields rather than parameters or return values.
' SubWPla5Zeilen walks cost carriers 1 to 99 and loads each nonzero planned amount, with its
' distribution key and E1M2 flag, into H5PKonst. It then hands control to SubWPla5Aufteilung. That
' method picks the object total and the unit's base that fit the key, and lets SubWPla5BetrAntWoh
' leave the unit's portion in HFRe4. It copies that portion to HWB5 and writes a row through
' SubWPla5Einzelzeile; manual keys use a stored per-carrier amount instead. SubWPla5ZwSumme
' appends a subtotal row from sums that must already be accumulated, and every method ends the
' whole program on any exception after reporting the last line label reached.
Partial Friend Class H5PWPla5
    Inherits System.Windows.Forms.Form

    'Die Routine dient der Anzeige von Wirtschaftsplan.
#Region "Wirtschaftsplan anzeigen 5"
    '-------------------------------------------------------------------------------
    'Die Routine dient der Aufteilung der Kostentraeger 
    '-------------------------------------------------------------------------------
    Private Sub SubWPla5Zeilen()
        ' The numeric label 78 just below is what Err.Erl reports in the error text if anything in
        ' this loop throws, because Erl returns the most recent line label passed before the
        ' failure.
        Try
78:
            ' The loop counter is the shared field H5PKonst.Z2, not a local, because
            ' SubWPla5Aufteilung reads Z2 to pick the manual amount for the current carrier;
            ' nothing called from inside the loop may change Z2, or the loop would skip or repeat
            ' carriers.
            For H5PKonst.Z2 = 1 To 99
                H5PKonst.HVKtoNr = H5PKonst.Z2                                          'KostentraegerNr 
                H5PKonst.HVKtoAus = H5PKonst.TVKtoWPla(H5PKonst.Z2)                     'Aufnahme des Betrags in Neuer Ausgabewert 
                ' A carrier with a planned amount of 0 produces no row at all and is skipped
                ' before its key or flag is even read, so stale key values from the previous
                ' carrier stay in HVKtoVer until the next nonzero one.
                If H5PKonst.HVKtoAus = 0 Then Continue For
                ' HWBa receives the previous-year value with its sign flipped, for example
                ' TVKtoAlt 250 gives -250; it is set for every nonzero carrier, whether or not the
                ' object type later lets the carrier through.
                HWBa = H5PKonst.TVKtoAlt(H5PKonst.Z2) * (-1)
                'Aufnahme weiterer Werte aus der Tabelle TVKto 
                H5PKonst.HVKtoVer = H5PKonst.TVKtoVer(H5PKonst.Z2)                 'Verteilerschluessel-Nr 
                ' The E1M2 flag copied here is what the E branch below compares against IndAbrE1M2
                ' to decide whether this carrier belongs to the current settlement.
                H5PKonst.HVKtoE1M2 = H5PKonst.TVKtoE1M2(H5PKonst.Z2)               'KostentraegerE1M2 
                'Nicht im Objekt benötigte Kostenträger ausschalten. 
                If H5PKonst.HObjEM = "E" Then
                    ' For object type E, only carriers whose E1M2 flag equals IndAbrE1M2 are
                    ' distributed; a carrier whose flag differs is left out and gets no row, even
                    ' with a nonzero amount.
                    If H5PKonst.IndAbrE1M2 = H5PKonst.HVKtoE1M2 Then
                        HTextSpalte1 = H5PKonst.TVKtoKurz(H5PKonst.Z2)
                        ' HWB1 and HFRe1 both get the full carrier amount; SubWPla5Aufteilung
                        ' fills HFRe2 and HFRe5 next to it before SubWPla5BetrAntWoh runs, so
                        ' HFRe1 must be set first.
                        H5PKonst.HWB1 = H5PKonst.HVKtoAus
                        H5PKonst.HFRe1 = H5PKonst.HVKtoAus
                        ' SubWPla5Aufteilung takes no arguments: it reads HVKtoVer, Z2,
                        ' HTextSpalte1 and the HWB1/HFRe1 values just set, so all of them must be
                        ' in place before this call.
                        SubWPla5Aufteilung()
                    End If
                End If
                ' Object type M distributes every nonzero carrier without the E1M2 filter. An
                ' HObjEM value other than E or M matches neither branch and produces no rows for
                ' any carrier.
                If H5PKonst.HObjEM = "M" Then
                    HTextSpalte1 = H5PKonst.TVKtoKurz(H5PKonst.Z2)
                    H5PKonst.HWB1 = H5PKonst.HVKtoAus
                    H5PKonst.HFRe1 = H5PKonst.HVKtoAus
                    SubWPla5Aufteilung()
                End If
            Next H5PKonst.Z2
        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed, here 78, so the message at least names
            ' the routine and that the failure happened inside the carrier loop.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
            ".SubWPla5Zeilen!" & vbCrLf &
            "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            ' FileClose without arguments closes every file opened through the VB FileOpen
            ' functions, and End then stops the whole application at once, so no caller ever sees
            ' this exception.
            FileClose()
            End
        End Try
    End Sub
    '-------------------------------------------------------------------------------
    'Die Routine dient der Aufteilung der Kostentraeger 
    '-------------------------------------------------------------------------------
    Private Sub SubWPla5Aufteilung()
        ' The labels 200, 300 and 400 split this method into the key 1–7 blocks, the key 8–28
        ' blocks and the manual block, so Err.Erl in the error text narrows down which group
        ' failed.
        Try
200:
            'Aufteilung Einheiten 
            If H5PKonst.HVKtoVer = 1 Then
                ' Each key block sets the same five fields. HWB2 holds the object-wide total and
                ' HWB3 this unit's part for the displayed row, HFRe2 and HFRe5 carry the same pair
                ' as input to SubWPla5BetrAntWoh, and HText2 takes the key's label from TVerTK8 at
                ' the key's own index. For key 1 both come from unit counts, for example 8 units
                ' in the object and 1 for this unit.
                H5PKonst.HWB2 = H5PKonst.HObjEhtAnz
                H5PKonst.HText2 = H5PKonst.TVerTK8(1)
                H5PKonst.HWB3 = H5PKonst.HEhtEhtAnz
                H5PKonst.HFRe2 = H5PKonst.HObjEhtAnz                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtEhtAnz
                ' SubWPla5BetrAntWoh leaves the unit's portion in HFRe4, which the next line
                ' copies to HWB5. The order matters: fill inputs, calculate, copy, then write.
                ' SubWPla5Einzelzeile takes no arguments and works from the shared fields as they
                ' stand.
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Aufteilung Gara 
            If H5PKonst.HVKtoVer = 2 Then
                ' Keys 2, 3 and 4 repeat the key 1 pattern with garage count, square metres and
                ' usable area, each time pairing the object total with the unit's own value.
                H5PKonst.HWB2 = H5PKonst.HObjGarAnz
                H5PKonst.HText2 = H5PKonst.TVerTK8(2)
                H5PKonst.HWB3 = H5PKonst.HEhtGarAnz
                H5PKonst.HFRe2 = H5PKonst.HObjGarAnz                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtGarAnz
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Aufteilung Qm 
            If H5PKonst.HVKtoVer = 3 Then
                H5PKonst.HWB2 = H5PKonst.HObjQM
                H5PKonst.HText2 = H5PKonst.TVerTK8(3)
                H5PKonst.HWB3 = H5PKonst.HEhtQM
                H5PKonst.HFRe2 = H5PKonst.HObjQM                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtQM
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Aufteilung Qm Nutzfläche 
            If H5PKonst.HVKtoVer = 4 Then
                H5PKonst.HWB2 = H5PKonst.HObjNFl
                H5PKonst.HText2 = H5PKonst.TVerTK8(4)
                H5PKonst.HWB3 = H5PKonst.HEhtNFl
                H5PKonst.HFRe2 = H5PKonst.HObjNFl                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtNFl
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Aufteilung Personen 
            If H5PKonst.HVKtoVer = 5 Then
                ' For the person keys 5 to 7, the object total comes from the form fields
                ' HSuPers1, HSuPers2 or HSuPers3. The unit's own figure is read from column 8, 9
                ' or 10 of the current unit row LVItemEhtNr, which must be set before this method
                ' runs.
                H5PKonst.HWB2 = HSuPers1
                H5PKonst.HText2 = H5PKonst.TVerTK8(5)
                H5PKonst.HWB3 = 0
                ' HWB3 starts at 0 and only takes the cell value if IsNumeric accepts the text, so
                ' an empty or non-numeric cell gives a unit base of 0 instead of an exception; for
                ' example "3" gives 3, while "" leaves 0.
                If IsNumeric(LVItemEhtNr.SubItems.Item(8).Text) Then H5PKonst.HWB3 = H5PKonst.HWB3 +
                    CDec(LVItemEhtNr.SubItems.Item(8).Text)
                H5PKonst.HFRe2 = HSuPers1                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                ' HFRe5 is copied from HWB3 only after the cell has been parsed, so the
                ' calculation uses exactly the figure that the row shows.
                H5PKonst.HFRe5 = H5PKonst.HWB3
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Aufteilung Personenfaktor 
            If H5PKonst.HVKtoVer = 6 Then
                ' Key 6 follows the same parsing rule as key 5, but reads column 9 of the unit row
                ' and uses HSuPers2 as the object total.
                H5PKonst.HWB2 = HSuPers2
                H5PKonst.HText2 = H5PKonst.TVerTK8(6)
                H5PKonst.HWB3 = 0
                If IsNumeric(LVItemEhtNr.SubItems.Item(9).Text) Then H5PKonst.HWB3 = H5PKonst.HWB3 +
                    CDec(LVItemEhtNr.SubItems.Item(9).Text)
                H5PKonst.HFRe2 = HSuPers2                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HWB3
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Aufteilung Personen/Zone 
            If H5PKonst.HVKtoVer = 7 Then
                ' Key 7 reads column 10 of the unit row and uses HSuPers3 as the object total; a
                ' non-numeric cell again leaves the unit base at 0.
                H5PKonst.HWB2 = HSuPers3
                H5PKonst.HText2 = H5PKonst.TVerTK8(7)
                H5PKonst.HWB3 = 0
                If IsNumeric(LVItemEhtNr.SubItems.Item(10).Text) Then H5PKonst.HWB3 = H5PKonst.HWB3 +
                    CDec(LVItemEhtNr.SubItems.Item(10).Text)
                H5PKonst.HFRe2 = HSuPers3                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HWB3
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If '-----------------------------------------------------------------
300:
            'Linearfaktor 
            If H5PKonst.HVKtoVer = 8 Then
                ' Factor keys 8 and 9 use a fixed total of 100 against the unit's percentage
                ' HEhtProz1 or HEhtProz2. For example, HEhtProz1 = 12.5 puts 12.5 into HWB3 beside
                ' 100 in HWB2.
                H5PKonst.HWB2 = 100
                H5PKonst.HText2 = H5PKonst.TVerTK8(8)
                H5PKonst.HWB3 = H5PKonst.HEhtProz1
                H5PKonst.HFRe2 = 100                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtProz1
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Flaechenfaktor 
            If H5PKonst.HVKtoVer = 9 Then
                H5PKonst.HWB2 = 100
                H5PKonst.HText2 = H5PKonst.TVerTK8(9)
                H5PKonst.HWB3 = H5PKonst.HEhtProz2
                H5PKonst.HFRe2 = 100                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtProz2
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Aufteilung Garage 1 
            If H5PKonst.HVKtoVer = 10 Then
                ' Keys 10 to 14 each have their own garage object/unit pair HObjGA1..5 and
                ' HEhtGA1..5, and each reads its label from TVerTK8 at the key's own index.
                H5PKonst.HWB2 = H5PKonst.HObjGA1
                H5PKonst.HText2 = H5PKonst.TVerTK8(10)
                H5PKonst.HWB3 = H5PKonst.HEhtGA1
                H5PKonst.HFRe2 = H5PKonst.HObjGA1                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtGA1
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Aufteilung Garage 2 
            If H5PKonst.HVKtoVer = 11 Then
                H5PKonst.HWB2 = H5PKonst.HObjGA2
                H5PKonst.HText2 = H5PKonst.TVerTK8(11)
                H5PKonst.HWB3 = H5PKonst.HEhtGA2
                H5PKonst.HFRe2 = H5PKonst.HObjGA2                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtGA2
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Aufteilung Garage 3 
            If H5PKonst.HVKtoVer = 12 Then
                H5PKonst.HWB2 = H5PKonst.HObjGA3
                H5PKonst.HText2 = H5PKonst.TVerTK8(12)
                H5PKonst.HWB3 = H5PKonst.HEhtGA3
                H5PKonst.HFRe2 = H5PKonst.HObjGA3                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtGA3
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Aufteilung Garage 4 
            If H5PKonst.HVKtoVer = 13 Then
                H5PKonst.HWB2 = H5PKonst.HObjGA4
                H5PKonst.HText2 = H5PKonst.TVerTK8(13)
                H5PKonst.HWB3 = H5PKonst.HEhtGA4
                H5PKonst.HFRe2 = H5PKonst.HObjGA4                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtGA4
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Aufteilung Garage 5 
            If H5PKonst.HVKtoVer = 14 Then
                H5PKonst.HWB2 = H5PKonst.HObjGA5
                H5PKonst.HText2 = H5PKonst.TVerTK8(14)
                H5PKonst.HWB3 = H5PKonst.HEhtGA5
                H5PKonst.HFRe2 = H5PKonst.HObjGA5                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtGA5
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If

            'Aufteilung Zusatz1 
            If H5PKonst.HVKtoVer = 15 Then
                ' Keys 15 to 21 use the additional pairs HObjZus1..7 and HEhtZus1..7, with the key
                ' number doubling as the TVerTK8 label index.
                H5PKonst.HWB2 = H5PKonst.HObjZus1
                H5PKonst.HText2 = H5PKonst.TVerTK8(15)
                H5PKonst.HWB3 = H5PKonst.HEhtZus1
                H5PKonst.HFRe2 = H5PKonst.HObjZus1                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtZus1
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Aufteilung Zusatz2 
            If H5PKonst.HVKtoVer = 16 Then
                H5PKonst.HWB2 = H5PKonst.HObjZus2
                H5PKonst.HText2 = H5PKonst.TVerTK8(16)
                H5PKonst.HWB3 = H5PKonst.HEhtZus2
                H5PKonst.HFRe2 = H5PKonst.HObjZus2                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtZus2
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Aufteilung Zusatz3 
            If H5PKonst.HVKtoVer = 17 Then
                H5PKonst.HWB2 = H5PKonst.HObjZus3
                H5PKonst.HText2 = H5PKonst.TVerTK8(17)
                H5PKonst.HWB3 = H5PKonst.HEhtZus3
                H5PKonst.HFRe2 = H5PKonst.HObjZus3                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtZus3
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Aufteilung Zusatz4 
            If H5PKonst.HVKtoVer = 18 Then
                H5PKonst.HWB2 = H5PKonst.HObjZus4
                H5PKonst.HText2 = H5PKonst.TVerTK8(18)
                H5PKonst.HWB3 = H5PKonst.HEhtZus4
                H5PKonst.HFRe2 = H5PKonst.HObjZus4                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtZus4
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Aufteilung Zusatz5 
            If H5PKonst.HVKtoVer = 19 Then
                H5PKonst.HWB2 = H5PKonst.HObjZus5
                H5PKonst.HText2 = H5PKonst.TVerTK8(19)
                H5PKonst.HWB3 = H5PKonst.HEhtZus5
                H5PKonst.HFRe2 = H5PKonst.HObjZus5                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtZus5
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Aufteilung Zusatz6 
            If H5PKonst.HVKtoVer = 20 Then
                H5PKonst.HWB2 = H5PKonst.HObjZus6
                H5PKonst.HText2 = H5PKonst.TVerTK8(20)
                H5PKonst.HWB3 = H5PKonst.HEhtZus6
                H5PKonst.HFRe2 = H5PKonst.HObjZus6                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtZus6
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Aufteilung Zusatz7 
            If H5PKonst.HVKtoVer = 21 Then
                H5PKonst.HWB2 = H5PKonst.HObjZus7
                H5PKonst.HText2 = H5PKonst.TVerTK8(21)
                H5PKonst.HWB3 = H5PKonst.HEhtZus7
                H5PKonst.HFRe2 = H5PKonst.HObjZus7                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtZus7
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
            'Stellplaetze 
            If H5PKonst.HVKtoVer = 28 Then
                ' Parking spaces use key 28, outside the run of numbered keys 10 to 21, because
                ' numbers 22 to 27 belong to the manual range handled below.
                H5PKonst.HWB2 = H5PKonst.HObjStpAnz
                H5PKonst.HText2 = H5PKonst.TVerTK8(28)
                H5PKonst.HWB3 = H5PKonst.HEhtStpAnz
                H5PKonst.HFRe2 = H5PKonst.HObjStpAnz                 'AngFremdrechnung mit Faktor (WS/MZ usw.)
                H5PKonst.HFRe5 = H5PKonst.HEhtStpAnz
                SubWPla5BetrAntWoh()                      'Anteil an den Umlagekosten berechnen 
                H5PKonst.HWB5 = H5PKonst.HFRe4                                   'Umlagebetrag Post2 eintragen 
                SubWPla5Einzelzeile()
            End If
400:
            'Aufteilung manuell 
            If (H5PKonst.HVKtoVer >= 22 And H5PKonst.HVKtoVer <= 27) Or
                (H5PKonst.HVKtoVer >= 61 And H5PKonst.HVKtoVer <= 63) Then
                ' Manual keys 22 to 27 and 61 to 63 skip SubWPla5BetrAntWoh: HWB2 and HWB3 are
                ' zeroed, and HWB5 takes a stored amount instead of a computed share. A key number
                ' matching no block, such as 0, 29 to 60 or above 63, writes no row. Since every
                ' block tests a different value, one call writes at most one row.
                H5PKonst.HWB2 = 0
                ' The label comes from TVerTK8 entry 27 for every manual key, whichever of 22 to
                ' 27 or 61 to 63 the carrier actually uses.
                H5PKonst.HText2 = H5PKonst.TVerTK8(27)
                H5PKonst.HWB3 = 0
                ' The manual amount is chosen by the carrier number Z2, not by the key. For
                ' example, carrier 5 with manual key 23 takes HEhtManAWPla05. Z2 only runs from 1
                ' to 99 in SubWPla5Zeilen, so every value it reaches has a case here.
                Select Case H5PKonst.Z2
                    Case 1
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla01
                    Case 2
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla02
                    Case 3
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla03
                    Case 4
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla04
                    Case 5
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla05
                    Case 6
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla06
                    Case 7
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla07
                    Case 8
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla08
                    Case 9
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla09
                    Case 10
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla10
                    Case 11
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla11
                    Case 12
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla12
                    Case 13
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla13
                    Case 14
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla14
                    Case 15
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla15
                    Case 16
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla16
                    Case 17
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla17
                    Case 18
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla18
                    Case 19
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla19
                    Case 20
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla20
                    Case 21
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla21
                    Case 22
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla22
                    Case 23
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla23
                    Case 24
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla24
                    Case 25
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla25
                    Case 26
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla26
                    Case 27
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla27
                    Case 28
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla28
                    Case 29
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla29
                    Case 30
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla30
                    Case 31
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla31
                    Case 32
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla32
                    Case 33
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla33
                    Case 34
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla34
                    Case 35
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla35
                    Case 36
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla36
                    Case 37
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla37
                    Case 38
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla38
                    Case 39
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla39
                    Case 40
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla40
                    Case 41
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla41
                    Case 42
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla42
                    Case 43
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla43
                    Case 44
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla44
                    Case 45
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla45
                    Case 46
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla46
                    Case 47
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla47
                    Case 48
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla48
                    Case 49
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla49
                    Case 50
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla50
                    Case 51
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla51
                    Case 52
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla52
                    Case 53
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla53
                    Case 54
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla54
                    Case 55
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla55
                    Case 56
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla56
                    Case 57
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla57
                    Case 58
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla58
                    Case 59
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla59
                    Case 60
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla60
                    Case 61
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla61
                    Case 62
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla62
                    Case 63
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla63
                    Case 64
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla64
                    Case 65
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla65
                    Case 66
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla66
                    Case 67
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla67
                    Case 68
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla68
                    Case 69
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla69
                    Case 70
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla70
                    Case 71
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla71
                    Case 72
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla72
                    Case 73
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla73
                    Case 74
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla74
                    Case 75
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla75
                    Case 76
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla76
                    Case 77
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla77
                    Case 78
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla78
                    Case 79
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla79
                    Case 80
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla80
                    Case 81
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla81
                    Case 82
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla82
                    Case 83
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla83
                    Case 84
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla84
                    Case 85
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla85
                    Case 86
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla86
                    Case 87
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla87
                    Case 88
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla88
                    Case 89
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla89
                    Case 90
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla90
                    Case 91
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla91
                    Case 92
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla92
                    Case 93
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla93
                    Case 94
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla94
                    Case 95
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla95
                    Case 96
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla96
                    Case 97
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla97
                    Case 98
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla98
                    Case 99
                        H5PKonst.HWB5 = H5PKonst.HEhtManAWPla99
                End Select
                ' HFRe4 is not recalculated on this path, so HWB5 comes only from the HEhtManAWPla
                ' field selected above, and the HFRe2/HFRe5 values keep whatever they held before.
                SubWPla5Einzelzeile()
            End If                       'Nur fuer Verteilerschluessel 22 bis 27 und 61 bis 63 
        Catch ex As Exception
            ' Err.Erl reports 200, 300 or 400 depending on the last label passed, which shows
            ' whether the failure came from the person keys, the factor and garage keys or the
            ' manual block.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
             ".SubWPla5Aufteilung!" & vbCrLf &
             "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            ' As in SubWPla5Zeilen, all open files are closed and the application ends, so a
            ' failure in one key block stops the whole plan rather than skipping the carrier.
            FileClose()
            End
        End Try

    End Sub
    '-------------------------------------------------------------------------------
    'Die Routine dient der Anzeige der Zwischensumme in der ListView 
    '-------------------------------------------------------------------------------
    Private Sub SubWPla5ZwSumme()
        ' The label 170 is what Err.Erl reports if building the subtotal row throws.
        Try
170:
            ' The subtotal row mirrors the column layout of the detail rows: label, previous year,
            ' new value, three empty unit and tenant columns, then the share. Each SubItems.Add
            ' must stay in this order, or values shift into the wrong columns.
            LVItemWPla = ListViewWPla.Items.Add("Zwischensumme")          'Mit Text 'Kontonr 
            ' WhiteSmoke background with black text sets the subtotal apart from the detail rows
            ' around it in ListViewWPla.
            LVItemWPla.BackColor = Color.WhiteSmoke
            LVItemWPla.ForeColor = Color.Black
            'Vorjahr 
            H5PKonst.HNumD = H5PKonst.HSuAlt
            ' HNumD serves as the holding field for each value before FunNumDru72 formats it for
            ' display. HSuAlt, HSuNeu and HWSu1 are read as they stand, so they must already be
            ' accumulated before this method is called.
            LVItemWPla.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
            'Neu 
            H5PKonst.HNumD = H5PKonst.HSuNeu
            LVItemWPla.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
            ' These three placeholder cells keep the subtotal's share figure in the same column as
            ' the share of the detail rows.
            LVItemWPla.SubItems.Add(CStr(Nothing))                         'Einheitennummer 
            LVItemWPla.SubItems.Add(CStr(Nothing))                         'Einheitenbuchstabe 
            LVItemWPla.SubItems.Add(CStr(Nothing))                         'Mieter 
            'Betrag anteilig 
            H5PKonst.HNumD = HWSu1
            ' HWSu1 fills the share column, giving the accumulated unit portion for the carriers
            ' listed above this row.
            LVItemWPla.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
        Catch ex As Exception
            ' Err.Erl reports 170 here, after which the shared error routine shows the text, all
            ' files are closed and the program ends.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
             ".SubWPla5ZwSumme!" & vbCrLf &
             "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

#End Region
End Class
