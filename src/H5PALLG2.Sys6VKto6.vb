' Keeps the program's H-prefixed global variables in step with three random-access files: one
' system record in H6DSYS, a per-object account file ending in KTO, and a payment file ending in
' ZAL. Each Open routine takes a free file number into a shared global handle, and the matching
' Get and Put routines use that handle, so Open must run before Get or Put. Form routines fill the
' globals with defaults, GetH routines copy a record into the globals and check some values, and
' PutH copies the globals back into the record structure and writes it. Every routine except
' SubFehlermeldung ends the whole program on any exception through SubFehlermeldung, FileClose and
' End.
Partial Module H5PALLG2


    ''' <summary>
    ''' Fills the system globals with defaults without touching the file, so SubSys6PutH must follow
    ''' to store them. Screen-dependent sizes come from the current Haus6Start.Width.
    ''' </summary>
    Public Sub SubSys6Form()

        ' ********************************************************************
        ' Vorbelegen des Systemsatzes der Datei $(Haus6DatenLw)H6DSYS
        ' Stand:   26.07.2013
        ' letzte Änderung zuvor in H5PAllg2
        ' ********************************************************************

60:     Try


            ' SubSys6PutH writes SYS61 to the record no matter what HSysSKZ holds.
            HSysSKZ = "SYS61"
            ' Hintergrundfarbe des Bildschirms und Druckausdruck
            HSysBsBackColorR = 181
            HSysBsBackColorG = 185
            HSysBsBackColorB = 164
            ' Schriftart Listendruck und Bildschirmmasken
70:         HSysBsFontNameListe = "Courier New"
            HSysBsFontSizeListe = 10
            HSysBsFontBoldListe = True
            HSysBsFontItalicListe = False
            ' Schriftart Felder Bildschirmmasken
            HSysBsFontNameFelder = "Arial"
            ' All three width branches give 9, so the field font size does not change with the
            ' window width.
            Select Case Haus6Start.Width
                Case Is <= 900
                    HSysBsFontSizeFelder = 9
                Case 900 To 1000
                    HSysBsFontSizeFelder = 9
                Case Is > 1000
                    HSysBsFontSizeFelder = 9
            End Select
            HSysBsFontBoldFelder = True
            HSysBsFontItalicFelder = False

            ' Schriftart Hinweise Bildschirmmasken
            HSysBsFontNameHinweise = "Arial"
            HSysBsFontSizeHinweise = 9
            HSysBsFontBoldHinweise = False
            HSysBsFontItalicHinweise = False
            ' Schriftart Listendruck und Belegsdruck
100:        HSysDruFontName = "Arial"
            HSysDruFontSize = 10
            HSysDruFontBold = False
            HSysDruFontItalic = False
            ' Druckrand links, rechts, unten und oben in mm
            HSysDruRandLinks = 10
            HSysDruRandRechts = 10
            HSysDruRandUnten = 10
            HSysDruRandOben = 10
            ' Schriftart Menüreiter und Werkzeugsymbole
120:        HSysBsFontNameMenus = "Tahoma"
            ' Menu size steps with the width: 800 gives 8, 1024 gives 9 and 1600 gives 10. The
            ' text copy is set alongside because the system record stores the menu size as text.
            Select Case Haus6Start.Width
                Case Is < 820
                    HSysBsFontSizeMenus = 8
                    HSysBsFontSizeStringMenus = HSysBsFontSizeMenus.ToString
                Case 820 To 1400
                    HSysBsFontSizeMenus = 9
                    HSysBsFontSizeStringMenus = HSysBsFontSizeMenus.ToString
                Case Is > 1400
                    HSysBsFontSizeMenus = 10
                    HSysBsFontSizeStringMenus = HSysBsFontSizeMenus.ToString

            End Select
            HSysBsFontBoldMenus = False
            HSysBsFontItalicMenus = False

            ' Sets the reserve field to 3919 spaces rather than leaving it Nothing.
            HSysFrei1 = Space(3919)

        Catch ex As Exception
            ' Err.Erl returns the last numeric line label passed before the failure (such as 60 or
            ' 120 here), which narrows the fault to a labelled section. After the message, every
            ' open file is closed and End stops the process.
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubSys6Form !" & vbCrLf _
                             & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Reads record 1 through DNr6Sys, so SubSys6Open must have run first. Every value is taken as
    ''' stored except the menu font size, which is checked below.
    ''' </summary>
    Public Sub SubSys6GetH()

        ' ****************************************************************
        ' Systemsatz lesen und einige Anpassungen
        ' Stand:   29.06.2010
        ' letzte Änderung zuvor in H5PAllg2
        ' ****************************************************************

