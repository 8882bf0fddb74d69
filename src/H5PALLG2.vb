''' <summary>
''' Builds fixed-width text of numbers for screen and print, sort keys that reverse text order or
''' keep amounts in order, a file name of the form "H6Dnnn." from a number, and blank starting
''' values for the HAnw fields. The functions return their text directly. The Sub routines return
''' nothing and work only on shared variables: SubSortAlphaFeldAb reads HSortAlphaFeldAbVorgabe and
''' writes HSortAlphaFeldAbAusgabe, the two amount routines write HSortBetrAusgabeStr, and
''' SubMeTextProgBezAnw reads the selected row of a list view on Haus6Start. A caller therefore sets
''' the input first and reads the shared result afterwards. SubSortAlphaFeldAb calls
''' FunAlphaFeldPruefen to turn away text without any visible character. Every routine except
''' FunDecOk ends the program on any exception after reporting it.
''' </summary>
Module H5PALLG2

    Private HSatzSpeichern As Boolean

    '****************************************************************************
    Public Function FunAnz3N(ByRef HFunAnz1 As Short) As String
        'Formatierung 3stellig numerisch
        Dim MyErr As Int32 = 77
        Try

            FunAnz3N = Nothing
            'Nulleneliminierung
            Select Case HFunAnz1
                ' Str puts a blank in front of a non-negative number, so each case yields three
                ' characters: 7 becomes "  7", 42 becomes " 42", and for 123 Right drops the sign
                ' blank of " 123".
                Case 0 To 9
                    FunAnz3N = Space(1) & Str(HFunAnz1)
                Case 10 To 99
                    FunAnz3N = Str(HFunAnz1)
                Case 100 To 999
                    FunAnz3N = Right(Str(HFunAnz1), 3)
                ' Negative numbers and numbers above 999 land here and still keep the
                ' three-character width.
                Case Else
                    FunAnz3N = New String("?"c, 3)
            End Select


        Catch ex As Exception
            ' Any exception ends the whole program: the message with the routine name goes into
            ' HSubFehlerText1 for SubFehlermeldung, FileClose without arguments closes every file
            ' opened with FileOpen, and End stops the application.
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.FunAnz3N !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Function
    '****************************************************************************
    Public Function FunAnzEhtNr12(ByRef HFunAnz1 As Short, ByRef HFunAnz2 As Short) As String
        'Formatierung dreistellig numerisch/zweistellig numerisch
        Dim MyErr As Int32 = 44
        Try

            FunAnzEhtNr12 = Nothing
            'Nulleneliminierung 1
            Select Case HFunAnz1
                ' The first number is laid out as in FunAnz3N but without a Case Else, so a value
                ' outside 0 to 999 contributes nothing and only the slash remains for that part.
                Case 0 To 9
                    FunAnzEhtNr12 = Space(1) & Str(HFunAnz1)
                Case 10 To 99
                    FunAnzEhtNr12 = Str(HFunAnz1)
                Case 100 To 999
                    FunAnzEhtNr12 = Right(Str(HFunAnz1), 3)
            End Select
            FunAnzEhtNr12 = FunAnzEhtNr12 & "/"

            'Nulleneliminierung 2
            Select Case HFunAnz2
                ' Right(…, 2) keeps the sign blank for one digit, so 3 gives " 3" and 42 gives
                ' "42"; with 7 as the first number the whole result is "  7/ 3". Values outside 0
                ' to 99 add nothing after the slash.
                Case 0 To 9
                    FunAnzEhtNr12 = FunAnzEhtNr12 & Right(Str(HFunAnz2), 2)
                Case 10 To 99
                    FunAnzEhtNr12 = FunAnzEhtNr12 & Right(Str(HFunAnz2), 2)
            End Select


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.FunAnzhtNr12 !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Function
    '****************************************************************************
    Public Function FunAnz2N(ByRef HFunAnz1 As Short) As String
        'Formatierung 2stellig numerisch
        Dim MyErr As Int32 = 77
        Try

            FunAnz2N = Nothing
            'Nulleneliminierung
            Select Case HFunAnz1
                ' Two characters in every case: 5 becomes " 5" through the sign blank of Str, 42
                ' becomes "42" once Right drops that blank, and anything else becomes "??".
                Case 0 To 9
                    FunAnz2N = Str(HFunAnz1)
                Case 10 To 99
                    FunAnz2N = Right(Str(HFunAnz1), 2)
                Case Else
                    FunAnz2N = New String("?"c, 2)
            End Select


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.FunAnz2N !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Function
    '****************************************************************************
    Public Sub SubSortAlphaFeldAb()
        'Alphafeld innerhalb der Sortierfolge hochwerten
        '----------------------------------------------------
        '----------------------------------------------------
        Dim MyErr As Int32 = 10
        Try

            Dim HCnt1, HCnt2 As Short
            HCnt1 = Nothing
            HCnt2 = Nothing


            '---> Vorgabe umwandeln (steht immer AppErr)
            MyErr = 30
            ' The trimmed copy is only used for the blank test; the mapping below works on
            ' HSortAlphaFeldAbVorgabe itself, so leading and trailing blanks stay in the key.
            HZwAlphaFeld = Trim(HSortAlphaFeldAbVorgabe)


            '---> Test
            If Not CBool(FunAlphaFeldPruefen(HZwAlphaFeld)) Then
                ' FunAlphaFeldPruefen returns the text "True" or "False", which CBool turns back
                ' into a Boolean; text with no character above code 32 gets HZwSortEndeString as
                ' its key instead of a mapped one.
                HSortAlphaFeldAbAusgabe = HZwSortEndeString
                Exit Sub
            End If

            '---> Vorgabe vorhanden ?
            If Len(HSortAlphaFeldAbVorgabe) = 0 Then
                HSortAlphaFeldAbVorgabe = HZwSortEndeString
                Exit Sub
            End If

            'Alles in GroßKleinSchreibung wandeln
            MyErr = 40
            ' Upper case first, because the table lists capitals only; this also overwrites the
            ' caller's HSortAlphaFeldAbVorgabe with the capitalised text.
            HSortAlphaFeldAbVorgabe = UCase(HSortAlphaFeldAbVorgabe)

            'Scharfes S und Umlaute eliminieren
            MyErr = 45
            ' ß has no single upper-case letter and comes through UCase unchanged, so it is
            ' replaced here; the umlauts are already capitals and fold onto their base vowels, so
            ' "MÜLLER" is keyed like "MULLER".
            HSortAlphaFeldAbVorgabe = HSortAlphaFeldAbVorgabe.Replace("ß", "S")
            HSortAlphaFeldAbVorgabe = HSortAlphaFeldAbVorgabe.Replace("Ä", "A")
            HSortAlphaFeldAbVorgabe = HSortAlphaFeldAbVorgabe.Replace("Ö", "O")
            HSortAlphaFeldAbVorgabe = HSortAlphaFeldAbVorgabe.Replace("Ü", "U")

            'Sortierfolgeliste
            MyErr = 55
            ' Row 0 and column 0 of the array stay unused; rows 1 to 37 each hold an input
            ' character in column 1 and its replacement in column 2.
            Dim MySortAnzMySortAlphaListFeld As Short = 37
            Dim MySortAlphaList(MySortAnzMySortAlphaListFeld, 2) As String

            ' Letters are mirrored so that, letter for letter, a later letter gets an earlier key;
            ' "MULLER" becomes "NFOOVI".
            MySortAlphaList(1, 1) = "A"
            MySortAlphaList(1, 2) = "Z"
            MySortAlphaList(2, 1) = "B"
            MySortAlphaList(2, 2) = "Y"
            MySortAlphaList(3, 1) = "C"
            MySortAlphaList(3, 2) = "X"
            MySortAlphaList(4, 1) = "D"
            MySortAlphaList(4, 2) = "W"
            MySortAlphaList(5, 1) = "E"
            MySortAlphaList(5, 2) = "V"
            MySortAlphaList(6, 1) = "F"
            MySortAlphaList(6, 2) = "U"
            MySortAlphaList(7, 1) = "G"
            MySortAlphaList(7, 2) = "T"
            MySortAlphaList(8, 1) = "H"
            MySortAlphaList(8, 2) = "S"
            MySortAlphaList(9, 1) = "I"
            MySortAlphaList(9, 2) = "R"
            MySortAlphaList(10, 1) = "J"
            MySortAlphaList(10, 2) = "Q"
            MySortAlphaList(11, 1) = "K"
            MySortAlphaList(11, 2) = "P"
            MySortAlphaList(12, 1) = "L"
            MySortAlphaList(12, 2) = "O"
            MySortAlphaList(13, 1) = "M"
            MySortAlphaList(13, 2) = "N"
            MySortAlphaList(14, 1) = "N"
            MySortAlphaList(14, 2) = "M"
            MySortAlphaList(15, 1) = "O"
            MySortAlphaList(15, 2) = "L"
            MySortAlphaList(16, 1) = "P"
            MySortAlphaList(16, 2) = "K"
            MySortAlphaList(17, 1) = "Q"
            MySortAlphaList(17, 2) = "J"
            MySortAlphaList(18, 1) = "R"
            MySortAlphaList(18, 2) = "I"
            MySortAlphaList(19, 1) = "S"
            MySortAlphaList(19, 2) = "H"
            MySortAlphaList(20, 1) = "T"
            MySortAlphaList(20, 2) = "G"
            MySortAlphaList(21, 1) = "U"
            MySortAlphaList(21, 2) = "F"
            MySortAlphaList(22, 1) = "V"
            MySortAlphaList(22, 2) = "E"
            MySortAlphaList(23, 1) = "W"
            MySortAlphaList(23, 2) = "D"
            MySortAlphaList(24, 1) = "X"
            MySortAlphaList(24, 2) = "C"
            MySortAlphaList(25, 1) = "Y"
            MySortAlphaList(25, 2) = "B"
            MySortAlphaList(26, 1) = "Z"
            MySortAlphaList(26, 2) = "A"
            ' The digits 0 to 9 become two characters, so the key can be longer than the input
            ' text.
            MySortAlphaList(27, 1) = "0"
            MySortAlphaList(27, 2) = "Z9"
            MySortAlphaList(28, 1) = "1"
            MySortAlphaList(28, 2) = "Z8"
            MySortAlphaList(29, 1) = "2"
            MySortAlphaList(29, 2) = "Z7"
            MySortAlphaList(30, 1) = "3"
            MySortAlphaList(30, 2) = "Z6"
            MySortAlphaList(31, 1) = "4"
            MySortAlphaList(31, 2) = "Z5"
            MySortAlphaList(32, 1) = "5"
            MySortAlphaList(32, 2) = "Z4"
            MySortAlphaList(33, 1) = "6"
            MySortAlphaList(33, 2) = "Z3"
            MySortAlphaList(34, 1) = "7"
            MySortAlphaList(34, 2) = "Z2"
            MySortAlphaList(35, 1) = "8"
            MySortAlphaList(35, 2) = "Z1"
            MySortAlphaList(36, 1) = "9"
            MySortAlphaList(36, 2) = "Z0"
            ' A blank gets "Z", the same key as the letter A.
            MySortAlphaList(37, 1) = " "
            MySortAlphaList(37, 2) = "Z"

            HSortAlphaFeldAbAusgabe = Nothing
            Dim MyZwStr As String = Nothing

            MyErr = 60
            ' Each character is looked up in rows 1 to 37 and replaced by the first match;
            ' characters missing from the table, such as punctuation, are copied unchanged. "AB1"
            ' gives "Z" & "Y" & "Z8" = "ZYZ8".
            For HCnt1 = 1 To Len(HSortAlphaFeldAbVorgabe)
                MyZwStr = Mid(HSortAlphaFeldAbVorgabe, HCnt1, 1)
                For HCnt2 = 1 To MySortAnzMySortAlphaListFeld
                    If MyZwStr = MySortAlphaList(HCnt2, 1) Then
                        MyZwStr = MySortAlphaList(HCnt2, 2)
                        Exit For
                    End If
                Next HCnt2
                HSortAlphaFeldAbAusgabe = HSortAlphaFeldAbAusgabe & MyZwStr
            Next HCnt1


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubSortAlphaFeldAb() !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Sub
    '*******************************************************
    Public Function FunAlphaFeldPruefen(ByRef HZwAlphaFeld As String) As String
        '----------------------------------------------------
        Dim MyErr As Int32 = 60
        Try

            ' The function returns a String, so the Boolean True is handed back as the text
            ' "True".
            FunAlphaFeldPruefen = True

            MyErr = 62
            Dim MyCnt1 As Int32
            Dim MyCnt2 As Int32 = 0
            Dim MyCnt3 As Int32 = 0

            'Prüfen auf Leeranteil
            MyErr = 70
            ' Counts characters whose Asc code is above 32; blanks and control characters are not
            ' counted, so an empty text or one made only of blanks yields "False".
            For MyCnt1 = 1 To Len(HZwAlphaFeld)
                MyCnt3 = Asc(Mid(HZwAlphaFeld, MyCnt1, 1))
                Select Case MyCnt3
                    Case Is > 32
                        MyCnt2 = MyCnt2 + 1
                End Select
            Next MyCnt1

            'Kein AppErr
            If MyCnt2 = 0 Then
                FunAlphaFeldPruefen = False
                Exit Function
            End If


            FunAlphaFeldPruefen = True


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.FunAlphaFeldPruefen !" & vbNewLine &
                           "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Function
    '****************************************************************************
    Public Sub SubMeTextProgBezAnw()
        '----------------------------------------------------
        '----------------------------------------------------
        Dim MyErr As Int32
        Try

            ' Hier wird die Kennung der Anwendung ausgelesen

            MyErr = 10
            ' Haus6Start.LVItemAnwNr is the loop variable, so after the loop it holds the last
            ' selected item; HText5 takes sub-item index 2 of each selected row and the last one
            ' wins. With nothing selected HText5 keeps whatever it held before.
            For Each Haus6Start.LVItemAnwNr In Haus6Start.ListViewAnwNr.SelectedItems
                MyErr = 20
                HText5 = Haus6Start.LVItemAnwNr.SubItems(2).Text
            Next

            HMeTextProgBezAnw = HProgBez & Space(2) & HText5

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubMeTextProgBezAnw() !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Sub
    '****************************************************************************
    '****************************************************************************
    Public Function FunDatei6Name(ByRef HDatei1 As Short) As String
        'Dateiname bilden
        '----------------------------
        Dim MyErr As Int32 = 60
        Try

            Dim MyStr As String = Str(HDatei1)

            ' Str adds a leading blank, so Mid starts at position 2 to skip it; the cases pad to
            ' three digits, so 7 gives "H6D007." and 123 gives "H6D123.".
            Select Case HDatei1
                Case 1 To 9
                    HDatei36 = "00" & Mid(MyStr, 2, 1)
                Case 10 To 99
                    HDatei36 = "0" & Mid(MyStr, 2, 2)
                Case 100 To 999
                    HDatei36 = Mid(MyStr, 2, 3)
            End Select
            HDatei36 = "H6D" & HDatei36 & "."
            ' The name is returned and is also left in HDatei36.
            FunDatei6Name = HDatei36


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.FunDatei6Name !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Function
    '****************************************************************************
    Public Sub SubSortBetrAb(ByVal HSortBetrAb)
        'Betrag runden, und Drehen
        'oder Negativwert UndDrehen und mit konstanten Werten addieren
        '--------------------------------------------------------------
        Dim MyErr As Int32 = 60
        Try

            Dim MyDecVar1, MySortBetr As Decimal


            MyDecVar1 = 0.0
            MySortBetr = 0.0
            'wg. Definiton extern wird die Variable lokal behandelt
            'ByVal erlaubt es, einen Wert information zuzuhören wert. Die Kopie wird verändert
            'Wert aber nicht die original Variable
            HSortBetrAb = Math.Round(HSortBetrAb, 2)

            '--------

            MyErr = 70
            ' Zero and positive amounts are subtracted from 30,000,000, so a larger amount gives a
            ' smaller number: 125.50 gives 29,999,874.50 and 0 gives 30,000,000.
            If HSortBetrAb >= 0 Then
                '---> Betrag Positiv
                MyDecVar1 = 30000000
                MySortBetr = MyDecVar1 - HSortBetrAb
                ' The caller reads the key from HSortBetrAusgabeStr; the two conditions exclude
                ' each other, so exactly one branch sets it.
                HSortBetrAusgabeStr = MySortBetr.ToString
            End If

            MyErr = 80
            ' Negative amounts are subtracted from 40,000,000, which adds their size: -10 gives
            ' 40,000,010 and -100 gives 40,000,100. Every negative thus lands above the
            ' non-negative keys, and among negatives ascending keys still follow descending
            ' amounts.
            If HSortBetrAb < 0 Then
                '->Negativwert
                MyDecVar1 = 40000000
                MySortBetr = MyDecVar1 - HSortBetrAb
                HSortBetrAusgabeStr = MySortBetr.ToString
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubSortBetrAb !" & vbNewLine &
          "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Sub
    '****************************************************************************
    Public Sub SubSortBetrAuf(ByVal HSortBetrAuf)
        'Betrag runden, und  Drehen
        'oder Negativwert UndDrehen und mit konstanten Werten addieren
        '--------------------------------------------------------------
        Dim MyErr As Int32 = 60
        Try
            Dim MyDecVar1, MySortBetr As Decimal

            MyDecVar1 = 0.0
            MySortBetr = 0.0
            'wg. Definiton extern wird die Variable lokal behandelt
            'ByVal erlaubt es, einen Wert information zuzuhören wert. Die Kopie wird verändert
            'Wert aber nicht die original Variable
            HSortBetrAuf = Math.Round(HSortBetrAuf, 2)


            '--------

            MyErr = 70
            ' Zero and positive amounts are added to 30,000,000: 125.50 gives 30,000,125.50.
            If HSortBetrAuf >= 0 Then
                '---> Betrag Positiv
                MyDecVar1 = 30000000
                MySortBetr = MyDecVar1 + HSortBetrAuf
                HSortBetrAusgabeStr = MySortBetr.ToString
            End If

            MyErr = 80
            ' Negative amounts are added to 20,000,000, so -10 gives 19,999,990, below every
            ' non-negative key, and ascending keys follow ascending amounts throughout.
            If HSortBetrAuf < 0 Then
                '->Negativwert
                MyDecVar1 = 20000000
                MySortBetr = MyDecVar1 + HSortBetrAuf
                HSortBetrAusgabeStr = MySortBetr.ToString
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubSortBetrAuf !" & vbNewLine &
           "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Sub
    '****************************************************************************
    '****************************************************************************
    Public Function FunDecOk(ByVal sText As String) As Boolean
        ' Prüft, ob der Text in den Decimal-Bereich passt: "1E30" besteht IsNumeric, CDec läuft über
        Try
            ' Only OverflowException is caught; text that CDec cannot read as a number at all
            ' raises its exception to the caller instead of returning False.
            Dim dWert As Decimal = CDec(sText)
            Return True
        Catch ex As OverflowException
            Return False
        End Try
    End Function
    '****************************************************************************
    Public Function FunNumDru22(ByRef HNumD As Decimal) As String
        '     Formatieren: Numerischer Usereingabewert mit maximal n Stellen
        '                  verwendet für Monitorausgaben und Druckvariable
        '-------------------------------------------------------------
        Dim MyErr As Int32 = 320
        Try

            'Range-Check 2stellig (zwei Stellen links des Dezimalzeichen)
            If HNumD < -99.99D Or HNumD > 99.99D Then
                ' Only -99.99 to 99.99 is accepted, and anything outside returns five question
                ' marks.
                FunNumDru22 = New String("?"c, 5)
                Exit Function
            End If

            MyErr = 330
            ' Zero takes the positive section, both sections end in a blank, and the decimal sign
            ' follows the current culture. 5 gives "5.00 ", five characters, so one blank is put
            ' in front; 12.5 and -5 already give six ("12.50 ", "-5.00 ").
            FunNumDru22 = Format(HNumD, "#0.00 ;-#0.00 ")
            'Leertext vorsetzen falls nur maximal zwei Stellen
            If Len(FunNumDru22) < 6 Then FunNumDru22 = Space(1) & FunNumDru22


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.FunNumDru22 !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Function
    '****************************************************************************
    Public Function FunNumDru72(ByRef HNumD As Decimal) As String
        '     Formatieren: Numerischer Usereingabewert mit maximal n Stellen
        '                  verwendet für Monitorausgaben und Druckvariable
        '-------------------------------------------------------------
        Dim MyErr As Int32
        Try

            MyErr = 230
            'Range-Check 9stellig (sieben Stellen links des Dezimalzeichen)
            If HNumD < -9999999.99D Or HNumD > 9999999.99D Then
                ' Thirteen question marks match the width of the largest positive result.
                FunNumDru72 = New String("?"c, 13)
                Exit Function
            End If

            '--> Eingrenzung auf zwei Stellen
            If HNumD <> 0 Then
                ' Zero is formatted with the positive section alone and gives "0.00 ", which the
                ' padding below extends with eight blanks.
                FunNumDru72 = Format(HNumD, "#,###,##0.00 ;-#,###,##0.00 ")
            Else
                FunNumDru72 = Format(HNumD, "#,###,##0.00 ;")
            End If

            'Leertext vorsetzen falls nur maximal neun Stellen
            If Len(FunNumDru72) < 13 Then FunNumDru72 = Space(13 - Len(FunNumDru72)) & FunNumDru72


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.FunNumDru72 !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Function
    '****************************************************************************
    Public Function FunNumDru60(ByRef HNumI As Int32) As String
        '     Formatieren: Numerischer Usereingabewert mit maximal n Stellen
        '                  verwendet für Monitorausgaben und Druckvariable
        '-------------------------------------------------------------
        Dim MyErr As Int32 = 23


        MyErr = 30
        ' In-range values always come out eight characters wide: the format appends a blank and
        ' the left padding fills up to eight, so 42 gives five blanks, "42" and a blank, while
        ' -999999 gives "-999999 " with no padding. Out-of-range values give six question marks.
        Try

            'Range-Check 6stellig
            If HNumI < -999999 Or HNumI > 999999 Then
                FunNumDru60 = New String("?"c, 6)
                Exit Function
            End If
            '--> Eingrenzung auf sechs Stellen
            FunNumDru60 = Format(HNumI, "#####0 ;-#####0 ")

            'Leertext vorsetzen falls nur maximal sechs Stellen
            'sonst sehr unhübsch
            FunNumDru60 = Space(8 - Len(FunNumDru60)) & FunNumDru60


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.FunNumDru60 !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Function
    '****************************************************************************
    Public Function FunNumDru73(ByRef HNumD As Decimal) As String
        '     Formatieren: Numerischer Usereingabewert mit maximal n Stellen
        '                  verwendet für Monitorausgaben und Druckvariable
        '-------------------------------------------------------------
        Dim MyErr As Int32 = 50


        ' The format rounds to three decimals; 1234.5 gives "1,234.500 " of ten characters, which
        ' the padding below extends with four blanks.
        Try
            'Range-Check 10stellig (sieben Stellen links des Dezimalzeichen)
            If HNumD < -9999999.999D Or HNumD > 9999999.999D Then
                FunNumDru73 = New String("?"c, 14)
                Exit Function
            End If

            ' Shorter results are padded to fourteen characters, the width of "9,999,999.999 " with its
            ' trailing blank; negatives near the limit reach fifteen and are not shortened.
            ' Overflow gives fourteen question marks.
            FunNumDru73 = Format(HNumD, "#,###,##0.000 ;-#,###,##0.000 ")

            'Leertext vorsetzen falls nur maximal neun Stellen
            If Len(FunNumDru73) < 14 Then FunNumDru73 = Space(14 - Len(FunNumDru73)) & FunNumDru73


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.FunNumDru73 !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Function
    '******************************************************************************
    Public Sub SubAnw6Form()
        'Anwendereingabeformular initialiseren
        '-------------------------------------------------------------
        Dim MyErr As Int32 = 50
        Try
            ' Each text field is set to blanks of a fixed length rather than to an empty string,
            ' and both Boolean fields start False; HAnwBkNk alone starts with text, padded to
            ' eight characters like HAnwWEGBez.
            HAnwName1 = Space(40)
            HAnwName2 = Space(40)
            HAnwPLZ = Space(5)
            HAnwOrt = Space(30)
            HAnwStr = Space(35)
            HAnwTel = Space(35)
            HAnwWEGBez = Space(8)
            HAnwBkNk = "Neben   "
            HAnwEMail = Space(40)
            HAnwDruBriefbogen = False
            HAnwDruZeitJN = False
            HAnwName3 = Space(40)
            HAnwName4 = Space(40)
            HAnwFrei1 = Space(694)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubAnw6Form !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


End Module
