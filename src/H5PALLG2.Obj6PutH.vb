' Opens the per-object random-access data file and writes the object's header record into it.
' SubObj6Open builds the file name from H6ObjNr, takes a free file number into DNr6Obj and opens
' the file with record length HObj6SatzLen. SubObj6PutH then fills the shared structure H6DObjSatz
' from the module-level HObj* variables and writes it as record 1 through that same DNr6Obj.
' SubObj6Open must therefore run before SubObj6PutH, and neither routine closes the file on
' success. On any error, both routines report it and then stop the whole program.
Partial Module H5PALLG2

    ''' <summary>
    ''' Takes no parameters. Its inputs are H6ObjNr, Haus6DatenLw and HObj6SatzLen, and its outputs
    ''' are HDatei1, HDatei36 and the open file number in DNr6Obj.
    ''' </summary>
    Public Sub SubObj6Open()
        '==================================================================================================================
        '   Datei Objekt - (Parameterlost)
        '==================================================================================================================
50:     Try    'Fehlerabfang eingeschaltet ================================

            ' HDatei1 is shared state and is overwritten here with the object number, so any
            ' earlier value in it is lost.
            HDatei1 = H6ObjNr
            ' The full path below is a plain concatenation of Haus6DatenLw, this name and "OBT"
            ' with no separator added, so any path separator or dot must already be part of those
            ' values.
            HDatei36 = FunDatei6Name(HDatei1)

            ' FreeFile returns a file number not currently in use. It is kept in DNr6Obj because
            ' SubObj6PutH writes through it later.
            DNr6Obj = FreeFile()

            ' Random mode with record length HObj6SatzLen makes record numbers address fixed-size
            ' slots, and it creates the file if it does not exist. The length must be at least the
            ' size H6DObjSatz needs on disk, or the FilePut in SubObj6PutH fails.
            FileOpen(DNr6Obj, Haus6DatenLw & HDatei36 & "OBT", OpenMode.Random, _
            OpenAccess.ReadWrite, OpenShare.Default, HObj6SatzLen)

        Catch ex As Exception    'Fehlerbehandlung ==========================
            ' Err.Erl reports a numeric line label, and the only one in this routine is the 50
            ' before the Try. The text therefore locates the routine, not the failing statement.
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubObj6Open !" & vbCrLf & _
        "Fehlerzeile = " & Err.Erl
            ' HSubFehlerText1 is shared, so it has to hold the message before SubFehlermeldung is
            ' called.
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened with FileOpen, not just
            ' DNr6Obj. End then stops the whole application, so no caller ever sees a failure
            ' return from this routine.
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Writes the header record. It requires SubObj6Open to have opened DNr6Obj first, and callers
    ''' must set every HObj* variable it copies beforehand.
    ''' </summary>
    Public Sub SubObj6PutH()
        '==================================================================================================================
        '   Datei Objekt - (Parameterlost)
        '==================================================================================================================
