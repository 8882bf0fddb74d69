' Turns the distribution code in H5PKonst.HVKtoVer into the figures for one unit. It sets the
' object-wide base in HWB2, the unit's own base in HWB3, HWB4, a label in HTextTK8, and two
' computed results in HWB5 and HWB6. For most codes it loads HFRe2, HFRe3 and HFRe5, calls
' SubAbr4BetrAnteilEht, reads HFRe4, switches HFRe1 to HVKtoVSt and calls again. The Zähler codes
' also call SubAbr4Z15Put afterwards, and code 27 skips the calculation and copies preset values
' chosen by H5PKonst.Z2. Everything passes through shared fields of H5PKonst and the form, so the
' caller fills the object and unit fields first and reads the HWB fields afterwards.
Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"
    'die sind schon alle in anderer Datei der partial class deklariert.
#End Region

    ''' <summary>
    ''' Every block is a separate If on the same HVKtoVer, and no block here assigns HVKtoVer, so at
    ''' most one block runs per call and the order of the blocks does not matter; the code 28 block
    ''' sits between 21 and 22 with no effect. A code outside the handled set (1 to 28, 61 to 63)
    ''' matches nothing, so HWB2 to HWB6 and HTextTK8 keep whatever they held before the call.
    ''' </summary>
    Private Sub SubAbr4Aufteilung()
