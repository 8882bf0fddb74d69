' Checks that a house has the figure a comparison account needs, and manages the per-house
' random-access "ZAL" record file. Every routine shares module-level variables rather than
' parameters: callers set HVKtoVer, HZalSatzNr and H6ObjNr first, and read results back from
' HZal..., HFehlText and the flag variables. File access must run in order: SubZal6Open, then
' SubZal6GetH or SubZal6PutH, then FileClose(DNr6Zal). Deleting a record reads it, takes its
' amounts off the running HBkAkt totals, clears the object record's references to it, and
' overwrites it with a blank "ZAL60" record. On any runtime error, each of the four routines shows
' a message, closes all files and ends the program.
Partial Module H5PALLG2

    ''' <summary>
    ''' Sets HFehlKzSubZahlVergleichObj to False and writes a warning into HFehlText when the house
    ''' figure that belongs to the selector HVKtoVer is zero. HVKtoVer holds one value, so at most
    ''' one branch can match. HFehlText is left untouched when no warning applies, so it only means
    ''' something while the flag is False.
    ''' </summary>
    Public Sub SubZahlVergleichObj()
        On Error GoTo FehlerSubZahlVergleichObj
        'Warnung  wenn wichtige Zahlen fehlen (Ktoklasse)
        'In HFehlText = Fehlermeldungstext
        'HFehlKZ = False Fehler/Warnung aktiv
        'HVktoVer=1 Vergl.Konto1
        'HVktoVer=2 Vergl.Konto2
80:
        ' Starts as True, so selector values outside 1–4, 10–21 and 28 never warn. Example:
        ' HVKtoVer = 2 with HObjGarAnz = 0 gives the garage warning and sets the flag to False.
        HFehlKzSubZahlVergleichObj = True
        If HVKtoVer = 1 And HObjEhtAnz = 0 Then
            HFehlText = "Warnung ! Wohnungsanzahl fehlt im Haus !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 2 And HObjGarAnz = 0 Then
            HFehlText = "Warnung ! Garagenanzahl fehlt im Haus !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 3 And HObjQM = 0 Then
            HFehlText = "Warnung ! QM-Fläche fehlt im Haus !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 4 And HObjNFl = 0 Then
            HFehlText = "Warnung ! Nutzfläche fehlt im Haus !"
            HFehlKzSubZahlVergleichObj = False
        End If
        ' Selectors 10 to 14 take their message text from the names HObjGA1Name to HObjGA5Name,
        ' not from fixed wording.
        If HVKtoVer = 10 And HObjGA1 = 0 Then
            HFehlText = "Warnung ! " & HObjGA1Name & " fehlt im Haus !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 11 And HObjGA2 = 0 Then
            HFehlText = "Warnung ! " & HObjGA2Name & " fehlt im Haus !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 12 And HObjGA3 = 0 Then
            HFehlText = "Warnung ! " & HObjGA3Name & " fehlt im Haus !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 13 And HObjGA4 = 0 Then
            HFehlText = "Warnung ! " & HObjGA4Name & " fehlt im Haus !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 14 And HObjGA5 = 0 Then
            HFehlText = "Warnung ! " & HObjGA5Name & " fehlt im Haus !"
            HFehlKzSubZahlVergleichObj = False
        End If
        ' Selectors 15 to 21 build their message from HObjKBezZus1 to HObjKBezZus7.
        If HVKtoVer = 15 And HObjZus1 = 0 Then
            HFehlText = "Warnung ! " & HObjKBezZus1 & " fehlt im Haus !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 16 And HObjZus2 = 0 Then
            HFehlText = "Warnung ! " & HObjKBezZus2 & " fehlt im Haus !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 17 And HObjZus3 = 0 Then
            HFehlText = "Warnung ! " & HObjKBezZus3 & " fehlt im Haus !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 18 And HObjZus4 = 0 Then
            HFehlText = "Warnung ! " & HObjKBezZus4 & " fehlt im Haus !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 19 And HObjZus5 = 0 Then
            HFehlText = "Warnung ! " & HObjKBezZus5 & " fehlt im Haus !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 20 And HObjZus6 = 0 Then
            HFehlText = "Warnung ! " & HObjKBezZus6 & " fehlt im Haus !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 21 And HObjZus7 = 0 Then
            HFehlText = "Warnung ! " & HObjKBezZus7 & " fehlt im Haus !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 28 And HObjStpAnz = 0 Then
            HFehlText = "Warnung ! Stellplätze fehlen im Haus !"
            HFehlKzSubZahlVergleichObj = False
        End If


        Exit Sub
