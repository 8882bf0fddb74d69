' Loads record 1 of the random-access file open under H5PKonst.DNr6Obj into the structure
' H5PKonst.H6DObjSatz and copies each of its fields into the matching H-prefixed global in
' H5PKonst. When HObjSKZ equals "OBJ61", it then repairs the copied globals: an unparsable date,
' amounts outside ±9999999.99, counters above 28, blank labels and unexpected bank flag values.
' Each repair sets the shared flag HSatzSpeichern, and SubObj6PutH is called at the end only if
' that flag is True. The file must already be open before this is called. Any exception is
' reported through SubFehlermeldung with the last numeric line label passed, then all files are
' closed and the program ends.
Partial Module H5PALLG2

    Public Sub SubObj6GetH()

        ' Holds True so it can serve as a Case label in the bank flag checks. Those Select Case
        ' blocks compare each flag with False and with bt, and only a value matching neither falls
        ' through to Case Else.
        Dim bt As Boolean = True

50:
        Try

            ' Reads record number 1 with the VB random-access FileGet into H6DObjSatz, so the file
            ' under H5PKonst.DNr6Obj must already be open. The numeric labels 50, 60 and 70 exist
            ' for Err.Erl in the Catch block. A failure in this read reports Fehlerzeile = 50, one
            ' in the copy block reports 60, and one in the checks reports 70.
            FileGet(H5PKonst.DNr6Obj, H5PKonst.H6DObjSatz, 1)