800:
        ' Any exception raised in the blocks or in the routines they call lands in the Catch
        ' below, which ends the program instead of returning to the caller.
        Try   'Try800
            ' This is the unit-count pattern shared by codes 1 to 4, 8 to 21 and 28: the object
            ' figure goes to HWB2 and HFRe2, the unit's figure to HWB3 and HFRe5, and HWohAbrTT to
            ' HWB4 and HFRe3. For example, an object with HObjEhtAnz = 12 and a unit with
            ' HEhtEhtAnz = 1 gives HWB2 = 12 and HWB3 = 1.
            If H5PKonst.HVKtoVer = 1 Then
                '1 Anzahl Einheiten Eht (=Zahl der Eigentümer)
                H5PKonst.HWB2 = H5PKonst.HObjEhtAnz
                ' TVerTK8 is indexed with the same number as the code being tested, so the label
                ' always matches the block. Keep that pairing when adding a code, because an index
                ' past the array's bound throws and ends the program through the Catch.
                HTextTK8 = H5PKonst.TVerTK8(1)
                H5PKonst.HWB3 = H5PKonst.HEhtEhtAnz
                ' HWB4 and HFRe3 receive the same HWohAbrTT value, so the figure stored for output
                ' and the one passed to the calculation cannot differ.
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = H5PKonst.HObjEhtAnz
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtEhtAnz
                ' The first call runs with whatever HFRe1 holds on entry; within this method only
                ' codes 5 to 7 set HFRe1 before this call. The routine returns nothing directly,
                ' and its result is read from HFRe4.
                SubAbr4BetrAnteilEht()
                ' HFRe4 has to be copied before the second call, because that call leaves its own
                ' result in the same field.
                H5PKonst.HWB5 = H5PKonst.HFRe4
                ' Only HFRe1 changes between the two calls, so HWB5 and HWB6 differ solely in that
                ' operand: HWB5 rests on the entry value and HWB6 on HVKtoVSt.
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Code 2 follows the code 1 pattern with the garage counts. For example, HObjGarAnz =
            ' 8 and HEhtGarAnz = 1 give HWB2 = 8 and HWB3 = 1.
            If H5PKonst.HVKtoVer = 2 Then
                '2 Anzahl (Garagen-)Einheiten (Eht = Pkw-Stellplätze, Garagen, ...)
                H5PKonst.HWB2 = H5PKonst.HObjGarAnz
                HTextTK8 = H5PKonst.TVerTK8(2)
                H5PKonst.HWB3 = H5PKonst.HEhtGarAnz
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = H5PKonst.HObjGarAnz
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtGarAnz
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Code 3 uses the QM pair. With HObjQM = 600 and HEhtQM = 75, HWB2 = 600 and HWB3 =
            ' 75, and the calculation receives the same pair in HFRe2 and HFRe5.
            If H5PKonst.HVKtoVer = 3 Then
                '3 Gesamt-Wohnfläche QM der (Wohnungs-)Einheiten
                H5PKonst.HWB2 = H5PKonst.HObjQM
                HTextTK8 = H5PKonst.TVerTK8(3)
                H5PKonst.HWB3 = H5PKonst.HEhtQM
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = H5PKonst.HObjQM
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtQM
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Code 4 repeats code 3 with HObjNFl and HEhtNFl in place of HObjQM and HEhtQM.
            If H5PKonst.HVKtoVer = 4 Then
                '4 Gesamt-Fläche NFl der (Wohnungs-)Einheiten
                H5PKonst.HWB2 = H5PKonst.HObjNFl
                HTextTK8 = H5PKonst.TVerTK8(4)
                H5PKonst.HWB3 = H5PKonst.HEhtNFl
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = H5PKonst.HObjNFl
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtNFl
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Codes 5 to 7 break the unit-count pattern in three ways: HWB4 is forced to 0, HFRe3
            ' takes HObjAbrTT instead of HWohAbrTT, and HFRe1 is set to HVKtoAus before the first
            ' call.
            If H5PKonst.HVKtoVer = 5 Then
                '5 Anzahl Personen in den an Pers.1-Klassifizierung teilnehmenden Einheiten (Zahl der angemeldeten Bewohner)
                H5PKonst.HWB2 = HEhtSuPers1TT
                HTextTK8 = H5PKonst.TVerTK8(5)
                ' The unit's figure is a weighted sum over classes a, b and c, each TT value
                ' multiplied by its Anz value. Example: 200 × 2 + 165 × 3 + 0 × 1 = 400 + 495 + 0
                ' = 895.
                H5PKonst.HWB3 = (HEhtPers1aTT * H5PKonst.HEhtPers1aAnz) + (HEhtPers1bTT * H5PKonst.HEhtPers1bAnz) + (HEhtPers1cTT * H5PKonst.HEhtPers1cAnz)
                H5PKonst.HWB4 = 0   'immer
                ' Because HFRe1 is set explicitly here, HWB5 for these codes rests on HVKtoAus and
                ' not on a value left over from earlier.
                H5PKonst.HFRe1 = H5PKonst.HVKtoAus
                H5PKonst.HFRe2 = HEhtSuPers1TT
                H5PKonst.HFRe3 = H5PKonst.HObjAbrTT
                ' HFRe5 reads HWB3 after the sum above has been computed; moving this line above
                ' that sum would pass the previous value instead.
                H5PKonst.HFRe5 = H5PKonst.HWB3
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Code 6 repeats code 5 with the Pers2 fields and HEhtSuPers2TT as the object figure.
            If H5PKonst.HVKtoVer = 6 Then
                '6 Anzahl Personen in den an der Pers.2-Klassifizierung teilnehmenden Einheiten (Zahl der angemeldeten Bewohner)
                H5PKonst.HWB2 = HEhtSuPers2TT
                HTextTK8 = H5PKonst.TVerTK8(6)
                ' This is the same weighted sum as code 5, built from HEhtPers2aTT to HEhtPers2cTT
                ' and their Anz counts.
                H5PKonst.HWB3 = (HEhtPers2aTT * H5PKonst.HEhtPers2aAnz) + (HEhtPers2bTT * H5PKonst.HEhtPers2bAnz) + (HEhtPers2cTT * H5PKonst.HEhtPers2cAnz)
                H5PKonst.HWB4 = 0   'immer
                H5PKonst.HFRe1 = H5PKonst.HVKtoAus
                H5PKonst.HFRe2 = HEhtSuPers2TT
                H5PKonst.HFRe3 = H5PKonst.HObjAbrTT
                H5PKonst.HFRe5 = H5PKonst.HWB3
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Code 7 repeats code 5 with the Pers3 fields and HEhtSuPers3TT as the object figure.
            If H5PKonst.HVKtoVer = 7 Then
                '7 Anzahl Personen in den an Pers.3-Klassifizierung teilnehmenden Einheiten (Zahl der angemeldeten Bewohner)
                H5PKonst.HWB2 = HEhtSuPers3TT
                HTextTK8 = H5PKonst.TVerTK8(7)
                ' If a fourth class is ever added, it has to be added to this sum, and HFRe5 then
                ' follows automatically because it copies HWB3.
                H5PKonst.HWB3 = (HEhtPers3aTT * H5PKonst.HEhtPers3aAnz) + (HEhtPers3bTT * H5PKonst.HEhtPers3bAnz) + (HEhtPers3cTT * H5PKonst.HEhtPers3cAnz)
                H5PKonst.HWB4 = 0   'immer
                H5PKonst.HFRe1 = H5PKonst.HVKtoAus
                H5PKonst.HFRe2 = HEhtSuPers3TT
                H5PKonst.HFRe3 = H5PKonst.HObjAbrTT
                H5PKonst.HFRe5 = H5PKonst.HWB3
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Codes 8 and 9 use a fixed base of 100, so the unit's value is read as a part of 100.
            ' For example, HEhtProz1 = 25 gives HWB2 = 100 and HWB3 = 25.
            If H5PKonst.HVKtoVer = 8 Then
                '8 Eht% (RG1)
                H5PKonst.HWB2 = 100
                HTextTK8 = H5PKonst.TVerTK8(8)
                H5PKonst.HWB3 = H5PKonst.HEhtProz1
                H5PKonst.HWB4 = HWohAbrTT
                ' HFRe2 is the literal 100 and not an object field, so no object-wide sum of the
                ' percentages enters the calculation.
                H5PKonst.HFRe2 = 100
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtProz1
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Code 9 repeats code 8 with HEhtProz2.
            If H5PKonst.HVKtoVer = 9 Then
                '9 Eht% (RG2)
                H5PKonst.HWB2 = 100
                HTextTK8 = H5PKonst.TVerTK8(9)
                H5PKonst.HWB3 = H5PKonst.HEhtProz2
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = 100
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtProz2
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
810:
            ' Codes 10 to 14 apply the unit-count pattern to the object and unit pairs GA1 to GA5.
            ' A failure from here on reports label 810 rather than 800.
            If H5PKonst.HVKtoVer = 10 Then
                '10 GA1
                H5PKonst.HWB2 = H5PKonst.HObjGA1
                HTextTK8 = H5PKonst.TVerTK8(10)
                H5PKonst.HWB3 = H5PKonst.HEhtGA1
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = H5PKonst.HObjGA1
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtGA1
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Code 11 is the same as code 10 with the GA2 pair.
            If H5PKonst.HVKtoVer = 11 Then
                '11 GA2
                H5PKonst.HWB2 = H5PKonst.HObjGA2
                HTextTK8 = H5PKonst.TVerTK8(11)
                H5PKonst.HWB3 = H5PKonst.HEhtGA2
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = H5PKonst.HObjGA2
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtGA2
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Code 12 is the same with the GA3 pair.
            If H5PKonst.HVKtoVer = 12 Then
                '12 GA3
                H5PKonst.HWB2 = H5PKonst.HObjGA3
                HTextTK8 = H5PKonst.TVerTK8(12)
                H5PKonst.HWB3 = H5PKonst.HEhtGA3
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = H5PKonst.HObjGA3
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtGA3
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Code 13 is the same with the GA4 pair.
            If H5PKonst.HVKtoVer = 13 Then
                '13 GA4
                H5PKonst.HWB2 = H5PKonst.HObjGA4
                HTextTK8 = H5PKonst.TVerTK8(13)
                H5PKonst.HWB3 = H5PKonst.HEhtGA4
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = H5PKonst.HObjGA4
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtGA4
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Code 14 is the same with the GA5 pair.
            If H5PKonst.HVKtoVer = 14 Then
                '14 GA5
                H5PKonst.HWB2 = H5PKonst.HObjGA5
                HTextTK8 = H5PKonst.TVerTK8(14)
                H5PKonst.HWB3 = H5PKonst.HEhtGA5
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = H5PKonst.HObjGA5
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtGA5
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Codes 15 to 21 do the same for Zus1 to Zus7; from block to block only the field pair
            ' and the TVerTK8 index change.
            If H5PKonst.HVKtoVer = 15 Then
                '15 Zus1
                H5PKonst.HWB2 = H5PKonst.HObjZus1
                HTextTK8 = H5PKonst.TVerTK8(15)
                H5PKonst.HWB3 = H5PKonst.HEhtZus1
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = H5PKonst.HObjZus1
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtZus1
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Code 16 uses the Zus2 pair.
            If H5PKonst.HVKtoVer = 16 Then
                '16 Zus2
                H5PKonst.HWB2 = H5PKonst.HObjZus2
                HTextTK8 = H5PKonst.TVerTK8(16)
                H5PKonst.HWB3 = H5PKonst.HEhtZus2
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = H5PKonst.HObjZus2
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtZus2
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Code 17 uses the Zus3 pair.
            If H5PKonst.HVKtoVer = 17 Then
                '17 Zus3
                H5PKonst.HWB2 = H5PKonst.HObjZus3
                HTextTK8 = H5PKonst.TVerTK8(17)
                H5PKonst.HWB3 = H5PKonst.HEhtZus3
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = H5PKonst.HObjZus3
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtZus3
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Code 18 uses the Zus4 pair.
            If H5PKonst.HVKtoVer = 18 Then
                '18 Zus4
                H5PKonst.HWB2 = H5PKonst.HObjZus4
                HTextTK8 = H5PKonst.TVerTK8(18)
                H5PKonst.HWB3 = H5PKonst.HEhtZus4
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = H5PKonst.HObjZus4
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtZus4
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Code 19 uses the Zus5 pair.
            If H5PKonst.HVKtoVer = 19 Then
                '19 Zus5
                H5PKonst.HWB2 = H5PKonst.HObjZus5
                HTextTK8 = H5PKonst.TVerTK8(19)
                H5PKonst.HWB3 = H5PKonst.HEhtZus5
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = H5PKonst.HObjZus5
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtZus5
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Code 20 uses the Zus6 pair.
            If H5PKonst.HVKtoVer = 20 Then
                '20 Zus6
                H5PKonst.HWB2 = H5PKonst.HObjZus6
                HTextTK8 = H5PKonst.TVerTK8(20)
                H5PKonst.HWB3 = H5PKonst.HEhtZus6
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = H5PKonst.HObjZus6
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtZus6
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If
            ' Code 21 uses the Zus7 pair.
            If H5PKonst.HVKtoVer = 21 Then
                '21 Zus7
                H5PKonst.HWB2 = H5PKonst.HObjZus7
                HTextTK8 = H5PKonst.TVerTK8(21)
                H5PKonst.HWB3 = H5PKonst.HEhtZus7
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = H5PKonst.HObjZus7
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtZus7
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If

            ' Code 28 sits out of numeric order but uses the unit-count pattern with HObjStpAnz
            ' and HEhtStpAnz. Its position changes nothing, because only one block can match.
            If H5PKonst.HVKtoVer = 28 Then
                '28 Anzahl Stpl (Anzahl Pkw-Stellplätze, individuelle Berechnung (wenn möglich nur intern auf der Abrechnung unkenntlich machen))
                H5PKonst.HWB2 = H5PKonst.HObjStpAnz
                HTextTK8 = H5PKonst.TVerTK8(28)
                H5PKonst.HWB3 = H5PKonst.HEhtStpAnz
                H5PKonst.HWB4 = HWohAbrTT
                H5PKonst.HFRe2 = H5PKonst.HObjStpAnz
                H5PKonst.HFRe3 = HWohAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtStpAnz
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
            End If

            ' The Zähler codes (22 to 26 and 61 to 63) work on differences, End value minus Anf
            ' value. For example, object sums of 5400 and 5000 give HWB2 = 400, and unit values of
            ' 1230 and 1150 give HWB3 = 80.
            If H5PKonst.HVKtoVer = 22 Then
                '22 Zähler1
                H5PKonst.HWB2 = HEhtSuZ1End - HEhtSuZ1Anf
                HTextTK8 = H5PKonst.TVerTK8(22)
                H5PKonst.HWB3 = H5PKonst.HEhtZ1End - H5PKonst.HEhtZ1Anf
                ' As with codes 5 to 7, HWB4 is 0 and HFRe3 takes HObjAbrTT. Unlike those codes,
                ' HFRe1 is not set before the first call.
                H5PKonst.HWB4 = 0   'immer
                H5PKonst.HFRe2 = HEhtSuZ1End - HEhtSuZ1Anf
                H5PKonst.HFRe3 = H5PKonst.HObjAbrTT
                ' HFRe5 repeats the HWB3 formula instead of reading HWB3, so a change to one
                ' formula has to be copied to the other.
                H5PKonst.HFRe5 = H5PKonst.HEhtZ1End - H5PKonst.HEhtZ1Anf
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
                ' Only the Zähler blocks call SubAbr4Z15Put, and only after both results have been
                ' stored in HWB5 and HWB6.
                SubAbr4Z15Put()
            End If
            ' Code 23 is the code 22 pattern applied to Zähler 2.
            If H5PKonst.HVKtoVer = 23 Then
                '23 Zähler2
                H5PKonst.HWB2 = HEhtSuZ2End - HEhtSuZ2Anf       'die in der Abrechnungsperiode zurückgenommenen Verbräuche von Meßeinheiten, die in dieser Verteilung erfaßt werden
                HTextTK8 = H5PKonst.TVerTK8(23)
                H5PKonst.HWB3 = H5PKonst.HEhtZ2End - H5PKonst.HEhtZ2Anf
                H5PKonst.HWB4 = 0   'immer
                H5PKonst.HFRe2 = HEhtSuZ2End - HEhtSuZ2Anf
                H5PKonst.HFRe3 = H5PKonst.HObjAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtZ2End - H5PKonst.HEhtZ2Anf
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
                SubAbr4Z15Put()
            End If
            ' Code 24 applies the same pattern to Zähler 3.
            If H5PKonst.HVKtoVer = 24 Then
                '24 Zähler3
                H5PKonst.HWB2 = HEhtSuZ3End - HEhtSuZ3Anf       'die in der Abrechnungsperiode zurückgenommenen Verbräuche von Meßeinheiten, die in dieser Verteilung erfaßt werden
                HTextTK8 = H5PKonst.TVerTK8(24)
                H5PKonst.HWB3 = H5PKonst.HEhtZ3End - H5PKonst.HEhtZ3Anf
                H5PKonst.HWB4 = 0   'immer
                H5PKonst.HFRe2 = HEhtSuZ3End - HEhtSuZ3Anf
                H5PKonst.HFRe3 = H5PKonst.HObjAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtZ3End - H5PKonst.HEhtZ3Anf
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
                SubAbr4Z15Put()
            End If
            ' Code 25 applies the same pattern to Zähler 4.
            If H5PKonst.HVKtoVer = 25 Then
                '25 Zähler4
                H5PKonst.HWB2 = HEhtSuZ4End - HEhtSuZ4Anf       'die in der Abrechnungsperiode zurückgenommenen Verbräuche von Meßeinheiten, die in dieser Verteilung erfaßt werden
                HTextTK8 = H5PKonst.TVerTK8(25)
                H5PKonst.HWB3 = H5PKonst.HEhtZ4End - H5PKonst.HEhtZ4Anf
                H5PKonst.HWB4 = 0   'immer
                H5PKonst.HFRe2 = HEhtSuZ4End - HEhtSuZ4Anf
                H5PKonst.HFRe3 = H5PKonst.HObjAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtZ4End - H5PKonst.HEhtZ4Anf
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
                SubAbr4Z15Put()
            End If
            ' Code 26 applies the same pattern to Zähler 5.
            If H5PKonst.HVKtoVer = 26 Then
                '26 Zähler5
                H5PKonst.HWB2 = HEhtSuZ5End - HEhtSuZ5Anf       'die in der Abrechnungsperiode zurückgenommenen Verbräuche von Meßeinheiten, die in dieser Verteilung erfaßt werden
                HTextTK8 = H5PKonst.TVerTK8(26)
                H5PKonst.HWB3 = H5PKonst.HEhtZ5End - H5PKonst.HEhtZ5Anf
                H5PKonst.HWB4 = 0   'immer
                H5PKonst.HFRe2 = HEhtSuZ5End - HEhtSuZ5Anf
                H5PKonst.HFRe3 = H5PKonst.HObjAbrTT
                H5PKonst.HFRe5 = H5PKonst.HEhtZ5End - H5PKonst.HEhtZ5Anf
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
                SubAbr4Z15Put()
            End If