10:     Try

20:         FileGet(DNr6Sys, H6DSysSatz, 1)

30:         HSysSKZ = H6DSysSatz.SysSKZ

            HSysBsBackColorR = H6DSysSatz.SysBsBackColorR
            HSysBsBackColorG = H6DSysSatz.SysBsBackColorG
            HSysBsBackColorB = H6DSysSatz.SysBsBackColorB

            HSysBsFontNameListe = H6DSysSatz.SysBsFontNameListe
            HSysBsFontSizeListe = H6DSysSatz.SysBsFontSizeListe
            HSysBsFontBoldListe = H6DSysSatz.SysBsFontBoldListe
            HSysBsFontItalicListe = H6DSysSatz.SysBsFontItalicListe

            HSysBsFontNameFelder = H6DSysSatz.SysBsFontNameFelder
            HSysBsFontSizeFelder = H6DSysSatz.SysBsFontSizeFelder
            HSysBsFontBoldFelder = H6DSysSatz.SysBsFontBoldFelder
            HSysBsFontItalicFelder = H6DSysSatz.SysBsFontItalicFelder

40:         HSysBsFontNameHinweise = H6DSysSatz.SysBsFontNameHinweise
            HSysBsFontSizeHinweise = H6DSysSatz.SysBsFontSizeHinweise
            HSysBsFontBoldHinweise = H6DSysSatz.SysBsFontBoldHinweise
            HSysBsFontItalicHinweise = H6DSysSatz.SysBsFontItalicHinweise

            HSysDruFontName = H6DSysSatz.SysDruFontName
            HSysDruFontSize = H6DSysSatz.SysDruFontSize
            HSysDruFontBold = H6DSysSatz.SysDruFontBold
            HSysDruFontItalic = H6DSysSatz.SysDruFontItalic
            HSysDruRandLinks = H6DSysSatz.SysDruRandLinks
            HSysDruRandRechts = H6DSysSatz.SysDruRandRechts
            HSysDruRandUnten = H6DSysSatz.SysDruRandUnten
            HSysDruRandOben = H6DSysSatz.SysDruRandOben

            HSysBsFontNameMenus = H6DSysSatz.SysBsFontNameMenus
            ' Only the text form of the menu size is read. The numeric HSysBsFontSizeMenus is
            ' rebuilt from it below.
            HSysBsFontSizeStringMenus = H6DSysSatz.SysBsFontSizeStringMenus
            HSysBsFontBoldMenus = H6DSysSatz.SysBsFontBoldMenus
            HSysBsFontItalicMenus = H6DSysSatz.SysBsFontItalicMenus

            HSysFrei1 = H6DSysSatz.SysFrei1

50:         If IsNumeric(HSysBsFontSizeStringMenus) = False Then
                ' Text that is not numeric falls back to 9.1.
                HSysBsFontSizeMenus = 9.1D
            Else
                HSysBsFontSizeMenus = CDec(HSysBsFontSizeStringMenus)
            End If
            ' Numeric values outside 8 to 11 are replaced too. For example, "12" converts to 12,
            ' which exceeds 11, so 9.1 is used, while "10" stays 10.
            If HSysBsFontSizeMenus < 8 Or HSysBsFontSizeMenus > 11 Then HSysBsFontSizeMenus = 9.1D


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubSys6GetH !" & vbCrLf _
                             & "Fehler in Zeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Opens H6DSYS in random mode with record length HSys6SatzLen and keeps the handle in DNr6Sys
    ''' for SubSys6GetH and SubSys6PutH. Nothing here closes it again.
    ''' </summary>
    Public Sub SubSys6Open()

        Try

