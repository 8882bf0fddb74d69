' Writes one account record from the shared H-variables to a random-access file, and builds
' in-memory tables of distribution keys and account data. SubVKtoTLaden first fills TVerText and
' TVerTK8 with fixed labels and object-specific names, padded or cut to 34 and 8 characters. It
' then reads record numbers 1 to 99 one at a time through SubVKto6Open and SubVKto6GetH into the
' TVKto arrays, keeping only records marked "KTO61". Both routines share the H-variables and the
' file number DNr6VKto; on any error they report it, close all files and end the program.
Imports System.Math
Partial Module H5PALLG2


    ''' <summary>
    ''' Copies the nine HVKto fields into H6DKtoSatz and writes it at record position HVKtoSatzNr.
    ''' The file on DNr6VKto must already be open, because this routine does not open it.
    ''' </summary>
    Public Sub SubVKto6PutH()

        On Error GoTo FehlerSubVKto6PutH

        H6DKtoSatz.VKtoSKZ = HVKtoSKZ
        H6DKtoSatz.VKtoKurz = HVKtoKurz
        H6DKtoSatz.VKtoVer = HVKtoVer
        H6DKtoSatz.VKtoE1M2 = HVKtoE1M2
        H6DKtoSatz.VKtoAlt = HVKtoAlt
        H6DKtoSatz.VKtoWPla = HVKtoWPla
        H6DKtoSatz.VKtoMwStProz = HVKtoMwStProz
        H6DKtoSatz.VKtoBem = HVKtoBem
        H6DKtoSatz.VKtoFrei1 = HVKtoFrei1

        FilePut(DNr6VKto, H6DKtoSatz, HVKtoSatzNr)
        Exit Sub