820:
            ' The combined codes cover three Zähler at once, and code 61 takes 1, 2 and 3. A
            ' failure from here on reports label 820.
            If H5PKonst.HVKtoVer = 61 Then
                '61 Zähler123
                H5PKonst.HWB2 = HEhtSuZ123End - HEhtSuZ123Anf       'die in der Abrechnungsperiode zurückgenommenen Verbräuche von Meßeinheiten, die in dieser Verteilung erfaßt werden
                HTextTK8 = H5PKonst.TVerTK8(61)
                ' The three End values and the three Anf values are summed separately and then
                ' subtracted, which equals the sum of the three single differences. For example,
                ' End values of 100, 200 and 300 with Anf values of 90, 180 and 270 give 600 − 540
                ' = 60.
                H5PKonst.HWB3 = (H5PKonst.HEhtZ1End + H5PKonst.HEhtZ2End + H5PKonst.HEhtZ3End) - (H5PKonst.HEhtZ1Anf + H5PKonst.HEhtZ2Anf + H5PKonst.HEhtZ3Anf)
                H5PKonst.HWB4 = 0   'immer
                ' The object figure comes from the combined fields HEhtSuZ123End and
                ' HEhtSuZ123Anf, not from adding the single-Zähler object totals here.
                H5PKonst.HFRe2 = HEhtSuZ123End - HEhtSuZ123Anf
                H5PKonst.HFRe3 = H5PKonst.HObjAbrTT
                H5PKonst.HFRe5 = (H5PKonst.HEhtZ1End + H5PKonst.HEhtZ2End + H5PKonst.HEhtZ3End) - (H5PKonst.HEhtZ1Anf + H5PKonst.HEhtZ2Anf + H5PKonst.HEhtZ3Anf)
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
                SubAbr4Z15Put()
            End If
            ' Code 62 covers Zähler 2, 3 and 4 with the same arrangement.
            If H5PKonst.HVKtoVer = 62 Then
                '62 Zähler234
                H5PKonst.HWB2 = HEhtSuZ234End - HEhtSuZ234Anf       'die in der Abrechnungsperiode zurückgenommenen Verbräuche von Meßeinheiten, die in dieser Verteilung erfaßt werden
                HTextTK8 = H5PKonst.TVerTK8(62)
                H5PKonst.HWB3 = (H5PKonst.HEhtZ2End + H5PKonst.HEhtZ3End + H5PKonst.HEhtZ4End) - (H5PKonst.HEhtZ2Anf + H5PKonst.HEhtZ3Anf + H5PKonst.HEhtZ4Anf)
                H5PKonst.HWB4 = 0   'immer
                H5PKonst.HFRe2 = HEhtSuZ234End - HEhtSuZ234Anf
                H5PKonst.HFRe3 = H5PKonst.HObjAbrTT
                H5PKonst.HFRe5 = (H5PKonst.HEhtZ2End + H5PKonst.HEhtZ3End + H5PKonst.HEhtZ4End) - (H5PKonst.HEhtZ2Anf + H5PKonst.HEhtZ3Anf + H5PKonst.HEhtZ4Anf)
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
                SubAbr4Z15Put()
            End If
            ' Code 63 covers Zähler 3, 4 and 5 with the same arrangement.
            If H5PKonst.HVKtoVer = 63 Then
                '63 Zähler345
                H5PKonst.HWB2 = HEhtSuZ345End - HEhtSuZ345Anf       'die in der Abrechnungsperiode zurückgenommenen Verbräuche von Meßeinheiten, die in dieser Verteilung erfaßt werden
                HTextTK8 = H5PKonst.TVerTK8(63)
                H5PKonst.HWB3 = (H5PKonst.HEhtZ3End + H5PKonst.HEhtZ4End + H5PKonst.HEhtZ5End) - (H5PKonst.HEhtZ3Anf + H5PKonst.HEhtZ4Anf + H5PKonst.HEhtZ5Anf)
                H5PKonst.HWB4 = 0   'immer
                H5PKonst.HFRe2 = HEhtSuZ345End - HEhtSuZ345Anf
                H5PKonst.HFRe3 = H5PKonst.HObjAbrTT
                H5PKonst.HFRe5 = (H5PKonst.HEhtZ3End + H5PKonst.HEhtZ4End + H5PKonst.HEhtZ5End) - (H5PKonst.HEhtZ3Anf + H5PKonst.HEhtZ4Anf + H5PKonst.HEhtZ5Anf)
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB5 = H5PKonst.HFRe4
                H5PKonst.HFRe1 = H5PKonst.HVKtoVSt
                SubAbr4BetrAnteilEht()
                H5PKonst.HWB6 = H5PKonst.HFRe4
                SubAbr4Z15Put()
            End If
