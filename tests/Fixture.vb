' Test data written with the program's own record routines, as its forms save them.
Friend Module Fixture
    Sub NewHouse(nr As Short, em As String, strasse As String, qm As Decimal, ehtAnz As Decimal)
        H6ObjNr = nr
        SubObj6Form()
        HObjEM = em
        HObjStr = strasse
        HObjQM = qm
        HObjEhtAnz = ehtAnz
        ' The record fields are set after SubObj6Form and before the open and SubObj6PutH, so the
        ' written house record carries exactly these values.
        SubObj6Open()
        SubObj6PutH()
        CloseFiles()
    End Sub

    Sub NewFlat(satzNr As Integer, nr1 As Short, name As String, qm As Decimal, proz1 As Decimal)
        SubEht6Form()
        HEhtSKZ = "EHT61"
        HEhtNr1 = nr1
        HEhtName1 = name
        HEhtQM = qm
        HEhtEhtAnz = 1
        HEhtProz1 = proz1
        ' The record number is set before SubEht6PutH, so the write uses it; every flat counts as
        ' one unit here.
        HEhtSatzNr = satzNr
        SubEht6Open()
        SubEht6PutH()
        CloseFiles()
    End Sub
End Module
