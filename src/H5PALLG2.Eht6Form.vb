' Resets the shared module-level fields that hold one EHT60 record to blank defaults, so the input
' mask starts from a cleared state. SubEht6Form writes only to these fields and returns nothing,
' so any code that later reads them sees these defaults until it assigns its own values. Text
' fields become runs of spaces of set lengths, numeric fields become 0 and yes/no flags are set to
' False or True. The only value it reads is HObjEM, which decides HEhtEM, so HObjEM must hold its
' value before the call. Any exception shows an error message, closes open files and ends the
' program.
Partial Module H5PALLG2
    ''' <summary>
    ''' Takes no parameters, and every effect is one of the assignments below, so calling it again
    ''' throws away whatever was put into these fields since the last call.
    ''' </summary>
    Public Sub SubEht6Form()
        ' All assignments sit in one Try block, so a failure partway leaves the fields partly
        ' reset and goes straight to the Catch below, which never returns to the caller.
        Try
            'Eingabemaske initialisieren
            'hier Initialisierung als EHT60
220:        HEhtSKZ = "EHT60"
            ' Both record numbers start at 0. Apart from the HEhtSKZ tag "EHT60" above, HEhtEM and
            ' the KautAlt KZ fields, every text field in this routine starts as spaces only.
            HEhtNr1 = 0
            HEhtNr2 = 0
            ' Strings get Space(n) rather than an empty string, so each field holds exactly n
            ' characters: right after this line Len(HEhtLage) is 15, not 0.
            HEhtLage = Space(15)
            HEhtArt = 0
            HEhtLeerJN = False
            ' HEhtEM takes "E" only when HObjEM is exactly "E". Any other value, including a blank
            ' one, gives "M": HObjEM = "E" gives "E", and HObjEM = "X" gives "M".
            If HObjEM = "E" Then
                HEhtEM = "E"
            Else
                HEhtEM = "M"
            End If
            ' Address and contact widths differ per field: 35 for HEhtName1, HEhtName2 and
            ' HEhtStr, 3 for HEhtLand, 5 for HEhtPLZ, 30 for HEhtOrt, 25 for each phone and Handy
            ' field, and 50 for the Anrede and EMail fields. Changing a width here changes the
            ' length every later reader gets.
            HEhtName1 = Space(35)
            HEhtName2 = Space(35)
            HEhtStr = Space(35)
            HEhtLand = Space(3)
            HEhtPLZ = Space(5)
            HEhtOrt = Space(30)
            HEhtAnrede1 = Space(50)
            HEhtAnrede2 = Space(50)
            HEhtTele1 = Space(25)
            HEhtTele2 = Space(25)
            HEhtHandy1 = Space(25)
            HEhtHandy2 = Space(25)
            HEhtEMail1 = Space(50)
            HEhtEMail2 = Space(50)
            HEhtAlphaCode = Space(10)
            HEhtVBeg = Space(10)
            HEhtVEnd = Space(10)
            HEhtEVermJN = False
            HEhtEVermMKurz = Space(30)
            HEhtMVermEKurz = Space(30)
            ' The two remark fields are 51 characters, one more than the EMail fields, and each is
            ' paired with its own 10-character HEhtTermi field.
            HEhtBem1 = Space(51)
            HEhtTermi1 = Space(10)
            HEhtBem2 = Space(51)
            HEhtTermi2 = Space(10)

            ' The HEhtLast group starts with both yes/no flags False and its text fields blank,
            ' HEhtLast0405 at 2 characters, HEhtBkBLZ at 8 and HEhtBkKto at 10.
            HEhtLastLfdJN = False
            HEhtLastAbrJN = False
            HEhtLast0405 = Space(2)
            HEhtLastBkBez = Space(30)
            HEhtBkBLZ = Space(8)
            HEhtBkKto = Space(10)
            HEhtLastBkInh = Space(27)
            ' HEhtMahnJN is the only ...JN flag in this routine that starts as True, so a fresh
            ' record has this option on, while its amount HEhtMahnGeb starts at 0.
            HEhtMahnJN = True
            HEhtMahnGeb = 0
            HEhtKautAkt = 0
            HEhtEVNK = 0
            HEhtEVHz = 0
            HEhtELNK = 0
            HEhtELHz = 0
            HEhtESondUm = 0
            HEhtEGewerbeVStJN = False
            HEhtMVKGSMiete = 0
            HEhtMVNK = 0
            HEhtMVHz = 0
            HEhtMLNK = 0
            HEhtMLHz = 0
            HEhtMUmlAusf = 0
            HEhtMGewerbeMwStJN = False
            ' Five parallel groups, numbered 1 to 5, each get a 7-space Von and Bis field and
            ' three amounts (K, G, S) at 0. All five are cleared the same way, so none carries
            ' values over from an earlier record.
            HEhtMMiete1Von = Space(7)
            HEhtMMiete1Bis = Space(7)
            HEhtMKMiete1 = 0
            HEhtMGMiete1 = 0
            HEhtMSMiete1 = 0
            HEhtMMiete2Von = Space(7)
            HEhtMMiete2Bis = Space(7)
            HEhtMKMiete2 = 0
            HEhtMGMiete2 = 0
            HEhtMSMiete2 = 0
            HEhtMMiete3Von = Space(7)
            HEhtMMiete3Bis = Space(7)
            HEhtMKMiete3 = 0
            HEhtMGMiete3 = 0
            HEhtMSMiete3 = 0
            HEhtMMiete4Von = Space(7)
            HEhtMMiete4Bis = Space(7)
            HEhtMKMiete4 = 0
            HEhtMGMiete4 = 0
            HEhtMSMiete4 = 0
            HEhtMMiete5Von = Space(7)
            HEhtMMiete5Bis = Space(7)
            HEhtMKMiete5 = 0
            HEhtMGMiete5 = 0
            HEhtMSMiete5 = 0
            ' Counts, areas and the percentage and GA values all start at 0. None of them is
            ' derived from another field here.
            HEhtEhtAnz = 0
            HEhtGarAnz = 0
            HEhtQM = 0
            HEhtNFl = 0
            HEhtStpAnz = 0
            HEhtProz1 = 0
            HEhtProz2 = 0
            HEhtGA1 = 0
            HEhtGA2 = 0
            HEhtGA3 = 0
            HEhtGA4 = 0
            HEhtGA5 = 0
            ' Five HEhtZ groups share one shape: a 10-space Nr field and numeric Anf and End
            ' values at 0.
            HEhtZ1Nr = Space(10)
            HEhtZ1Anf = 0
            HEhtZ1End = 0
            HEhtZ2Nr = Space(10)
            HEhtZ2Anf = 0
            HEhtZ2End = 0
            HEhtZ3Nr = Space(10)
            HEhtZ3Anf = 0
            HEhtZ3End = 0
            HEhtZ4Nr = Space(10)
            HEhtZ4Anf = 0
            HEhtZ4End = 0
            HEhtZ5Nr = Space(10)
            HEhtZ5Anf = 0
            HEhtZ5End = 0
            ' Nine HEhtPers groups, 1a to 3c, each reset an Anz count to 0 and the Beg and End
            ' fields to 10 spaces. Colons put one group on each line.
            HEhtPers1aAnz = 0 : HEhtPers1aBeg = Space(10) : HEhtPers1aEnd = Space(10)
            HEhtPers1bAnz = 0 : HEhtPers1bBeg = Space(10) : HEhtPers1bEnd = Space(10)
            HEhtPers1cAnz = 0 : HEhtPers1cBeg = Space(10) : HEhtPers1cEnd = Space(10)
            HEhtPers2aAnz = 0 : HEhtPers2aBeg = Space(10) : HEhtPers2aEnd = Space(10)
            HEhtPers2bAnz = 0 : HEhtPers2bBeg = Space(10) : HEhtPers2bEnd = Space(10)
            HEhtPers2cAnz = 0 : HEhtPers2cBeg = Space(10) : HEhtPers2cEnd = Space(10)
            HEhtPers3aAnz = 0 : HEhtPers3aBeg = Space(10) : HEhtPers3aEnd = Space(10)
            HEhtPers3bAnz = 0 : HEhtPers3bBeg = Space(10) : HEhtPers3bEnd = Space(10)
            HEhtPers3cAnz = 0 : HEhtPers3cBeg = Space(10) : HEhtPers3cEnd = Space(10)
            ' Seven HEhtZus values, 1 to 7, are numeric and start at 0.
            HEhtZus1 = 0
            HEhtZus2 = 0
            HEhtZus3 = 0
            HEhtZus4 = 0
            HEhtZus5 = 0
            HEhtZus6 = 0
            HEhtZus7 = 0

            'Alternative 1 bis 10 für Kaution
            HEhtKautAlt01KZ = "0" : HEhtKautAlt01Dat = Space(10) : HEhtKautAlt01Betr = 0 : HEhtKautAlt01Bank = 0
            ' Ten HEhtKautAlt groups, 01 to 10, are cleared. Their KZ is the one-character string
            ' "0", not a space, so a test against "0" matches a fresh entry and a test for a blank
            ' does not.
            HEhtKautAlt02KZ = "0" : HEhtKautAlt02Dat = Space(10) : HEhtKautAlt02Betr = 0 : HEhtKautAlt02Bank = 0
            HEhtKautAlt03KZ = "0" : HEhtKautAlt03Dat = Space(10) : HEhtKautAlt03Betr = 0 : HEhtKautAlt03Bank = 0
            HEhtKautAlt04KZ = "0" : HEhtKautAlt04Dat = Space(10) : HEhtKautAlt04Betr = 0 : HEhtKautAlt04Bank = 0
            HEhtKautAlt05KZ = "0" : HEhtKautAlt05Dat = Space(10) : HEhtKautAlt05Betr = 0 : HEhtKautAlt05Bank = 0
            HEhtKautAlt06KZ = "0" : HEhtKautAlt06Dat = Space(10) : HEhtKautAlt06Betr = 0 : HEhtKautAlt06Bank = 0
            HEhtKautAlt07KZ = "0" : HEhtKautAlt07Dat = Space(10) : HEhtKautAlt07Betr = 0 : HEhtKautAlt07Bank = 0
            HEhtKautAlt08KZ = "0" : HEhtKautAlt08Dat = Space(10) : HEhtKautAlt08Betr = 0 : HEhtKautAlt08Bank = 0
            HEhtKautAlt09KZ = "0" : HEhtKautAlt09Dat = Space(10) : HEhtKautAlt09Betr = 0 : HEhtKautAlt09Bank = 0
            HEhtKautAlt10KZ = "0" : HEhtKautAlt10Dat = Space(10) : HEhtKautAlt10Betr = 0 : HEhtKautAlt10Bank = 0

            'Manueller Abrechnungen Betrag und VorNR -> GKKZ "0" Vereinbart
            HEhtManAAbrB01 = 0 : HEhtManAAbrV01 = 0 : HEhtManAAbrB02 = 0 : HEhtManAAbrV02 = 0 : HEhtManAAbrB03 = 0 : HEhtManAAbrV03 = 0
            ' Together with the line above, 99 HEhtManAAbr B/V pairs, 01 to 99, are set to 0,
            ' three pairs per line. The WPla fields that follow are numeric as well: all 99 are
            ' set to 0 on one line.
            HEhtManAAbrB04 = 0 : HEhtManAAbrV04 = 0 : HEhtManAAbrB05 = 0 : HEhtManAAbrV05 = 0 : HEhtManAAbrB06 = 0 : HEhtManAAbrV06 = 0
            HEhtManAAbrB07 = 0 : HEhtManAAbrV07 = 0 : HEhtManAAbrB08 = 0 : HEhtManAAbrV08 = 0 : HEhtManAAbrB09 = 0 : HEhtManAAbrV09 = 0
            HEhtManAAbrB10 = 0 : HEhtManAAbrV10 = 0 : HEhtManAAbrB11 = 0 : HEhtManAAbrV11 = 0 : HEhtManAAbrB12 = 0 : HEhtManAAbrV12 = 0
            HEhtManAAbrB13 = 0 : HEhtManAAbrV13 = 0 : HEhtManAAbrB14 = 0 : HEhtManAAbrV14 = 0 : HEhtManAAbrB15 = 0 : HEhtManAAbrV15 = 0
            HEhtManAAbrB16 = 0 : HEhtManAAbrV16 = 0 : HEhtManAAbrB17 = 0 : HEhtManAAbrV17 = 0 : HEhtManAAbrB18 = 0 : HEhtManAAbrV18 = 0
            HEhtManAAbrB19 = 0 : HEhtManAAbrV19 = 0 : HEhtManAAbrB20 = 0 : HEhtManAAbrV20 = 0 : HEhtManAAbrB21 = 0 : HEhtManAAbrV21 = 0
            HEhtManAAbrB22 = 0 : HEhtManAAbrV22 = 0 : HEhtManAAbrB23 = 0 : HEhtManAAbrV23 = 0 : HEhtManAAbrB24 = 0 : HEhtManAAbrV24 = 0
            HEhtManAAbrB25 = 0 : HEhtManAAbrV25 = 0 : HEhtManAAbrB26 = 0 : HEhtManAAbrV26 = 0 : HEhtManAAbrB27 = 0 : HEhtManAAbrV27 = 0
            HEhtManAAbrB28 = 0 : HEhtManAAbrV28 = 0 : HEhtManAAbrB29 = 0 : HEhtManAAbrV29 = 0 : HEhtManAAbrB30 = 0 : HEhtManAAbrV30 = 0
            HEhtManAAbrB31 = 0 : HEhtManAAbrV31 = 0 : HEhtManAAbrB32 = 0 : HEhtManAAbrV32 = 0 : HEhtManAAbrB33 = 0 : HEhtManAAbrV33 = 0
            HEhtManAAbrB34 = 0 : HEhtManAAbrV34 = 0 : HEhtManAAbrB35 = 0 : HEhtManAAbrV35 = 0 : HEhtManAAbrB36 = 0 : HEhtManAAbrV36 = 0
            HEhtManAAbrB37 = 0 : HEhtManAAbrV37 = 0 : HEhtManAAbrB38 = 0 : HEhtManAAbrV38 = 0 : HEhtManAAbrB39 = 0 : HEhtManAAbrV39 = 0
            HEhtManAAbrB40 = 0 : HEhtManAAbrV40 = 0 : HEhtManAAbrB41 = 0 : HEhtManAAbrV41 = 0 : HEhtManAAbrB42 = 0 : HEhtManAAbrV42 = 0
            HEhtManAAbrB43 = 0 : HEhtManAAbrV43 = 0 : HEhtManAAbrB44 = 0 : HEhtManAAbrV44 = 0 : HEhtManAAbrB45 = 0 : HEhtManAAbrV45 = 0
            HEhtManAAbrB46 = 0 : HEhtManAAbrV46 = 0 : HEhtManAAbrB47 = 0 : HEhtManAAbrV47 = 0 : HEhtManAAbrB48 = 0 : HEhtManAAbrV48 = 0
            HEhtManAAbrB49 = 0 : HEhtManAAbrV49 = 0 : HEhtManAAbrB50 = 0 : HEhtManAAbrV50 = 0 : HEhtManAAbrB51 = 0 : HEhtManAAbrV51 = 0
            HEhtManAAbrB52 = 0 : HEhtManAAbrV52 = 0 : HEhtManAAbrB53 = 0 : HEhtManAAbrV53 = 0 : HEhtManAAbrB54 = 0 : HEhtManAAbrV54 = 0
            HEhtManAAbrB55 = 0 : HEhtManAAbrV55 = 0 : HEhtManAAbrB56 = 0 : HEhtManAAbrV56 = 0 : HEhtManAAbrB57 = 0 : HEhtManAAbrV57 = 0
            HEhtManAAbrB58 = 0 : HEhtManAAbrV58 = 0 : HEhtManAAbrB59 = 0 : HEhtManAAbrV59 = 0 : HEhtManAAbrB60 = 0 : HEhtManAAbrV60 = 0
            HEhtManAAbrB61 = 0 : HEhtManAAbrV61 = 0 : HEhtManAAbrB62 = 0 : HEhtManAAbrV62 = 0 : HEhtManAAbrB63 = 0 : HEhtManAAbrV63 = 0
            HEhtManAAbrB64 = 0 : HEhtManAAbrV64 = 0 : HEhtManAAbrB65 = 0 : HEhtManAAbrV65 = 0 : HEhtManAAbrB66 = 0 : HEhtManAAbrV66 = 0
            HEhtManAAbrB67 = 0 : HEhtManAAbrV67 = 0 : HEhtManAAbrB68 = 0 : HEhtManAAbrV68 = 0 : HEhtManAAbrB69 = 0 : HEhtManAAbrV69 = 0
            HEhtManAAbrB70 = 0 : HEhtManAAbrV70 = 0 : HEhtManAAbrB71 = 0 : HEhtManAAbrV71 = 0 : HEhtManAAbrB72 = 0 : HEhtManAAbrV72 = 0
            HEhtManAAbrB73 = 0 : HEhtManAAbrV73 = 0 : HEhtManAAbrB74 = 0 : HEhtManAAbrV74 = 0 : HEhtManAAbrB75 = 0 : HEhtManAAbrV75 = 0
            HEhtManAAbrB76 = 0 : HEhtManAAbrV76 = 0 : HEhtManAAbrB77 = 0 : HEhtManAAbrV77 = 0 : HEhtManAAbrB78 = 0 : HEhtManAAbrV78 = 0
            HEhtManAAbrB79 = 0 : HEhtManAAbrV79 = 0 : HEhtManAAbrB80 = 0 : HEhtManAAbrV80 = 0 : HEhtManAAbrB81 = 0 : HEhtManAAbrV81 = 0
            HEhtManAAbrB82 = 0 : HEhtManAAbrV82 = 0 : HEhtManAAbrB83 = 0 : HEhtManAAbrV83 = 0 : HEhtManAAbrB84 = 0 : HEhtManAAbrV84 = 0
            HEhtManAAbrB85 = 0 : HEhtManAAbrV85 = 0 : HEhtManAAbrB86 = 0 : HEhtManAAbrV86 = 0 : HEhtManAAbrB87 = 0 : HEhtManAAbrV87 = 0
            HEhtManAAbrB88 = 0 : HEhtManAAbrV88 = 0 : HEhtManAAbrB89 = 0 : HEhtManAAbrV89 = 0 : HEhtManAAbrB90 = 0 : HEhtManAAbrV90 = 0
            HEhtManAAbrB91 = 0 : HEhtManAAbrV91 = 0 : HEhtManAAbrB92 = 0 : HEhtManAAbrV92 = 0 : HEhtManAAbrB93 = 0 : HEhtManAAbrV93 = 0
            HEhtManAAbrB94 = 0 : HEhtManAAbrV94 = 0 : HEhtManAAbrB95 = 0 : HEhtManAAbrV95 = 0 : HEhtManAAbrB96 = 0 : HEhtManAAbrV96 = 0
            HEhtManAAbrB97 = 0 : HEhtManAAbrV97 = 0 : HEhtManAAbrB98 = 0 : HEhtManAAbrV98 = 0 : HEhtManAAbrB99 = 0 : HEhtManAAbrV99 = 0

            'Manuelle Abrechnungen WP-Name
            HEhtManAWPla01 = 0 : HEhtManAWPla02 = 0 : HEhtManAWPla03 = 0 : HEhtManAWPla04 = 0 : HEhtManAWPla05 = 0 : HEhtManAWPla06 = 0 : HEhtManAWPla07 = 0 : HEhtManAWPla08 = 0 : HEhtManAWPla09 = 0 : HEhtManAWPla10 = 0 : HEhtManAWPla11 = 0 : HEhtManAWPla12 = 0 : HEhtManAWPla13 = 0 : HEhtManAWPla14 = 0 : HEhtManAWPla15 = 0 : HEhtManAWPla16 = 0 : HEhtManAWPla17 = 0 : HEhtManAWPla18 = 0 : HEhtManAWPla19 = 0 : HEhtManAWPla20 = 0 : HEhtManAWPla21 = 0 : HEhtManAWPla22 = 0 : HEhtManAWPla23 = 0 : HEhtManAWPla24 = 0 : HEhtManAWPla25 = 0 : HEhtManAWPla26 = 0 : HEhtManAWPla27 = 0 : HEhtManAWPla28 = 0 : HEhtManAWPla29 = 0 : HEhtManAWPla30 = 0 : HEhtManAWPla31 = 0 : HEhtManAWPla32 = 0 : HEhtManAWPla33 = 0 : HEhtManAWPla34 = 0 : HEhtManAWPla35 = 0 : HEhtManAWPla36 = 0 : HEhtManAWPla37 = 0 : HEhtManAWPla38 = 0 : HEhtManAWPla39 = 0 : HEhtManAWPla40 = 0 : HEhtManAWPla41 = 0 : HEhtManAWPla42 = 0 : HEhtManAWPla43 = 0 : HEhtManAWPla44 = 0 : HEhtManAWPla45 = 0 : HEhtManAWPla46 = 0 : HEhtManAWPla47 = 0 : HEhtManAWPla48 = 0 : HEhtManAWPla49 = 0 : HEhtManAWPla50 = 0 : HEhtManAWPla51 = 0 : HEhtManAWPla52 = 0 : HEhtManAWPla53 = 0 : HEhtManAWPla54 = 0 : HEhtManAWPla55 = 0 : HEhtManAWPla56 = 0 : HEhtManAWPla57 = 0 : HEhtManAWPla58 = 0 : HEhtManAWPla59 = 0 : HEhtManAWPla60 = 0 : HEhtManAWPla61 = 0 : HEhtManAWPla62 = 0 : HEhtManAWPla63 = 0 : HEhtManAWPla64 = 0 : HEhtManAWPla65 = 0 : HEhtManAWPla66 = 0 : HEhtManAWPla67 = 0 : HEhtManAWPla68 = 0 : HEhtManAWPla69 = 0 : HEhtManAWPla70 = 0 : HEhtManAWPla71 = 0 : HEhtManAWPla72 = 0 : HEhtManAWPla73 = 0 : HEhtManAWPla74 = 0 : HEhtManAWPla75 = 0 : HEhtManAWPla76 = 0 : HEhtManAWPla77 = 0 : HEhtManAWPla78 = 0 : HEhtManAWPla79 = 0 : HEhtManAWPla80 = 0 : HEhtManAWPla81 = 0 : HEhtManAWPla82 = 0 : HEhtManAWPla83 = 0 : HEhtManAWPla84 = 0 : HEhtManAWPla85 = 0 : HEhtManAWPla86 = 0 : HEhtManAWPla87 = 0 : HEhtManAWPla88 = 0 : HEhtManAWPla89 = 0 : HEhtManAWPla90 = 0 : HEhtManAWPla91 = 0 : HEhtManAWPla92 = 0 : HEhtManAWPla93 = 0 : HEhtManAWPla94 = 0 : HEhtManAWPla95 = 0 : HEhtManAWPla96 = 0 : HEhtManAWPla97 = 0 : HEhtManAWPla98 = 0 : HEhtManAWPla99 = 0

            ' The four ELRueck and four EVRueck string fields get 10 spaces each. The numeric
            ' fields of the same names on the last assignment line are separate variables and are
            ' set to 0 on their own.
            HEhtStringELRueck1 = Space(10) : HEhtStringELRueck2 = Space(10) : HEhtStringELRueck3 = Space(10) : HEhtStringELRueck4 = Space(10)
            HEhtStringEVRueck1 = Space(10) : HEhtStringEVRueck2 = Space(10) : HEhtStringEVRueck3 = Space(10) : HEhtStringEVRueck4 = Space(10)
            ' HEhtLastBkIBAN gets 30 characters and HEhtLastBkBIC 20. HEhtFrei1 is by far the
            ' longest field at 2697 spaces.
            HEhtLastBkIBAN = Space(30) : HEhtLastBkBIC = Space(20) : HEhtFrei1 = Space(2697)
            ' This is the last assignment. Once it runs, the routine returns without reading any
            ' field back or passing anything on.
            HEhtEVRueck1 = 0 : HEhtEVRueck2 = 0 : HEhtEVRueck3 = 0 : HEhtEVRueck4 = 0 : HEhtELRueck1 = 0 : HEhtELRueck2 = 0 : HEhtELRueck3 = 0 : HEhtELRueck4 = 0
        Catch ex As Exception
            ' The message names this routine and appends Err.Erl as text. The only numeric label
            ' in the Try block is 220, on the HEhtSKZ assignment, so Erl cannot point to any later
            ' line.
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubEht6Form !" + vbNewLine + "Fehlerzeile = " + CStr(Err.Erl)
            ' The text goes into the shared HSubFehlerText1 first because SubFehlermeldung takes
            ' no arguments.
            SubFehlermeldung()
            ' FileClose with no arguments closes every file opened through FileOpen. The End
            ' statement after it then stops the whole program at once, so the caller never resumes
            ' and no partly reset field is used afterwards.
            FileClose()
            End
        End Try
    End Sub

End Module
