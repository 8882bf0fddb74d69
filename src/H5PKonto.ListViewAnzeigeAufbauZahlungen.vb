Partial Friend Class H5PKonto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends the carry-forward rows and every payment row whose settlement month lies from
    ''' HEingabeAbMoVonDate to HEingabeAbMoBisDate, for an owner (HEhtEM = "E") or a tenant ("M").
    ''' The caller zeroes HEhtSu1 to HEhtSu4.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauAlle()
        On Error GoTo Fehler
5:      ListViewAnzeige.ListViewItemSorter = Nothing
        Dim MVortrag1, MVortrag2 As Decimal
        If HEhtEM = "E" Then MVortrag1 = HEhtEVRueck1 + HEhtEVRueck2 + HEhtEVRueck3 + HEhtEVRueck4 : MVortrag2 = HEhtEVNK + HEhtEVHz
        If HEhtEM = "M" Then MVortrag1 = HEhtMVKGSMiete : MVortrag2 = HEhtMVNK + HEhtMVHz
10:     HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjlNKAbr))
        If MVortrag1 <> 0 Then SubListViewAnzeigeZeile(FunNumDru60(HNumI), HObjlNKAbr, vbNullString, If(HEhtEM = "E", "Vortrag Rückl.", "Vortrag Miete"), MVortrag1, 0, vbNullString, vbNullString, vbNullString)
        If MVortrag2 <> 0 Then SubListViewAnzeigeZeile(FunNumDru60(HNumI), HObjlNKAbr, vbNullString, "Vortrag " + HTextBkOderNk7St, 0, MVortrag2, vbNullString, vbNullString, vbNullString)