20:         DNr6Sys = FreeFile()
25:         FileOpen(DNr6Sys, Haus6DatenLw & "H6DSYS", OpenMode.Random, OpenAccess.ReadWrite, , HSys6SatzLen)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubSys6Open !" & vbCrLf _
                             & "Fehler in Zeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try


    End Sub

    ''' <summary>
    ''' Writes the globals back as record 1 of the already open system file.
    ''' </summary>
    Public Sub SubSys6PutH()

        ' ****************************************************************
        ' Systemsatz schreiben
        ' Stand:   09.10.2014
        ' letzte Änderung zuvor in H5PAllg2
        ' ****************************************************************

20:     Try

            ' The code is fixed here, so a record read with any other code is stored back as
            ' SYS61.
            H6DSysSatz.SysSKZ = "SYS61"

            H6DSysSatz.SysBsBackColorR = HSysBsBackColorR
            H6DSysSatz.SysBsBackColorG = HSysBsBackColorG
            H6DSysSatz.SysBsBackColorB = HSysBsBackColorB

            H6DSysSatz.SysBsFontNameListe = HSysBsFontNameListe
            H6DSysSatz.SysBsFontSizeListe = HSysBsFontSizeListe
            H6DSysSatz.SysBsFontBoldListe = HSysBsFontBoldListe
            H6DSysSatz.SysBsFontItalicListe = HSysBsFontItalicListe

            H6DSysSatz.SysBsFontNameFelder = HSysBsFontNameFelder
            H6DSysSatz.SysBsFontSizeFelder = HSysBsFontSizeFelder
            H6DSysSatz.SysBsFontBoldFelder = HSysBsFontBoldFelder
            H6DSysSatz.SysBsFontItalicFelder = HSysBsFontItalicFelder

            H6DSysSatz.SysBsFontNameHinweise = HSysBsFontNameHinweise
            H6DSysSatz.SysBsFontSizeHinweise = HSysBsFontSizeHinweise
            H6DSysSatz.SysBsFontBoldHinweise = HSysBsFontBoldHinweise
            H6DSysSatz.SysBsFontItalicHinweise = HSysBsFontItalicHinweise

            H6DSysSatz.SysDruFontName = HSysDruFontName
            H6DSysSatz.SysDruFontSize = HSysDruFontSize
            H6DSysSatz.SysDruFontBold = HSysDruFontBold
            H6DSysSatz.SysDruFontItalic = HSysDruFontItalic

            H6DSysSatz.SysDruRandLinks = HSysDruRandLinks
            H6DSysSatz.SysDruRandRechts = HSysDruRandRechts
            H6DSysSatz.SysDruRandUnten = HSysDruRandUnten
            H6DSysSatz.SysDruRandOben = HSysDruRandOben

            H6DSysSatz.SysBsFontNameMenus = HSysBsFontNameMenus
            Dim HSysBsFontSizeStringMenus1 As String
            ' The numeric menu size is what gets stored, not HSysBsFontSizeStringMenus. CStr here
            ' and IsNumeric and CDec in SubSys6GetH all follow the current culture, so a value
            ' such as 9.1 round-trips through the text field.
            HSysBsFontSizeStringMenus1 = CStr(HSysBsFontSizeMenus)
            H6DSysSatz.SysBsFontSizeStringMenus = HSysBsFontSizeStringMenus1
            H6DSysSatz.SysBsFontBoldMenus = HSysBsFontBoldMenus
            H6DSysSatz.SysBsFontItalicMenus = HSysBsFontItalicMenus

            H6DSysSatz.SysFrei1 = HSysFrei1

            ' Record 1 is the only system record these routines read or write.
            FilePut(DNr6Sys, H6DSysSatz, 1)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubSys6PutH !" & vbCrLf _
                             & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' Shows a critical message built from the routine text left in HSubFehlerText1 and from
    ''' Err.Description. The callers then close the files and end the program.
    ''' </summary>
    Public Sub SubFehlermeldung()
        'Fehlermeldung
        ' gibt bei Programmabbruch eine Fehlermeldung aus;
        ' hier in der Datei H5PAllg2.vb, weil sie eigentlich 
        ' im Hauptprogramm H5Pbs.vb stehen müsste, aber im Hauptprogramm 
        ' H5Pbs.vb in der Sub SubVerarbeitung() die Meldungsdatei aufgerufen wird 
        ' Folglich muss sie in einer anderen Programmdatei stehen.

        'Meldungstexte
        MsgBox("Folgender Fehler ist aufgetreten:" & vbCrLf _
         & vbCrLf & HSubFehlerText1 _
         & vbCrLf & "Fehlertext: " & Err.Description _
         & vbCrLf & "Programmabbruch !", vbCritical + vbOKOnly, HProgBez & " Fehlermeldung")

        ' Clears the text so that a later message does not repeat it.
        HSubFehlerText1 = Nothing

    End Sub

    ''' <summary>
    ''' Builds the account file for the current object as 99 blank records.
    ''' </summary>
    Public Sub SubVKto6Leersaetze()

        ' ********************************************************************
        ' Schreiben von Leersätzen in die Datei $(Haus6DatenLw)H6VKto
        ' Stand:   27.01.2011
        ' letzte Änderung zuvor in H5PAllg2
        ' ********************************************************************