FehlerSubVKto6PutH:
        HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubVKto6PutH !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        ' After the message all open files are closed and End stops the program, so a caller never
        ' gets control back after a failed write.
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Builds the distribution-key texts and loads the account tables, then derives the general VAT
    ''' rate HVKtoMwStProzAllg from them.
    ''' </summary>
    Public Sub SubVKtoTLaden()

        On Error GoTo FehlerSubVKtoTLaden

        ' Both arrays are indexed 0 to KVerMax and slot 0 stays unused. Index 63 is assigned
        ' below, so KVerMax must be at least 63 or the error handler ends the program.
        ReDim TVerText(KVerMax)
        ReDim TVerTK8(KVerMax)

        ' Pre-filling with blanks gives indexes that are not assigned below, such as 29 and 34 to
        ' 39, a blank text of the right width.
        For ZVKto1 = 1 To KVerMax
            TVerText(ZVKto1) = Space(34)
            TVerTK8(ZVKto1) = Space(8)
        Next ZVKto1

        TVerText(1) = "Aufteilung nach Wohnungsanzahl"
        TVerTK8(1) = "Wohnung "
        TVerText(2) = "Aufteilung nach Garagenanzahl"
        TVerTK8(2) = "Garagen "
        TVerText(3) = "Aufteilung nach QM-Fläche"
        TVerTK8(3) = "QM      "
        TVerText(4) = "Aufteilung nach Nutzfläche"
        TVerTK8(4) = "Nutzfl. "
        TVerText(5) = "Aufteilung nach Personenanzahl 1"
        TVerTK8(5) = "Pers1*Tg"
        TVerText(6) = "Aufteilung nach Personenanzahl 2"
        TVerTK8(6) = "Pers2*Tg"
        TVerText(7) = "Aufteilung nach Personenanzahl 3"
        TVerTK8(7) = "Pers3*Tg"
        TVerText(8) = "Aufteilung nach Prozentsatz 1"
        TVerTK8(8) = "Proz. 1 "
        TVerText(9) = "Aufteilung nach Prozentsatz 2"
        TVerTK8(9) = "Proz. 2 "
        ' Keys 10 to 14 take their long and short texts from the object's own names; keys 15 to 26
        ' use the same name for both.
        TVerText(10) = "Aufteilung nach " & HObjGA1Name
        TVerTK8(10) = HObjGA1Kurz
        TVerText(11) = "Aufteilung nach " & HObjGA2Name
        TVerTK8(11) = HObjGA2Kurz
        TVerText(12) = "Aufteilung nach " & HObjGA3Name
        TVerTK8(12) = HObjGA3Kurz
        TVerText(13) = "Aufteilung nach " & HObjGA4Name
        TVerTK8(13) = HObjGA4Kurz
        TVerText(14) = "Aufteilung nach " & HObjGA5Name
        TVerTK8(14) = HObjGA5Kurz

        TVerText(15) = "Aufteilung nach " & HObjKBezZus1
        TVerTK8(15) = HObjKBezZus1
        TVerText(16) = "Aufteilung nach " & HObjKBezZus2
        TVerTK8(16) = HObjKBezZus2
        TVerText(17) = "Aufteilung nach " & HObjKBezZus3
        TVerTK8(17) = HObjKBezZus3
        TVerText(18) = "Aufteilung nach " & HObjKBezZus4
        TVerTK8(18) = HObjKBezZus4
        TVerText(19) = "Aufteilung nach " & HObjKBezZus5
        TVerTK8(19) = HObjKBezZus5
        TVerText(20) = "Aufteilung nach " & HObjKBezZus6
        TVerTK8(20) = HObjKBezZus6
        TVerText(21) = "Aufteilung nach " & HObjKBezZus7
        TVerTK8(21) = HObjKBezZus7

        TVerText(22) = "Aufteilung nach " & HObjKBezZ1
        TVerTK8(22) = HObjKBezZ1
        TVerText(23) = "Aufteilung nach " & HObjKBezZ2
        TVerTK8(23) = HObjKBezZ2
        TVerText(24) = "Aufteilung nach " & HObjKBezZ3
        TVerTK8(24) = HObjKBezZ3
        TVerText(25) = "Aufteilung nach " & HObjKBezZ4
        TVerTK8(25) = HObjKBezZ4
        TVerText(26) = "Aufteilung nach " & HObjKBezZ5
        TVerTK8(26) = HObjKBezZ5

        TVerText(27) = "Manuelle Aufteilung der Ausgaben"
        TVerTK8(27) = "manuell "
        TVerText(28) = "Aufteilung nach Stellplätzen"
        TVerTK8(28) = "Stellpl."

        ' Any value other than "E" gets the tenant texts at 30 to 32.
        If HObjEM = "E" Then
            TVerText(30) = "Auslagen für einen Eigentümer"
            TVerText(31) = "Zahlungen Eigentümer Vorjahr"
            TVerText(32) = "Zahlungen Eigentümer Abr-Jahr"
        Else
            TVerText(30) = "Auslagen für einen Mieter"
            TVerText(31) = "Zahlungen Mieter für Vorjahr"
            TVerText(32) = "Zahlungen Mieter für Abr-Jahr"
        End If
        TVerText(33) = "Kautionen"
        TVerText(40) = "ohne Aufteilung auf die Mieter"
        ' Keys 41 to 46 and 51 to 56 are filled only for owner objects; otherwise they stay blank.
        If HObjEM = "E" Then
            TVerText(41) = "Zinserträge für " & HObjRueckBez1
            TVerText(42) = "Entnahme aus " & HObjRueckBez1
            TVerText(43) = "Zinserträge für " & HObjRueckBez2
            TVerText(44) = "Entnahme aus " & HObjRueckBez2
            TVerText(45) = "Zinserträge für " & HObjRueckBez3
            TVerText(46) = "Entnahme aus " & HObjRueckBez3
        End If
        TVerText(48) = "Umbuchung Bank <--> Bank"
        ' Key 49 is set only for "M", so a value that is neither "E" nor "M" leaves it blank.
        If HObjEM = "M" Then TVerText(49) = "Privat"

        If HObjEM = "E" Then
            TVerText(51) = "sonstige Erträge " & HObjRueckBez1
            TVerText(52) = "sonstige Erträge " & HObjRueckBez2
            TVerText(53) = "sonstige Erträge " & HObjRueckBez3
            TVerText(54) = "Zinserträge für " & HObjRueckBez4
            TVerText(55) = "Entnahme aus " & HObjRueckBez4
            TVerText(56) = "sonstige Erträge " & HObjRueckBez4
        End If

        TVerText(61) = "Aufteilung nach " & HObjKBezZ123
        TVerTK8(61) = HObjKBezZ123
        TVerText(62) = "Aufteilung nach " & HObjKBezZ234
        TVerTK8(62) = HObjKBezZ234
        TVerText(63) = "Aufteilung nach " & HObjKBezZ345
        TVerTK8(63) = HObjKBezZ345

        ' Forces fixed widths. For example, "Kautionen" (9 characters) gets 25 spaces to reach 34,
        ' and a 12-character short name is cut to its first 8.
        For ZVKto1 = 1 To KVerMax

            HText1 = TVerText(ZVKto1)
            If Len(HText1) < 34 Then
                HText1 = HText1 & Space(34 - Len(HText1))
                TVerText(ZVKto1) = HText1
            End If
            If Len(HText1) > 34 Then
                HText1 = Left(HText1, 34)
                TVerText(ZVKto1) = HText1
            End If


            HText1 = TVerTK8(ZVKto1)
            If Len(HText1) < 8 Then
                HText1 = HText1 & Space(8 - Len(HText1))
                TVerTK8(ZVKto1) = HText1
            End If
            If Len(HText1) > 8 Then
                HText1 = Left(HText1, 8)
                TVerTK8(ZVKto1) = HText1
            End If
        Next ZVKto1

        ' Account tables are indexed 0 to 99 with slot 0 unused; ReDim clears any earlier
        ' contents.
        ReDim TVKto51(99)
        ReDim TVKtoKurz(99)
        ReDim TVKtoVer(99)
        ReDim TVKtoE1M2(99)
        ReDim TVKtoAlt(99)
        ReDim TVKtoWPla(99)
        ReDim TVKtoMwStProz(99)
        ReDim TVKtoBem(99)

        ' Becomes True only if at least one of the 99 records is marked "KTO61".
        HTVKtoGeladen = False
        For IndVKtoAnf = 1 To 99
            ' The record number goes into HVKtoSatzNr before the open and read, the same variable
            ' that SubVKto6PutH uses as its record position. The file is reopened and closed for
            ' each record.
            HVKtoSatzNr = IndVKtoAnf

            SubVKto6Open()
            SubVKto6GetH()
            FileClose(DNr6VKto)

            If HVKtoSKZ = "KTO61" Then
                TVKto51(IndVKtoAnf) = True
                TVKtoKurz(IndVKtoAnf) = HVKtoKurz
                TVKtoVer(IndVKtoAnf) = HVKtoVer
                TVKtoE1M2(IndVKtoAnf) = HVKtoE1M2
                ' For owner objects, accounts with key 30 get E1M2 = 0 in the table only; the
                ' record in the file is unchanged.
                If HObjEM = "E" And HVKtoVer = 30 Then
                    TVKtoE1M2(IndVKtoAnf) = 0
                End If
                TVKtoAlt(IndVKtoAnf) = HVKtoAlt
                TVKtoWPla(IndVKtoAnf) = HVKtoWPla
                TVKtoMwStProz(IndVKtoAnf) = HVKtoMwStProz
                TVKtoBem(IndVKtoAnf) = HVKtoBem
                HTVKtoGeladen = True
            Else
                ' Only the flag is set here, so the other table fields for this index keep their
                ' cleared defaults.
                TVKto51(IndVKtoAnf) = False
            End If

        Next IndVKtoAnf

        ' The last flagged account with key 32 wins. If records 5 and 12 both have key 32, the
        ' rate comes from 12; if none has it, the rate stays 0.
        HVKtoMwStProzAllg = 0
        For IndVKtoAnf = 1 To 99
            If TVKto51(IndVKtoAnf) = True Then
                If TVKtoVer(IndVKtoAnf) = 32 Then
                    HVKtoMwStProzAllg = TVKtoMwStProz(IndVKtoAnf)
                End If
            End If
        Next IndVKtoAnf

        Exit Sub

FehlerSubVKtoTLaden:
        HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubVKtoTLaden !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End

    End Sub

End Module