FehlerSubZahlVergleichObj:
        ' Err.Erl gives the last numeric line label passed before the error, here 80, not the
        ' physical source line.
        HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubZahlVergleichObj !" &
        vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        ' FileClose with no argument closes every open file, and End then stops the whole program.
        FileClose()
        End

    End Sub


    ''' <summary>
    ''' Resets every record field variable to the blank state. SubZal6GetH and the delete routine
    ''' follow this with SubZal6PutH to write an empty record.
    ''' </summary>
    Public Sub SubZal6Form()
        On Error GoTo FehlerSubZal6Form
80:
        ' "ZAL60" marks an empty record. The delete routine only changes totals for "ZAL61" and
        ' "ZAL62".
        HZalSKZ = "ZAL60"
        HZalVKtoNr = 0
        ' Text fields are filled with spaces to fixed widths (15, 10, 7 and 105), so a blank
        ' record still holds full-width strings.
        HZalText1 = Space(15)
        HZalText2 = Space(15)
        HZalText3 = Space(15)
        HZalAus = 0
        HZalAusVSt = 0
        ' Each flag ending in V is set to True in the blank state, while its amount is set to 0.
        HZalAusV = True
        HZalEhtNr1 = 0
        HZalEhtNr2 = 0

        HZalENK = 0
        HZalENKV = True
        HZalEHz = 0
        HZalEHzV = True
        HZalMKMiete = 0
        HZalMGSMiete = 0
        HZalMKGSMieteV = True
        HZalMNK = 0
        HZalMNKV = True
        HZalMHz = 0
        HZalMHzV = True
        HZalMMwSt = 0
        HZalAusl = 0
        HZalAuslV = True

        HZalKaut = 0
        HZalKESt = 0
        HZalSoli = 0

        HZalDat = Space(10)
        HZalAbMo = Space(7)
        HZalBk = 0
        HZalArbeit2 = 0
        HZalArbeit3 = 0
        HZalArbeit4 = 0
        HZalAbgeltung = 0
        HZalERueck1 = 0
        HZalERueck2 = 0
        HZalERueck3 = 0
        HZalERueck4 = 0

        HZalFrei1 = Space(105)

        Exit Sub

