' Copies the unit fields held in module-level H variables into the shared record structure
' H6DEhtSatz, then writes that structure as one record into the random-access file DNr6Eht at
' position HEhtSatzNr. Callers must fill the H variables, set HEhtSatzNr and have DNr6Eht open
' before calling, because the routine reads them as they stand and checks nothing. The only value
' it changes on the way is HEhtAlphaCode, which is left-trimmed and upper-cased, and that change
' is also written back to the global. Any runtime error jumps to a handler that builds a message
' with the last numeric label reached, shows it, closes all files and ends the whole program.
Partial Module H5PALLG2
    ''' <summary>
    ''' Takes no arguments and returns nothing; all input comes from shared variables and the only
    ''' outputs are the contents of H6DEhtSatz, the normalized HEhtAlphaCode and the record on disk,
    ''' so the field assignments must all finish before the FilePut at the end.
    ''' </summary>
    Public Sub SubEht6PutH()
        '----------------------------------------------------------
        '-- Einheitendatei H6DEhtRec-Feldinhalte in H6DEhtSatz schreiben
        '----------------------------------------------------------
40:     On Error GoTo FehlerSubEht6PutH

        ' H6DEhtSatz is shared and is not cleared here, so any record field that this routine does
        ' not assign keeps whatever an earlier read or write left in it and is written to disk
        ' with that value.
        H6DEhtSatz.EhtSKZ = HEhtSKZ
        H6DEhtSatz.EhtNr1 = HEhtNr1
        H6DEhtSatz.EhtNr2 = HEhtNr2
        H6DEhtSatz.EhtLage = HEhtLage
        H6DEhtSatz.EhtArt = HEhtArt
        H6DEhtSatz.EhtLeerJN = HEhtLeerJN
        H6DEhtSatz.EhtEM = HEhtEM
        ' Names, address, salutations, phone numbers and e-mail addresses are copied unchanged; no
        ' trimming or case change is applied to them, unlike the alpha code below.
        H6DEhtSatz.EhtName1 = HEhtName1
        H6DEhtSatz.EhtName2 = HEhtName2
        H6DEhtSatz.EhtStr = HEhtStr
        H6DEhtSatz.EhtLand = HEhtLand
        H6DEhtSatz.EhtPLZ = HEhtPLZ
        H6DEhtSatz.EhtOrt = HEhtOrt
        H6DEhtSatz.EhtAnrede1 = HEhtAnrede1
        H6DEhtSatz.EhtAnrede2 = HEhtAnrede2
        H6DEhtSatz.EhtTele1 = HEhtTele1
        H6DEhtSatz.EhtTele2 = HEhtTele2
        H6DEhtSatz.EhtHandy1 = HEhtHandy1
        H6DEhtSatz.EhtHandy2 = HEhtHandy2
        H6DEhtSatz.EhtEMail1 = HEhtEMail1
        H6DEhtSatz.EhtEMail2 = HEhtEMail2
        ' LTrim removes leading spaces only and UCase upper-cases the rest, so "  meier a "
        ' becomes "MEIER A " with its trailing space kept; the two steps give the same result in
        ' either order.
        HEhtAlphaCode = LTrim(HEhtAlphaCode)
        HEhtAlphaCode = UCase(HEhtAlphaCode)
        ' Because the global itself was overwritten, the caller sees the normalized alpha code
        ' after this routine returns, not the text it put in.
        H6DEhtSatz.EhtAlphaCode = HEhtAlphaCode
        ' The values from here down to the bank fields are copied one to one with no checks on
        ' dates, flags or amounts, so any validation has to happen before this call.
        H6DEhtSatz.EhtVBeg = HEhtVBeg
        H6DEhtSatz.EhtVEnd = HEhtVEnd
        H6DEhtSatz.EhtEVermJN = HEhtEVermJN
        H6DEhtSatz.EhtEVermMKurz = HEhtEVermMKurz
        H6DEhtSatz.EhtMVermEKurz = HEhtMVermEKurz
        H6DEhtSatz.EhtBem1 = HEhtBem1
        H6DEhtSatz.EhtTermi1 = HEhtTermi1
        H6DEhtSatz.EhtBem2 = HEhtBem2
        H6DEhtSatz.EhtTermi2 = HEhtTermi2
        H6DEhtSatz.EhtLastLfdJN = HEhtLastLfdJN
        H6DEhtSatz.EhtLastAbrJN = HEhtLastAbrJN
        H6DEhtSatz.EhtLast0405 = HEhtLast0405
        H6DEhtSatz.EhtLastBkBez = HEhtLastBkBez
        H6DEhtSatz.EhtBkBLZ = HEhtBkBLZ
        ' This is the only source read through a module qualifier, H5PKonst, instead of by its
        ' bare name, so the account number comes from that module's variable; changing or removing
        ' the qualifier changes which variable is written.
        H6DEhtSatz.EhtBkKto = H5PKonst.HEhtBkKto
        H6DEhtSatz.EhtLastBkInh = HEhtLastBkInh
        ' Dunning, deposit and the E and M cost and tax fields are copied as they stand, each to
        ' the record field with the same name after the Eht prefix.
        H6DEhtSatz.EhtMahnJN = HEhtMahnJN
        H6DEhtSatz.EhtMahnGeb = HEhtMahnGeb
        H6DEhtSatz.EhtKautAkt = HEhtKautAkt
        H6DEhtSatz.EhtEVNK = HEhtEVNK
        H6DEhtSatz.EhtEVHz = HEhtEVHz
        H6DEhtSatz.EhtELNK = HEhtELNK
        H6DEhtSatz.EhtELHz = HEhtELHz
        H6DEhtSatz.EhtESondUm = HEhtESondUm
        H6DEhtSatz.EhtEGewerbeVStJN = HEhtEGewerbeVStJN
        H6DEhtSatz.EhtMVKGSMiete = HEhtMVKGSMiete
        H6DEhtSatz.EhtMVNK = HEhtMVNK
        H6DEhtSatz.EhtMVHz = HEhtMVHz
        H6DEhtSatz.EhtMLNK = HEhtMLNK
        H6DEhtSatz.EhtMLHz = HEhtMLHz
        H6DEhtSatz.EhtMUmlAusf = HEhtMUmlAusf
        H6DEhtSatz.EhtMGewerbeMwStJN = HEhtMGewerbeMwStJN
        ' Five rent periods follow, each a group of five fields (Von, Bis, K, G, S) with the same
        ' digit on source and target; a new period has to repeat all five assignments with
        ' matching digits.
        H6DEhtSatz.EhtMMiete1Von = HEhtMMiete1Von
        H6DEhtSatz.EhtMMiete1Bis = HEhtMMiete1Bis
        H6DEhtSatz.EhtMKMiete1 = HEhtMKMiete1
        H6DEhtSatz.EhtMGMiete1 = HEhtMGMiete1
        H6DEhtSatz.EhtMSMiete1 = HEhtMSMiete1
        H6DEhtSatz.EhtMMiete2Von = HEhtMMiete2Von
        H6DEhtSatz.EhtMMiete2Bis = HEhtMMiete2Bis
        H6DEhtSatz.EhtMKMiete2 = HEhtMKMiete2
        H6DEhtSatz.EhtMGMiete2 = HEhtMGMiete2
        H6DEhtSatz.EhtMSMiete2 = HEhtMSMiete2
        H6DEhtSatz.EhtMMiete3Von = HEhtMMiete3Von
        H6DEhtSatz.EhtMMiete3Bis = HEhtMMiete3Bis
        H6DEhtSatz.EhtMKMiete3 = HEhtMKMiete3
        H6DEhtSatz.EhtMGMiete3 = HEhtMGMiete3
        H6DEhtSatz.EhtMSMiete3 = HEhtMSMiete3
        H6DEhtSatz.EhtMMiete4Von = HEhtMMiete4Von
        H6DEhtSatz.EhtMMiete4Bis = HEhtMMiete4Bis
        H6DEhtSatz.EhtMKMiete4 = HEhtMKMiete4
        H6DEhtSatz.EhtMGMiete4 = HEhtMGMiete4
        H6DEhtSatz.EhtMSMiete4 = HEhtMSMiete4
        H6DEhtSatz.EhtMMiete5Von = HEhtMMiete5Von
        H6DEhtSatz.EhtMMiete5Bis = HEhtMMiete5Bis
        H6DEhtSatz.EhtMKMiete5 = HEhtMKMiete5
        H6DEhtSatz.EhtMGMiete5 = HEhtMGMiete5
        H6DEhtSatz.EhtMSMiete5 = HEhtMSMiete5
        ' Counts, floor areas, parking count and the two percentage fields are copied without
        ' rounding or range checks.
        H6DEhtSatz.EhtEhtAnz = HEhtEhtAnz
        H6DEhtSatz.EhtGarAnz = HEhtGarAnz
        H6DEhtSatz.EhtQM = HEhtQM
        H6DEhtSatz.EhtNFl = HEhtNFl
        H6DEhtSatz.EhtStpAnz = HEhtStpAnz
        H6DEhtSatz.EhtProz1 = HEhtProz1
        H6DEhtSatz.EhtProz2 = HEhtProz2
        ' GA1 to GA5 are copied index for index, five assignments in all.
        H6DEhtSatz.EhtGA1 = HEhtGA1
        H6DEhtSatz.EhtGA2 = HEhtGA2
        H6DEhtSatz.EhtGA3 = HEhtGA3
        H6DEhtSatz.EhtGA4 = HEhtGA4
        H6DEhtSatz.EhtGA5 = HEhtGA5
        ' Five groups of three fields each (Nr, Anf, End), fifteen assignments, with the digit
        ' after Z matching between source and target.
        H6DEhtSatz.EhtZ1Nr = HEhtZ1Nr
        H6DEhtSatz.EhtZ1Anf = HEhtZ1Anf
        H6DEhtSatz.EhtZ1End = HEhtZ1End
        H6DEhtSatz.EhtZ2Nr = HEhtZ2Nr
        H6DEhtSatz.EhtZ2Anf = HEhtZ2Anf
        H6DEhtSatz.EhtZ2End = HEhtZ2End
        H6DEhtSatz.EhtZ3Nr = HEhtZ3Nr
        H6DEhtSatz.EhtZ3Anf = HEhtZ3Anf
        H6DEhtSatz.EhtZ3End = HEhtZ3End
        H6DEhtSatz.EhtZ4Nr = HEhtZ4Nr
        H6DEhtSatz.EhtZ4Anf = HEhtZ4Anf
        H6DEhtSatz.EhtZ4End = HEhtZ4End
        H6DEhtSatz.EhtZ5Nr = HEhtZ5Nr
        H6DEhtSatz.EhtZ5Anf = HEhtZ5Anf
        H6DEhtSatz.EhtZ5End = HEhtZ5End
        ' Nine groups, 1a to 3c, of three fields each (Anz, Beg, End); the digit and letter must
        ' match on both sides or values land in the wrong group.
        H6DEhtSatz.EhtPers1aAnz = HEhtPers1aAnz
        H6DEhtSatz.EhtPers1aBeg = HEhtPers1aBeg
        H6DEhtSatz.EhtPers1aEnd = HEhtPers1aEnd
        H6DEhtSatz.EhtPers1bAnz = HEhtPers1bAnz
        H6DEhtSatz.EhtPers1bBeg = HEhtPers1bBeg
        H6DEhtSatz.EhtPers1bEnd = HEhtPers1bEnd
        H6DEhtSatz.EhtPers1cAnz = HEhtPers1cAnz
        H6DEhtSatz.EhtPers1cBeg = HEhtPers1cBeg
        H6DEhtSatz.EhtPers1cEnd = HEhtPers1cEnd
        H6DEhtSatz.EhtPers2aAnz = HEhtPers2aAnz
        H6DEhtSatz.EhtPers2aBeg = HEhtPers2aBeg
        H6DEhtSatz.EhtPers2aEnd = HEhtPers2aEnd
        H6DEhtSatz.EhtPers2bAnz = HEhtPers2bAnz
        H6DEhtSatz.EhtPers2bBeg = HEhtPers2bBeg
        H6DEhtSatz.EhtPers2bEnd = HEhtPers2bEnd
        H6DEhtSatz.EhtPers2cAnz = HEhtPers2cAnz
        H6DEhtSatz.EhtPers2cBeg = HEhtPers2cBeg
        H6DEhtSatz.EhtPers2cEnd = HEhtPers2cEnd
        H6DEhtSatz.EhtPers3aAnz = HEhtPers3aAnz
        H6DEhtSatz.EhtPers3aBeg = HEhtPers3aBeg
        H6DEhtSatz.EhtPers3aEnd = HEhtPers3aEnd
        H6DEhtSatz.EhtPers3bAnz = HEhtPers3bAnz
        H6DEhtSatz.EhtPers3bBeg = HEhtPers3bBeg
        H6DEhtSatz.EhtPers3bEnd = HEhtPers3bEnd
        H6DEhtSatz.EhtPers3cAnz = HEhtPers3cAnz
        H6DEhtSatz.EhtPers3cBeg = HEhtPers3cBeg
        H6DEhtSatz.EhtPers3cEnd = HEhtPers3cEnd
        ' Zus1 to Zus7, seven fields copied one to one.
        H6DEhtSatz.EhtZus1 = HEhtZus1
        H6DEhtSatz.EhtZus2 = HEhtZus2
        H6DEhtSatz.EhtZus3 = HEhtZus3
        H6DEhtSatz.EhtZus4 = HEhtZus4
        H6DEhtSatz.EhtZus5 = HEhtZus5
        H6DEhtSatz.EhtZus6 = HEhtZus6
        H6DEhtSatz.EhtZus7 = HEhtZus7
        ' Ten groups, 01 to 10, of four fields each (KZ, Dat, Betr, Bank), forty assignments; the
        ' suffix is always two digits, so group 1 is written as 01.
        H6DEhtSatz.EhtKautAlt01KZ = HEhtKautAlt01KZ
        H6DEhtSatz.EhtKautAlt01Dat = HEhtKautAlt01Dat
        H6DEhtSatz.EhtKautAlt01Betr = HEhtKautAlt01Betr
        H6DEhtSatz.EhtKautAlt01Bank = HEhtKautAlt01Bank
        H6DEhtSatz.EhtKautAlt02KZ = HEhtKautAlt02KZ
        H6DEhtSatz.EhtKautAlt02Dat = HEhtKautAlt02Dat
        H6DEhtSatz.EhtKautAlt02Betr = HEhtKautAlt02Betr
        H6DEhtSatz.EhtKautAlt02Bank = HEhtKautAlt02Bank
        H6DEhtSatz.EhtKautAlt03KZ = HEhtKautAlt03KZ
        H6DEhtSatz.EhtKautAlt03Dat = HEhtKautAlt03Dat
        H6DEhtSatz.EhtKautAlt03Betr = HEhtKautAlt03Betr
        H6DEhtSatz.EhtKautAlt03Bank = HEhtKautAlt03Bank
        H6DEhtSatz.EhtKautAlt04KZ = HEhtKautAlt04KZ
        H6DEhtSatz.EhtKautAlt04Dat = HEhtKautAlt04Dat
        H6DEhtSatz.EhtKautAlt04Betr = HEhtKautAlt04Betr
        H6DEhtSatz.EhtKautAlt04Bank = HEhtKautAlt04Bank
        H6DEhtSatz.EhtKautAlt05KZ = HEhtKautAlt05KZ
        H6DEhtSatz.EhtKautAlt05Dat = HEhtKautAlt05Dat
        H6DEhtSatz.EhtKautAlt05Betr = HEhtKautAlt05Betr
        H6DEhtSatz.EhtKautAlt05Bank = HEhtKautAlt05Bank
        H6DEhtSatz.EhtKautAlt06KZ = HEhtKautAlt06KZ
        H6DEhtSatz.EhtKautAlt06Dat = HEhtKautAlt06Dat
        H6DEhtSatz.EhtKautAlt06Betr = HEhtKautAlt06Betr
        H6DEhtSatz.EhtKautAlt06Bank = HEhtKautAlt06Bank
        H6DEhtSatz.EhtKautAlt07KZ = HEhtKautAlt07KZ
        H6DEhtSatz.EhtKautAlt07Dat = HEhtKautAlt07Dat
        H6DEhtSatz.EhtKautAlt07Betr = HEhtKautAlt07Betr
        H6DEhtSatz.EhtKautAlt07Bank = HEhtKautAlt07Bank
        H6DEhtSatz.EhtKautAlt08KZ = HEhtKautAlt08KZ
        H6DEhtSatz.EhtKautAlt08Dat = HEhtKautAlt08Dat
        H6DEhtSatz.EhtKautAlt08Betr = HEhtKautAlt08Betr
        H6DEhtSatz.EhtKautAlt08Bank = HEhtKautAlt08Bank
        H6DEhtSatz.EhtKautAlt09KZ = HEhtKautAlt09KZ
        H6DEhtSatz.EhtKautAlt09Dat = HEhtKautAlt09Dat
        H6DEhtSatz.EhtKautAlt09Betr = HEhtKautAlt09Betr
        H6DEhtSatz.EhtKautAlt09Bank = HEhtKautAlt09Bank
        H6DEhtSatz.EhtKautAlt10KZ = HEhtKautAlt10KZ
        H6DEhtSatz.EhtKautAlt10Dat = HEhtKautAlt10Dat
        H6DEhtSatz.EhtKautAlt10Betr = HEhtKautAlt10Betr
        H6DEhtSatz.EhtKautAlt10Bank = HEhtKautAlt10Bank
        ' Ninety-nine interleaved pairs follow, B then V for each index from 01 to 99, 198
        ' assignments in all; every pair uses the same two-digit index on source and target.
        H6DEhtSatz.EhtManAAbrB01 = HEhtManAAbrB01
        H6DEhtSatz.EhtManAAbrV01 = HEhtManAAbrV01
        H6DEhtSatz.EhtManAAbrB02 = HEhtManAAbrB02
        H6DEhtSatz.EhtManAAbrV02 = HEhtManAAbrV02
        H6DEhtSatz.EhtManAAbrB03 = HEhtManAAbrB03
        H6DEhtSatz.EhtManAAbrV03 = HEhtManAAbrV03
        H6DEhtSatz.EhtManAAbrB04 = HEhtManAAbrB04
        H6DEhtSatz.EhtManAAbrV04 = HEhtManAAbrV04
        H6DEhtSatz.EhtManAAbrB05 = HEhtManAAbrB05
        H6DEhtSatz.EhtManAAbrV05 = HEhtManAAbrV05
        H6DEhtSatz.EhtManAAbrB06 = HEhtManAAbrB06
        H6DEhtSatz.EhtManAAbrV06 = HEhtManAAbrV06
        H6DEhtSatz.EhtManAAbrB07 = HEhtManAAbrB07
        H6DEhtSatz.EhtManAAbrV07 = HEhtManAAbrV07
        H6DEhtSatz.EhtManAAbrB08 = HEhtManAAbrB08
        H6DEhtSatz.EhtManAAbrV08 = HEhtManAAbrV08
        H6DEhtSatz.EhtManAAbrB09 = HEhtManAAbrB09
        H6DEhtSatz.EhtManAAbrV09 = HEhtManAAbrV09
        H6DEhtSatz.EhtManAAbrB10 = HEhtManAAbrB10
        H6DEhtSatz.EhtManAAbrV10 = HEhtManAAbrV10
        H6DEhtSatz.EhtManAAbrB11 = HEhtManAAbrB11
        H6DEhtSatz.EhtManAAbrV11 = HEhtManAAbrV11
        H6DEhtSatz.EhtManAAbrB12 = HEhtManAAbrB12
        H6DEhtSatz.EhtManAAbrV12 = HEhtManAAbrV12
        H6DEhtSatz.EhtManAAbrB13 = HEhtManAAbrB13
        H6DEhtSatz.EhtManAAbrV13 = HEhtManAAbrV13
        H6DEhtSatz.EhtManAAbrB14 = HEhtManAAbrB14
        H6DEhtSatz.EhtManAAbrV14 = HEhtManAAbrV14
        H6DEhtSatz.EhtManAAbrB15 = HEhtManAAbrB15
        H6DEhtSatz.EhtManAAbrV15 = HEhtManAAbrV15
        H6DEhtSatz.EhtManAAbrB16 = HEhtManAAbrB16
        H6DEhtSatz.EhtManAAbrV16 = HEhtManAAbrV16
        H6DEhtSatz.EhtManAAbrB17 = HEhtManAAbrB17
        H6DEhtSatz.EhtManAAbrV17 = HEhtManAAbrV17
        H6DEhtSatz.EhtManAAbrB18 = HEhtManAAbrB18
        H6DEhtSatz.EhtManAAbrV18 = HEhtManAAbrV18
        H6DEhtSatz.EhtManAAbrB19 = HEhtManAAbrB19
        H6DEhtSatz.EhtManAAbrV19 = HEhtManAAbrV19
        H6DEhtSatz.EhtManAAbrB20 = HEhtManAAbrB20
        H6DEhtSatz.EhtManAAbrV20 = HEhtManAAbrV20
        H6DEhtSatz.EhtManAAbrB21 = HEhtManAAbrB21
        H6DEhtSatz.EhtManAAbrV21 = HEhtManAAbrV21
        H6DEhtSatz.EhtManAAbrB22 = HEhtManAAbrB22
        H6DEhtSatz.EhtManAAbrV22 = HEhtManAAbrV22
        H6DEhtSatz.EhtManAAbrB23 = HEhtManAAbrB23
        H6DEhtSatz.EhtManAAbrV23 = HEhtManAAbrV23
        H6DEhtSatz.EhtManAAbrB24 = HEhtManAAbrB24
        H6DEhtSatz.EhtManAAbrV24 = HEhtManAAbrV24
        H6DEhtSatz.EhtManAAbrB25 = HEhtManAAbrB25
        H6DEhtSatz.EhtManAAbrV25 = HEhtManAAbrV25
        H6DEhtSatz.EhtManAAbrB26 = HEhtManAAbrB26
        H6DEhtSatz.EhtManAAbrV26 = HEhtManAAbrV26
        H6DEhtSatz.EhtManAAbrB27 = HEhtManAAbrB27
        H6DEhtSatz.EhtManAAbrV27 = HEhtManAAbrV27
        H6DEhtSatz.EhtManAAbrB28 = HEhtManAAbrB28
        H6DEhtSatz.EhtManAAbrV28 = HEhtManAAbrV28
        H6DEhtSatz.EhtManAAbrB29 = HEhtManAAbrB29
        H6DEhtSatz.EhtManAAbrV29 = HEhtManAAbrV29
        H6DEhtSatz.EhtManAAbrB30 = HEhtManAAbrB30
        H6DEhtSatz.EhtManAAbrV30 = HEhtManAAbrV30
        H6DEhtSatz.EhtManAAbrB31 = HEhtManAAbrB31
        H6DEhtSatz.EhtManAAbrV31 = HEhtManAAbrV31
        H6DEhtSatz.EhtManAAbrB32 = HEhtManAAbrB32
        H6DEhtSatz.EhtManAAbrV32 = HEhtManAAbrV32
        H6DEhtSatz.EhtManAAbrB33 = HEhtManAAbrB33
        H6DEhtSatz.EhtManAAbrV33 = HEhtManAAbrV33
        H6DEhtSatz.EhtManAAbrB34 = HEhtManAAbrB34
        H6DEhtSatz.EhtManAAbrV34 = HEhtManAAbrV34
        H6DEhtSatz.EhtManAAbrB35 = HEhtManAAbrB35
        H6DEhtSatz.EhtManAAbrV35 = HEhtManAAbrV35
        H6DEhtSatz.EhtManAAbrB36 = HEhtManAAbrB36
        H6DEhtSatz.EhtManAAbrV36 = HEhtManAAbrV36
        H6DEhtSatz.EhtManAAbrB37 = HEhtManAAbrB37
        H6DEhtSatz.EhtManAAbrV37 = HEhtManAAbrV37
        H6DEhtSatz.EhtManAAbrB38 = HEhtManAAbrB38
        H6DEhtSatz.EhtManAAbrV38 = HEhtManAAbrV38
        H6DEhtSatz.EhtManAAbrB39 = HEhtManAAbrB39
        H6DEhtSatz.EhtManAAbrV39 = HEhtManAAbrV39
        H6DEhtSatz.EhtManAAbrB40 = HEhtManAAbrB40
        H6DEhtSatz.EhtManAAbrV40 = HEhtManAAbrV40
        H6DEhtSatz.EhtManAAbrB41 = HEhtManAAbrB41
        H6DEhtSatz.EhtManAAbrV41 = HEhtManAAbrV41
        H6DEhtSatz.EhtManAAbrB42 = HEhtManAAbrB42
        H6DEhtSatz.EhtManAAbrV42 = HEhtManAAbrV42
        H6DEhtSatz.EhtManAAbrB43 = HEhtManAAbrB43
        H6DEhtSatz.EhtManAAbrV43 = HEhtManAAbrV43
        H6DEhtSatz.EhtManAAbrB44 = HEhtManAAbrB44
        H6DEhtSatz.EhtManAAbrV44 = HEhtManAAbrV44
        H6DEhtSatz.EhtManAAbrB45 = HEhtManAAbrB45
        H6DEhtSatz.EhtManAAbrV45 = HEhtManAAbrV45
        H6DEhtSatz.EhtManAAbrB46 = HEhtManAAbrB46
        H6DEhtSatz.EhtManAAbrV46 = HEhtManAAbrV46
        H6DEhtSatz.EhtManAAbrB47 = HEhtManAAbrB47
        H6DEhtSatz.EhtManAAbrV47 = HEhtManAAbrV47
        H6DEhtSatz.EhtManAAbrB48 = HEhtManAAbrB48
        H6DEhtSatz.EhtManAAbrV48 = HEhtManAAbrV48
        H6DEhtSatz.EhtManAAbrB49 = HEhtManAAbrB49
        H6DEhtSatz.EhtManAAbrV49 = HEhtManAAbrV49
        H6DEhtSatz.EhtManAAbrB50 = HEhtManAAbrB50
        H6DEhtSatz.EhtManAAbrV50 = HEhtManAAbrV50
        H6DEhtSatz.EhtManAAbrB51 = HEhtManAAbrB51
        H6DEhtSatz.EhtManAAbrV51 = HEhtManAAbrV51
        H6DEhtSatz.EhtManAAbrB52 = HEhtManAAbrB52
        H6DEhtSatz.EhtManAAbrV52 = HEhtManAAbrV52
        H6DEhtSatz.EhtManAAbrB53 = HEhtManAAbrB53
        H6DEhtSatz.EhtManAAbrV53 = HEhtManAAbrV53
        H6DEhtSatz.EhtManAAbrB54 = HEhtManAAbrB54
        H6DEhtSatz.EhtManAAbrV54 = HEhtManAAbrV54
        H6DEhtSatz.EhtManAAbrB55 = HEhtManAAbrB55
        H6DEhtSatz.EhtManAAbrV55 = HEhtManAAbrV55
        H6DEhtSatz.EhtManAAbrB56 = HEhtManAAbrB56
        H6DEhtSatz.EhtManAAbrV56 = HEhtManAAbrV56
        H6DEhtSatz.EhtManAAbrB57 = HEhtManAAbrB57
        H6DEhtSatz.EhtManAAbrV57 = HEhtManAAbrV57
        H6DEhtSatz.EhtManAAbrB58 = HEhtManAAbrB58
        H6DEhtSatz.EhtManAAbrV58 = HEhtManAAbrV58
        H6DEhtSatz.EhtManAAbrB59 = HEhtManAAbrB59
        H6DEhtSatz.EhtManAAbrV59 = HEhtManAAbrV59
        H6DEhtSatz.EhtManAAbrB60 = HEhtManAAbrB60
        H6DEhtSatz.EhtManAAbrV60 = HEhtManAAbrV60
        H6DEhtSatz.EhtManAAbrB61 = HEhtManAAbrB61
        H6DEhtSatz.EhtManAAbrV61 = HEhtManAAbrV61
        H6DEhtSatz.EhtManAAbrB62 = HEhtManAAbrB62
        H6DEhtSatz.EhtManAAbrV62 = HEhtManAAbrV62
        H6DEhtSatz.EhtManAAbrB63 = HEhtManAAbrB63
        H6DEhtSatz.EhtManAAbrV63 = HEhtManAAbrV63
        H6DEhtSatz.EhtManAAbrB64 = HEhtManAAbrB64
        H6DEhtSatz.EhtManAAbrV64 = HEhtManAAbrV64
        H6DEhtSatz.EhtManAAbrB65 = HEhtManAAbrB65
        H6DEhtSatz.EhtManAAbrV65 = HEhtManAAbrV65
        H6DEhtSatz.EhtManAAbrB66 = HEhtManAAbrB66
        H6DEhtSatz.EhtManAAbrV66 = HEhtManAAbrV66
        H6DEhtSatz.EhtManAAbrB67 = HEhtManAAbrB67
        H6DEhtSatz.EhtManAAbrV67 = HEhtManAAbrV67
        H6DEhtSatz.EhtManAAbrB68 = HEhtManAAbrB68
        H6DEhtSatz.EhtManAAbrV68 = HEhtManAAbrV68
        H6DEhtSatz.EhtManAAbrB69 = HEhtManAAbrB69
        H6DEhtSatz.EhtManAAbrV69 = HEhtManAAbrV69
        H6DEhtSatz.EhtManAAbrB70 = HEhtManAAbrB70
        H6DEhtSatz.EhtManAAbrV70 = HEhtManAAbrV70
        H6DEhtSatz.EhtManAAbrB71 = HEhtManAAbrB71
        H6DEhtSatz.EhtManAAbrV71 = HEhtManAAbrV71
        H6DEhtSatz.EhtManAAbrB72 = HEhtManAAbrB72
        H6DEhtSatz.EhtManAAbrV72 = HEhtManAAbrV72
        H6DEhtSatz.EhtManAAbrB73 = HEhtManAAbrB73
        H6DEhtSatz.EhtManAAbrV73 = HEhtManAAbrV73
        H6DEhtSatz.EhtManAAbrB74 = HEhtManAAbrB74
        H6DEhtSatz.EhtManAAbrV74 = HEhtManAAbrV74
        H6DEhtSatz.EhtManAAbrB75 = HEhtManAAbrB75
        H6DEhtSatz.EhtManAAbrV75 = HEhtManAAbrV75
        H6DEhtSatz.EhtManAAbrB76 = HEhtManAAbrB76
        H6DEhtSatz.EhtManAAbrV76 = HEhtManAAbrV76
        H6DEhtSatz.EhtManAAbrB77 = HEhtManAAbrB77
        H6DEhtSatz.EhtManAAbrV77 = HEhtManAAbrV77
        H6DEhtSatz.EhtManAAbrB78 = HEhtManAAbrB78
        H6DEhtSatz.EhtManAAbrV78 = HEhtManAAbrV78
        H6DEhtSatz.EhtManAAbrB79 = HEhtManAAbrB79
        H6DEhtSatz.EhtManAAbrV79 = HEhtManAAbrV79
        H6DEhtSatz.EhtManAAbrB80 = HEhtManAAbrB80
        H6DEhtSatz.EhtManAAbrV80 = HEhtManAAbrV80
        H6DEhtSatz.EhtManAAbrB81 = HEhtManAAbrB81
        H6DEhtSatz.EhtManAAbrV81 = HEhtManAAbrV81
        H6DEhtSatz.EhtManAAbrB82 = HEhtManAAbrB82
        H6DEhtSatz.EhtManAAbrV82 = HEhtManAAbrV82
        H6DEhtSatz.EhtManAAbrB83 = HEhtManAAbrB83
        H6DEhtSatz.EhtManAAbrV83 = HEhtManAAbrV83
        H6DEhtSatz.EhtManAAbrB84 = HEhtManAAbrB84
        H6DEhtSatz.EhtManAAbrV84 = HEhtManAAbrV84
        H6DEhtSatz.EhtManAAbrB85 = HEhtManAAbrB85
        H6DEhtSatz.EhtManAAbrV85 = HEhtManAAbrV85
        H6DEhtSatz.EhtManAAbrB86 = HEhtManAAbrB86
        H6DEhtSatz.EhtManAAbrV86 = HEhtManAAbrV86
        H6DEhtSatz.EhtManAAbrB87 = HEhtManAAbrB87
        H6DEhtSatz.EhtManAAbrV87 = HEhtManAAbrV87
        H6DEhtSatz.EhtManAAbrB88 = HEhtManAAbrB88
        H6DEhtSatz.EhtManAAbrV88 = HEhtManAAbrV88
        H6DEhtSatz.EhtManAAbrB89 = HEhtManAAbrB89
        H6DEhtSatz.EhtManAAbrV89 = HEhtManAAbrV89
        H6DEhtSatz.EhtManAAbrB90 = HEhtManAAbrB90
        H6DEhtSatz.EhtManAAbrV90 = HEhtManAAbrV90
        H6DEhtSatz.EhtManAAbrB91 = HEhtManAAbrB91
        H6DEhtSatz.EhtManAAbrV91 = HEhtManAAbrV91
        H6DEhtSatz.EhtManAAbrB92 = HEhtManAAbrB92
        H6DEhtSatz.EhtManAAbrV92 = HEhtManAAbrV92
        H6DEhtSatz.EhtManAAbrB93 = HEhtManAAbrB93
        H6DEhtSatz.EhtManAAbrV93 = HEhtManAAbrV93
        H6DEhtSatz.EhtManAAbrB94 = HEhtManAAbrB94
        H6DEhtSatz.EhtManAAbrV94 = HEhtManAAbrV94
        H6DEhtSatz.EhtManAAbrB95 = HEhtManAAbrB95
        H6DEhtSatz.EhtManAAbrV95 = HEhtManAAbrV95
        H6DEhtSatz.EhtManAAbrB96 = HEhtManAAbrB96
        H6DEhtSatz.EhtManAAbrV96 = HEhtManAAbrV96
        H6DEhtSatz.EhtManAAbrB97 = HEhtManAAbrB97
        H6DEhtSatz.EhtManAAbrV97 = HEhtManAAbrV97
        H6DEhtSatz.EhtManAAbrB98 = HEhtManAAbrB98
        H6DEhtSatz.EhtManAAbrV98 = HEhtManAAbrV98
        H6DEhtSatz.EhtManAAbrB99 = HEhtManAAbrB99
        H6DEhtSatz.EhtManAAbrV99 = HEhtManAAbrV99

        ' Ninety-nine WPla fields, 01 to 99, copied one to one; unlike the pairs above, each index
        ' has a single field.
        H6DEhtSatz.EhtManAWPla01 = HEhtManAWPla01
        H6DEhtSatz.EhtManAWPla02 = HEhtManAWPla02
        H6DEhtSatz.EhtManAWPla03 = HEhtManAWPla03
        H6DEhtSatz.EhtManAWPla04 = HEhtManAWPla04
        H6DEhtSatz.EhtManAWPla05 = HEhtManAWPla05
        H6DEhtSatz.EhtManAWPla06 = HEhtManAWPla06
        H6DEhtSatz.EhtManAWPla07 = HEhtManAWPla07
        H6DEhtSatz.EhtManAWPla08 = HEhtManAWPla08
        H6DEhtSatz.EhtManAWPla09 = HEhtManAWPla09
        H6DEhtSatz.EhtManAWPla10 = HEhtManAWPla10
        H6DEhtSatz.EhtManAWPla11 = HEhtManAWPla11
        H6DEhtSatz.EhtManAWPla12 = HEhtManAWPla12
        H6DEhtSatz.EhtManAWPla13 = HEhtManAWPla13
        H6DEhtSatz.EhtManAWPla14 = HEhtManAWPla14
        H6DEhtSatz.EhtManAWPla15 = HEhtManAWPla15
        H6DEhtSatz.EhtManAWPla16 = HEhtManAWPla16
        H6DEhtSatz.EhtManAWPla17 = HEhtManAWPla17
        H6DEhtSatz.EhtManAWPla18 = HEhtManAWPla18
        H6DEhtSatz.EhtManAWPla19 = HEhtManAWPla19
        H6DEhtSatz.EhtManAWPla20 = HEhtManAWPla20
        H6DEhtSatz.EhtManAWPla21 = HEhtManAWPla21
        H6DEhtSatz.EhtManAWPla22 = HEhtManAWPla22
        H6DEhtSatz.EhtManAWPla23 = HEhtManAWPla23
        H6DEhtSatz.EhtManAWPla24 = HEhtManAWPla24
        H6DEhtSatz.EhtManAWPla25 = HEhtManAWPla25
        H6DEhtSatz.EhtManAWPla26 = HEhtManAWPla26
        H6DEhtSatz.EhtManAWPla27 = HEhtManAWPla27
        H6DEhtSatz.EhtManAWPla28 = HEhtManAWPla28
        H6DEhtSatz.EhtManAWPla29 = HEhtManAWPla29
        H6DEhtSatz.EhtManAWPla30 = HEhtManAWPla30
        H6DEhtSatz.EhtManAWPla31 = HEhtManAWPla31
        H6DEhtSatz.EhtManAWPla32 = HEhtManAWPla32
        H6DEhtSatz.EhtManAWPla33 = HEhtManAWPla33
        H6DEhtSatz.EhtManAWPla34 = HEhtManAWPla34
        H6DEhtSatz.EhtManAWPla35 = HEhtManAWPla35
        H6DEhtSatz.EhtManAWPla36 = HEhtManAWPla36
        H6DEhtSatz.EhtManAWPla37 = HEhtManAWPla37
        H6DEhtSatz.EhtManAWPla38 = HEhtManAWPla38
        H6DEhtSatz.EhtManAWPla39 = HEhtManAWPla39
        H6DEhtSatz.EhtManAWPla40 = HEhtManAWPla40
        H6DEhtSatz.EhtManAWPla41 = HEhtManAWPla41
        H6DEhtSatz.EhtManAWPla42 = HEhtManAWPla42
        H6DEhtSatz.EhtManAWPla43 = HEhtManAWPla43
        H6DEhtSatz.EhtManAWPla44 = HEhtManAWPla44
        H6DEhtSatz.EhtManAWPla45 = HEhtManAWPla45
        H6DEhtSatz.EhtManAWPla46 = HEhtManAWPla46
        H6DEhtSatz.EhtManAWPla47 = HEhtManAWPla47
        H6DEhtSatz.EhtManAWPla48 = HEhtManAWPla48
        H6DEhtSatz.EhtManAWPla49 = HEhtManAWPla49
        H6DEhtSatz.EhtManAWPla50 = HEhtManAWPla50
        H6DEhtSatz.EhtManAWPla51 = HEhtManAWPla51
        H6DEhtSatz.EhtManAWPla52 = HEhtManAWPla52
        H6DEhtSatz.EhtManAWPla53 = HEhtManAWPla53
        H6DEhtSatz.EhtManAWPla54 = HEhtManAWPla54
        H6DEhtSatz.EhtManAWPla55 = HEhtManAWPla55
        H6DEhtSatz.EhtManAWPla56 = HEhtManAWPla56
        H6DEhtSatz.EhtManAWPla57 = HEhtManAWPla57
        H6DEhtSatz.EhtManAWPla58 = HEhtManAWPla58
        H6DEhtSatz.EhtManAWPla59 = HEhtManAWPla59
        H6DEhtSatz.EhtManAWPla60 = HEhtManAWPla60
        H6DEhtSatz.EhtManAWPla61 = HEhtManAWPla61
        H6DEhtSatz.EhtManAWPla62 = HEhtManAWPla62
        H6DEhtSatz.EhtManAWPla63 = HEhtManAWPla63
        H6DEhtSatz.EhtManAWPla64 = HEhtManAWPla64
        H6DEhtSatz.EhtManAWPla65 = HEhtManAWPla65
        H6DEhtSatz.EhtManAWPla66 = HEhtManAWPla66
        H6DEhtSatz.EhtManAWPla67 = HEhtManAWPla67
        H6DEhtSatz.EhtManAWPla68 = HEhtManAWPla68
        H6DEhtSatz.EhtManAWPla69 = HEhtManAWPla69
        H6DEhtSatz.EhtManAWPla70 = HEhtManAWPla70
        H6DEhtSatz.EhtManAWPla71 = HEhtManAWPla71
        H6DEhtSatz.EhtManAWPla72 = HEhtManAWPla72
        H6DEhtSatz.EhtManAWPla73 = HEhtManAWPla73
        H6DEhtSatz.EhtManAWPla74 = HEhtManAWPla74
        H6DEhtSatz.EhtManAWPla75 = HEhtManAWPla75
        H6DEhtSatz.EhtManAWPla76 = HEhtManAWPla76
        H6DEhtSatz.EhtManAWPla77 = HEhtManAWPla77
        H6DEhtSatz.EhtManAWPla78 = HEhtManAWPla78
        H6DEhtSatz.EhtManAWPla79 = HEhtManAWPla79
        H6DEhtSatz.EhtManAWPla80 = HEhtManAWPla80
        H6DEhtSatz.EhtManAWPla81 = HEhtManAWPla81
        H6DEhtSatz.EhtManAWPla82 = HEhtManAWPla82
        H6DEhtSatz.EhtManAWPla83 = HEhtManAWPla83
        H6DEhtSatz.EhtManAWPla84 = HEhtManAWPla84
        H6DEhtSatz.EhtManAWPla85 = HEhtManAWPla85
        H6DEhtSatz.EhtManAWPla86 = HEhtManAWPla86
        H6DEhtSatz.EhtManAWPla87 = HEhtManAWPla87
        H6DEhtSatz.EhtManAWPla88 = HEhtManAWPla88
        H6DEhtSatz.EhtManAWPla89 = HEhtManAWPla89
        H6DEhtSatz.EhtManAWPla90 = HEhtManAWPla90
        H6DEhtSatz.EhtManAWPla91 = HEhtManAWPla91
        H6DEhtSatz.EhtManAWPla92 = HEhtManAWPla92
        H6DEhtSatz.EhtManAWPla93 = HEhtManAWPla93
        H6DEhtSatz.EhtManAWPla94 = HEhtManAWPla94
        H6DEhtSatz.EhtManAWPla95 = HEhtManAWPla95
        H6DEhtSatz.EhtManAWPla96 = HEhtManAWPla96
        H6DEhtSatz.EhtManAWPla97 = HEhtManAWPla97
        H6DEhtSatz.EhtManAWPla98 = HEhtManAWPla98
        H6DEhtSatz.EhtManAWPla99 = HEhtManAWPla99

        'V4.4.0
100:    H6DEhtSatz.EhtStringELRueck1 = HEhtELRueck1
        ' Here the record field names carry a String part that the sources lack, EhtStringELRueckN
        ' against HEhtELRueckN; the mapping is by the trailing digit 1 to 4, so a rename on either
        ' side must keep the digits aligned.
        H6DEhtSatz.EhtStringELRueck2 = HEhtELRueck2
        H6DEhtSatz.EhtStringELRueck3 = HEhtELRueck3
        H6DEhtSatz.EhtStringELRueck4 = HEhtELRueck4

        ' Same pattern for the EV group: EhtStringEVRueckN is filled from HEhtEVRueckN for N from
        ' 1 to 4.
        H6DEhtSatz.EhtStringEVRueck1 = HEhtEVRueck1
        H6DEhtSatz.EhtStringEVRueck2 = HEhtEVRueck2
        H6DEhtSatz.EhtStringEVRueck3 = HEhtEVRueck3
        H6DEhtSatz.EhtStringEVRueck4 = HEhtEVRueck4

        ' IBAN and BIC are copied unchanged and stored next to, not instead of, the BLZ and
        ' account fields set earlier.
        H6DEhtSatz.EhtLastBkIBAN = HEhtLastBkIBAN
        H6DEhtSatz.EhtLastBkBIC = HEhtLastBkBIC
        ' Last field set before the write; anything assigned after FilePut would not reach the
        ' file in this call.
        H6DEhtSatz.EhtFrei1 = HEhtFrei1

        ' FilePut writes the whole structure at record number HEhtSatzNr, counting from 1, and
        ' overwrites whatever was stored there; a number past the current end extends the file, a
        ' number below 1 raises an error, and a structure longer than the record length given when
        ' the file was opened also raises an error, each of which goes to the handler below.
        FilePut(DNr6Eht, H6DEhtSatz, HEhtSatzNr)

        ' Stops the normal path here; without it the code would fall through into the error
        ' handler and end the program after every successful write.
        Exit Sub
'---------------------------------------------------------------------------
FehlerSubEht6PutH:
        ' Err.Erl gives the last numeric label the code passed: an error anywhere from the start
        ' up to the ELRueck block reports 40, while one in the ELRueck and EVRueck blocks, the
        ' IBAN/BIC fields or the FilePut itself reports 100.
        HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubEht6PutH !" +
                vbCrLf + "Fehlerzeile = " + CStr(Err.Erl)
        ' The message text must be in HSubFehlerText1 before this call, since no text is passed as
        ' an argument.
        SubFehlermeldung()
        ' FileClose without arguments closes every file opened with FileOpen, not only DNr6Eht,
        ' and the End that follows stops the whole program at once, so the caller never gets
        ' control back and no cleanup code runs after a failed write.
        FileClose()
        End

    End Sub
End Module