354:    Try

            Call SubVKto6Open()
            ' Do...Loop While tests after the body, so records 1 through 99 are each formed and
            ' written exactly once, counting in the shared HVKtoSatzNr.
            HVKtoSatzNr = 1
            Do
                Call SubVKto6Form()
                Call SubVKto6PutH()
                HVKtoSatzNr = HVKtoSatzNr + 1
            Loop While HVKtoSatzNr <= 99
            FileClose(DNr6VKto)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubVKto6Leersaetze !" & vbCrLf _
                             & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Compacts the payment file. Records coded ZAL61 to ZAL64 are copied to consecutive positions
    ''' in a temporary file, and that file then replaces the original. The payment record numbers
    ''' kept in the object record are reset afterwards because they no longer match.
    ''' </summary>
    Public Sub SubZalNeueH6DZALDatei()

        '***************************************************************************************
        'Erstellen einer neuen H6DZAL-Datei, in der alle nicht abgearbeiteten Zahlungssätze
        'des H6-Objektes gespeichert sind und entsprechende Korrekturen in der H6DOBJ-Datei
        'Stand:  21.09.2007
        '***************************************************************************************

        Try

            ' Loeschen einer vorhandenen temporaeren H6DZAL-Datei
30:         Dim Datei1 As New System.IO.FileInfo(Haus6DatenLw & "H6ZwZal.TMP")
            ' Deleting a leftover temp file first stops old records beyond the new end from
            ' surviving, since a random file opened on an existing file keeps its earlier content.
            If Datei1.Exists = True Then Call System.IO.File.Delete(Datei1.FullName)

            ' Erstellen einer temporaeren H6DZAL-Datei
            Dim DNr4 As Short
            DNr4 = FreeFile()
            ' The temp file uses the same record length, HZal6SatzLen, so each record copies one
            ' to one.
            FileOpen(DNr4, Haus6DatenLw & "H6ZwZal.TMP", OpenMode.Random, OpenAccess.ReadWrite, , HZal6SatzLen)

            ' Lesen und Weiterfuehren der alten H6DZAL-Datei in die neue
            Dim ZZal As Integer
            ZZal = 0
50:         SubZal6Open()
            Dim ZEnde As Integer
            ' Counts only whole records. A file of 10000 bytes with a record length of 400 gives
            ' 25, and any trailing partial record is ignored.
            ZEnde = Int(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen)
            For HZalSatzNr = 1 To ZEnde
                SubZal6GetH()
                Select Case HZalSKZ
                    ' Kept records get new numbers. If records 2 and 5 are the only matches, they
                    ' become records 1 and 2 in the temp file. Records with any other code are
                    ' dropped.
                    Case "ZAL61", "ZAL62", "ZAL63", "ZAL64"
                        ZZal = ZZal + 1
                        FilePut(DNr4, H6DZalSatz, ZZal)
                End Select
            Next
            'Zalldatei und temp_Zalldatei schliessen
            FileClose(DNr6Zal)
            ' Both handles are closed before the copy, so the temp file's writes are finished and
            ' the target file is not held open.
            FileClose(DNr4)

            ' Ueberschreiben der original H6ZAL-Datei mit der H6ZwZal-Datei
            Call System.IO.File.Copy(Haus6DatenLw & "H6ZwZal.TMP", Haus6DatenLw & HDatei36 & "ZAL", True)

            ' Aktualisieren der H6DOBJ mit neuen Datensatznummnern
            '(Interne H6DZAL-Datensatznummern wechseln bei jedem Zahlunsvorgang, z.B. 
            'Anlegen eines Belegs. Nach dem Weiterfuehrungsvorgang sind sie anders als 
            'die in den H6DOBJ-Objektblocksaetzen angegenen! ==> OBK muessen geaendert werden)
            SubObj6Open()
            ' All 30 stored payment record numbers (six blocks of five) are set to 0 rather than
            ' remapped, because the compaction has renumbered the payment records.
            Call SubObj6GetH()
            HObjBk1AltZahl1SatzNr = 0
            HObjBk1AltZahl2SatzNr = 0
            HObjBk1AltZahl3SatzNr = 0
            HObjBk1AltZahl4SatzNr = 0
            HObjBk1AltZahl5SatzNr = 0
            HObjBk2AltZahl1SatzNr = 0
            HObjBk2AltZahl2SatzNr = 0
            HObjBk2AltZahl3SatzNr = 0
            HObjBk2AltZahl4SatzNr = 0
            HObjBk2AltZahl5SatzNr = 0
            HObjBk3AltZahl1SatzNr = 0
            HObjBk3AltZahl2SatzNr = 0
            HObjBk3AltZahl3SatzNr = 0
            HObjBk3AltZahl4SatzNr = 0
            HObjBk3AltZahl5SatzNr = 0
            HObjBk4AltZahl1SatzNr = 0
            HObjBk4AltZahl2SatzNr = 0
            HObjBk4AltZahl3SatzNr = 0
            HObjBk4AltZahl4SatzNr = 0
            HObjBk4AltZahl5SatzNr = 0
            HObjBk5AltZahl1SatzNr = 0
            HObjBk5AltZahl2SatzNr = 0
            HObjBk5AltZahl3SatzNr = 0
            HObjBk5AltZahl4SatzNr = 0
            HObjBk5AltZahl5SatzNr = 0
            HObjBk6AltZahl1SatzNr = 0
            HObjBk6AltZahl2SatzNr = 0
            HObjBk6AltZahl3SatzNr = 0
            HObjBk6AltZahl4SatzNr = 0
            HObjBk6AltZahl5SatzNr = 0
            Call SubObj6PutH()
            ' Objektdatei H6DOBJ schliessen
            FileClose(DNr6Obj)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.H5PAllg2.SubZal6NeueH6DZALDatei !" & vbCrLf _
                                      & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Sets the account globals to a blank record. Nothing is written to the file here.
    ''' </summary>
    Public Sub SubVKto6Form()

        ' ****************************************************************
        ' Vorbereiten: Initialisieren der Variablen
        ' Stand:       13.11.2007
        ' letzte Änderung zuvor in H5PAllg2
