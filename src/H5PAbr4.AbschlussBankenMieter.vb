Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    'Spalten der ListViewEhtNr (Aufbau in SubListViewEhtNrFuellen)
    Friend Enum KopfEhtNr
        ''' <summary>
        ''' Each value is a column index in the flat list, so EhtLNKEinnahme matches SubItems(29),
        ''' which receives the final balance, and EhtNeuVoraus matches SubItems(32), which receives
        ''' the new monthly advance.
        ''' </summary>
        EhtSatzNr = 7
        EhtLNKEinnahme = 29
        EhtAusNKMiete = 30
        EhtNeuVoraus = 32
        EhtRueckAnf1 = 33
        EhtRueckAnf2 = 34
        EhtRueckAnf3 = 35
        EhtRueckAnf4 = 36
    End Enum

    'Spalten der ListViewNKAbr (Aufbau in SubAbr4Woh1 / SubAbr4AbrEinzelzeile)
    Friend Enum KopfNKAbrNr
        NKArt = 0
        ''' <summary>
        ''' The amount column is index 6 because each summary row adds its text at index 0 and then
        ''' five empty cells before the amount.
        ''' </summary>
        NKBetragMiete = 6
    End Enum

    'Spalten der Haus6Start.ListViewObjNr (Aufbau in Haus6Start.SubListViewObjNrFuellen)
    Friend Enum KopfObj6Nr
        ObjHausNr = 1
        ObjLetzNKAbr = 8
    End Enum

    ''' <summary>
    ''' Prints payment text depending on the sign of HWSuAbrBetrag: a credit names the tenant's
    ''' account, a back payment names either the house account or the tenant's direct-debit account.
    ''' A balance of exactly zero prints nothing.
    ''' </summary>
    Private Sub SubAbr4AbschlussBankenMieter()

        '---------------------------------------------------------------------------------
        'Beschreibung: Ausgabe der Überweisung bzw. Lastschrift zwischen Mieter
        '              und Vermieter (Konto des Hauses aus CboAbr4Banken)
        '---------------------------------------------------------------------------------
        Try
            ' HBK is the one-based combo position, set here before SubBkAkt16Teil4 runs, the same
            ' way as in the bank selection handler.
            HBK = CboAbr4Banken.SelectedIndex + 1
            Call SubBkAkt16Teil4()

            '***** Guthaben: Überweisung an den Mieter *****
            If HWSuAbrBetrag > 0 Then
                HZwAlphaFeld = HEhtLastBkBez
                ' The credit text is written only when the tenant's bank name passes
                ' FunAlphaFeldPruefen; otherwise no transfer lines appear.
                If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                    HNumD = HWSuAbrBetrag
                    SubAbr4NKAbrTextzeile("Der Betrag von EUR " & FunNumDru72(HNumD) & " wird überwiesen auf das Konto: ")
                    SubAbr4NKAbrTextzeile(HEhtLastBkBez)
                    SubAbr4NKAbrTextzeile("IBAN " & HEhtLastBkIBAN & Space(4) & "BIC " & HEhtLastBkBIC)
                    SubAbr4NKAbrTextzeile("Kontoinhaber: " & HEhtLastBkInh)
                    SubAbr4NKAbrTextzeile(vbNullString)
                End If
            End If

            '***** Nachzahlung: Konto des Vermieters bzw. Lastschrift *****
            If HWSuAbrBetrag < 0 Then
280:            If HEhtLastAbrJN = False Then
                    ' The balance is negated so the text shows a positive amount, e.g. -150.00
                    ' prints as 150.00. This branch and the one at label 290 exclude each other,
                    ' so exactly one set of lines is written.
                    HNumD = HWSuAbrBetrag * -1
                    SubAbr4NKAbrTextzeile("Bitte überweisen Sie den Betrag von EUR " & FunNumDru72(HNumD) & " auf das Konto: ")
                    SubAbr4NKAbrTextzeile(HGewBkBez)
                    SubAbr4NKAbrTextzeile("IBAN " & HGewBkIBAN & Space(4) & "BIC " & HGewBkBIC)
                    SubAbr4NKAbrTextzeile("Kontoinhaber: " & HGewBkKtoInh)
                    SubAbr4NKAbrTextzeile(vbNullString)
                End If