60:
            ' Copies every field of the record just read into the global of the same name with an
            ' H prefix. The checks further down work only on these copies, not on H6DObjSatz. A
            ' field added to the record structure therefore reaches neither the H globals nor the
            ' checks until a line is added here. The copy runs for every record, whatever its
            ' HObjSKZ.
            H5PKonst.HObjSKZ = H5PKonst.H6DObjSatz.ObjSKZ
            H5PKonst.HObjEM = H5PKonst.H6DObjSatz.ObjEM
            H5PKonst.HObjStr = H5PKonst.H6DObjSatz.ObjStr
            H5PKonst.HObjPLZ = H5PKonst.H6DObjSatz.ObjPLZ
            H5PKonst.HObjOrt = H5PKonst.H6DObjSatz.ObjOrt
            H5PKonst.HObjEigen1 = H5PKonst.H6DObjSatz.ObjEigen1
            H5PKonst.HObjEigen2 = H5PKonst.H6DObjSatz.ObjEigen2
            H5PKonst.HObjEigenLand = H5PKonst.H6DObjSatz.ObjEigenLand
            H5PKonst.HObjEigenStr = H5PKonst.H6DObjSatz.ObjEigenStr
            H5PKonst.HObjEigenPLZ = H5PKonst.H6DObjSatz.ObjEigenPLZ
            H5PKonst.HObjEigenOrt = H5PKonst.H6DObjSatz.ObjEigenOrt
            H5PKonst.HObjlNKAbr = H5PKonst.H6DObjSatz.ObjlNKAbr
            H5PKonst.HObjlHzAbr = H5PKonst.H6DObjSatz.ObjlHzAbr
            H5PKonst.HObjlSich = H5PKonst.H6DObjSatz.ObjlSich
            H5PKonst.HObjlSoll = H5PKonst.H6DObjSatz.ObjlSoll
            H5PKonst.HObjlLast = H5PKonst.H6DObjSatz.ObjlLast
            H5PKonst.HObjlZahl = H5PKonst.H6DObjSatz.ObjlZahl
            H5PKonst.HObjUstIdNr = H5PKonst.H6DObjSatz.ObjUStIdNr
            H5PKonst.HObjBem01 = H5PKonst.H6DObjSatz.ObjBem01
            H5PKonst.HObjTermi01 = H5PKonst.H6DObjSatz.ObjTermi01
            H5PKonst.HObjBem02 = H5PKonst.H6DObjSatz.ObjBem02
            H5PKonst.HObjTermi02 = H5PKonst.H6DObjSatz.ObjTermi02
            H5PKonst.HObjBem03 = H5PKonst.H6DObjSatz.ObjBem03
            H5PKonst.HObjTermi03 = H5PKonst.H6DObjSatz.ObjTermi03
            H5PKonst.HObjBem04 = H5PKonst.H6DObjSatz.ObjBem04
            H5PKonst.HObjTermi04 = H5PKonst.H6DObjSatz.ObjTermi04
            H5PKonst.HObjBem05 = H5PKonst.H6DObjSatz.ObjBem05
            H5PKonst.HObjTermi05 = H5PKonst.H6DObjSatz.ObjTermi05
            H5PKonst.HObjBem06 = H5PKonst.H6DObjSatz.ObjBem06
            H5PKonst.HObjTermi06 = H5PKonst.H6DObjSatz.ObjTermi06
            H5PKonst.HObjWaehr4 = H5PKonst.H6DObjSatz.ObjWaehr4
            H5PKonst.HObjBkAnf1 = H5PKonst.H6DObjSatz.ObjBkAnf1
            H5PKonst.HObjBkBez1 = H5PKonst.H6DObjSatz.ObjBkBez1
            H5PKonst.HObjBkBLZ1 = H5PKonst.H6DObjSatz.ObjBkBLZ1
            H5PKonst.HObjBkKto1 = H5PKonst.H6DObjSatz.ObjBkKto1
            H5PKonst.HObjBkKtoInh1 = H5PKonst.H6DObjSatz.ObjBkKtoInh1
            H5PKonst.HObjBevBank1JN = H5PKonst.H6DObjSatz.ObjBevBank1JN
            H5PKonst.HObjBk1AltZahl1SatzNr = H5PKonst.H6DObjSatz.ObjBk1AltZahl1SatzNr
            H5PKonst.HObjBk1AltZahl2SatzNr = H5PKonst.H6DObjSatz.ObjBk1AltZahl2SatzNr
            H5PKonst.HObjBk1AltZahl3SatzNr = H5PKonst.H6DObjSatz.ObjBk1AltZahl3SatzNr
            H5PKonst.HObjBk1AltZahl4SatzNr = H5PKonst.H6DObjSatz.ObjBk1AltZahl4SatzNr
            H5PKonst.HObjBk1AltZahl5SatzNr = H5PKonst.H6DObjSatz.ObjBk1AltZahl5SatzNr
            H5PKonst.HObjBkAnf2 = H5PKonst.H6DObjSatz.ObjBkAnf2
            H5PKonst.HObjBkBez2 = H5PKonst.H6DObjSatz.ObjBkBez2
            H5PKonst.HObjBkBLZ2 = H5PKonst.H6DObjSatz.ObjBkBLZ2
            H5PKonst.HObjBkKto2 = H5PKonst.H6DObjSatz.ObjBkKto2
            H5PKonst.HObjBkKtoInh2 = H5PKonst.H6DObjSatz.ObjBkKtoInh2
            H5PKonst.HObjBevBank2JN = H5PKonst.H6DObjSatz.ObjBevBank2JN
            H5PKonst.HObjBk2AltZahl1SatzNr = H5PKonst.H6DObjSatz.ObjBk2AltZahl1SatzNr
            H5PKonst.HObjBk2AltZahl2SatzNr = H5PKonst.H6DObjSatz.ObjBk2AltZahl2SatzNr
            H5PKonst.HObjBk2AltZahl3SatzNr = H5PKonst.H6DObjSatz.ObjBk2AltZahl3SatzNr
            H5PKonst.HObjBk2AltZahl4SatzNr = H5PKonst.H6DObjSatz.ObjBk2AltZahl4SatzNr
            H5PKonst.HObjBk2AltZahl5SatzNr = H5PKonst.H6DObjSatz.ObjBk2AltZahl5SatzNr
            H5PKonst.HObjBkAnf3 = H5PKonst.H6DObjSatz.ObjBkAnf3
            H5PKonst.HObjBkBez3 = H5PKonst.H6DObjSatz.ObjBkBez3
            H5PKonst.HObjBkBLZ3 = H5PKonst.H6DObjSatz.ObjBkBLZ3
            H5PKonst.HObjBkKto3 = H5PKonst.H6DObjSatz.ObjBkKto3
            H5PKonst.HObjBkKtoInh3 = H5PKonst.H6DObjSatz.ObjBkKtoInh3
            H5PKonst.HObjBevBank3JN = H5PKonst.H6DObjSatz.ObjBevBank3JN
            H5PKonst.HObjBk3AltZahl1SatzNr = H5PKonst.H6DObjSatz.ObjBk3AltZahl1SatzNr
            H5PKonst.HObjBk3AltZahl2SatzNr = H5PKonst.H6DObjSatz.ObjBk3AltZahl2SatzNr
            H5PKonst.HObjBk3AltZahl3SatzNr = H5PKonst.H6DObjSatz.ObjBk3AltZahl3SatzNr
            H5PKonst.HObjBk3AltZahl4SatzNr = H5PKonst.H6DObjSatz.ObjBk3AltZahl4SatzNr
            H5PKonst.HObjBk3AltZahl5SatzNr = H5PKonst.H6DObjSatz.ObjBk3AltZahl5SatzNr
            H5PKonst.HObjBkAnf4 = H5PKonst.H6DObjSatz.ObjBkAnf4
            H5PKonst.HObjBkBez4 = H5PKonst.H6DObjSatz.ObjBkBez4
            H5PKonst.HObjBkBLZ4 = H5PKonst.H6DObjSatz.ObjBkBLZ4
            H5PKonst.HObjBkKto4 = H5PKonst.H6DObjSatz.ObjBkKto4
            H5PKonst.HObjBkKtoInh4 = H5PKonst.H6DObjSatz.ObjBkKtoInh4
            H5PKonst.HObjBevBank4JN = H5PKonst.H6DObjSatz.ObjBevBank4JN
            H5PKonst.HObjBk4AltZahl1SatzNr = H5PKonst.H6DObjSatz.ObjBk4AltZahl1SatzNr
            H5PKonst.HObjBk4AltZahl2SatzNr = H5PKonst.H6DObjSatz.ObjBk4AltZahl2SatzNr
            H5PKonst.HObjBk4AltZahl3SatzNr = H5PKonst.H6DObjSatz.ObjBk4AltZahl3SatzNr
            H5PKonst.HObjBk4AltZahl4SatzNr = H5PKonst.H6DObjSatz.ObjBk4AltZahl4SatzNr
            H5PKonst.HObjBk4AltZahl5SatzNr = H5PKonst.H6DObjSatz.ObjBk4AltZahl5SatzNr
            H5PKonst.HObjBkAnf5 = H5PKonst.H6DObjSatz.ObjBkAnf5
            H5PKonst.HObjBkBez5 = H5PKonst.H6DObjSatz.ObjBkBez5
            H5PKonst.HObjBkBLZ5 = H5PKonst.H6DObjSatz.ObjBkBLZ5
            H5PKonst.HObjBkKto5 = H5PKonst.H6DObjSatz.ObjBkKto5
            H5PKonst.HObjBkKtoInh5 = H5PKonst.H6DObjSatz.ObjBkKtoInh5
            H5PKonst.HObjBevBank5JN = H5PKonst.H6DObjSatz.ObjBevBank5JN
            H5PKonst.HObjBk5AltZahl1SatzNr = H5PKonst.H6DObjSatz.ObjBk5AltZahl1SatzNr
            H5PKonst.HObjBk5AltZahl2SatzNr = H5PKonst.H6DObjSatz.ObjBk5AltZahl2SatzNr
            H5PKonst.HObjBk5AltZahl3SatzNr = H5PKonst.H6DObjSatz.ObjBk5AltZahl3SatzNr
            H5PKonst.HObjBk5AltZahl4SatzNr = H5PKonst.H6DObjSatz.ObjBk5AltZahl4SatzNr
            H5PKonst.HObjBk5AltZahl5SatzNr = H5PKonst.H6DObjSatz.ObjBk5AltZahl5SatzNr
            H5PKonst.HObjBkAnf6 = H5PKonst.H6DObjSatz.ObjBkAnf6
            H5PKonst.HObjBkBez6 = H5PKonst.H6DObjSatz.ObjBkBez6
            H5PKonst.HObjBkBLZ6 = H5PKonst.H6DObjSatz.ObjBkBLZ6
            H5PKonst.HObjBkKto6 = H5PKonst.H6DObjSatz.ObjBkKto6
            H5PKonst.HObjBkKtoInh6 = H5PKonst.H6DObjSatz.ObjBkKtoInh6
            H5PKonst.HObjBevBank6JN = H5PKonst.H6DObjSatz.ObjBevBank6JN
            H5PKonst.HObjBk6AltZahl1SatzNr = H5PKonst.H6DObjSatz.ObjBk6AltZahl1SatzNr
            H5PKonst.HObjBk6AltZahl2SatzNr = H5PKonst.H6DObjSatz.ObjBk6AltZahl2SatzNr
            H5PKonst.HObjBk6AltZahl3SatzNr = H5PKonst.H6DObjSatz.ObjBk6AltZahl3SatzNr
            H5PKonst.HObjBk6AltZahl4SatzNr = H5PKonst.H6DObjSatz.ObjBk6AltZahl4SatzNr
            H5PKonst.HObjBk6AltZahl5SatzNr = H5PKonst.H6DObjSatz.ObjBk6AltZahl5SatzNr
            ' The four RueckBez/RueckAnf pairs copied here are repaired in the OBJ61 block.
            ' Out-of-range RueckAnf amounts are zeroed, and RueckBez values of exactly fifteen
            ' blanks get a default label.
            H5PKonst.HObjRueckBez1 = H5PKonst.H6DObjSatz.ObjRueckBez1
            H5PKonst.HObjRueckAnf1 = H5PKonst.H6DObjSatz.ObjRueckAnf1
            H5PKonst.HObjRueckBez2 = H5PKonst.H6DObjSatz.ObjRueckBez2
            H5PKonst.HObjRueckAnf2 = H5PKonst.H6DObjSatz.ObjRueckAnf2
            H5PKonst.HObjRueckBez3 = H5PKonst.H6DObjSatz.ObjRueckBez3
            H5PKonst.HObjRueckAnf3 = H5PKonst.H6DObjSatz.ObjRueckAnf3
            H5PKonst.HObjRueckBez4 = H5PKonst.H6DObjSatz.ObjRueckBez4
            H5PKonst.HObjRueckAnf4 = H5PKonst.H6DObjSatz.ObjRueckAnf4
            H5PKonst.HObjEhtAnz = H5PKonst.H6DObjSatz.ObjEhtAnz
            H5PKonst.HObjGarAnz = H5PKonst.H6DObjSatz.ObjGarAnz
            H5PKonst.HObjQM = H5PKonst.H6DObjSatz.ObjQM
            H5PKonst.HObjNFl = H5PKonst.H6DObjSatz.ObjNFl
            H5PKonst.HObjStpAnz = H5PKonst.H6DObjSatz.ObjStpAnz
            H5PKonst.HObjGA1 = H5PKonst.H6DObjSatz.ObjGA1
            H5PKonst.HObjGA1Name = H5PKonst.H6DObjSatz.ObjGA1Name
            H5PKonst.HObjGA1Kurz = H5PKonst.H6DObjSatz.ObjGA1Kurz
            H5PKonst.HObjGA2 = H5PKonst.H6DObjSatz.ObjGA2
            H5PKonst.HObjGA2Name = H5PKonst.H6DObjSatz.ObjGA2Name
            H5PKonst.HObjGA2Kurz = H5PKonst.H6DObjSatz.ObjGA2Kurz
            H5PKonst.HObjGA3 = H5PKonst.H6DObjSatz.ObjGA3
            H5PKonst.HObjGA3Name = H5PKonst.H6DObjSatz.ObjGA3Name
            H5PKonst.HObjGA3Kurz = H5PKonst.H6DObjSatz.ObjGA3Kurz
            H5PKonst.HObjGA4 = H5PKonst.H6DObjSatz.ObjGA4
            H5PKonst.HObjGA4Name = H5PKonst.H6DObjSatz.ObjGA4Name
            H5PKonst.HObjGA4Kurz = H5PKonst.H6DObjSatz.ObjGA4Kurz
            H5PKonst.HObjGA5 = H5PKonst.H6DObjSatz.ObjGA5
            H5PKonst.HObjGA5Name = H5PKonst.H6DObjSatz.ObjGA5Name
            H5PKonst.HObjGA5Kurz = H5PKonst.H6DObjSatz.ObjGA5Kurz
            H5PKonst.HObjKBezZ1 = H5PKonst.H6DObjSatz.ObjKBezZ1
            H5PKonst.HObjKBezZ2 = H5PKonst.H6DObjSatz.ObjKBezZ2
            H5PKonst.HObjKBezZ3 = H5PKonst.H6DObjSatz.ObjKBezZ3
            H5PKonst.HObjKBezZ4 = H5PKonst.H6DObjSatz.ObjKBezZ4
            H5PKonst.HObjKBezZ5 = H5PKonst.H6DObjSatz.ObjKBezZ5
            H5PKonst.HObjKBezZ123 = H5PKonst.H6DObjSatz.ObjKBezZ123
            H5PKonst.HObjKBezZ234 = H5PKonst.H6DObjSatz.ObjKBezZ234
            H5PKonst.HObjKBezZ345 = H5PKonst.H6DObjSatz.ObjKBezZ345
            H5PKonst.HObjZus1 = H5PKonst.H6DObjSatz.ObjZus1
            H5PKonst.HObjKBezZus1 = H5PKonst.H6DObjSatz.ObjKBezZus1
            H5PKonst.HObjZus2 = H5PKonst.H6DObjSatz.ObjZus2
            H5PKonst.HObjKBezZus2 = H5PKonst.H6DObjSatz.ObjKBezZus2
            H5PKonst.HObjZus3 = H5PKonst.H6DObjSatz.ObjZus3
            H5PKonst.HObjKBezZus3 = H5PKonst.H6DObjSatz.ObjKBezZus3
            H5PKonst.HObjZus4 = H5PKonst.H6DObjSatz.ObjZus4
            H5PKonst.HObjKBezZus4 = H5PKonst.H6DObjSatz.ObjKBezZus4
            H5PKonst.HObjZus5 = H5PKonst.H6DObjSatz.ObjZus5
            H5PKonst.HObjKBezZus5 = H5PKonst.H6DObjSatz.ObjKBezZus5
            H5PKonst.HObjZus6 = H5PKonst.H6DObjSatz.ObjZus6
            H5PKonst.HObjKBezZus6 = H5PKonst.H6DObjSatz.ObjKBezZus6
            H5PKonst.HObjZus7 = H5PKonst.H6DObjSatz.ObjZus7
            H5PKonst.HObjKBezZus7 = H5PKonst.H6DObjSatz.ObjKBezZus7
            H5PKonst.HObjMahnUeb = H5PKonst.H6DObjSatz.ObjMahnUeb
            H5PKonst.HObjIhrAnsprechDruJN = H5PKonst.H6DObjSatz.ObjIhrAnsprechDruJN
            H5PKonst.HObjIhrAnsprechZ1 = H5PKonst.H6DObjSatz.ObjIhrAnsprechZ1
            H5PKonst.HObjIhrAnsprechZ2 = H5PKonst.H6DObjSatz.ObjIhrAnsprechZ2
            H5PKonst.HObjIhrAnsprechZ3 = H5PKonst.H6DObjSatz.ObjIhrAnsprechZ3
            ' For an OBJ61 record, the AltBetr and WPlaBetr amounts copied in this group must stay
            ' within ±9999999.99, and the AltVer and WPlaVer counters must not exceed 28, or they
            ' are reset to zero below.
            H5PKonst.HObjR1AltBetr = H5PKonst.H6DObjSatz.ObjR1AltBetr
            H5PKonst.HObjR2AltBetr = H5PKonst.H6DObjSatz.ObjR2AltBetr
            H5PKonst.HObjR3AltBetr = H5PKonst.H6DObjSatz.ObjR3AltBetr
            H5PKonst.HObjR4AltBetr = H5PKonst.H6DObjSatz.ObjR4AltBetr
            H5PKonst.HObjR1AltVer = H5PKonst.H6DObjSatz.ObjR1AltVer
            H5PKonst.HObjR2AltVer = H5PKonst.H6DObjSatz.ObjR2AltVer
            H5PKonst.HObjR3AltVer = H5PKonst.H6DObjSatz.ObjR3AltVer
            H5PKonst.HObjR4AltVer = H5PKonst.H6DObjSatz.ObjR4AltVer
            H5PKonst.HObjR1WPlaBetr = H5PKonst.H6DObjSatz.ObjR1WPlaBetr
            H5PKonst.HObjR2WPlaBetr = H5PKonst.H6DObjSatz.ObjR2WPlaBetr
            H5PKonst.HObjR3WPlaBetr = H5PKonst.H6DObjSatz.ObjR3WPlaBetr
            H5PKonst.HObjR4WPlaBetr = H5PKonst.H6DObjSatz.ObjR4WPlaBetr
            H5PKonst.HObjR1WPlaVer = H5PKonst.H6DObjSatz.ObjR1WPlaVer
            H5PKonst.HObjR2WPlaVer = H5PKonst.H6DObjSatz.ObjR2WPlaVer
            H5PKonst.HObjR3WPlaVer = H5PKonst.H6DObjSatz.ObjR3WPlaVer
            H5PKonst.HObjR4WPlaVer = H5PKonst.H6DObjSatz.ObjR4WPlaVer
            H5PKonst.HObjMText1 = H5PKonst.H6DObjSatz.ObjMText1
            H5PKonst.HObjMText2 = H5PKonst.H6DObjSatz.ObjMText2
            H5PKonst.HObjMText3 = H5PKonst.H6DObjSatz.ObjMText3
            H5PKonst.HObjMText4 = H5PKonst.H6DObjSatz.ObjMText4
            H5PKonst.HObjMText5 = H5PKonst.H6DObjSatz.ObjMText5
            H5PKonst.HObjTextAbrZ1 = H5PKonst.H6DObjSatz.ObjTextAbrZ1
            H5PKonst.HObjTextAbrZ2 = H5PKonst.H6DObjSatz.ObjTextAbrZ2
            H5PKonst.HObjTextAbrZ3 = H5PKonst.H6DObjSatz.ObjTextAbrZ3
            H5PKonst.HObjTextAbrZ4 = H5PKonst.H6DObjSatz.ObjTextAbrZ4
            H5PKonst.HObjTextWPlaZ1 = H5PKonst.H6DObjSatz.ObjTextWPlaZ1
            H5PKonst.HObjTextWPlaZ2 = H5PKonst.H6DObjSatz.ObjTextWPlaZ2
            H5PKonst.HObjTextWPlaZ3 = H5PKonst.H6DObjSatz.ObjTextWPlaZ3
            H5PKonst.HObjTextWPlaZ4 = H5PKonst.H6DObjSatz.ObjTextWPlaZ4
            H5PKonst.HObjEigenTele1 = H5PKonst.H6DObjSatz.ObjEigenTele1
            H5PKonst.HObjEigenTele2 = H5PKonst.H6DObjSatz.ObjEigenTele2
            H5PKonst.HObjEigenHandy1 = H5PKonst.H6DObjSatz.ObjEigenHandy1
            H5PKonst.HObjEigenHandy2 = H5PKonst.H6DObjSatz.ObjEigenHandy2
            H5PKonst.HObjBem07 = H5PKonst.H6DObjSatz.ObjBem07
            H5PKonst.HObjTermi07 = H5PKonst.H6DObjSatz.ObjTermi07
            H5PKonst.HObjBem08 = H5PKonst.H6DObjSatz.ObjBem08
            H5PKonst.HObjTermi08 = H5PKonst.H6DObjSatz.ObjTermi08
            H5PKonst.HObjBem09 = H5PKonst.H6DObjSatz.ObjBem09
            H5PKonst.HObjTermi09 = H5PKonst.H6DObjSatz.ObjTermi09
            H5PKonst.HObjBem10 = H5PKonst.H6DObjSatz.ObjBem10
            H5PKonst.HObjTermi10 = H5PKonst.H6DObjSatz.ObjTermi10
            H5PKonst.HObjBem11 = H5PKonst.H6DObjSatz.ObjBem11
            H5PKonst.HObjTermi11 = H5PKonst.H6DObjSatz.ObjTermi11
            H5PKonst.HObjBem12 = H5PKonst.H6DObjSatz.ObjBem12
            H5PKonst.HObjTermi12 = H5PKonst.H6DObjSatz.ObjTermi12
            H5PKonst.HObjBem13 = H5PKonst.H6DObjSatz.ObjBem13
            H5PKonst.HObjTermi13 = H5PKonst.H6DObjSatz.ObjTermi13
            H5PKonst.HObjBem14 = H5PKonst.H6DObjSatz.ObjBem14
            H5PKonst.HObjTermi14 = H5PKonst.H6DObjSatz.ObjTermi14
            H5PKonst.HObjBem15 = H5PKonst.H6DObjSatz.ObjBem15
            H5PKonst.HObjTermi15 = H5PKonst.H6DObjSatz.ObjTermi15
            H5PKonst.HObjBem16 = H5PKonst.H6DObjSatz.ObjBem16
            H5PKonst.HObjTermi16 = H5PKonst.H6DObjSatz.ObjTermi16
            H5PKonst.HObjBkIBAN1 = H5PKonst.H6DObjSatz.ObjBkIBAN1
            H5PKonst.HObjBkBIC1 = H5PKonst.H6DObjSatz.ObjBkBIC1
            H5PKonst.HObjBkIBAN2 = H5PKonst.H6DObjSatz.ObjBkIBAN2
            H5PKonst.HObjBkBIC2 = H5PKonst.H6DObjSatz.ObjBkBIC2
            H5PKonst.HObjBkIBAN3 = H5PKonst.H6DObjSatz.ObjBkIBAN3
            H5PKonst.HObjBkBIC3 = H5PKonst.H6DObjSatz.ObjBkBIC3
            H5PKonst.HObjBkIBAN4 = H5PKonst.H6DObjSatz.ObjBkIBAN4
            H5PKonst.HObjBkBIC4 = H5PKonst.H6DObjSatz.ObjBkBIC4
            H5PKonst.HObjBkIBAN5 = H5PKonst.H6DObjSatz.ObjBkIBAN5
            H5PKonst.HObjBkBIC5 = H5PKonst.H6DObjSatz.ObjBkBIC5
            H5PKonst.HObjBkIBAN6 = H5PKonst.H6DObjSatz.ObjBkIBAN6
            H5PKonst.HObjBkBIC6 = H5PKonst.H6DObjSatz.ObjBkBIC6
            H5PKonst.HObjFrei1 = H5PKonst.H6DObjSatz.ObjFrei1