300:    Try

            ' KTO60 marks a blank record, and SubVKto6GetH only checks and corrects records coded
            ' KTO61.
            HVKtoSKZ = "KTO60"
            HVKtoKurz = Space(15)
            HVKtoVer = 0
            HVKtoE1M2 = 0
            HVKtoAlt = 0
            HVKtoWPla = 0
            HVKtoMwStProz = 0
            HVKtoBem = Space(28)
            HVKtoFrei1 = Space(400)


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubVKto6Form !" & vbCrLf _
                           & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Reads the account record numbered by the shared HVKtoSatzNr from the open file into the
    ''' globals. For KTO61 records it also repairs out-of-range values.
    ''' </summary>
    Public Sub SubVKto6GetH()

        ' ****************************************************************
        ' Kontosatz lesen sowie Ueberpruefung und evtl. Korrektur
        ' Stand:       13.11.2007
        ' letzte Änderung zuvor in H5PAllg2
        Dim VKtoKorSet As Boolean ' Korrektur-Kurzbez true
70:     Try
            FileGet(DNr6VKto, H6DKtoSatz, HVKtoSatzNr)
            HVKtoSKZ = H6DKtoSatz.VKtoSKZ
            HVKtoKurz = H6DKtoSatz.VKtoKurz
            HVKtoVer = H6DKtoSatz.VKtoVer
            HVKtoE1M2 = H6DKtoSatz.VKtoE1M2
            HVKtoAlt = H6DKtoSatz.VKtoAlt
            HVKtoWPla = H6DKtoSatz.VKtoWPla
            HVKtoMwStProz = H6DKtoSatz.VKtoMwStProz
            HVKtoBem = H6DKtoSatz.VKtoBem
            HVKtoFrei1 = H6DKtoSatz.VKtoFrei1

            ' Each failed check resets its field and sets VKtoKorSet, so the record is written
            ' back at most once, after all checks have run.
            If HVKtoSKZ = "KTO61" Then
                VKtoKorSet = False

                ' pruefen of MwStProz nicht groesser als 100
                If HVKtoMwStProz < 0 Or HVKtoMwStProz > 100 Then
                    ' For example, a rate of 119 becomes 0 and marks the record for rewriting.
                    HVKtoMwStProz = 0
                    VKtoKorSet = True
                End If

                ' pruefen, ob HVKtoVer im Bereich von 1 bis 63 (Bitstellung)
                If HVKtoVer < 1 Or HVKtoVer > KVerMax Then
                    ' A usage code below 1 or above KVerMax becomes 1.
                    HVKtoVer = 1
                    VKtoKorSet = True
                End If

                ' pruefen of Altbestand, nicht groesser als 999999999,99 und nicht kleiner als -999999999,99
                If HVKtoAlt > 999999999.99D Or HVKtoAlt < -999999999.99D Then
                    HVKtoAlt = 0
                    VKtoKorSet = True
                End If

                'pruefen of Wunschplanung, nicht groesser 999999999,99 und nicht kleiner als -999999999,99
                If HVKtoWPla > 999999999.99D Or HVKtoWPla < -999999999.99D Then
                    HVKtoWPla = 0
                    VKtoKorSet = True
                End If

                ' Aktionen,  die den Objektetyp E und Verwendungscode 30 betreffen
                If HObjEM = "E" And HVKtoVer = 30 And HVKtoE1M2 <> 0 Then
                    ' Applies only when the object type HObjEM is E: a record with usage code 30
                    ' must have E1M2 set to 0.
                    HVKtoE1M2 = 0
                    VKtoKorSet = True
                End If

                If VKtoKorSet = True Then
                    ' Writes the corrected values back through SubVKto6PutH, so later reads find
                    ' them already repaired.
                    SubVKto6PutH()
                End If

            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubVKto6GetH !" & vbCrLf _
                            & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Builds the file name stem from the object number H6ObjNr with FunDatei6Name and opens the
    ''' matching KTO file. HDatei36 stays set and also forms the ZAL path in SubZalNeueH6DZALDatei.
    ''' </summary>
    Public Sub SubVKto6Open()

80:     Try

            HDatei1 = H6ObjNr
            HDatei36 = FunDatei6Name(HDatei1)
            DNr6VKto = FreeFile()
            FileOpen(DNr6VKto, Haus6DatenLw & HDatei36 & "KTO", OpenMode.Random, OpenAccess.ReadWrite, , HVKto6SatzLen)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubVKto6Open !" & vbCrLf _
                            & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try


    End Sub


End Module