60:     Try    'Fehlerabfang eingeschaltet ================================

            ' This is the only field set from a literal rather than an HObj* variable, so every
            ' record written here carries "OBJ61" in ObjSKZ.
            H6DObjSatz.ObjSKZ = "OBJ61"
            ' From here on each field is a one-to-one copy. Because H6DObjSatz is shared, any
            ' field not assigned in this routine keeps whatever it held from earlier use.
            H6DObjSatz.ObjEM = HObjEM
            H6DObjSatz.ObjStr = HObjStr
            H6DObjSatz.ObjPLZ = HObjPLZ
            H6DObjSatz.ObjOrt = HObjOrt
            H6DObjSatz.ObjEigen1 = HObjEigen1
            H6DObjSatz.ObjEigen2 = HObjEigen2
            H6DObjSatz.ObjEigenLand = HObjEigenLand
            H6DObjSatz.ObjEigenStr = HObjEigenStr
            H6DObjSatz.ObjEigenPLZ = HObjEigenPLZ
            H6DObjSatz.ObjEigenOrt = HObjEigenOrt
            H6DObjSatz.ObjlNKAbr = HObjlNKAbr
            H6DObjSatz.ObjlHzAbr = HObjlHzAbr
            H6DObjSatz.ObjlSich = HObjlSich
            H6DObjSatz.ObjlSoll = HObjlSoll
            H6DObjSatz.ObjlLast = HObjlLast
            H6DObjSatz.ObjlZahl = HObjlZahl
            H6DObjSatz.ObjUStIdNr = HObjUstIdNr
            H6DObjSatz.ObjBem01 = HObjBem01
            H6DObjSatz.ObjTermi01 = HObjTermi01
            H6DObjSatz.ObjBem02 = HObjBem02
            H6DObjSatz.ObjTermi02 = HObjTermi02
            H6DObjSatz.ObjBem03 = HObjBem03
            H6DObjSatz.ObjTermi03 = HObjTermi03
            H6DObjSatz.ObjBem04 = HObjBem04
            H6DObjSatz.ObjTermi04 = HObjTermi04
            H6DObjSatz.ObjBem05 = HObjBem05
            H6DObjSatz.ObjTermi05 = HObjTermi05
            H6DObjSatz.ObjBem06 = HObjBem06
            H6DObjSatz.ObjTermi06 = HObjTermi06
            H6DObjSatz.ObjWaehr4 = HObjWaehr4
            ' Bank data repeats as six blocks numbered 1 to 6. Each block has Anf, Bez, BLZ, Kto,
            ' KtoInh, a BevBank JN value and five AltZahl SatzNr values, so a seventh block would
            ' need new structure fields and matching HObj variables.
            H6DObjSatz.ObjBkAnf1 = HObjBkAnf1
            H6DObjSatz.ObjBkBez1 = HObjBkBez1
            H6DObjSatz.ObjBkBLZ1 = HObjBkBLZ1
            H6DObjSatz.ObjBkKto1 = HObjBkKto1
            H6DObjSatz.ObjBkKtoInh1 = HObjBkKtoInh1
            H6DObjSatz.ObjBevBank1JN = HObjBevBank1JN
            H6DObjSatz.ObjBk1AltZahl1SatzNr = HObjBk1AltZahl1SatzNr
            H6DObjSatz.ObjBk1AltZahl2SatzNr = HObjBk1AltZahl2SatzNr
            H6DObjSatz.ObjBk1AltZahl3SatzNr = HObjBk1AltZahl3SatzNr
            H6DObjSatz.ObjBk1AltZahl4SatzNr = HObjBk1AltZahl4SatzNr
            H6DObjSatz.ObjBk1AltZahl5SatzNr = HObjBk1AltZahl5SatzNr
            H6DObjSatz.ObjBkAnf2 = HObjBkAnf2
            H6DObjSatz.ObjBkBez2 = HObjBkBez2
            H6DObjSatz.ObjBkBLZ2 = HObjBkBLZ2
            H6DObjSatz.ObjBkKto2 = HObjBkKto2
            H6DObjSatz.ObjBkKtoInh2 = HObjBkKtoInh2
            H6DObjSatz.ObjBevBank2JN = HObjBevBank2JN
            H6DObjSatz.ObjBk2AltZahl1SatzNr = HObjBk2AltZahl1SatzNr
            H6DObjSatz.ObjBk2AltZahl2SatzNr = HObjBk2AltZahl2SatzNr
            H6DObjSatz.ObjBk2AltZahl3SatzNr = HObjBk2AltZahl3SatzNr
            H6DObjSatz.ObjBk2AltZahl4SatzNr = HObjBk2AltZahl4SatzNr
            H6DObjSatz.ObjBk2AltZahl5SatzNr = HObjBk2AltZahl5SatzNr
            H6DObjSatz.ObjBkAnf3 = HObjBkAnf3
            H6DObjSatz.ObjBkBez3 = HObjBkBez3
            H6DObjSatz.ObjBkBLZ3 = HObjBkBLZ3
            H6DObjSatz.ObjBkKto3 = HObjBkKto3
            H6DObjSatz.ObjBkKtoInh3 = HObjBkKtoInh3
            H6DObjSatz.ObjBevBank3JN = HObjBevBank3JN
            H6DObjSatz.ObjBk3AltZahl1SatzNr = HObjBk3AltZahl1SatzNr
            H6DObjSatz.ObjBk3AltZahl2SatzNr = HObjBk3AltZahl2SatzNr
            H6DObjSatz.ObjBk3AltZahl3SatzNr = HObjBk3AltZahl3SatzNr
            H6DObjSatz.ObjBk3AltZahl4SatzNr = HObjBk3AltZahl4SatzNr
            H6DObjSatz.ObjBk3AltZahl5SatzNr = HObjBk3AltZahl5SatzNr
            H6DObjSatz.ObjBkAnf4 = HObjBkAnf4
            H6DObjSatz.ObjBkBez4 = HObjBkBez4
            H6DObjSatz.ObjBkBLZ4 = HObjBkBLZ4
            H6DObjSatz.ObjBkKto4 = HObjBkKto4
            H6DObjSatz.ObjBkKtoInh4 = HObjBkKtoInh4
            H6DObjSatz.ObjBevBank4JN = HObjBevBank4JN
            H6DObjSatz.ObjBk4AltZahl1SatzNr = HObjBk4AltZahl1SatzNr
            H6DObjSatz.ObjBk4AltZahl2SatzNr = HObjBk4AltZahl2SatzNr
            H6DObjSatz.ObjBk4AltZahl3SatzNr = HObjBk4AltZahl3SatzNr
            H6DObjSatz.ObjBk4AltZahl4SatzNr = HObjBk4AltZahl4SatzNr
            H6DObjSatz.ObjBk4AltZahl5SatzNr = HObjBk4AltZahl5SatzNr
            H6DObjSatz.ObjBkAnf5 = HObjBkAnf5
            H6DObjSatz.ObjBkBez5 = HObjBkBez5
            H6DObjSatz.ObjBkBLZ5 = HObjBkBLZ5
            H6DObjSatz.ObjBkKto5 = HObjBkKto5
            H6DObjSatz.ObjBkKtoInh5 = HObjBkKtoInh5
            H6DObjSatz.ObjBevBank5JN = HObjBevBank5JN
            H6DObjSatz.ObjBk5AltZahl1SatzNr = HObjBk5AltZahl1SatzNr
            H6DObjSatz.ObjBk5AltZahl2SatzNr = HObjBk5AltZahl2SatzNr
            H6DObjSatz.ObjBk5AltZahl3SatzNr = HObjBk5AltZahl3SatzNr
            H6DObjSatz.ObjBk5AltZahl4SatzNr = HObjBk5AltZahl4SatzNr
            H6DObjSatz.ObjBk5AltZahl5SatzNr = HObjBk5AltZahl5SatzNr
            H6DObjSatz.ObjBkAnf6 = HObjBkAnf6
            H6DObjSatz.ObjBkBez6 = HObjBkBez6
            H6DObjSatz.ObjBkBLZ6 = HObjBkBLZ6
            H6DObjSatz.ObjBkKto6 = HObjBkKto6
            H6DObjSatz.ObjBkKtoInh6 = HObjBkKtoInh6
            H6DObjSatz.ObjBevBank6JN = HObjBevBank6JN
            H6DObjSatz.ObjBk6AltZahl1SatzNr = HObjBk6AltZahl1SatzNr
            H6DObjSatz.ObjBk6AltZahl2SatzNr = HObjBk6AltZahl2SatzNr
            H6DObjSatz.ObjBk6AltZahl3SatzNr = HObjBk6AltZahl3SatzNr
            H6DObjSatz.ObjBk6AltZahl4SatzNr = HObjBk6AltZahl4SatzNr
            H6DObjSatz.ObjBk6AltZahl5SatzNr = HObjBk6AltZahl5SatzNr
            ' Four numbered Rueck pairs follow, each with Bez and Anf.
            H6DObjSatz.ObjRueckBez1 = HObjRueckBez1
            H6DObjSatz.ObjRueckAnf1 = HObjRueckAnf1
            H6DObjSatz.ObjRueckBez2 = HObjRueckBez2
            H6DObjSatz.ObjRueckAnf2 = HObjRueckAnf2
            H6DObjSatz.ObjRueckBez3 = HObjRueckBez3
            H6DObjSatz.ObjRueckAnf3 = HObjRueckAnf3
            H6DObjSatz.ObjRueckBez4 = HObjRueckBez4
            H6DObjSatz.ObjRueckAnf4 = HObjRueckAnf4
            H6DObjSatz.ObjEhtAnz = HObjEhtAnz
            H6DObjSatz.ObjGarAnz = HObjGarAnz
            H6DObjSatz.ObjQM = HObjQM
            H6DObjSatz.ObjNFl = HObjNFl
            H6DObjSatz.ObjStpAnz = HObjStpAnz
            ' Five GA slots follow, each holding a value plus its Name and Kurz.
            H6DObjSatz.ObjGA1 = HObjGA1
            H6DObjSatz.ObjGA1Name = HObjGA1Name
            H6DObjSatz.ObjGA1Kurz = HObjGA1Kurz
            H6DObjSatz.ObjGA2 = HObjGA2
            H6DObjSatz.ObjGA2Name = HObjGA2Name
            H6DObjSatz.ObjGA2Kurz = HObjGA2Kurz
            H6DObjSatz.ObjGA3 = HObjGA3
            H6DObjSatz.ObjGA3Name = HObjGA3Name
            H6DObjSatz.ObjGA3Kurz = HObjGA3Kurz
            H6DObjSatz.ObjGA4 = HObjGA4
            H6DObjSatz.ObjGA4Name = HObjGA4Name
            H6DObjSatz.ObjGA4Kurz = HObjGA4Kurz
            H6DObjSatz.ObjGA5 = HObjGA5
            H6DObjSatz.ObjGA5Name = HObjGA5Name
            H6DObjSatz.ObjGA5Kurz = HObjGA5Kurz
            ' The KBezZ fields cover single positions 1 to 5 and the combined 123, 234 and 345,
            ' all copied unchanged, so this routine keeps no consistency between them.
            H6DObjSatz.ObjKBezZ1 = HObjKBezZ1
            H6DObjSatz.ObjKBezZ2 = HObjKBezZ2
            H6DObjSatz.ObjKBezZ3 = HObjKBezZ3
            H6DObjSatz.ObjKBezZ4 = HObjKBezZ4
            H6DObjSatz.ObjKBezZ5 = HObjKBezZ5
            H6DObjSatz.ObjKBezZ123 = HObjKBezZ123
            H6DObjSatz.ObjKBezZ234 = HObjKBezZ234
            H6DObjSatz.ObjKBezZ345 = HObjKBezZ345
            ' Seven Zus values follow, each paired with its own KBezZus label.
            H6DObjSatz.ObjZus1 = HObjZus1
            H6DObjSatz.ObjKBezZus1 = HObjKBezZus1
            H6DObjSatz.ObjZus2 = HObjZus2
            H6DObjSatz.ObjKBezZus2 = HObjKBezZus2
            H6DObjSatz.ObjZus3 = HObjZus3
            H6DObjSatz.ObjKBezZus3 = HObjKBezZus3
            H6DObjSatz.ObjZus4 = HObjZus4
            H6DObjSatz.ObjKBezZus4 = HObjKBezZus4
            H6DObjSatz.ObjZus5 = HObjZus5
            H6DObjSatz.ObjKBezZus5 = HObjKBezZus5
            H6DObjSatz.ObjZus6 = HObjZus6
            H6DObjSatz.ObjKBezZus6 = HObjKBezZus6
            H6DObjSatz.ObjZus7 = HObjZus7
            H6DObjSatz.ObjKBezZus7 = HObjKBezZus7
            H6DObjSatz.ObjMahnUeb = HObjMahnUeb
            H6DObjSatz.ObjIhrAnsprechDruJN = HObjIhrAnsprechDruJN
            H6DObjSatz.ObjIhrAnsprechZ1 = HObjIhrAnsprechZ1
            H6DObjSatz.ObjIhrAnsprechZ2 = HObjIhrAnsprechZ2
            H6DObjSatz.ObjIhrAnsprechZ3 = HObjIhrAnsprechZ3
            ' R1 to R4 appear in four parallel groups (AltBetr, AltVer, WPlaBetr and WPlaVer), so
            ' adding a fifth slot means touching all four groups.
            H6DObjSatz.ObjR1AltBetr = HObjR1AltBetr
            H6DObjSatz.ObjR2AltBetr = HObjR2AltBetr
            H6DObjSatz.ObjR3AltBetr = HObjR3AltBetr
            H6DObjSatz.ObjR4AltBetr = HObjR4AltBetr
            H6DObjSatz.ObjR1AltVer = HObjR1AltVer
            H6DObjSatz.ObjR2AltVer = HObjR2AltVer
            H6DObjSatz.ObjR3AltVer = HObjR3AltVer
            H6DObjSatz.ObjR4AltVer = HObjR4AltVer
            H6DObjSatz.ObjR1WPlaBetr = HObjR1WPlaBetr
            H6DObjSatz.ObjR2WPlaBetr = HObjR2WPlaBetr
            H6DObjSatz.ObjR3WPlaBetr = HObjR3WPlaBetr
            H6DObjSatz.ObjR4WPlaBetr = HObjR4WPlaBetr
            H6DObjSatz.ObjR1WPlaVer = HObjR1WPlaVer
            H6DObjSatz.ObjR2WPlaVer = HObjR2WPlaVer
            H6DObjSatz.ObjR3WPlaVer = HObjR3WPlaVer
            H6DObjSatz.ObjR4WPlaVer = HObjR4WPlaVer
            H6DObjSatz.ObjMText1 = HObjMText1
            H6DObjSatz.ObjMText2 = HObjMText2
            H6DObjSatz.ObjMText3 = HObjMText3
            H6DObjSatz.ObjMText4 = HObjMText4
            H6DObjSatz.ObjMText5 = HObjMText5
            H6DObjSatz.ObjTextAbrZ1 = HObjTextAbrZ1
            H6DObjSatz.ObjTextAbrZ2 = HObjTextAbrZ2
            H6DObjSatz.ObjTextAbrZ3 = HObjTextAbrZ3
            H6DObjSatz.ObjTextAbrZ4 = HObjTextAbrZ4
            H6DObjSatz.ObjTextWPlaZ1 = HObjTextWPlaZ1
            H6DObjSatz.ObjTextWPlaZ2 = HObjTextWPlaZ2
            H6DObjSatz.ObjTextWPlaZ3 = HObjTextWPlaZ3
            H6DObjSatz.ObjTextWPlaZ4 = HObjTextWPlaZ4
            H6DObjSatz.ObjEigenTele1 = HObjEigenTele1
            H6DObjSatz.ObjEigenTele2 = HObjEigenTele2
            H6DObjSatz.ObjEigenHandy1 = HObjEigenHandy1
            H6DObjSatz.ObjEigenHandy2 = HObjEigenHandy2
            ' Bem07 to Bem16 and their Termi fields continue the 01 to 06 pairs set earlier.
            ' Assigning them separately does not matter, because FilePut lays the structure out in
            ' its declared field order, not in assignment order.
            H6DObjSatz.ObjBem07 = HObjBem07
            H6DObjSatz.ObjTermi07 = HObjTermi07
            H6DObjSatz.ObjBem08 = HObjBem08
            H6DObjSatz.ObjTermi08 = HObjTermi08
            H6DObjSatz.ObjBem09 = HObjBem09
            H6DObjSatz.ObjTermi09 = HObjTermi09
            H6DObjSatz.ObjBem10 = HObjBem10
            H6DObjSatz.ObjTermi10 = HObjTermi10
            H6DObjSatz.ObjBem11 = HObjBem11
            H6DObjSatz.ObjTermi11 = HObjTermi11
            H6DObjSatz.ObjBem12 = HObjBem12
            H6DObjSatz.ObjTermi12 = HObjTermi12
            H6DObjSatz.ObjBem13 = HObjBem13
            H6DObjSatz.ObjTermi13 = HObjTermi13
            H6DObjSatz.ObjBem14 = HObjBem14
            H6DObjSatz.ObjTermi14 = HObjTermi14
            H6DObjSatz.ObjBem15 = HObjBem15
            H6DObjSatz.ObjTermi15 = HObjTermi15
            H6DObjSatz.ObjBem16 = HObjBem16
            H6DObjSatz.ObjTermi16 = HObjTermi16
            ' IBAN and BIC belong to the same six numbered bank blocks as the fields above, even
            ' though they are assigned here.
            H6DObjSatz.ObjBkIBAN1 = HObjBkIBAN1
            H6DObjSatz.ObjBkBIC1 = HObjBkBIC1
            H6DObjSatz.ObjBkIBAN2 = HObjBkIBAN2
            H6DObjSatz.ObjBkBIC2 = HObjBkBIC2
            H6DObjSatz.ObjBkIBAN3 = HObjBkIBAN3
            H6DObjSatz.ObjBkBIC3 = HObjBkBIC3
            H6DObjSatz.ObjBkIBAN4 = HObjBkIBAN4
            H6DObjSatz.ObjBkBIC4 = HObjBkBIC4
            H6DObjSatz.ObjBkIBAN5 = HObjBkIBAN5
            H6DObjSatz.ObjBkBIC5 = HObjBkBIC5
            H6DObjSatz.ObjBkIBAN6 = HObjBkIBAN6
            H6DObjSatz.ObjBkBIC6 = HObjBkBIC6
            ' ObjFrei1 is also copied as is, so whatever the caller left in HObjFrei1 reaches the
            ' file.
            H6DObjSatz.ObjFrei1 = HObjFrei1
            ' Writes the whole structure as record 1, replacing the header at that position on
            ' every call. If the structure needs more than the HObj6SatzLen bytes given in
            ' SubObj6Open, FilePut raises an error and the Catch below ends the program.
            FilePut(DNr6Obj, H6DObjSatz, 1)

        Catch ex As Exception    'Fehlerbehandlung ==========================
            ' Same reporting as in SubObj6Open, with 60 as the only label available to Err.Erl.
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubObj6PutH !" & vbCrLf & _
        "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' Closes DNr6Obj along with every other FileOpen file before End stops the program.
            FileClose()
            End
        End Try
    End Sub

End Module
