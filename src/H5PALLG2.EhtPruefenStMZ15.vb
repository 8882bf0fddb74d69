' Rebuilds and checks the unit records of one property and fills the start form's property list,
' with every routine working on shared fields in H5PKonst instead of parameters and return values.
' SubEhtNeueH6DEHTDatei copies the "EHT61" records of the unit file into a temporary random-access
' file and then copies that file back over the original. SubHaus6StartListViewObjNrFuellen reads
' the header record of each existing property file 1 to 999 into one list row that holds display
' columns and sort-key columns. SubEhtPruefenStM and SubEhtPruefenZ15 check the currently loaded
' unit record and report through a Boolean flag and the text in HFehlText. Each routine handles an
' error in the same way: it reports through SubFehlermeldung, closes every open file and ends the
' program.
Imports System.IO

Partial Module H5PALLG2

    ''' <summary>
    ''' Keeps only the records whose key HEhtSKZ is "EHT61" in the unit file named by HDatei36 plus
    ''' "EHT", and packs them into record numbers starting at 1. HDatei36 must already be set by the
    ''' caller, because both the record count and the copy target are built from it.
    ''' </summary>
    Public Sub SubEhtNeueH6DEHTDatei()

        'Anlegen einer neuen Haus6DEhtDatei wegen H6EHT.OBJ in Haus6-Datenverzeichnis
        '----------------------------------------------------------------------------

20:
        Try

            'FileInfo-Objekt anlegen
            Dim HFileInfoEHTAlt As IO.FileInfo
            HFileInfoEHTAlt = New IO.FileInfo(H5PKonst.Haus6DatenLw & "H6ZwEht.TMP")

            ' Deleting a leftover temporary file matters because opening in Random mode does not
            ' shorten an existing file. Records from an earlier, longer run would stay behind the
            ' new ones and be copied back into the unit file.
            If HFileInfoEHTAlt.Exists = True Then IO.File.Delete(HFileInfoEHTAlt.FullName)

            'Deutsche EHT-Datei erzeugen und öffnen
            '--------------------------------------

            Dim DNr6DEhtNeu As Short = FreeFile()

            ' Uses the same record length HEht6SatzLen as the source file, so each kept record is
            ' written byte for byte, and record n lands at offset (n-1) times that length.
            FileOpen(DNr6DEhtNeu, H5PKonst.Haus6DatenLw & "H6ZwEht.TMP", OpenMode.Random, _
                     OpenAccess.ReadWrite, OpenShare.Default, H5PKonst.HEht6SatzLen)

            ' Output record counter. It grows only for kept records, so if source records 1, 3 and
            ' 4 are "EHT61" they end up as records 1, 2 and 3.
            Dim HZwDZaehlerHSatzNr As Integer = 0

30:
            ' The source file is closed after the loop through the handle DNr6Eht, so this open
            ' must come before the read loop. The loop count comes from the file length divided by
            ' the record length, and Int drops any trailing partial record.
            SubEht6Open()

            'Gesamtes Eigentümerverzeichnis einmal durchtesten
            '-------------------------------------------------

            'Anfang SubEhtMitZaehler Schleife 3
            Dim HZwDORAnzahl As Integer = CInt(Int(FileSystem.FileLen(H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & "EHT") / H5PKonst.HEht6SatzLen))

            'H6DEhtSatz als Datei H6DEHT.. schreiben, die H6EHtSatz ist bereits gespeichert
            For H5PKonst.HEhtSatzNr = 1 To HZwDORAnzahl
                ' Reads record HEhtSatzNr into the shared fields, including HEhtSKZ and
                ' H6DEhtSatz. The loop counter is itself a shared field, so this call depends on
                ' it being set by the For statement.
                SubEht6GetH()

                'Ist der nächste Satz eine deutsche EHT (Zusatz EHT61)?
                If H5PKonst.HEhtSKZ <> "EHT61" Then Continue For

                'Wenn ja, in die neue zw-oder-Datei wegschreiben (später kopieren nach H6DEHT..)
                HZwDZaehlerHSatzNr = HZwDZaehlerHSatzNr + 1
                ' Writes the record just read at the next packed position, not at its old position
                ' in the source file.
                FilePut(DNr6DEhtNeu, H5PKonst.H6DEhtSatz, HZwDZaehlerHSatzNr)

            Next H5PKonst.HEhtSatzNr
            'Ende SubEhtMitZaehler Schleife 3

            'H6EHT-Datei schließen
            FileClose(H5PKonst.DNr6Eht)

            'H6DEHT- und H6ZwEht-Datei  schließen
            FileClose(DNr6DEhtNeu)

            'Temporäre H6ZwEht-Datei auf die EHT-Datei kopieren
            IO.File.Copy(H5PKonst.Haus6DatenLw & "H6ZwEht.TMP", _
                         H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & "EHT", True)

        Catch ex As Exception

            Const HFehlerOrt1 As Short = 20

            ' The message and the line reported by Err.Erl are passed to SubFehlermeldung through
            ' HSubFehlerText1.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubEhtNeueH6DEHTDatei !" & vbCrLf & _
                                       "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()

            ' FileClose without arguments closes every file opened with FileOpen, which covers
            ' both the temporary file and the source file. End then stops the whole application.
            FileSystem.FileClose()
            End

        End Try

    End Sub

    'Gilt für Haus6Start, es wird die OBJ-Nr-Linkview als PseudoStatistik gefüllt
    '----------------------------------------------------------------------------
    Public Sub SubHaus6StartListViewObjNrFuellen()

        ' Fills one list row per existing property file, with the column layout fixed by the order
        ' of the SubItems.Add calls. Inserting or removing a column shifts the index of every
        ' later column, including the sort-key columns that come after the visible ones.
        Try

            'ListViewObjNr löschen und OBJ-NR-Listview füllen
            Haus6Start.ListViewObjNr.Items.Clear()

            'Sortierung Ausgeschaltet, da sonst nachfolgende Expansion nicht klappt (Microsoft Designfehler)
            Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing

            'Durchsuchen des ObjektID ListView
            '---------------------------------
210:

            ' Tries every property number from 1 to 999 through the shared counter Z1 and skips
            ' numbers that have no OBT file.
            For H5PKonst.Z1 = 1 To 999

                H5PKonst.H6ObjNr = CShort(H5PKonst.Z1)                                      'ObjNr kommt aus xF-Routine

                H5PKonst.HDatei1 = H5PKonst.Z1
                ' FunDatei6Name turns the number in HDatei1 into the base file name HDatei36,
                ' which the existence check and SubObj6Open both use.
                H5PKonst.HDatei36 = FunDatei6Name(H5PKonst.HDatei1)

                Haus6Start.HFileInfoDaten = New IO.FileInfo(H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & "OBT")      'auch Vermietere-Datei defi
                If Haus6Start.HFileInfoDaten.Exists = False Then Continue For

                'Obj.-Eröffnungssatz defi
                SubObj6Open()
                ' Loads the header record into the HObj fields read below.
                SubObj6GetH()
220:
                ' Closing right after the read frees DNr6Obj before the next pass opens the next
                ' property's file.
                FileClose(H5PKonst.DNr6Obj)

                'In Listview ListViewObjNr eintragen und spätere Sortierung mit Expansion
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(CStr(Nothing))

                H5PKonst.HFunAnz1 = H5PKonst.H6ObjNr
                ' FunAnz3N formats the property number for display.
                Haus6Start.LVItemObjNr.SubItems.Add(FunAnz3N(H5PKonst.HFunAnz1))

                Haus6Start.LVItemObjNr.SubItems.Add(Trim(H5PKonst.HObjStr))           'Objektbezeichnung
                Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HObjEM)                  'MietObjektb
                Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HObjlSoll)               'Letzter Sollstallungstermin

                Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HObjlZahl)               'LetzE Zahlungseinga
                H5PKonst.HFunAnz1 = 1000 - H5PKonst.H6ObjNr
                ' Reverse key for the number: property 7 gives 993 and property 12 gives 988, so
                ' an ascending sort on this column puts higher numbers first.
                Haus6Start.LVItemObjNr.SubItems.Add(FunAnz3N(H5PKonst.HFunAnz1))      '#Lfd1-999 als Sortierung

                Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HObjlSich)               'LetzeSicherungAbrech
                Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HObjlNKAbr)              'LetzteNKAbrechnung

                'Zahlensortierung der Datumswerte HObjlSoll ff.
                'Hier soll die Zahlensortierung, in der Expansion die Datumskomplettierung erfolgen
                If IsDate(H5PKonst.HObjlSoll) = True Then
                    ' Ascending date key in days since HDate1900. For example, a date 10 days
                    ' after HDate1900 gives 10. A field that is not a date gets HZwSortEndeString
                    ' instead.
                    H5PKonst.HNumI = CInt(DateDiff(DateInterval.Day, H5PKonst.HDate1900, CDate(H5PKonst.HObjlSoll)))
                    Haus6Start.LVItemObjNr.SubItems.Add(FunNumDru60(H5PKonst.HNumI))
                Else
                    Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HZwSortEndeString)
                End If

                If IsDate(H5PKonst.HObjlZahl) = True Then
                    ' Same ascending day key for the last payment date.
                    H5PKonst.HNumI = CInt(DateDiff(DateInterval.Day, H5PKonst.HDate1900, CDate(H5PKonst.HObjlZahl)))
                    Haus6Start.LVItemObjNr.SubItems.Add(FunNumDru60(H5PKonst.HNumI))
                Else
                    Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HZwSortEndeString)
                End If

                'Alphasortierung der Mietobjektstrings aus den 2 jetzt eingelesenen Strings
                H5PKonst.HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HObjStr)

                ' SubSortAlphaFeldAb reads HSortAlphaFeldAbVorgabe and leaves its result in
                ' HSortAlphaFeldAbAusgabe, so the input must be set right before each call.
                SubSortAlphaFeldAb()

                Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)

                'Hier soll die Zahlensortierung, in der Expansion die Datumskomplettierung erfolgen
                If IsDate(H5PKonst.HObjlSich) = True Then
                    ' Ascending day key for the last backup date.
                    H5PKonst.HNumI = CInt(DateDiff(DateInterval.Day, H5PKonst.HDate1900, CDate(H5PKonst.HObjlSich)))
                    Haus6Start.LVItemObjNr.SubItems.Add(FunNumDru60(H5PKonst.HNumI))
                Else
                    Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HZwSortEndeString)
                End If

                If IsDate(H5PKonst.HObjlNKAbr) = True Then
                    ' Ascending day key for the last utility statement date.
                    H5PKonst.HNumI = CInt(DateDiff(DateInterval.Day, H5PKonst.HDate1900, CDate(H5PKonst.HObjlNKAbr)))
                    Haus6Start.LVItemObjNr.SubItems.Add(FunNumDru60(H5PKonst.HNumI))
                Else
                    Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HZwSortEndeString)
                End If

                'Alphasortierung der Mietobjektstrings aus den 2 jetzt eingelesenen Strings
                H5PKonst.HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HObjEM)
                ' Same conversion, applied to HObjEM for its own sort column.
                SubSortAlphaFeldAb()
                Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)

                'Hier sollen Zahlensortierungen andersherum erfolgen
                '----------------------------------------------------

                If IsDate(H5PKonst.HObjlSoll) = True Then
                    ' Descending date key, counted as the days from the date up to HDate2100. A
                    ' later date gives a smaller number, for example one day before HDate2100
                    ' gives 1, so an ascending sort shows the newest dates first.
                    H5PKonst.HNumI = CInt(DateDiff(DateInterval.Day, CDate(H5PKonst.HObjlSoll), H5PKonst.HDate2100))
                    Haus6Start.LVItemObjNr.SubItems.Add(FunNumDru60(H5PKonst.HNumI))
                Else
                    Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HZwSortEndeString)
                End If

                If IsDate(H5PKonst.HObjlZahl) = True Then
                    ' Descending day key for the last payment date.
                    H5PKonst.HNumI = CInt(DateDiff(DateInterval.Day, CDate(H5PKonst.HObjlZahl), H5PKonst.HDate2100))
                    Haus6Start.LVItemObjNr.SubItems.Add(FunNumDru60(H5PKonst.HNumI))
                Else
                    Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HZwSortEndeString)
                End If

                If IsDate(H5PKonst.HObjlSich) = True Then
                    ' Descending day key for the last backup date.
                    H5PKonst.HNumI = CInt(DateDiff(DateInterval.Day, CDate(H5PKonst.HObjlSich), H5PKonst.HDate2100))
                    Haus6Start.LVItemObjNr.SubItems.Add(FunNumDru60(H5PKonst.HNumI))
                Else
                    Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HZwSortEndeString)
                End If


                If IsDate(H5PKonst.HObjlNKAbr) = True Then
                    ' Descending day key for the last utility statement date.
                    H5PKonst.HNumI = CInt(DateDiff(DateInterval.Day, CDate(H5PKonst.HObjlNKAbr), H5PKonst.HDate2100))
                    Haus6Start.LVItemObjNr.SubItems.Add(FunNumDru60(H5PKonst.HNumI))
                Else
                    Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HZwSortEndeString)
                End If

                'Unbedingt drinlassen, nur so ist die Überprüfung IsDate überhaupt möglich
                H5PKonst.HZwAlphaFeld = Trim(H5PKonst.HObjStr)
                ' The result of FunAlphaFeldPruefen decides whether the last column holds the
                ' trimmed description or the end marker HZwSortEndeString.
                If Not CBool(FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld)) Then
                    Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HZwSortEndeString)
                Else
                    Haus6Start.LVItemObjNr.SubItems.Add(Trim(H5PKonst.HObjStr))
                End If

            Next H5PKonst.Z1

        Catch ex As Exception

            Const HFehlerOrt1 As Short = 210

            H5PKonst.HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubHaus6StartListViewEchtObjNrFuellen !" & vbCrLf & _
                                       "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()

            ' Closes all files opened with FileOpen and stops the application, as in the other
            ' routines.
            FileSystem.FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' Checks the up to five graduated-rent periods of the loaded unit, each given as a from and a
    ''' to value. The checks run in a fixed order and stop at the first failure. That failure
    ''' appends one reason to HFehlText and sets HFehlKzSubEhtPruefenStM to False.
    ''' </summary>
    Public Sub SubEhtPruefenStM()

        '----------------------------------------------------------------------
        'Wird Staffelmiete genutzt und die Ersteingabe Datum von bis korrekt?
        '----------------------------------------------------------------------

