' Resets the shared HObj module fields to a blank object record. Text fields become runs of spaces
' of fixed widths, numbers become 0, flags become False, and captions, reserve names and text
' prompts get German default wording. The routine takes no arguments and returns nothing: its only
' effect is on module-level state that other routines read afterwards. If any assignment fails,
' the error text names the routine and the numbered label most recently passed, the message is
' shown, all files are closed and the program ends.
Partial Module H5PALLG2

    ''' <summary>
    ''' Each Space(n) sets both the content and the length of a blank value. Changing a width here
    ''' changes the length that every later reader of that field receives.
    ''' </summary>
    Sub SubObj6Form()

        Try
1000:       HObjSKZ = "OBJ61"
            HObjEM = Space(1)
            HObjStr = Space(30)
            HObjPLZ = Space(5)
            HObjOrt = Space(30)
            HObjEigen1 = Space(30)
            HObjEigen2 = Space(30)
            HObjEigenLand = Space(3)
            HObjEigenStr = Space(30)
            HObjEigenPLZ = Space(5)
            HObjEigenOrt = Space(30)
            HObjlNKAbr = Space(10)
            HObjlHzAbr = Space(10)
            HObjlSich = Space(10)
            HObjlSoll = Space(10)
            HObjlLast = Space(10)
            HObjlZahl = Space(10)
            HObjUstIdNr = Space(16)

1100:       HObjBem01 = Space(51)
            ' Notes come in pairs: a 51-character remark with a 10-character slot beside it. Pairs
            ' 01 to 06 are set here and pairs 07 to 16 under label 1380, so all sixteen start
            ' blank.
            HObjTermi01 = Space(10)
            HObjBem02 = Space(51)
            HObjTermi02 = Space(10)
            HObjBem03 = Space(51)
            HObjTermi03 = Space(10)
            HObjBem04 = Space(51)
            HObjTermi04 = Space(10)
            HObjBem05 = Space(51)
            HObjTermi05 = Space(10)
            HObjBem06 = Space(51)
            HObjTermi06 = Space(10)

            ' The currency field starts as four letters rather than spaces.
            HObjWaehr4 = "EURO"

            ' Six bank slots follow with identical layouts: amount 0, name 30, BLZ 8, account 10,
            ' holder 27, flag False, and five alternate record numbers at 0. The IBAN and BIC for
            ' the same six slots are blanked further down. A slot changed here needs the matching
            ' change there.
            HObjBkAnf1 = 0
            HObjBkBez1 = Space(30)
            HObjBkBLZ1 = Space(8)
            HObjBkKto1 = Space(10)
            HObjBkKtoInh1 = Space(27)
            HObjBevBank1JN = False
            HObjBk1AltZahl1SatzNr = 0
            HObjBk1AltZahl2SatzNr = 0
            HObjBk1AltZahl3SatzNr = 0
            HObjBk1AltZahl4SatzNr = 0
            HObjBk1AltZahl5SatzNr = 0

            HObjBkAnf2 = 0
            HObjBkBez2 = Space(30)
            HObjBkBLZ2 = Space(8)
            HObjBkKto2 = Space(10)
            HObjBkKtoInh2 = Space(27)
            HObjBevBank2JN = False
            HObjBk2AltZahl1SatzNr = 0
            HObjBk2AltZahl2SatzNr = 0
            HObjBk2AltZahl3SatzNr = 0
            HObjBk2AltZahl4SatzNr = 0
            HObjBk2AltZahl5SatzNr = 0

            HObjBkAnf3 = 0
            HObjBkBez3 = Space(30)
            HObjBkBLZ3 = Space(8)
            HObjBkKto3 = Space(10)
            HObjBkKtoInh3 = Space(27)
            HObjBevBank3JN = False
            HObjBk3AltZahl1SatzNr = 0
            HObjBk3AltZahl2SatzNr = 0
            HObjBk3AltZahl3SatzNr = 0
            HObjBk3AltZahl4SatzNr = 0
            HObjBk3AltZahl5SatzNr = 0

            HObjBkAnf4 = 0
            HObjBkBez4 = Space(30)
            HObjBkBLZ4 = Space(8)
            HObjBkKto4 = Space(10)
            HObjBkKtoInh4 = Space(27)
            HObjBevBank4JN = False
            HObjBk4AltZahl1SatzNr = 0
            HObjBk4AltZahl2SatzNr = 0
            HObjBk4AltZahl3SatzNr = 0
            HObjBk4AltZahl4SatzNr = 0
            HObjBk4AltZahl5SatzNr = 0

            HObjBkAnf5 = 0
            HObjBkBez5 = Space(30)
            HObjBkBLZ5 = Space(8)
            HObjBkKto5 = Space(10)
            HObjBkKtoInh5 = Space(27)
            HObjBevBank5JN = False
            HObjBk5AltZahl1SatzNr = 0
            HObjBk5AltZahl2SatzNr = 0
            HObjBk5AltZahl3SatzNr = 0
            HObjBk5AltZahl4SatzNr = 0
            HObjBk5AltZahl5SatzNr = 0

            HObjBkAnf6 = 0
            HObjBkBez6 = Space(30)
            HObjBkBLZ6 = Space(8)
            HObjBkKto6 = Space(10)
            HObjBkKtoInh6 = Space(27)
            HObjBevBank6JN = False
            HObjBk6AltZahl1SatzNr = 0
            HObjBk6AltZahl2SatzNr = 0
            HObjBk6AltZahl3SatzNr = 0
            HObjBk6AltZahl4SatzNr = 0
            HObjBk6AltZahl5SatzNr = 0


            ' Only the first reserve caption lacks a number suffix. Reserves 2 to 4 carry theirs
            ' in the name.
            HObjRueckBez1 = "Rücklage"
            HObjRueckAnf1 = 0

            HObjRueckBez2 = "Rücklage 2"
            HObjRueckAnf2 = 0

            HObjRueckBez3 = "Rücklage 3"
            HObjRueckAnf3 = 0

            HObjRueckBez4 = "Rücklage 4"
            HObjRueckAnf4 = 0

            HObjEhtAnz = 0
            HObjGarAnz = 0
            HObjQM = 0
            HObjNFl = 0
            HObjStpAnz = 0