70:
            ' The repairs run only when HObjSKZ is exactly "OBJ61". For any other value, the
            ' globals keep what was just read and SubObj6PutH is not called.
            If H5PKonst.HObjSKZ = "OBJ61" Then

                ' HSatzSpeichern is not local. It is reset here so that a True left over from an
                ' earlier call cannot trigger a write, and every repair below sets it back to
                ' True.
                HSatzSpeichern = False

                ' IsDate checks whether the stored value parses as a date under the current
                ' culture. If it does not, as with an all-blank value, the field is replaced by
                ' H5PKonst.HTagesDatumTTMMJJJJ.
                If IsDate(H5PKonst.HObjlNKAbr) = False Then
                    H5PKonst.HObjlNKAbr = H5PKonst.HTagesDatumTTMMJJJJ
                    HSatzSpeichern = True
                End If

                ' Amounts are accepted only from -9999999.99 to 9999999.99 inclusive, with both
                ' bounds written as Decimal literals. For example, 10000000.00 is reset to 0.00
                ' and marks the record for saving, while 9999999.99 is kept. The AltBetr, RueckAnf
                ' and WPlaBetr amounts below follow the same rule.
                If H5PKonst.HObjStpAnz < -9999999.99@ Or
                   H5PKonst.HObjStpAnz > 9999999.99@ Then
                    H5PKonst.HObjStpAnz = 0.0@
                    HSatzSpeichern = True
                End If

                ' Only the first seven characters are compared. Any stored text starting with
                ' "evtl. 4" is replaced in full by the hint that mentions five lines, which
                ' matches the five MText fields. Other texts, including blank ones, are left
                ' unchanged here.
                If Left(H5PKonst.HObjMText1, 7) = "evtl. 4" Then
                    H5PKonst.HObjMText1 = "evtl. 5 Zeilen Text unter der Mahnung eingeben !"
                    HSatzSpeichern = True
                End If

                ' A text counts as empty when its first seven characters are blanks, and the whole
                ' field is then replaced by the default hint even if characters after position
                ' seven hold text. Left returns the whole string when it is shorter than seven
                ' characters, so a shorter value never equals Space(7) and is kept.
                If Left(H5PKonst.HObjTextAbrZ1, 7) = Space(7) Then
                    H5PKonst.HObjTextAbrZ1 = "evtl. 4 Zeilen Text unter der Abrechnung eingeben !"
                    HSatzSpeichern = True
                End If

                If Left(H5PKonst.HObjTextWPlaZ1, 7) = Space(7) Then
                    H5PKonst.HObjTextWPlaZ1 = "evtl. 4 Zeilen Text unter dem Wirtschaftsplan eingeben !"
                    HSatzSpeichern = True
                End If

                ' Values above 28 are reset to 0, so 29 becomes 0 while 28 stays. There is no
                ' lower bound, so a negative value passes unchanged.
                If H5PKonst.HObjR1AltVer > 28 Then
                    H5PKonst.HObjR1AltVer = 0
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjR2AltVer > 28 Then
                    H5PKonst.HObjR2AltVer = 0
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjR3AltVer > 28 Then
                    H5PKonst.HObjR3AltVer = 0
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjR4AltVer > 28 Then
                    H5PKonst.HObjR4AltVer = 0
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjR1AltBetr < -9999999.99@ Or
                   H5PKonst.HObjR1AltBetr > 9999999.99@ Then
                    H5PKonst.HObjR1AltBetr = 0.0@
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjR2AltBetr < -9999999.99@ Or
                   H5PKonst.HObjR2AltBetr > 9999999.99@ Then
                    H5PKonst.HObjR2AltBetr = 0.0@
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjR3AltBetr < -9999999.99@ Or
                   H5PKonst.HObjR3AltBetr > 9999999.99@ Then
                    H5PKonst.HObjR3AltBetr = 0.0@
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjR4AltBetr < -9999999.99@ Or
                   H5PKonst.HObjR4AltBetr > 9999999.99@ Then
                    H5PKonst.HObjR4AltBetr = 0.0@
                    HSatzSpeichern = True
                End If

                ' The four RueckAnf amounts use the same range as the other amounts. Each
                ' out-of-range value is zeroed on its own, and a single zeroed amount is enough to
                ' trigger the call at the end.
                If H5PKonst.HObjRueckAnf1 < -9999999.99@ Or
                   H5PKonst.HObjRueckAnf1 > 9999999.99@ Then
                    H5PKonst.HObjRueckAnf1 = 0.0@
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjRueckAnf2 < -9999999.99@ Or
                   H5PKonst.HObjRueckAnf2 > 9999999.99@ Then
                    H5PKonst.HObjRueckAnf2 = 0.0@
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjRueckAnf3 < -9999999.99@ Or
                   H5PKonst.HObjRueckAnf3 > 9999999.99@ Then
                    H5PKonst.HObjRueckAnf3 = 0.0@
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjRueckAnf4 < -9999999.99@ Or
                   H5PKonst.HObjRueckAnf4 > 9999999.99@ Then
                    H5PKonst.HObjRueckAnf4 = 0.0@
                    HSatzSpeichern = True
                End If

                ' The WPlaBetr amounts for R1 to R4 follow the same ±9999999.99 rule as the
                ' AltBetr amounts above.
                If H5PKonst.HObjR1WPlaBetr < -9999999.99@ Or
                   H5PKonst.HObjR1WPlaBetr > 9999999.99@ Then
                    H5PKonst.HObjR1WPlaBetr = 0.0@
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjR2WPlaBetr < -9999999.99@ Or
                   H5PKonst.HObjR2WPlaBetr > 9999999.99@ Then
                    H5PKonst.HObjR2WPlaBetr = 0.0@
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjR3WPlaBetr < -9999999.99@ Or
                   H5PKonst.HObjR3WPlaBetr > 9999999.99@ Then
                    H5PKonst.HObjR3WPlaBetr = 0.0@
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjR4WPlaBetr < -9999999.99@ Or
                   H5PKonst.HObjR4WPlaBetr > 9999999.99@ Then
                    H5PKonst.HObjR4WPlaBetr = 0.0@
                    HSatzSpeichern = True
                End If

                ' The four WPlaVer counters get the same reset to 0 above 28 as the AltVer
                ' counters, again with no lower bound.
                If H5PKonst.HObjR1WPlaVer > 28 Then
                    H5PKonst.HObjR1WPlaVer = 0
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjR2WPlaVer > 28 Then
                    H5PKonst.HObjR2WPlaVer = 0
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjR3WPlaVer > 28 Then
                    H5PKonst.HObjR3WPlaVer = 0
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjR4WPlaVer > 28 Then
                    H5PKonst.HObjR4WPlaVer = 0
                    HSatzSpeichern = True
                End If

                ' Equality with Space(15) is exact, so only a value of exactly fifteen blanks gets
                ' the default label. A zero-length string, or a blank string of any other length,
                ' is kept. Slot 1 gets the plain label, and slots 2 to 4 get the label with their
                ' number appended.
                If H5PKonst.HObjRueckBez1 = Space(15) Then
                    H5PKonst.HObjRueckBez1 = "Rücklage"
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjRueckBez2 = Space(15) Then
                    H5PKonst.HObjRueckBez2 = "Rücklage 2"
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjRueckBez3 = Space(15) Then
                    H5PKonst.HObjRueckBez3 = "Rücklage 3"
                    HSatzSpeichern = True
                End If

                If H5PKonst.HObjRueckBez4 = Space(15) Then
                    H5PKonst.HObjRueckBez4 = "Rücklage 4"
                    HSatzSpeichern = True
                End If

                ' A flag equal to False or to bt is left alone, and only a value matching neither
                ' reaches Case Else. In that case bank 1 is set to True, while banks 2 to 6 below
                ' are set to False, so only the first bank defaults to True.
                Select Case H5PKonst.HObjBevBank1JN
                    Case False
                    Case bt
                    Case Else
                        H5PKonst.HObjBevBank1JN = True
                        HSatzSpeichern = True
                End Select

                Select Case H5PKonst.HObjBevBank2JN
                    Case False
                    Case bt
                    Case Else
                        H5PKonst.HObjBevBank2JN = False
                        HSatzSpeichern = True
                End Select

                Select Case H5PKonst.HObjBevBank3JN
                    Case False
                    Case bt
                    Case Else
                        H5PKonst.HObjBevBank3JN = False
                        HSatzSpeichern = True
                End Select

                Select Case H5PKonst.HObjBevBank4JN
                    Case False
                    Case bt
                    Case Else
                        H5PKonst.HObjBevBank4JN = False
                        HSatzSpeichern = True
                End Select

                Select Case H5PKonst.HObjBevBank5JN
                    Case False
                    Case bt
                    Case Else
                        H5PKonst.HObjBevBank5JN = False
                        HSatzSpeichern = True
                End Select

                Select Case H5PKonst.HObjBevBank6JN
                    Case False
                    Case bt
                    Case Else
                        H5PKonst.HObjBevBank6JN = False
                        HSatzSpeichern = True
                End Select

                ' The seven KBezZus labels get "Zusatz 1" to "Zusatz 7" only when they hold
                ' exactly eight blanks. Each default is itself eight characters long.
                If H5PKonst.HObjKBezZus1 = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjKBezZus1 = "Zusatz 1"
                End If

                If H5PKonst.HObjKBezZus2 = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjKBezZus2 = "Zusatz 2"
                End If

                If H5PKonst.HObjKBezZus3 = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjKBezZus3 = "Zusatz 3"
                End If

                If H5PKonst.HObjKBezZus4 = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjKBezZus4 = "Zusatz 4"
                End If

                If H5PKonst.HObjKBezZus5 = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjKBezZus5 = "Zusatz 5"
                End If

                If H5PKonst.HObjKBezZus6 = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjKBezZus6 = "Zusatz 6"
                End If

                If H5PKonst.HObjKBezZus7 = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjKBezZus7 = "Zusatz 7"
                End If

                ' The five GA names are matched against exactly twelve blanks, and the five GA
                ' short names further down against exactly eight. Slot 1 gets the unnumbered
                ' default, and slots 2 to 5 carry their number.
                If H5PKonst.HObjGA1Name = Space(12) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjGA1Name = "ME-Anteile "
                End If
                If H5PKonst.HObjGA2Name = Space(12) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjGA2Name = "ME-Anteile 2"
                End If
                If H5PKonst.HObjGA3Name = Space(12) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjGA3Name = "ME-Anteile 3"
                End If
                If H5PKonst.HObjGA4Name = Space(12) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjGA4Name = "ME-Anteile 4"
                End If
                If H5PKonst.HObjGA5Name = Space(12) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjGA5Name = "ME-Anteile 5"
                End If

                If H5PKonst.HObjGA1Kurz = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjGA1Kurz = "ME-Ant. "
                End If
                If H5PKonst.HObjGA2Kurz = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjGA2Kurz = "ME-Ant.2"
                End If
                If H5PKonst.HObjGA3Kurz = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjGA3Kurz = "ME-Ant.3"
                End If
                If H5PKonst.HObjGA4Kurz = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjGA4Kurz = "ME-Ant.4"
                End If
                If H5PKonst.HObjGA5Kurz = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjGA5Kurz = "ME-Ant.5"
                End If

                ' The KBezZ1 to KBezZ5 labels, and the combined KBezZ123, KBezZ234 and KBezZ345
                ' labels below, follow the same eight-blank rule. Each default is exactly eight
                ' characters long.
                If H5PKonst.HObjKBezZ1 = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjKBezZ1 = "Zähler 1"
                End If

                If H5PKonst.HObjKBezZ2 = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjKBezZ2 = "Zähler 2"
                End If

                If H5PKonst.HObjKBezZ3 = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjKBezZ3 = "Zähler 3"
                End If

                If H5PKonst.HObjKBezZ4 = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjKBezZ4 = "Zähler 4"
                End If

                If H5PKonst.HObjKBezZ5 = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjKBezZ5 = "Zähler 5"
                End If

                If H5PKonst.HObjKBezZ123 = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjKBezZ123 = "Z. 1+2+3"
                End If
                If H5PKonst.HObjKBezZ234 = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjKBezZ234 = "Z. 2+3+4"
                End If
                If H5PKonst.HObjKBezZ345 = Space(8) Then
                    HSatzSpeichern = True
                    H5PKonst.HObjKBezZ345 = "Z. 3+4+5"
                End If

                ' SubObj6PutH is called once, after all checks, and only when at least one repair
                ' set the flag. A record that needed no repair leads to no call. Without this call
                ' the repairs exist only in the H globals, while H6DObjSatz still holds the values
                ' as read.
                If HSatzSpeichern = True Then
                    SubObj6PutH()
                End If
            End If

        Catch ex As Exception
            ' Err.Erl returns the last numeric line label reached before the exception, here 50,
            ' 60 or 70. This tells apart a failed read, a failed copy and a failed check. The
            ' message also includes H6ObjNr.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " &
                "H5PAllg2.SubObj6GetH, Haus " & "Nr.  " & H5PKonst.H6ObjNr & vbCrLf &
                "Fehlerzeile = " & Err.Erl
            ' SubFehlermeldung receives its text through the shared field HSubFehlerText1 rather
            ' than as an argument, so that field must be filled before this call.
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened with FileOpen. The End
            ' statement after it stops the whole program, so a caller never regains control after
            ' an error in this routine.
            FileClose()
            End
        End Try

    End Sub

End Module