100:
        Try

            ' The flag is set to True before the type check, so a unit whose HEhtEM is not "M"
            ' always passes, and HFehlText is not touched.
            H5PKonst.HFehlKzSubEhtPruefenStM = True
            If H5PKonst.HEhtEM <> "M" Then Exit Sub

            H5PKonst.HFehlText = "Wohnung-Nr. " & H5PKonst.HEhtNr1 & "/" & H5PKonst.HEhtNr2 & vbCrLf

            Dim HZwEhtStM As Short = 0

            ' Counts periods that have a start date but no end date, and at most one of them may
            ' stay open. If periods 1 and 3 are both open, the count is 2 and the check fails.
            If IsDate(H5PKonst.HEhtMMiete1Von) = True And IsDate(H5PKonst.HEhtMMiete1Bis) = False Then HZwEhtStM = HZwEhtStM + 1
            If IsDate(H5PKonst.HEhtMMiete2Von) = True And IsDate(H5PKonst.HEhtMMiete2Bis) = False Then HZwEhtStM = HZwEhtStM + 1
            If IsDate(H5PKonst.HEhtMMiete3Von) = True And IsDate(H5PKonst.HEhtMMiete3Bis) = False Then HZwEhtStM = HZwEhtStM + 1
            If IsDate(H5PKonst.HEhtMMiete4Von) = True And IsDate(H5PKonst.HEhtMMiete4Bis) = False Then HZwEhtStM = HZwEhtStM + 1
            If IsDate(H5PKonst.HEhtMMiete5Von) = True And IsDate(H5PKonst.HEhtMMiete5Bis) = False Then HZwEhtStM = HZwEhtStM + 1

            If HZwEhtStM > 1 Then
                H5PKonst.HFehlText = H5PKonst.HFehlText & "Es darf nur eine bis-Monat/Jahr-Eingabe offen sein !"
                H5PKonst.HFehlKzSubEhtPruefenStM = False
                Exit Sub
            End If

            ' An end date without a start date is rejected. Periods are checked from 1 to 5, and
            ' only the first such period is reported.
            If IsDate(H5PKonst.HEhtMMiete1Bis) = True And IsDate(H5PKonst.HEhtMMiete1Von) = False Then
                H5PKonst.HFehlText = H5PKonst.HFehlText & "von-Monat/Jahr fehlt bei Staffelmiete 1 !"
                H5PKonst.HFehlKzSubEhtPruefenStM = False
                Exit Sub
            End If

            If IsDate(H5PKonst.HEhtMMiete2Bis) = True And IsDate(H5PKonst.HEhtMMiete2Von) = False Then
                H5PKonst.HFehlText = H5PKonst.HFehlText & "von-Monat/Jahr fehlt bei Staffelmiete 2 !"
                H5PKonst.HFehlKzSubEhtPruefenStM = False
                Exit Sub
            End If

            If IsDate(H5PKonst.HEhtMMiete3Bis) = True And IsDate(H5PKonst.HEhtMMiete3Von) = False Then
                H5PKonst.HFehlText = H5PKonst.HFehlText & "von-Monat/Jahr fehlt bei Staffelmiete 3 !"
                H5PKonst.HFehlKzSubEhtPruefenStM = False
                Exit Sub
            End If

            If IsDate(H5PKonst.HEhtMMiete4Bis) = True And IsDate(H5PKonst.HEhtMMiete4Von) = False Then
                H5PKonst.HFehlText = H5PKonst.HFehlText & "von-Monat/Jahr fehlt bei Staffelmiete 4 !"
                H5PKonst.HFehlKzSubEhtPruefenStM = False
                Exit Sub
            End If

            If IsDate(H5PKonst.HEhtMMiete5Bis) = True And IsDate(H5PKonst.HEhtMMiete5Von) = False Then
                H5PKonst.HFehlText = H5PKonst.HFehlText & "von-Monat/Jahr fehlt bei Staffelmiete 5 !"
                H5PKonst.HFehlKzSubEhtPruefenStM = False
                Exit Sub
            End If

            ' Rejects a period whose end comes before its start, while equal dates pass. IsDate
            ' and CDate parse the strings using the current culture.
            If IsDate(H5PKonst.HEhtMMiete1Von) = True And IsDate(H5PKonst.HEhtMMiete1Bis) = True Then
                If CDate(H5PKonst.HEhtMMiete1Bis) < CDate(H5PKonst.HEhtMMiete1Von) Then
                    H5PKonst.HFehlText = H5PKonst.HFehlText & "von-bis-Monate bei Staffelmiete 1 prüfen !"
                    H5PKonst.HFehlKzSubEhtPruefenStM = False
                    Exit Sub
                End If
            End If

            If IsDate(H5PKonst.HEhtMMiete2Von) = True And IsDate(H5PKonst.HEhtMMiete2Bis) = True Then
                If CDate(H5PKonst.HEhtMMiete2Bis) < CDate(H5PKonst.HEhtMMiete2Von) Then
                    H5PKonst.HFehlText = H5PKonst.HFehlText & "von-bis-Monate bei Staffelmiete 2 prüfen !"
                    H5PKonst.HFehlKzSubEhtPruefenStM = False
                    Exit Sub
                End If
            End If

            If IsDate(H5PKonst.HEhtMMiete3Von) = True And IsDate(H5PKonst.HEhtMMiete3Bis) = True Then
                If CDate(H5PKonst.HEhtMMiete3Bis) < CDate(H5PKonst.HEhtMMiete3Von) Then
                    H5PKonst.HFehlText = H5PKonst.HFehlText & "von-bis-Monate bei Staffelmiete 3 prüfen !"
                    H5PKonst.HFehlKzSubEhtPruefenStM = False
                    Exit Sub
                End If
            End If

            If IsDate(H5PKonst.HEhtMMiete4Von) = True And IsDate(H5PKonst.HEhtMMiete4Bis) = True Then
                If CDate(H5PKonst.HEhtMMiete4Bis) < CDate(H5PKonst.HEhtMMiete4Von) Then
                    H5PKonst.HFehlText = H5PKonst.HFehlText & "von-bis-Monate bei Staffelmiete 4 prüfen !"
                    H5PKonst.HFehlKzSubEhtPruefenStM = False
                    Exit Sub
                End If
            End If

            If IsDate(H5PKonst.HEhtMMiete5Von) = True And IsDate(H5PKonst.HEhtMMiete5Bis) = True Then
                If CDate(H5PKonst.HEhtMMiete5Bis) < CDate(H5PKonst.HEhtMMiete5Von) Then
                    H5PKonst.HFehlText = H5PKonst.HFehlText & "von-bis-Monate bei Staffelmiete 5 prüfen !"
                    H5PKonst.HFehlKzSubEhtPruefenStM = False
                    Exit Sub
                End If
            End If

        Catch ex As Exception

            Const HFehlerOrt1 As Short = 100

            H5PKonst.HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubEhtPruefenStM !" & vbCrLf & _
                                       "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()

            FileSystem.FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' Checks meters 1 to 5 of the loaded unit and stops at the first meter whose end reading is
    ''' positive but lower than its start reading. For example, a start of 1500 and an end of 1200
    ''' fails, while an end of 0 passes because 0 counts as not entered. The error text takes the
    ''' meter name from the property's HObjKBezZ fields.
    ''' </summary>
    Public Sub SubEhtPruefenZ15()

        '-------------------------------------------------------------------------------------------------------------
        ' Wenn die Zählerstände des Zählers nicht Fix sind, dann Prüfung gegen die Zählerendstände
        '-------------------------------------------------------------------------------------------------------------

