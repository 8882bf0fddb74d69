' Writes houses, accounts, flats and payments with the program's own record routines, as its
' master-data forms do, so that the booking screens have data to work on.
Friend Module ZahlDaten
    Public Sub NeuesHaus(nr As Short, strasse As String, ParamArray mieter() As String)
        H6ObjNr = nr
        SubObj6Form()
        HObjStr = strasse : HObjEM = "M" : HObjlNKAbr = "31.12.2020"
        HObjBkIBAN1 = "DE02120300000000202051" : HObjBevBank1JN = True
        HObjBkIBAN2 = "DE02500105170137075030"
        SubObj6Open() : SubObj6PutH() : CloseFiles()
        For k As Short = 1 To 99
            HVKtoSatzNr = k
            SubVKto6Form()
            If k = 1 Then HVKtoSKZ = "KTO61" : HVKtoKurz = "Hausmeister" : HVKtoVer = 1 : HVKtoMwStProz = 19
            If k = 2 Then HVKtoSKZ = "KTO61" : HVKtoKurz = "Miete" : HVKtoVer = 32
            SubVKto6Open() : SubVKto6PutH() : CloseFiles()
        Next
        For w As Short = 1 To CShort(mieter.Length)
            HEhtSatzNr = w
            SubEht6Form()
            HEhtSKZ = "EHT61" : HEhtNr1 = w : HEhtNr2 = 0 : HEhtEM = "M" : HEhtName1 = mieter(w - 1) : HEhtAlphaCode = mieter(w - 1)
            SubEht6Open() : SubEht6PutH() : CloseFiles()
        Next
        SubZal6Open() : CloseFiles()
    End Sub

    ' Appends a booking record (payment "ZAL61"/"ZAL62" or charge "ZAL63") to house nr.
    Public Sub NeueBuchung(nr As Short, skz As String, datum As String, betrag As Decimal, text As String, Optional bank As Short = 1)
        H6ObjNr = nr
        SubZal6Open()
        HZalSatzNr = CInt(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen + 1)
        SubZal6Form()
        HZalSKZ = skz : HZalDat = datum : HZalAbMo = Mid(datum, 4, 7) : HZalBk = bank : HZalText1 = text
        If skz = "ZAL61" Then HZalVKtoNr = 1 : HZalAus = betrag Else HZalVKtoNr = 2 : HZalEhtNr1 = 1 : HZalMKMiete = betrag
        If skz = "ZAL63" Then HZalVKtoNr = 0 : HZalBk = 0
        SubZal6PutH() : CloseFiles()
    End Sub


    ' Record numbers of the ZAL file of house nr that still hold a booking of the given kind.
    Public Function Buchungen(nr As Short, skz As String) As List(Of Decimal)
        Dim l As New List(Of Decimal)
        H6ObjNr = nr
        SubZal6Open()
        Dim n = CInt(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen)
        CloseFiles()
        For i = 1 To n
            HZalSatzNr = i
            SubZal6Open() : SubZal6GetH() : CloseFiles()
            If HZalSKZ = skz Then l.Add(HZalAus + HZalMKMiete)
        Next
        Return l
    End Function
End Module