290:            If HEhtLastAbrJN Then
                    HNumD = HWSuAbrBetrag * -1
                    SubAbr4NKAbrTextzeile("Der Betrag von EUR " & FunNumDru72(HNumD) & " wird als Lastschrift eingezogen vom Konto: ")
                    SubAbr4NKAbrTextzeile(HEhtLastBkBez)
                    SubAbr4NKAbrTextzeile("IBAN " & HEhtLastBkIBAN & Space(4) & "BIC " & HEhtLastBkBIC)
                    SubAbr4NKAbrTextzeile("Kontoinhaber: " & HEhtLastBkInh)
                    SubAbr4NKAbrTextzeile(vbNullString)
                End If
            End If

        Catch ex As Exception
            ' Err.Erl gives the last numeric label reached, here 280 or 290.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAbr4AbschlussBankenMieter !" & vbCrLf &
                              "FehlerZeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub SubAbr4AbschlussIhreZaehlerstaende()

        '---------------------------------------------------------------------------------
        'Beschreibung: Zählerstände der Einheit unter der Abrechnung (ListViewNKAbr),
        '              wenn in GroupAbr4IhreZaehlerJN "ja" gewählt ist
        '---------------------------------------------------------------------------------
        Try
            ' The meter block is added only when the "yes" option for printing meters is checked.
            If RadioAbr4ZaehlerDruJ.Checked = False Then Exit Sub

100:        LVItemNKAbr = ListViewNKAbr.Items.Add("Zählerbez. / Nr.")
            LVItemNKAbr.BackColor = System.Drawing.Color.WhiteSmoke
            LVItemNKAbr.SubItems.Add("Anfang")
            LVItemNKAbr.SubItems.Add("Endstand")
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add("Verbrauch")
            For Z4 = 5 To ListViewNKAbr.Columns.Count - 1
                LVItemNKAbr.SubItems.Add(vbNullString)
            Next Z4

110:        SubAbr4IhreZaehlerZeile(HObjKBezZ1, HEhtZ1Nr, HEhtZ1Anf, HEhtZ1End)
            SubAbr4IhreZaehlerZeile(HObjKBezZ2, HEhtZ2Nr, HEhtZ2Anf, HEhtZ2End)
            SubAbr4IhreZaehlerZeile(HObjKBezZ3, HEhtZ3Nr, HEhtZ3Anf, HEhtZ3End)
            SubAbr4IhreZaehlerZeile(HObjKBezZ4, HEhtZ4Nr, HEhtZ4Anf, HEhtZ4End)
            SubAbr4IhreZaehlerZeile(HObjKBezZ5, HEhtZ5Nr, HEhtZ5Anf, HEhtZ5End)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAbr4AbschlussIhreZaehlerstaende !" & vbCrLf &
                              "FehlerZeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' A meter is skipped only when both readings are zero. Consumption is end minus start, e.g.
    ''' 1200.5 to 1350.25 gives 149.75. The empty cell at index 3 keeps that value in column 4,
    ''' under "Verbrauch".
    ''' </summary>
    Private Sub SubAbr4IhreZaehlerZeile(ByVal ZBez As String, ByVal ZNr As String, ByVal ZAnf As Decimal, ByVal ZEnd As Decimal)
        'nur Zähler mit Ständen ausgeben
        If ZAnf = 0 And ZEnd = 0 Then Exit Sub
        LVItemNKAbr = ListViewNKAbr.Items.Add(Trim(ZBez) & Space(2) & Trim(ZNr))
        HNumD = ZAnf
        LVItemNKAbr.SubItems.Add(FunNumDru73(HNumD))
        HNumD = ZEnd
        LVItemNKAbr.SubItems.Add(FunNumDru73(HNumD))
        LVItemNKAbr.SubItems.Add(vbNullString)
        HNumD = ZEnd - ZAnf
        LVItemNKAbr.SubItems.Add(FunNumDru73(HNumD))
        For Z4 = 5 To ListViewNKAbr.Columns.Count - 1
            LVItemNKAbr.SubItems.Add(vbNullString)
        Next Z4
    End Sub

    ''' <summary>
    ''' Writes one text line in the first column and pads every other column with empty cells so
    ''' that later rows keep their positions.
    ''' </summary>
    Private Sub SubAbr4NKAbrTextzeile(ByVal HZeile As String)
        LVItemNKAbr = ListViewNKAbr.Items.Add(HZeile)
        For Z4 = 1 To ListViewNKAbr.Columns.Count - 1
            LVItemNKAbr.SubItems.Add(vbNullString)
        Next Z4
    End Sub

End Class