840:
            ' Code 27 does no calculation: HWB2 to HWB4 are 0 and the two results are copied
            ' ready-made. Neither SubAbr4BetrAnteilEht nor SubAbr4Z15Put is called, and no HFRe
            ' field is written. A failure here reports label 840.
            If H5PKonst.HVKtoVer = 27 Then
                '27 sonstige Verteilungsart
                'ist einmal pro Verteilungsversion nur einmal möglich, weil ManA27-Satz pro Version immer nur 1x wegen Primärschlüssel möglich
                H5PKonst.HWB2 = 0
                HTextTK8 = H5PKonst.TVerTK8(27)
                H5PKonst.HWB3 = 0
                H5PKonst.HWB4 = 0   'immer
                ' H5PKonst.Z2 selects one of 99 numbered field pairs. With Z2 = 7, HWB5 gets
                ' HEhtManAAbrB07 and HWB6 gets HEhtManAAbrV07. A Z2 of 0, or any value above 99,
                ' matches no Case, and then HWB5 and HWB6 keep their earlier values.
                Select Case H5PKonst.Z2
                Case 1
                    ' In every Case the B field feeds HWB5 and the V field feeds HWB6, the same
                    ' slots the calculated codes fill from their first and second calls.
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB01
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV01
                Case 2
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB02
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV02
                Case 3
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB03
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV03
                Case 4
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB04
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV04
                Case 5
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB05
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV05
                Case 6
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB06
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV06
                Case 7
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB07
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV07
                Case 8
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB08
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV08
                Case 9
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB09
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV09
                Case 10
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB10
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV10
                Case 11
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB11
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV11
                Case 12
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB12
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV12
                Case 13
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB13
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV13
                Case 14
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB14
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV14
                Case 15
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB15
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV15
                Case 16
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB16
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV16
                Case 17
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB17
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV17
                Case 18
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB18
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV18
                Case 19
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB19
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV19
                Case 20
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB20
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV20
                Case 21
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB21
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV21
                Case 22
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB22
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV22
                Case 23
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB23
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV23
                Case 24
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB24
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV24
                Case 25
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB25
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV25
                Case 26
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB26
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV26
                Case 27
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB27
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV27
                Case 28
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB28
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV28
                Case 29
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB29
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV29
                Case 30
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB30
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV30
                Case 31
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB31
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV31
                Case 32
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB32
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV32
                Case 33
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB33
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV33
                Case 34
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB34
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV34
                Case 35
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB35
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV35
                Case 36
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB36
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV36
                Case 37
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB37
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV37
                Case 38
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB38
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV38
                Case 39
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB39
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV39
                Case 40
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB40
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV40
                Case 41
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB41
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV41
                Case 42
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB42
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV42
                Case 43
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB43
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV43
                Case 44
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB44
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV44
                Case 45
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB45
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV45
                Case 46
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB46
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV46
                Case 47
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB47
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV47
                Case 48
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB48
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV48
                Case 49
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB49
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV49
                Case 50
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB50
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV50
                Case 51
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB51
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV51
                Case 52
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB52
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV52
                Case 53
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB53
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV53
                Case 54
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB54
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV54
                Case 55
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB55
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV55
                Case 56
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB56
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV56
                Case 57
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB57
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV57
                Case 58
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB58
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV58
                Case 59
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB59
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV59
                Case 60
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB60
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV60
                Case 61
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB61
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV61
                Case 62
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB62
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV62
                Case 63
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB63
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV63
                Case 64
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB64
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV64
                Case 65
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB65
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV65
                Case 66
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB66
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV66
                Case 67
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB67
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV67
                Case 68
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB68
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV68
                Case 69
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB69
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV69
                Case 70
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB70
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV70
                Case 71
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB71
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV71
                Case 72
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB72
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV72
                Case 73
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB73
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV73
                Case 74
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB74
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV74
                Case 75
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB75
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV75
                Case 76
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB76
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV76
                Case 77
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB77
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV77
                Case 78
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB78
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV78
                Case 79
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB79
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV79
                Case 80
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB80
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV80
                Case 81
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB81
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV81
                Case 82
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB82
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV82
                Case 83
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB83
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV83
                Case 84
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB84
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV84
                Case 85
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB85
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV85
                Case 86
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB86
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV86
                Case 87
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB87
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV87
                Case 88
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB88
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV88
                Case 89
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB89
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV89
                Case 90
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB90
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV90
                Case 91
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB91
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV91
                Case 92
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB92
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV92
                Case 93
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB93
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV93
                Case 94
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB94
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV94
                Case 95
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB95
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV95
                Case 96
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB96
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV96
                Case 97
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB97
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV97
                Case 98
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB98
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV98
                Case 99
                    H5PKonst.HWB5 = H5PKonst.HEhtManAAbrB99
                    ' Slot 99 is the highest; supporting more would need both new Case lines and
                    ' matching fields in H5PKonst.
                    H5PKonst.HWB6 = H5PKonst.HEhtManAAbrV99
                End Select
            End If
        Catch ex As Exception   'Catch800
            ' Err.Erl gives the last numeric label passed before the error. Since control passes
            ' the labels in order, the number identifies the group: 800 for codes 1 to 9, 810 for
            ' codes 10 to 26 and 28, 820 for codes 61 to 63, and 840 for code 27.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4Aufteilung !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            ' SubFehlermeldung takes no argument, so the text has to be stored in HSubFehlerText1
            ' before it is called.
            H5PALLG2.SubFehlermeldung()
            ' FileClose without arguments closes every file opened through the FileSystem
            ' file-number functions. The End that follows then stops the whole program at once, so
            ' no caller code runs after a failure here.
            FileSystem.FileClose()
            End
        End Try  'Try800
    End Sub

End Class
