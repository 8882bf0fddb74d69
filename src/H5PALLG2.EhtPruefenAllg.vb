Partial Module H5PALLG2
    ''' <summary>
    ''' General checks of the current unit record (HEht... fields), beside SubEhtPruefenStM, Z15
    ''' and Pers: unit number ranges, owner/tenant mark, alpha code and the contract dates. The
    ''' result goes into HFehlKzSubEhtPruefenAllg and the first reason into HFehlText.
    ''' </summary>
    Public Sub SubEhtPruefenAllg()

400:
        ' The flag starts as True and only a failed check sets it to False, so a run that reaches
        ' the end reports the record as valid.
        Try
            H5PKonst.HFehlText = "Wohnung-Nr. " & H5PKonst.HEhtNr1 & "/" & H5PKonst.HEhtNr2 & vbCrLf
            H5PKonst.HFehlKzSubEhtPruefenAllg = True

            ' Checks run in a fixed order and the first failure exits, so HFehlText carries at
            ' most one reason.
            If H5PKonst.HEhtNr1 < 1 Or H5PKonst.HEhtNr1 > 999 Then
                H5PKonst.HFehlText = H5PKonst.HFehlText & "Wohnungs-Nr. 1. Teil von 1 - 999 !"
                H5PKonst.HFehlKzSubEhtPruefenAllg = False
                Exit Sub
            End If
            ' Zero is allowed for the second part, unlike the first part, which must be at least
            ' 1.
            If H5PKonst.HEhtNr2 < 0 Or H5PKonst.HEhtNr2 > 99 Then
                H5PKonst.HFehlText = H5PKonst.HFehlText & "Wohnungs-Nr. 2. Teil von 0 - 99 !"
                H5PKonst.HFehlKzSubEhtPruefenAllg = False
                Exit Sub
            End If
            If H5PKonst.HEhtEM <> "E" And H5PKonst.HEhtEM <> "M" Then
                H5PKonst.HFehlText = H5PKonst.HFehlText & "Kennzeichen Eigentümer/Mieter fehlt !"
                H5PKonst.HFehlKzSubEhtPruefenAllg = False
                Exit Sub
            End If
            ' Because of Trim, a code made only of spaces counts as empty.
            If Trim(H5PKonst.HEhtAlphaCode) = vbNullString Then
                H5PKonst.HFehlText = H5PKonst.HFehlText & "Der Alpha-Code muss immer ausgefüllt sein !"
                H5PKonst.HFehlKzSubEhtPruefenAllg = False
                Exit Sub
            End If
            If IsDate(H5PKonst.HEhtVBeg) = False Then
                H5PKonst.HFehlText = H5PKonst.HFehlText & "Das Beginn-Datum muss immer ausgefüllt sein !"
                H5PKonst.HFehlKzSubEhtPruefenAllg = False
                Exit Sub
            End If
            ' The end date is optional. When present it may equal the start date, and only an
            ' earlier end fails; for example, a start of 01.05.2023 with an end of 30.04.2023 is
            ' rejected.
            If IsDate(H5PKonst.HEhtVEnd) Then
                If CDate(H5PKonst.HEhtVEnd) < CDate(H5PKonst.HEhtVBeg) Then
                    H5PKonst.HFehlText = H5PKonst.HFehlText & "Beginn- und Ende-Datum prüfen !"
                    H5PKonst.HFehlKzSubEhtPruefenAllg = False
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            ' Err.Erl can only report 400, the single label in this routine.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubEhtPruefenAllg !" & vbCrLf &
                                       "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened with FileOpen before End stops
            ' the program.
            FileSystem.FileClose()
            End
        End Try

    End Sub
End Module