FehlerSubZal6Form:
        HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubZal6Form !" &
        vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End

    End Sub

    ''' <summary>
    ''' Reads record HZalSatzNr from the already opened file DNr6Zal into the HZal variables and
    ''' converts the text amounts to numbers. It then runs the general plausibility check and, if
    ''' that check fails, overwrites the record on disk with a blank one.
    ''' </summary>
    Public Sub SubZal6GetH()
        On Error GoTo FehlerSubZal6GetH
        Dim PBildFertig As Boolean
        Dim PDiaOK As Boolean

10:
12:     ' H-Datensatz lesen ...

        ' Reads a whole record structure at record number HZalSatzNr. DNr6Zal must already be open
        ' through SubZal6Open with the matching record length.
        FileGet(DNr6Zal, H6DZalSatz, HZalSatzNr)

15:     ' ... in Formularvariablen  (F-Word 1)
        HZalSKZ = H6DZalSatz.ZalSKZ
        HZalVKtoNr = H6DZalSatz.ZalVKtoNr
        HZalText1 = H6DZalSatz.ZalText1
        HZalText2 = H6DZalSatz.ZalText2
        HZalText3 = H6DZalSatz.ZalText3
        HZalAus = H6DZalSatz.ZalAus
        HZalAusVSt = H6DZalSatz.ZalAusVSt
        HZalAusV = H6DZalSatz.ZalAusV
        HZalEhtNr1 = H6DZalSatz.ZalEhtNr1
        HZalEhtNr2 = H6DZalSatz.ZalEhtNr2

        HZalENK = H6DZalSatz.ZalENK
        HZalENKV = H6DZalSatz.ZalENKV
        HZalEHz = H6DZalSatz.ZalEHz
        HZalEHzV = H6DZalSatz.ZalEHzV
        HZalMKMiete = H6DZalSatz.ZalMKMiete
        HZalMGSMiete = H6DZalSatz.ZalMGSMiete
        HZalMKGSMieteV = H6DZalSatz.ZalMKGSMieteV
        HZalMNK = H6DZalSatz.ZalMNK
        HZalMNKV = H6DZalSatz.ZalMNKV
        HZalMHz = H6DZalSatz.ZalMHz
        HZalMHzV = H6DZalSatz.ZalMHzV
        HZalMMwSt = H6DZalSatz.ZalMMwSt
        HZalAusl = H6DZalSatz.ZalAusl
        HZalAuslV = H6DZalSatz.ZalAuslV

        HZalKaut = H6DZalSatz.ZalKaut
        HZalKESt = H6DZalSatz.ZalKESt
        HZalSoli = H6DZalSatz.ZalSoli

        HZalDat = H6DZalSatz.ZalDat
        HZalAbMo = H6DZalSatz.ZalAbMo
        HZalBk = H6DZalSatz.ZalBk
        HZalArbeit2 = H6DZalSatz.ZalArbeit2
        HZalArbeit3 = H6DZalSatz.ZalArbeit3
        HZalArbeit4 = H6DZalSatz.ZalArbeit4
20:
        ' These five amounts are stored as text in the record; the numeric copies are derived from
        ' them further down.
        HZalStringAbgeltung = H6DZalSatz.ZalStringAbgeltung
21:
        HZalStringERueck1 = H6DZalSatz.ZalStringERueck1
22:
        HZalStringERueck2 = H6DZalSatz.ZalStringERueck2
23:
        HZalStringERueck3 = H6DZalSatz.ZalStringERueck3
24:
        HZalStringERueck4 = H6DZalSatz.ZalStringERueck4

        HZalFrei1 = H6DZalSatz.ZalFrei1

25:

26:     ' Umsetzen Stringvariablen in numerische Variablen, wegen Rundungsfehler
        ' Text that is not numeric, such as a field of only spaces, becomes 0 instead of causing a
        ' conversion error. Numeric text is converted by implicit conversion under the current
        ' culture.
        If (Not IsNumeric(HZalStringAbgeltung)) Then
            HZalAbgeltung = 0
        Else
            HZalAbgeltung = HZalStringAbgeltung
        End If

27:
        If (Not IsNumeric(HZalStringERueck1)) Then
            HZalERueck1 = 0
        Else
            HZalERueck1 = HZalStringERueck1
        End If

28:
        If (Not IsNumeric(HZalStringERueck2)) Then
            HZalERueck2 = 0
        Else
            HZalERueck2 = HZalStringERueck2
        End If

29:
        If (Not IsNumeric(HZalStringERueck3)) Then
            HZalERueck3 = 0
        Else
            HZalERueck3 = HZalStringERueck3
        End If

30:
        If (Not IsNumeric(HZalStringERueck4)) Then
            HZalERueck4 = 0
        Else
            HZalERueck4 = HZalStringERueck4
        End If


300:    ' Plausipruefung

320:    ' allgemeine Prüfung
        ' HZalPrAllg is read straight after this call as the result of the check.
        SubZalPruefenAllg()

330:    ' allgem.Fehler ? Zurücksetzen
        If HZalPrAllg = False Then
            PBildFertig = False
            PDiaOK = True
            ' SubZal6Form must come before SubZal6PutH so that blank values, not the values just
            ' read, are written to HZalSatzNr. After this, callers also see blank values in the
            ' HZal variables.
            SubZal6Form()
            SubZal6PutH()
            Exit Sub
        End If


        Exit Sub

FehlerSubZal6GetH:
        HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubZal6GetH !" &
        vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End

    End Sub

    ''' <summary>
    ''' Deletes record HZalSatzNr. For "ZAL61"/"ZAL62" records it first takes the record's amounts
    ''' off the selected running total and clears matching references in the object record, then
    ''' always writes a blank record in the same slot.
    ''' </summary>
    Sub SubZAL61626364Loeschen()
        On Error GoTo FehlerSubZAL61626364Loeschen

        Dim FAktSatzNr As Integer