1200:       HObjGA1 = 0
            HObjGA1Name = "ME-Anteile"
            HObjGA1Kurz = "ME-Ant"

            HObjGA2 = 0
            HObjGA2Name = "ME-Anteile 2"
            HObjGA2Kurz = "ME-Ant.2"


            HObjGA3 = 0
            HObjGA3Name = "ME-Anteile 3"
            HObjGA3Kurz = "ME-Ant.3"


            HObjGA4 = 0
            HObjGA4Name = "ME-Anteile 4"
            HObjGA4Kurz = "ME-Ant.4"


            HObjGA5 = 0
            HObjGA5Name = "ME-Anteile 5"
            HObjGA5Kurz = "ME-Ant.5"


1230:       HObjKBezZ1 = "Zähler 1"
            ' Besides the five single meter captions, three captions label sums of three
            ' consecutive meters: 1+2+3, 2+3+4 and 3+4+5.
            HObjKBezZ2 = "Zähler 2"
            HObjKBezZ3 = "Zähler 3"
            HObjKBezZ4 = "Zähler 4"
            HObjKBezZ5 = "Zähler 5"
            HObjKBezZ123 = "Z. 1+2+3"
            HObjKBezZ234 = "Z. 2+3+4"
            HObjKBezZ345 = "Z. 3+4+5"

            ' Seven extra value slots are paired with captions "Zusatz 1" to "Zusatz 7".
            HObjZus1 = 0
            HObjKBezZus1 = "Zusatz 1"
            HObjZus2 = 0
            HObjKBezZus2 = "Zusatz 2"
            HObjZus3 = 0
            HObjKBezZus3 = "Zusatz 3"
            HObjZus4 = 0
            HObjKBezZus4 = "Zusatz 4"
            HObjZus5 = 0
            HObjKBezZus5 = "Zusatz 5"
            HObjZus6 = 0
            HObjKBezZus6 = "Zusatz 6"
            HObjZus7 = 0
            HObjKBezZus7 = "Zusatz 7"


