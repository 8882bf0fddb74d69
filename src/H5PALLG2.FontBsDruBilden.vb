' Builds the font shown on four labels of the Haus6Start form from the stored field, print and
' menu font settings, and derives print page geometry from those settings. SubFontBsDruBilden
' turns each stored name, size, bold and italic setting into a Font on its label.
' SubDruVorbereitung reads the system file and computes the printable area. It also reads the bold
' print label's font size, so SubFontBsDruBilden must run first. Either routine reports any error
' with the last numeric label reached, closes all open files and ends the program.
Partial Module H5PALLG2
#Region " Sub FontsBsDruBilden"
    Public Sub SubFontBsDruBilden()

        Try
            'Nach Start-PC
100:
            ' Each block first builds a regular font and then replaces it with a styled copy when
            ' bold or italic is set, so with both flags off the plain font from the constructor
            ' stays.
            Dim TmpBs As Font
            TmpBs = New Font(Trim(HSysBsFontNameFelder), HSysBsFontSizeFelder)
            Haus6Start.LblBsFontFelder.Font = TmpBs
            If (HSysBsFontBoldFelder = True And HSysBsFontItalicFelder = True) Then
                Haus6Start.LblBsFontFelder.Font = New Font(Haus6Start.LblBsFontFelder.Font, FontStyle.Bold Or FontStyle.Italic)
            End If
            If (HSysBsFontBoldFelder = True And HSysBsFontItalicFelder = False) Then
                Haus6Start.LblBsFontFelder.Font = New Font(Haus6Start.LblBsFontFelder.Font, FontStyle.Bold)
            End If
            If (HSysBsFontBoldFelder = False And HSysBsFontItalicFelder = True) Then
                Haus6Start.LblBsFontFelder.Font = New Font(Haus6Start.LblBsFontFelder.Font, FontStyle.Italic)
            End If

200:
            Dim TmpDruStandard As Font
            TmpDruStandard = New Font(Trim(HSysDruFontName), HSysDruFontSize)
            Haus6Start.LblDruSchriftFontStandard.Font = TmpDruStandard
            If (HSysDruFontBold = True And HSysDruFontItalic = True) Then
                Haus6Start.LblDruSchriftFontStandard.Font = New Font(Haus6Start.LblDruSchriftFontStandard.Font, FontStyle.Bold Or FontStyle.Italic)
            End If
            If (HSysDruFontBold = True And HSysDruFontItalic = False) Then
                Haus6Start.LblDruSchriftFontStandard.Font = New Font(Haus6Start.LblDruSchriftFontStandard.Font, FontStyle.Bold)
            End If
            If (HSysDruFontBold = False And HSysDruFontItalic = True) Then
                Haus6Start.LblDruSchriftFontStandard.Font = New Font(Haus6Start.LblDruSchriftFontStandard.Font, FontStyle.Italic)
            End If

300:
            ' The bold print label uses the same name and size as the standard print label, but
            ' all four flag cases below give it Bold, with Italic added only when the italic flag
            ' is set.
            Dim TmpDruBold As Font
            TmpDruBold = New Font(Trim(HSysDruFontName), HSysDruFontSize)
            Haus6Start.LblDruSchriftFontBold.Font = TmpDruBold
            If (HSysDruFontBold = True And HSysDruFontItalic = True) Then
                Haus6Start.LblDruSchriftFontBold.Font = New Font(Haus6Start.LblDruSchriftFontBold.Font, FontStyle.Bold Or FontStyle.Italic)
            End If
            If (HSysDruFontBold = True And HSysDruFontItalic = False) Then
                Haus6Start.LblDruSchriftFontBold.Font = New Font(Haus6Start.LblDruSchriftFontBold.Font, FontStyle.Bold)
            End If
            If (HSysDruFontBold = False And HSysDruFontItalic = True) Then
                ' With bold off and italic on, this still yields Bold Or Italic, keeping this
                ' label bold.
                Haus6Start.LblDruSchriftFontBold.Font = New Font(Haus6Start.LblDruSchriftFontBold.Font, FontStyle.Bold Or FontStyle.Italic)
            End If
            If (HSysDruFontBold = False And HSysDruFontItalic = False) Then
                Haus6Start.LblDruSchriftFontBold.Font = New Font(Haus6Start.LblDruSchriftFontBold.Font, FontStyle.Bold)
            End If

            'Menus
350:
            Dim TmpBsMenu As Font
            TmpBsMenu = New Font(Trim(HSysBsFontNameMenus), HSysBsFontSizeMenus)
            Haus6Start.LblBsFontMenus.Font = TmpBsMenu
            If (HSysBsFontBoldMenus = True And HSysBsFontItalicMenus = True) Then
                Haus6Start.LblBsFontMenus.Font = New Font(Haus6Start.LblBsFontMenus.Font, FontStyle.Bold Or FontStyle.Italic)
            End If
            If (HSysBsFontBoldMenus = True And HSysBsFontItalicMenus = False) Then
                Haus6Start.LblBsFontMenus.Font = New Font(Haus6Start.LblBsFontMenus.Font, FontStyle.Bold)
            End If
            If (HSysBsFontBoldMenus = False And HSysBsFontItalicMenus = True) Then
                Haus6Start.LblBsFontMenus.Font = New Font(Haus6Start.LblBsFontMenus.Font, FontStyle.Italic)
            End If

        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed (100, 200, 300 or 350), which shows
            ' which font block failed. FileClose with no arguments closes every open file before
            ' End stops the application.
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubFontBsDruBilden!" & vbNewLine & "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region

#Region " Sub DruVorbereitung"
    Public Sub SubDruVorbereitung()
        Try
200:
            ' The system settings, including the margins and the landscape flag used below, are
            ' loaded from file DNr6Sys, which is closed again right away.
            SubSys6Open()
            SubSys6GetH()
            FileClose(DNr6Sys)

            ' The printable area is the 297 by 210 sheet (A4 in millimetres) minus the margins,
            ' with the sides swapped in landscape. For example, portrait with top 20 and bottom 15
            ' gives a height of 262.
            If HDruckenLandscape = False Then
                HDruBlattHoeheGes = 297 - HSysDruRandOben - HSysDruRandUnten
                HDruBlattWeiteGes = 210 - HSysDruRandLinks - HSysDruRandRechts
            Else
                HDruBlattHoeheGes = 210 - HSysDruRandOben - HSysDruRandUnten
                HDruBlattWeiteGes = 297 - HSysDruRandLinks - HSysDruRandRechts
            End If

            ' The print position starts at the top-left corner inside the margins.
            XPos = HSysDruRandLinks
            YPos = HSysDruRandOben

            '***********************
            'Datümchen-Position!
            Dim HDruSchriftAusI As Single
            ' This is the size in points that SubFontBsDruBilden set on the bold print label.
            HDruSchriftAusI = Haus6Start.LblDruSchriftFontBold.Font.Size
            Select Case HDruSchriftAusI
                Case Is < 9
                    XPosDatumSeite = 160
                    HDruZeilenhoehe = 3.59

                ' A size of 9.5 gives a date position of 160 and a line height of 4.04. A size
                ' between 9.59 and 9.6 matches no case, so both values keep whatever they held
                ' before.
                Case 9 To 9.59
                    XPosDatumSeite = 160
                    HDruZeilenhoehe = 4.04

                Case 9.6 To 10
                    XPosDatumSeite = 170
                    HDruZeilenhoehe = 4.58

                Case Is > 10
                    XPosDatumSeite = 170
                    HDruZeilenhoehe = 4.7
            End Select
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubDruVorbereitung, Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region


End Module