200:
        Try

            ' Resets HFehlText to the unit number on every call, so any failure message starts
            ' with that number.
            H5PKonst.HFehlText = "Wohnung-Nr. " & H5PKonst.HEhtNr1 & "/" & H5PKonst.HEhtNr2 & vbCrLf
            H5PKonst.HFehlKzSubEhtPruefenZ15 = True

            'Zählerende kleiner als Zählerstand prüfen, nur wenn Endstand größer 0 ist (0..)
            'Zählerprüfung 1--------------------------------------

            If H5PKonst.HEhtZ1End > 0 And H5PKonst.HEhtZ1End < H5PKonst.HEhtZ1Anf Then
                ' Only the first failing meter is reported because the routine exits here.
                H5PKonst.HFehlText = H5PKonst.HFehlText & "Endstand des Zählers " & H5PKonst.HObjKBezZ1 & " prüfen !"
                H5PKonst.HFehlKzSubEhtPruefenZ15 = False
                Exit Sub
            End If

            'Zählerprüfung 2--------------------------------------
            If H5PKonst.HEhtZ2End > 0 And H5PKonst.HEhtZ2End < H5PKonst.HEhtZ2Anf Then
                H5PKonst.HFehlText = H5PKonst.HFehlText & "Endstand des Zählers " & H5PKonst.HObjKBezZ2 & " prüfen !"
                H5PKonst.HFehlKzSubEhtPruefenZ15 = False
                Exit Sub
            End If

            'Zählerprüfung 3--------------------------------------
            If H5PKonst.HEhtZ3End > 0 And H5PKonst.HEhtZ3End < H5PKonst.HEhtZ3Anf Then
                H5PKonst.HFehlText = H5PKonst.HFehlText & "Endstand des Zählers " & H5PKonst.HObjKBezZ3 & " prüfen !"
                H5PKonst.HFehlKzSubEhtPruefenZ15 = False
                Exit Sub
            End If

            'Zählerprüfung 4--------------------------------------
            If H5PKonst.HEhtZ4End > 0 And H5PKonst.HEhtZ4End < H5PKonst.HEhtZ4Anf Then
                H5PKonst.HFehlText = H5PKonst.HFehlText & "Endstand des Zählers " & H5PKonst.HObjKBezZ4 & " prüfen !"
                H5PKonst.HFehlKzSubEhtPruefenZ15 = False
                Exit Sub
            End If

            'Zählerprüfung 5--------------------------------------
            If H5PKonst.HEhtZ5End > 0 And H5PKonst.HEhtZ5End < H5PKonst.HEhtZ5Anf Then
                H5PKonst.HFehlText = H5PKonst.HFehlText & "Endstand des Zählers " & H5PKonst.HObjKBezZ5 & " prüfen !"
                H5PKonst.HFehlKzSubEhtPruefenZ15 = False
                Exit Sub
            End If

        Catch ex As Exception

            Const HFehlerOrt1 As Short = 200

            ' The error is reported through HSubFehlerText1 and SubFehlermeldung, the same way as
            ' in the other routines.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubEhtPruefenZ15 !" & vbCrLf & _
                                       "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()

            ' Closes all open files and stops the application.
            FileSystem.FileClose()
            End

        End Try

    End Sub

End Module
