Option Strict Off
Option Explicit On

Partial Module H5PALLG2
    '================================================================================================
    Public Sub SubEhtLfdMiete()
        'PURPOSE: Welche Miete ist im lfd. Monat aktuell ? (File = EHT)
        '================================================================================================
        Dim DatumHelp As Date
        ' DatumHelpV1 and DatumHelpB1 are reused by all five slots, so each slot sets both bounds
        ' again before its own comparison.
        Dim DatumHelpV1 As Date
        Dim DatumHelpB1 As Date
        ' Both results are set to 0 first, so when no slot's range contains the reference date,
        ' the routine reports zero rent.
        Try
400:        HEhtMLKMiete = 0.0#
            HEhtMLGSMiete = 0.0#
            ' The reference date is HAbMoLfdMieteMMJJJJ when it parses as a date; otherwise
            ' HTagesDatumTTMMJJJJ is used.
            If IsDate(HAbMoLfdMieteMMJJJJ) Then
                DatumHelp = HAbMoLfdMieteMMJJJJ
            Else
                DatumHelp = HTagesDatumTTMMJJJJ
            End If

            'Miete 1 --------------------------------------------------------------------
            If IsDate(HEhtMMiete1Von) Then
                DatumHelpV1 = HEhtMMiete1Von
            Else
                ' A missing start date becomes 01.01.2098, so this slot can only match reference
                ' dates on or after that day.
                DatumHelpV1 = "01.01.2098"
            End If
            If IsDate(HEhtMMiete1Bis) Then
                DatumHelpB1 = HEhtMMiete1Bis
            Else
                ' A missing end date also becomes 01.01.2098, which leaves a slot that has a start
                ' date open up to that day.
                DatumHelpB1 = "01.01.2098"
            End If
            ' Both bounds are inclusive. Slots are checked from 1 to 5 and each match overwrites
            ' the earlier result, so the highest-numbered matching slot wins. For example, slot 1
            ' running 01.01.2020 to 31.12.2022 and slot 2 starting 01.01.2023 with no end give
            ' slot 2's amounts for 15.03.2024.
            If (DatumHelp >= DatumHelpV1) And (DatumHelp <= DatumHelpB1) Then
                HEhtMLKMiete = HEhtMKMiete1
                HEhtMLGSMiete = HEhtMGMiete1 + HEhtMSMiete1
            End If
            'Miete 2 --------------------------------------------------------------------
            'ZEILENNUMMER:
420:        If IsDate(HEhtMMiete2Von) Then
                DatumHelpV1 = HEhtMMiete2Von
            Else
                DatumHelpV1 = "01.01.2098"
            End If
            If IsDate(HEhtMMiete2Bis) Then
                DatumHelpB1 = HEhtMMiete2Bis
            Else
                DatumHelpB1 = "01.01.2098"
            End If
            If (DatumHelp >= DatumHelpV1) And (DatumHelp <= DatumHelpB1) Then
                HEhtMLKMiete = HEhtMKMiete2
                HEhtMLGSMiete = HEhtMGMiete2 + HEhtMSMiete2
            End If
            'Miete 3 --------------------------------------------------------------------
            'ZEILENNUMMER:
430:        If IsDate(HEhtMMiete3Von) Then
                DatumHelpV1 = HEhtMMiete3Von
            Else
                DatumHelpV1 = "01.01.2098"
            End If
            If IsDate(HEhtMMiete3Bis) Then
                DatumHelpB1 = HEhtMMiete3Bis
            Else
                DatumHelpB1 = "01.01.2098"
            End If
            If (DatumHelp >= DatumHelpV1) And (DatumHelp <= DatumHelpB1) Then
                HEhtMLKMiete = HEhtMKMiete3
                HEhtMLGSMiete = HEhtMGMiete3 + HEhtMSMiete3
            End If
            'Miete 4 --------------------------------------------------------------------
            'ZEILENNUMMER:
440:        If IsDate(HEhtMMiete4Von) Then
                DatumHelpV1 = HEhtMMiete4Von
            Else
                DatumHelpV1 = "01.01.2098"
            End If
            If IsDate(HEhtMMiete4Bis) Then
                DatumHelpB1 = HEhtMMiete4Bis
            Else
                DatumHelpB1 = "01.01.2098"
            End If
            If (DatumHelp >= DatumHelpV1) And (DatumHelp <= DatumHelpB1) Then
                HEhtMLKMiete = HEhtMKMiete4
                HEhtMLGSMiete = HEhtMGMiete4 + HEhtMSMiete4
            End If
            'Miete 5 --------------------------------------------------------------------
            'ZEILENNUMMER:
450:        If IsDate(HEhtMMiete5Von) Then
                DatumHelpV1 = HEhtMMiete5Von
            Else
                DatumHelpV1 = "01.01.2098"
            End If
            If IsDate(HEhtMMiete5Bis) Then
                DatumHelpB1 = HEhtMMiete5Bis
            Else
                DatumHelpB1 = "01.01.2098"
            End If
            If (DatumHelp >= DatumHelpV1) And (DatumHelp <= DatumHelpB1) Then
                HEhtMLKMiete = HEhtMKMiete5
                HEhtMLGSMiete = HEhtMGMiete5 + HEhtMSMiete5
            End If

        Catch ex As Exception
            ' Err.Erl returns the last label passed (400, 420, 430, 440 or 450), so the number
            ' shows which slot was being processed when the error occurred.
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubEhtLfdMiete !" & ControlChars.CrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    '================================================================================================
    Public Sub SubEht6Open()
        'PURPOSE: Eht6 (EHT) File öffnen
        '================================================================================================
        Try
            'Zeilenummer Ausgabe bei Fehler:
70:         HDatei1 = H6ObjNr
            ' HDatei1 and HDatei36 are shared fields, so this call replaces any file name stem
            ' left by an earlier open; for example, SubBkAkt16Teil1 builds its ZAL path from
            ' HDatei36.
            HDatei36 = FunDatei6Name(HDatei1)
            ' FreeFile returns a file number not in use, and it is kept in DNr6Eht so that later
            ' reads and closes can address this file.
            DNr6Eht = FreeFile()
            ' Random mode with record length HEht6SatzLen makes each record number address one
            ' fixed-size unit record.
            FileOpen(DNr6Eht, Haus6DatenLw & HDatei36 & "EHT", OpenMode.Random, OpenAccess.ReadWrite, , HEht6SatzLen)

        Catch ex As Exception
            ' Err.Erl can only report 70, the single label in this routine.
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubEht6Open !" & ControlChars.CrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    '================================================================================================
End Module