1300:       HObjMahnUeb = "Kontoausgleich    "
            HObjIhrAnsprechDruJN = False
            HObjIhrAnsprechZ1 = Space(30)
            HObjIhrAnsprechZ2 = Space(30)
            HObjIhrAnsprechZ3 = Space(30)

            ' Current and planned amounts for reserves 1 to 4 are zeroed, together with their Ver
            ' counterparts.
            HObjR1AltBetr = 0
            HObjR2AltBetr = 0
            HObjR3AltBetr = 0
            HObjR4AltBetr = 0
            HObjR1AltVer = 0
            HObjR2AltVer = 0
            HObjR3AltVer = 0
            HObjR4AltVer = 0

            HObjR1WPlaBetr = 0
            HObjR2WPlaBetr = 0
            HObjR3WPlaBetr = 0
            HObjR4WPlaBetr = 0
            HObjR1WPlaVer = 0
            HObjR2WPlaVer = 0
            HObjR3WPlaVer = 0
            HObjR4WPlaVer = 0

1350:       HObjMText1 = "evtl. 5 Zeilen Text unter der Mahnung eingeben, 1. Zeile !"
            HObjMText2 = Space(70)
            HObjMText3 = Space(70)
            HObjMText4 = Space(70)
            HObjMText5 = Space(70)

            HObjTextAbrZ1 = "evtl. 4 Zeilen Text unter der Abrechnung eingeben, 1. Zeile !"
            HObjTextAbrZ2 = Space(70)
            HObjTextAbrZ3 = Space(70)
            HObjTextAbrZ4 = Space(70)

            HObjTextWPlaZ1 = "evtl. 4 Zeilen Text eingeben, 1. Zeile !"
            HObjTextWPlaZ2 = Space(70)
            HObjTextWPlaZ3 = Space(70)
            HObjTextWPlaZ4 = Space(70)

            ' Phone and mobile entries are blanked at 25 characters each.
            HObjEigenTele1 = Space(25)
            HObjEigenTele2 = Space(25)

            HObjEigenHandy1 = Space(25)
            HObjEigenHandy2 = Space(25)


1380:       HObjBem07 = Space(51)
            HObjTermi07 = Space(10)
            HObjBem08 = Space(51)
            HObjTermi08 = Space(10)
            HObjBem09 = Space(51)
            HObjTermi09 = Space(10)
            HObjBem10 = Space(51)
            HObjTermi10 = Space(10)
            HObjBem11 = Space(51)
            HObjTermi11 = Space(10)
            HObjBem12 = Space(51)
            HObjTermi12 = Space(10)
            HObjBem13 = Space(51)
            HObjTermi13 = Space(10)
            HObjBem14 = Space(51)
            HObjTermi14 = Space(10)
            HObjBem15 = Space(51)
            HObjTermi15 = Space(10)
            HObjBem16 = Space(51)
            HObjTermi16 = Space(10)

            ' IBAN fields are 30 characters and BIC fields 20, one pair for each of the six bank
            ' slots above.
            HObjBkIBAN1 = Space(30)
            HObjBkBIC1 = Space(20)
            HObjBkIBAN2 = Space(30)
            HObjBkBIC2 = Space(20)
            HObjBkIBAN3 = Space(30)
            HObjBkBIC3 = Space(20)
            HObjBkIBAN4 = Space(30)
            HObjBkBIC4 = Space(20)
            HObjBkIBAN5 = Space(30)
            HObjBkBIC5 = Space(20)
            HObjBkIBAN6 = Space(30)
            HObjBkBIC6 = Space(20)

            ' The last and widest blank field, 1947 spaces.
            HObjFrei1 = Space(1947)


        Catch ex As Exception
            ' Chr(13) & Chr(10) breaks the message into two lines. Err.Erl supplies the numeric
            ' label (1000 to 1380) last reached, which narrows the failing block.
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubObj6Form !" & Chr(13) & Chr(10) _
                & "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            ' FileClose with no arguments closes every file opened through FileOpen before the
            ' program stops.
            FileClose()
            End
        End Try
    End Sub

End Module