20:     SubListViewAnzeigeAufbauZahlungen(False)
        Exit Sub
Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAnzeigeAufbauAlle !" & vbCrLf & "Fehlerzeile = " & Err.Erl : SubFehlermeldung() : FileClose() : End
    End Sub

    ''' <summary>
    ''' Appends the payment rows of the one settlement month HEingabeAbMoDate, without carry-forward
    ''' rows and without the payments against the carry-forward (account type 31).
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauNurMonat()
        ListViewAnzeige.ListViewItemSorter = Nothing
        SubListViewAnzeigeAufbauZahlungen(True)
    End Sub

    ''' <summary>
    ''' Payment rows of the current flat (ZAL62 payments, ZAL63 charges with their sign turned).
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauZahlungen(ByVal NurMonat As Boolean)
        On Error GoTo Fehler
        Dim MBetrag1, MBetrag2 As Decimal
196:    For IndWoh1 = 1 To 500
197:        If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then
                For IndZal = 1 To 1000
200:                If TWohZalSatzNr(IndWoh1, IndZal) = 0 Then Continue For
210:                HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                    SubZal6Open() : SubZal6GetH() : FileClose(DNr6Zal)
                    If HZalSKZ <> "ZAL62" And HZalSKZ <> "ZAL63" Then Continue For
                    HZalAbMoDate = CDate(HZalAbMo)
                    If NurMonat Then
                        HVKtoVer = TVKtoVer(HZalVKtoNr)
                        If HVKtoVer = 31 Or HZalAbMoDate <> HEingabeAbMoDate Then Continue For
                    Else
                        If HZalAbMoDate < HEingabeAbMoVonDate Or HZalAbMoDate > HEingabeAbMoBisDate Then Continue For
                    End If
220:                If HEhtEM = "E" Then
                        MBetrag1 = HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4 : MBetrag2 = HZalENK + HZalEHz + HZalAusl
                    Else
                        MBetrag1 = HZalMKMiete + HZalMGSMiete : MBetrag2 = HZalMNK + HZalMHz + HZalAusl
                    End If
                    If HZalSKZ = "ZAL63" Then MBetrag1 = -MBetrag1 : MBetrag2 = -MBetrag2
300:                HBK = HZalBk : SubBkAkt16Teil4()
                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
                    SubListViewAnzeigeZeile(FunNumDru60(HNumI), HZalDat, HZalAbMo, HZalText1, MBetrag1, MBetrag2, HGewBkIBAN, If(HZalVKtoNr > 0, FunAnz3N(HZalVKtoNr), vbNullString), HZalSatzNr.ToString)
330:                HZwAlphaFeld = HZalText2
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then HZalText2oder3 = HZalText2 : SubListViewAnzeigeAufbauText23()
                    HZwAlphaFeld = HZalText3
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then HZalText2oder3 = HZalText3 : SubListViewAnzeigeAufbauText23()
                Next
            End If
        Next
        Exit Sub
Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAnzeigeAufbauZahlungen !" & vbCrLf & "Fehlerzeile = " & Err.Erl : SubFehlermeldung() : FileClose() : End
    End Sub

    ''' <summary>
    ''' One row of 14 cells. A negative amount goes unsigned to Belastung, a positive one to
    ''' Gutschrift, and is added to HEhtSu1/HEhtSu2 (first pair) or HEhtSu3/HEhtSu4 (second pair).
    ''' </summary>
    Private Sub SubListViewAnzeigeZeile(ByVal Schluessel As String, ByVal Datum As String, ByVal AbMo As String, ByVal Text As String, ByVal Betrag1 As Decimal, ByVal Betrag2 As Decimal, ByVal IBAN As String, ByVal Kto As String, ByVal SatzNr As String)
        LVItemAnzeige = ListViewAnzeige.Items.Add(Schluessel)
        LVItemAnzeige.SubItems.Add(Datum) : LVItemAnzeige.SubItems.Add(AbMo) : LVItemAnzeige.SubItems.Add(Text) : LVItemAnzeige.SubItems.Add("|")
        If Betrag1 < 0 Then LVItemAnzeige.SubItems.Add(FunNumDru72(-Betrag1)) : LVItemAnzeige.SubItems.Add(vbNullString) : HEhtSu1 = HEhtSu1 - Betrag1
        If Betrag1 > 0 Then LVItemAnzeige.SubItems.Add(vbNullString) : LVItemAnzeige.SubItems.Add(FunNumDru72(Betrag1)) : HEhtSu2 = HEhtSu2 + Betrag1
        If Betrag1 = 0 Then LVItemAnzeige.SubItems.Add(vbNullString) : LVItemAnzeige.SubItems.Add(vbNullString)
        LVItemAnzeige.SubItems.Add("|")
        If Betrag2 < 0 Then LVItemAnzeige.SubItems.Add(FunNumDru72(-Betrag2)) : LVItemAnzeige.SubItems.Add(vbNullString) : HEhtSu3 = HEhtSu3 - Betrag2
        If Betrag2 > 0 Then LVItemAnzeige.SubItems.Add(vbNullString) : LVItemAnzeige.SubItems.Add(FunNumDru72(Betrag2)) : HEhtSu4 = HEhtSu4 + Betrag2
        If Betrag2 = 0 Then LVItemAnzeige.SubItems.Add(vbNullString) : LVItemAnzeige.SubItems.Add(vbNullString)
        LVItemAnzeige.SubItems.Add("|")
        LVItemAnzeige.SubItems.Add(IBAN) : LVItemAnzeige.SubItems.Add(Kto) : LVItemAnzeige.SubItems.Add(SatzNr)
    End Sub

    ''' <summary>
    ''' Continuation row for Text2 or Text3 (HZalText2oder3) under its payment row, with the same
    ''' sort key and no amounts.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauText23()
        On Error GoTo Fehler
30:     HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
        SubListViewAnzeigeZeile(FunNumDru60(HNumI), vbNullString, vbNullString, HZalText2oder3, 0, 0, vbNullString, vbNullString, vbNullString)
        Exit Sub
Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAnzeigeAufbauText23 !" & vbCrLf & "Fehlerzeile = " & Err.Erl : SubFehlermeldung() : FileClose() : End
    End Sub

End Class