10:
        ' The record count is the file length divided by the record length. For example, a
        ' 5000-byte file with records of 500 bytes has 10 records, numbered 1 to 10. HDatei36 must
        ' already hold this house's file name from an earlier SubZal6Open, because the file is
        ' only opened below.
        FAktSatzNr = Int(FileLen(Haus6DatenLw + HDatei36 + "ZAL")) / HZal6SatzLen ' 500 = Recordlaenge
        ' A record number outside the file returns quietly and changes nothing.
        If HZalSatzNr < 1 Or HZalSatzNr > FAktSatzNr Then Exit Sub

20:
        ' The ZAL file is closed before the object file is opened. SubZal6GetH may already have
        ' blanked the record if it failed the check, leaving HZalSKZ as "ZAL60".
        SubZal6Open()
        SubZal6GetH()
        FileClose(DNr6Zal)

        If HZalSKZ = "ZAL61" Or HZalSKZ = "ZAL62" Then
            ' Adds up thirteen amount fields. For example, HZalAus = 100 and HZalKaut = 50 with
            ' all other amounts 0 gives Hilf1 = 150.
            Hilf1 = HZalAus + HZalENK + HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4 +
            HZalEHz + HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz + HZalAusl + HZalKaut
            ' HZalBk from 1 to 6 picks the total to reduce. Any other value leaves all totals
            ' unchanged.
            Select Case HZalBk
                Case 1
                    HBkAkt1 = HBkAkt1 - Hilf1
                Case 2
                    HBkAkt2 = HBkAkt2 - Hilf1
                Case 3
                    HBkAkt3 = HBkAkt3 - Hilf1
                Case 4
                    HBkAkt4 = HBkAkt4 - Hilf1
                Case 5
                    HBkAkt5 = HBkAkt5 - Hilf1
                Case 6
                    HBkAkt6 = HBkAkt6 - Hilf1
                Case Else
            End Select
            ' Loads the object record, zeros any of the five reference slots for group HZalBk that
            ' point at this record number, and writes the object record back.
            SubObj6Open()
            SubObj6GetH()
            Select Case HZalBk
                Case 1
                    If HObjBk1AltZahl1SatzNr = HZalSatzNr Then HObjBk1AltZahl1SatzNr = 0
                    If HObjBk1AltZahl2SatzNr = HZalSatzNr Then HObjBk1AltZahl2SatzNr = 0
                    If HObjBk1AltZahl3SatzNr = HZalSatzNr Then HObjBk1AltZahl3SatzNr = 0
                    If HObjBk1AltZahl4SatzNr = HZalSatzNr Then HObjBk1AltZahl4SatzNr = 0
                    If HObjBk1AltZahl5SatzNr = HZalSatzNr Then HObjBk1AltZahl5SatzNr = 0
                Case 2
                    If HObjBk2AltZahl1SatzNr = HZalSatzNr Then HObjBk2AltZahl1SatzNr = 0
                    If HObjBk2AltZahl2SatzNr = HZalSatzNr Then HObjBk2AltZahl2SatzNr = 0
                    If HObjBk2AltZahl3SatzNr = HZalSatzNr Then HObjBk2AltZahl3SatzNr = 0
                    If HObjBk2AltZahl4SatzNr = HZalSatzNr Then HObjBk2AltZahl4SatzNr = 0
                    If HObjBk2AltZahl5SatzNr = HZalSatzNr Then HObjBk2AltZahl5SatzNr = 0
                Case 3
                    If HObjBk3AltZahl1SatzNr = HZalSatzNr Then HObjBk3AltZahl1SatzNr = 0
                    If HObjBk3AltZahl2SatzNr = HZalSatzNr Then HObjBk3AltZahl2SatzNr = 0
                    If HObjBk3AltZahl3SatzNr = HZalSatzNr Then HObjBk3AltZahl3SatzNr = 0
                    If HObjBk3AltZahl4SatzNr = HZalSatzNr Then HObjBk3AltZahl4SatzNr = 0
                    If HObjBk3AltZahl5SatzNr = HZalSatzNr Then HObjBk3AltZahl5SatzNr = 0
                Case 4
                    If HObjBk4AltZahl1SatzNr = HZalSatzNr Then HObjBk4AltZahl1SatzNr = 0
                    If HObjBk4AltZahl2SatzNr = HZalSatzNr Then HObjBk4AltZahl2SatzNr = 0
                    If HObjBk4AltZahl3SatzNr = HZalSatzNr Then HObjBk4AltZahl3SatzNr = 0
                    If HObjBk4AltZahl4SatzNr = HZalSatzNr Then HObjBk4AltZahl4SatzNr = 0
                    If HObjBk4AltZahl5SatzNr = HZalSatzNr Then HObjBk4AltZahl5SatzNr = 0
                Case 5
                    If HObjBk5AltZahl1SatzNr = HZalSatzNr Then HObjBk5AltZahl1SatzNr = 0
                    If HObjBk5AltZahl2SatzNr = HZalSatzNr Then HObjBk5AltZahl2SatzNr = 0
                    If HObjBk5AltZahl3SatzNr = HZalSatzNr Then HObjBk5AltZahl3SatzNr = 0
                    If HObjBk5AltZahl4SatzNr = HZalSatzNr Then HObjBk5AltZahl4SatzNr = 0
                    If HObjBk5AltZahl5SatzNr = HZalSatzNr Then HObjBk5AltZahl5SatzNr = 0
                Case 6
                    If HObjBk6AltZahl1SatzNr = HZalSatzNr Then HObjBk6AltZahl1SatzNr = 0
                    If HObjBk6AltZahl2SatzNr = HZalSatzNr Then HObjBk6AltZahl2SatzNr = 0
                    If HObjBk6AltZahl3SatzNr = HZalSatzNr Then HObjBk6AltZahl3SatzNr = 0
                    If HObjBk6AltZahl4SatzNr = HZalSatzNr Then HObjBk6AltZahl4SatzNr = 0
                    If HObjBk6AltZahl5SatzNr = HZalSatzNr Then HObjBk6AltZahl5SatzNr = 0
                Case Else
            End Select
            SubObj6PutH()
            FileClose(DNr6Obj)
        End If

        ' The file is reopened for the blank record. The record keeps its number, so the file
        ' length and the numbering of later records stay the same.
        SubZal6Open()
        SubZal6Form()
        SubZal6PutH() ' Nullsatz schreiben

        FileClose(DNr6Zal)

        Exit Sub

FehlerSubZAL61626364Loeschen:
        HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubZAL61626364Loeschen !" &
        vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End

    End Sub


    ''' <summary>
    ''' Opens the current house's ZAL file for random read/write access with record length
    ''' HZal6SatzLen. The name comes from FunDatei6Name(H6ObjNr), and the file number is stored in
    ''' DNr6Zal.
    ''' </summary>
    Public Sub SubZal6Open()
        On Error GoTo FehlerSubZal6Open

60:
        HDatei1 = H6ObjNr
        HDatei36 = FunDatei6Name(HDatei1)
        ' FreeFile picks an unused file number, which later FileGet, FilePut and FileClose calls
        ' reach through DNr6Zal.
        DNr6Zal = FreeFile()
        FileOpen(DNr6Zal, Haus6DatenLw + HDatei36 + "ZAL", OpenMode.Random, OpenAccess.ReadWrite, , HZal6SatzLen)

        Exit Sub

FehlerSubZal6Open:
        HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubZal6Open !" &
        vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End

    End Sub

End Module
