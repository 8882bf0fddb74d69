' Shows a read-only summary of one dwelling unit's master data in a list box, on a form that other
' screens open. On load, the form copies colours, size, fonts and menu placement from Haus6Start,
' stacks two header labels and the list under the menu, then fills the list from the module-level
' HEht and HObj values, which must already hold the unit's data. Each list line is built in
' HTextEhtAnz, and numbers pass through the shared HNumD into the FunNumDru helpers; tenant or
' owner sections appear according to HEhtEM. Enter moves focus like Tab, and closing re-enables
' the calling form named by HAufrufEhtAnz. Any exception shows a message, closes all files and
' ends the program.
Option Strict Off
Option Explicit On
Imports HAUS6Test.H5PKonst

Partial Friend Class H5PEhtAnz
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Scratch buffer for the list line being built. Each line starts with a plain assignment,
	''' which discards the previous line, and is then extended with &amp; before it is added to
	''' LstEhtAnzeige.
	''' </summary>
	Dim HTextEhtAnz As String

    ''' <summary>
    ''' Copies the menu and field fonts from the font-carrier labels on Haus6Start, so this form
    ''' uses the same font sizes as the main form after it is enlarged or reduced. Load calls this
    ''' before it positions anything, so the later layout works with the current fonts.
    ''' </summary>
    Private Sub SubEhtAnzBsFelderAkt()

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Routine:      SubEhtAnzBsFelderAkt
        ' Aufgabe:
        '       - Aktualisieren der Bildschirmfelder nach einer Bildschirm-
        '         Vergrösserung bzw. -Verkleinerung
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        'Menüzeile

        MainMenu1.Font = Haus6Start.LblBsFontMenus.Font

        'Felder

        LblEhtAnzUeb1.Font = Haus6Start.LblBsFontFelder.Font
        LblEhtAnzUeb2.Font = Haus6Start.LblBsFontFelder.Font


    End Sub

    ''' <summary>
    ''' Fills LstEhtAnzeige top to bottom: the header, the address and contact block, direct debit
    ''' and dunning, then the tenant (HEhtEM = "M") or owner (HEhtEM = "E") block, then areas,
    ''' meters, person counts and extra values. Nothing is cleared first, so it relies on being
    ''' called once, from Load. It also overwrites the header text that Load set on LblEhtAnzUeb1,
    ''' adding the unit number and alpha code.
    ''' </summary>
    Private Sub SubEhtAnzLstAufbau()

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Routine:      SubEhtAnzLstAufbau
        ' Aufgabe:
        '       - Kopfsätze und Anzeigesätze anzeigen
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

122:    Try

            'Anzeigezeile aufbauen

            LblEhtAnzUeb1.Text = "Kurze Anzeige der Stammdaten der Wohnungseinheit " & CStr(HEhtNr1) & "/" & CStr(HEhtNr2) & Space(1) & HEhtAlphaCode
            ' The unit number is its two parts joined by a slash. For example, HEhtNr1 = 12 and
            ' HEhtNr2 = 3 give "Wohnung Nr. 12/3".
            HTextEhtAnz = "Wohnung Nr. " & CStr(HEhtNr1) & "/" & CStr(HEhtNr2)
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            '5. 2 Stammdaten

            HTextEhtAnz = "Lage            " & HEhtLage & " Wohnungsart = "
            ' Values 0 to 3 each append an eight-character word, padded with spaces so the
            ' following text lines up. Value 4, and any value not listed, appends nothing, and the
            ' line goes straight on to the next part.
            Select Case HEhtArt
                Case 0
                    HTextEhtAnz = HTextEhtAnz & "Wohnung "
                Case 1
                    HTextEhtAnz = HTextEhtAnz & "Garage  "
                Case 2
                    HTextEhtAnz = HTextEhtAnz & "Stellpl."
                Case 3
                    HTextEhtAnz = HTextEhtAnz & "Gewerbe "
                Case 4
            End Select

            ' The vacancy flag is shown only for tenant units. For owner units, and for any other
            ' HEhtEM value, the line ends after the unit type.
            If HEhtEM = "M" Then
                If HEhtLeerJN = True Then
                    HTextEhtAnz = HTextEhtAnz & " Leerstand = Ja"
                Else
                    HTextEhtAnz = HTextEhtAnz & " Leerstand = Nein"
                End If
            End If

            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HTextEhtAnz = "Name 1. Zeile   " & HEhtName1
            LstEhtAnzeige.Items.Add(HTextEhtAnz)
            HTextEhtAnz = "Name 2. Zeile   " & HEhtName2
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HTextEhtAnz = "Strasse         " & HEhtStr
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HTextEhtAnz = "Land/ PLZ / Ort "

            ' The country is trimmed and checked with FunAlphaFeldPruefen. If the check passes, it
            ' is put in front of the postcode with " - ", as in "D - 12345 Town". Otherwise only
            ' the postcode and town follow the label.
            HZwAlphaFeld = Trim(HEhtLand)
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HTextEhtAnz = HTextEhtAnz & Trim(HEhtLand) & " - " & HEhtPLZ & Space(1) & HEhtOrt
            Else
                HTextEhtAnz = HTextEhtAnz & HEhtPLZ & Space(1) & HEhtOrt
            End If
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HTextEhtAnz = "Anrede 1. Zeile " & HEhtAnrede1
            LstEhtAnzeige.Items.Add(HTextEhtAnz)
            HTextEhtAnz = "Anrede 2. Zeile " & HEhtAnrede2
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            ' Each of the two numbers is trimmed and they are joined by one space. If the second
            ' is empty, the line just ends with a trailing space. The mobile and e-mail lines
            ' below follow the same pattern.
            HTextEhtAnz = "Telefon 1/2     " & Trim(HEhtTele1) & Space(1) & Trim(HEhtTele2)
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HTextEhtAnz = "Handy 1/2       " & Trim(HEhtHandy1) & Space(1) & Trim(HEhtHandy2)
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HTextEhtAnz = "E-Mail 1/2      " & Trim(HEhtEMail1) & Space(1) & Trim(HEhtEMail2)
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HTextEhtAnz = "Alpha-Code      " & HEhtAlphaCode
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            ' Both the owner and tenant branches use the same HEhtVBeg and HEhtVEnd for the
            ' period. Only the caption changes: owner, vacancy or tenant.
            If HEhtEM = "E" Then
                HTextEhtAnz = "Woh.-Eigentümer ab " & HEhtVBeg & " bis " & HEhtVEnd
                LstEhtAnzeige.Items.Add(HTextEhtAnz)
            End If

            If HEhtEM = "M" Then
                If HEhtLeerJN = True Then
                    HTextEhtAnz = "Leerstand ab " & HEhtVBeg & " bis " & HEhtVEnd
                    LstEhtAnzeige.Items.Add(HTextEhtAnz)
                Else
                    HTextEhtAnz = "Mieter ab " & HEhtVBeg & " bis " & HEhtVEnd
                    LstEhtAnzeige.Items.Add(HTextEhtAnz)
                End If
            End If

            ' A remark line is added only when FunAlphaFeldPruefen accepts the remark. The remark
            ' text and its date field are joined with no separator between them.
            HZwAlphaFeld = HEhtBem1
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HTextEhtAnz = HEhtBem1 & HEhtTermi1
                LstEhtAnzeige.Items.Add(HTextEhtAnz)
            End If

            HZwAlphaFeld = HEhtBem2
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HTextEhtAnz = HEhtBem2 & HEhtTermi2
                LstEhtAnzeige.Items.Add(HTextEhtAnz)
            End If

            ' A single space is added as an item, giving a blank separator row in the list. The
            ' same idiom is used between the later sections.
            LstEhtAnzeige.Items.Add(Space(1))

            '5.3 Einzugsermächtigung

200:        HTextEhtAnz = "Lastschrifteinzug = "
            ' Bank details follow only when direct debit is on. IBAN and BIC are trimmed, the
            ' account holder is shown untrimmed, and each part is separated by two spaces.
            If HEhtLastAbrJN = True Then
                HTextEhtAnz = HTextEhtAnz & "Ja"
                HTextEhtAnz = HTextEhtAnz & Space(2) & Trim(HEhtLastBkIBAN) & Space(2) & Trim(HEhtLastBkBIC) & Space(2) & HEhtLastBkInh
            Else
                HTextEhtAnz = HTextEhtAnz & "Nein"
            End If
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            '5.4 Mahnungen

            HTextEhtAnz = "Mahnungen = "
            If HEhtMahnJN = True Then
                HTextEhtAnz = HTextEhtAnz & "Ja"
            Else
                HTextEhtAnz = HTextEhtAnz & "Nein"
            End If

            ' The dunning fee is appended whatever the dunning flag is. HNumD carries the amount
            ' into FunNumDru72, and the result comes straight after "EUR" with no space added
            ' here.
            HNumD = HEhtMahnGeb
            HTextEhtAnz = HTextEhtAnz & Space(2) & "Mahngebühr EUR" & FunNumDru72(HNumD)

            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            '5.5 Miete

            If HEhtEM = "M" Then 'Miete

                ' Tenant block. The rent-loss percentage goes through FunNumDru22 rather than
                ' FunNumDru72, and the commercial-VAT answer is appended to the same line.
                HNumD = HEhtMUmlAusf
                HTextEhtAnz = "Umlageausfallwagnis % " & FunNumDru22(HNumD)

                'Gewerbemieter mit MWSt

                HTextEhtAnz = HTextEhtAnz & " Gewerbemieter mit MwSt ?"
                If HEhtMGewerbeMwStJN = True Then
                    HTextEhtAnz = HTextEhtAnz & " = Ja"
                Else
                    HTextEhtAnz = HTextEhtAnz & " = Nein"
                End If
                LstEhtAnzeige.Items.Add(HTextEhtAnz)

                HNumD = HEhtMVKGSMiete
                HTextEhtAnz = "Vortrag Miete/Gar. EUR " & FunNumDru72(HNumD)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)
                ' Carried-forward and current values are each shown as one amount, the sum of the
                ' two fields. For example, HEhtMVNK = 120.00 and HEhtMVHz = 80.00 print as a
                ' single 200.00 after "Vortrag".
                HNumD = HEhtMVNK + HEhtMVHz
                ' HTextBkOderNk7St supplies the cost caption for both halves of this line. The
                ' owner block uses HTextBkOderNkVoll instead.
                HTextEhtAnz = "Vortrag " & HTextBkOderNk7St
                HTextEhtAnz = HTextEhtAnz & "    EUR " & FunNumDru72(HNumD)
                HNumD = HEhtMLNK + HEhtMLHz
                HTextEhtAnz = HTextEhtAnz & "   lfd. " & HTextBkOderNk7St
                HTextEhtAnz = HTextEhtAnz & " EUR" & FunNumDru72(HNumD)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)

                'Staffelmieten

                HTextEhtAnz = Space(1)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)
                ' Each of the five graduated-rent tiers prints its from and to dates and then
                ' three amounts, in the order K, G, S. Each amount goes through FunNumDru72, and
                ' the amounts are joined with no separators added here.
                HTextEhtAnz = "Staffelmiete 1 von " & HEhtMMiete1Von & " bis " & HEhtMMiete1Bis & " EUR"
                HNumD = HEhtMKMiete1
                HTextEhtAnz = HTextEhtAnz & FunNumDru72(HNumD)
                HNumD = HEhtMGMiete1
                HTextEhtAnz = HTextEhtAnz & FunNumDru72(HNumD)
                HNumD = HEhtMSMiete1
                HTextEhtAnz = HTextEhtAnz & FunNumDru72(HNumD)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)

                HTextEhtAnz = "Staffelmiete 2 von " & HEhtMMiete2Von & " bis " & HEhtMMiete2Bis & " EUR"
                HNumD = HEhtMKMiete2
                HTextEhtAnz = HTextEhtAnz & FunNumDru72(HNumD)
                HNumD = HEhtMGMiete2
                HTextEhtAnz = HTextEhtAnz & FunNumDru72(HNumD)
                HNumD = HEhtMSMiete2
                HTextEhtAnz = HTextEhtAnz & FunNumDru72(HNumD)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)

                HTextEhtAnz = "Staffelmiete 3 von " & HEhtMMiete3Von & " bis " & HEhtMMiete3Bis & " EUR"
                HNumD = HEhtMKMiete3
                HTextEhtAnz = HTextEhtAnz & FunNumDru72(HNumD)
                HNumD = HEhtMGMiete3
                HTextEhtAnz = HTextEhtAnz & FunNumDru72(HNumD)
                HNumD = HEhtMSMiete3
                HTextEhtAnz = HTextEhtAnz & FunNumDru72(HNumD)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)

                HTextEhtAnz = "Staffelmiete 4 von " & HEhtMMiete4Von & " bis " & HEhtMMiete4Bis & " EUR"
                HNumD = HEhtMKMiete4
                HTextEhtAnz = HTextEhtAnz & FunNumDru72(HNumD)
                HNumD = HEhtMGMiete4
                HTextEhtAnz = HTextEhtAnz & FunNumDru72(HNumD)
                HNumD = HEhtMSMiete4
                HTextEhtAnz = HTextEhtAnz & FunNumDru72(HNumD)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)

                HTextEhtAnz = "Staffelmiete 5 von " & HEhtMMiete5Von & " bis " & HEhtMMiete5Bis & " EUR"
                HNumD = HEhtMKMiete5
                HTextEhtAnz = HTextEhtAnz & FunNumDru72(HNumD)
                HNumD = HEhtMGMiete5
                HTextEhtAnz = HTextEhtAnz & FunNumDru72(HNumD)
                HNumD = HEhtMSMiete5
                HTextEhtAnz = HTextEhtAnz & FunNumDru72(HNumD)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)

                HTextEhtAnz = Space(1)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)

            End If

            '5.6 Eigentürmer

            If HEhtEM = "E" Then 'Eigentümer

                'Gewerbeeigentümer mit MWSt

                HTextEhtAnz = "Gewerbeeigentümer mit MwSt ?"
                ' The owner line reads the same HEhtMGewerbeMwStJN flag as the tenant block. The
                ' two blocks are exclusive because of the HEhtEM checks, so only one of them is
                ' ever printed.
                If HEhtMGewerbeMwStJN = True Then
                    HTextEhtAnz = HTextEhtAnz & " = Ja"
                Else
                    HTextEhtAnz = HTextEhtAnz & " = Nein"
                End If
                LstEhtAnzeige.Items.Add(HTextEhtAnz)

                ' As in the tenant block, each amount is the sum of two fields: HEhtEVNK +
                ' HEhtEVHz carried forward, and HEhtELNK + HEhtELHz current.
                HNumD = HEhtEVNK + HEhtEVHz
                HTextEhtAnz = "Vortrag " & HTextBkOderNkVoll & "  EUR" & FunNumDru72(HNumD)
                HNumD = HEhtELNK + HEhtELHz
                HTextEhtAnz = HTextEhtAnz & Space(3) & "lfd. " & HTextBkOderNkVoll & "  EUR" & FunNumDru72(HNumD)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)

                '5.6.1 Rückstellungen

                HNumD = HEhtEVRueck1
                ' Four reserve lines. Each has the carried-forward and current amounts under the
                ' caption HObjRueckBez1 to HObjRueckBez4, with three spaces between the two
                ' halves.
                HTextEhtAnz = "Vortrag " & HObjRueckBez1 & " EUR" & FunNumDru72(HNumD)
                HNumD = HEhtELRueck1
                HTextEhtAnz = HTextEhtAnz & Space(3) & "lfd. " & HObjRueckBez1 & " EUR" & FunNumDru72(HNumD)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)

                HNumD = HEhtEVRueck2
                HTextEhtAnz = "Vortrag " & HObjRueckBez2 & " EUR" & FunNumDru72(HNumD)
                HNumD = HEhtELRueck2
                HTextEhtAnz = HTextEhtAnz & Space(3) & "lfd. " & HObjRueckBez2 & " EUR" & FunNumDru72(HNumD)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)

                HNumD = HEhtEVRueck3
                HTextEhtAnz = "Vortrag " & HObjRueckBez3 & " EUR" & FunNumDru72(HNumD)
                HNumD = HEhtELRueck3
                HTextEhtAnz = HTextEhtAnz & Space(3) & "lfd. " & HObjRueckBez3 & " EUR" & FunNumDru72(HNumD)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)

                HNumD = HEhtEVRueck4
                HTextEhtAnz = "Vortrag " & HObjRueckBez4 & " EUR" & FunNumDru72(HNumD)
                HNumD = HEhtELRueck4
                HTextEhtAnz = HTextEhtAnz & Space(3) & "lfd. " & HObjRueckBez4 & " EUR" & FunNumDru72(HNumD)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)

                '5.6.2 Eigentürmergutachten

                LstEhtAnzeige.Items.Add(Space(1))
                ' Four appraisal lines, each the caption HObjGA1Name to HObjGA4Name followed
                ' directly by the formatted amount. The block is framed by blank rows.
                HNumD = HEhtGA1
                HTextEhtAnz = HObjGA1Name & FunNumDru72(HNumD)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)
                HNumD = HEhtGA2
                HTextEhtAnz = HObjGA2Name & FunNumDru72(HNumD)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)
                HNumD = HEhtGA3
                HTextEhtAnz = HObjGA3Name & FunNumDru72(HNumD)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)
                HNumD = HEhtGA4
                HTextEhtAnz = HObjGA4Name & FunNumDru72(HNumD)
                LstEhtAnzeige.Items.Add(HTextEhtAnz)
                LstEhtAnzeige.Items.Add(Space(1))

            End If

            '8 Persdod3 - Fläche / Anzahl

            HNumD = HEhtEhtAnz
            ' The counts and areas below are printed for every unit, whatever HEhtEM is, and all
            ' use the same FunNumDru72 formatting, counts included. The dotted labels are padded
            ' so the numbers start in one column.
            HTextEhtAnz = "Wohnungsanzahl..." & FunNumDru72(HNumD)
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtQM
            HTextEhtAnz = "QM-Fläche ......." & FunNumDru72(HNumD)
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtNFl
            HTextEhtAnz = "Nutzfläche ......" & FunNumDru72(HNumD)
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtGarAnz
            HTextEhtAnz = "Garagenanzahl ..." & FunNumDru72(HNumD)
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtStpAnz
            HTextEhtAnz = "Stellplätze Anz. " & FunNumDru72(HNumD)
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtProz1
            HTextEhtAnz = "Prozentsatz 1    " & FunNumDru72(HNumD)
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtProz2
            HTextEhtAnz = "Prozentsatz 2    " & FunNumDru72(HNumD)
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            'Zähler

            HTextEhtAnz = Space(1)
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            ' Each of the five meter lines gives the caption, meter number, start reading and end
            ' reading, using FunNumDru73. The HObjKBezZ captions and HEhtZ fields pair up by their
            ' digit, 1 to 5.
            HTextEhtAnz = HObjKBezZ1 & Space(1) & HEhtZ1Nr
            HNumD = HEhtZ1Anf
            HTextEhtAnz = HTextEhtAnz & " Anfang = " & FunNumDru73(HNumD)

            HNumD = HEhtZ1End
            HTextEhtAnz = HTextEhtAnz & "Ende = " & FunNumDru73(HNumD)

            'Verbrauch

            If HEhtZ1End > 0 Then
                ' Consumption is printed only when the end reading is above zero, and is the end
                ' minus the start. For example, start 100.500 and end 130.000 append 29.500. With
                ' no end reading, the line stops after "Ende =".
                HNumD = HEhtZ1End - HEhtZ1Anf
                HTextEhtAnz = HTextEhtAnz & FunNumDru73(HNumD)
            End If

            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            'Zähler

            HTextEhtAnz = HObjKBezZ2 & Space(1) & HEhtZ2Nr
            HNumD = HEhtZ2Anf
            HTextEhtAnz = HTextEhtAnz & " Anfang = " & FunNumDru73(HNumD)

            HNumD = HEhtZ2End
            HTextEhtAnz = HTextEhtAnz & "Ende = " & FunNumDru73(HNumD)

            'Verbrauch

            If HEhtZ2End > 0 Then
                HNumD = HEhtZ2End - HEhtZ2Anf
                HTextEhtAnz = HTextEhtAnz & FunNumDru73(HNumD)
            End If

            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            'Zähler

            HTextEhtAnz = HObjKBezZ3 & Space(1) & HEhtZ3Nr

            HNumD = HEhtZ3Anf
            HTextEhtAnz = HTextEhtAnz & " Anfang = " & FunNumDru73(HNumD)

            HNumD = HEhtZ3End
            HTextEhtAnz = HTextEhtAnz & "Ende = " & FunNumDru73(HNumD)

            'Verbrauch

            If HEhtZ3End > 0 Then
                HNumD = HEhtZ3End - HEhtZ3Anf
                HTextEhtAnz = HTextEhtAnz & FunNumDru73(HNumD)
            End If

            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            'Zähler

            HTextEhtAnz = HObjKBezZ4 & Space(1) & HEhtZ4Nr
            HNumD = HEhtZ4Anf
            HTextEhtAnz = HTextEhtAnz & " Anfang = " & FunNumDru73(HNumD)

            HNumD = HEhtZ4End
            HTextEhtAnz = HTextEhtAnz & "Ende = " & FunNumDru73(HNumD)

            'Verbrauch

            If HEhtZ4End > 0 Then
                HNumD = HEhtZ4End - HEhtZ4Anf
                HTextEhtAnz = HTextEhtAnz & FunNumDru73(HNumD)
            End If

            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            'Zähler

            HTextEhtAnz = HObjKBezZ5 & Space(1) & HEhtZ5Nr
            HNumD = HEhtZ5Anf
            HTextEhtAnz = HTextEhtAnz & " Anfang = " & FunNumDru73(HNumD)

            HNumD = HEhtZ5End
            HTextEhtAnz = HTextEhtAnz & "Ende = " & FunNumDru73(HNumD)

            'Verbrauch

            If HEhtZ5End > 0 Then
                HNumD = HEhtZ5End - HEhtZ5Anf
                HTextEhtAnz = HTextEhtAnz & FunNumDru73(HNumD)
            End If

            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            'Personenzahl

            HTextEhtAnz = Space(1)
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtPers1aAnz
            ' Three person groups, each with a first count and two changes, and each with its own
            ' from and to dates. Counts use FunNumDru22. The labels are padded to the same width
            ' so the counts line up.
            HTextEhtAnz = "Personenanzahl 1        " & FunNumDru22(HNumD) & " von " & HEhtPers1aBeg & " bis " & HEhtPers1aEnd
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtPers1bAnz
            HTextEhtAnz = "1. Änderung der Personen" & FunNumDru22(HNumD) & " von " & HEhtPers1bBeg & " bis " & HEhtPers1bEnd
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtPers1cAnz
            HTextEhtAnz = "2. Änderung der Personen" & FunNumDru22(HNumD) & " von " & HEhtPers1cBeg & " bis " & HEhtPers1cEnd
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtPers2aAnz
            HTextEhtAnz = "Personenanzahl 2        " & FunNumDru22(HNumD) & " von " & HEhtPers2aBeg & " bis " & HEhtPers2aEnd
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtPers2bAnz
            HTextEhtAnz = "1. Änderung der Personen" & FunNumDru22(HNumD) & " von " & HEhtPers2bBeg & " bis " & HEhtPers2bEnd
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtPers2cAnz
            HTextEhtAnz = "2. Änderung der Personen" & FunNumDru22(HNumD) & " von " & HEhtPers2cBeg & " bis " & HEhtPers2cEnd
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtPers3aAnz
            HTextEhtAnz = "Personenanzahl 3        " & FunNumDru22(HNumD) & " von " & HEhtPers3aBeg & " bis " & HEhtPers3aEnd
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtPers3bAnz
            HTextEhtAnz = "1. Änderung der Personen" & FunNumDru22(HNumD) & " von " & HEhtPers3bBeg & " bis " & HEhtPers3bEnd
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtPers3cAnz
            HTextEhtAnz = "2. Änderung der Personen" & FunNumDru22(HNumD) & " von " & HEhtPers3cBeg & " bis " & HEhtPers3cEnd
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            'Zusatzbezeichnung

            HTextEhtAnz = Space(1)
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtZus1
            ' The seven extra values are printed as caption and value pairs, three per row, then
            ' three, then one. A caption is paired with the value of the same digit.
            HTextEhtAnz = HObjKBezZus1 & Space(1) & FunNumDru73(HNumD)
            HNumD = HEhtZus2
            HTextEhtAnz = HTextEhtAnz & Space(1) & HObjKBezZus2 & Space(1) & FunNumDru73(HNumD)
            HNumD = HEhtZus3
            HTextEhtAnz = HTextEhtAnz & Space(1) & HObjKBezZus3 & Space(1) & FunNumDru73(HNumD)
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtZus4
            HTextEhtAnz = HObjKBezZus4 & Space(1) & FunNumDru73(HNumD)
            HNumD = HEhtZus5
            HTextEhtAnz = HTextEhtAnz & Space(1) & HObjKBezZus5 & Space(1) & FunNumDru73(HNumD)
            HNumD = HEhtZus6
            HTextEhtAnz = HTextEhtAnz & Space(1) & HObjKBezZus6 & Space(1) & FunNumDru73(HNumD)
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

            HNumD = HEhtZus7
            HTextEhtAnz = HObjKBezZus7 & Space(1) & FunNumDru73(HNumD)
            LstEhtAnzeige.Items.Add(HTextEhtAnz)

        Catch ex As Exception

            ' Err.Erl gives the last numeric line label passed in this routine, so the message
            ' shows which part had been reached. After SubFehlermeldung shows the message,
            ' FileClose with no arguments closes every open file, and End stops the whole
            ' application. The other routines' handlers work the same way.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEhtAnzLstAufbau ! " _
                & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' This only sees keys typed in child controls because Load sets KeyPreview to True, which lets
    ''' the form receive each KeyPress before the focused control does.
    ''' </summary>
    Private Sub H5PEhtAnz_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Routine:      KeyPress
        ' Aufgabe:
        '       - Enter-Taste als Tabulator weitergeben
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

111:    Try

            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            ' Beginn der Prozedur
            '

            Select Case Asc(eventArgs.KeyChar)

                ' Esc is matched but left without action, so the key goes on to the control as
                ' usual.
                Case 27 'Esc

                Case 13 'Enter
                    ' Replacing the character with Chr(0) and setting Handled stops the Enter from
                    ' reaching the control. SendKeys then queues a Tab, which moves focus to the
                    ' next control in tab order.
                    eventArgs.KeyChar = Chr(0)
                    eventArgs.Handled = True
                    SendKeys.Send("{TAB}")

            End Select

            '
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".KeyPress !" _
                & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' Order matters here. Colours, size and fonts come first. The menu, the two header labels and
    ''' the list are then laid out from top to bottom, each placed relative to the one above it. The
    ''' list is filled last, once all the controls are placed.
    ''' </summary>
    Private Sub H5PEhtAnz_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Routine:      H5PEhtAnz_Load
        ' Aufgabe:
        '               - Grössenfestlegung für H5PEhtAnz
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

123:    Try

            ' Hintergrundfarbe der Form wird auf die Hintergrundfarbe aller Formen gesetzt

            Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor

            ' The form is sized as Haus6Start's size less fixed offsets. SetBounds then places it
            ' at a fixed offset from the top left, keeping the width and height that were just
            ' computed.
            Me.Width = Haus6Start.Width - HW210
            Me.Height = Haus6Start.Height - HH120
            Call Me.SetBounds(HW140, HH60, Me.Width, Me.Height)

            ' Fokus auf die Form forcieren
            Me.KeyPreview = True

            ' The fonts are set before layout, so the label heights and the menu set afterwards
            ' work with the current font.
            Call SubEhtAnzBsFelderAkt()

            ' Menuezeile positionieren, formatieren

            MainMenu1.Left = Haus6Start.MenuStrip1.Left
            MainMenu1.Top = Haus6Start.MenuStrip1.Top
            MainMenu1.Height = Haus6Start.MenuStrip1.Height
            ' The menu is a little narrower than the form, by HW24. Both header labels and the
            ' list take this width, so every control lines up with the menu.
            MainMenu1.Width = Me.Width - HW24
            MainMenu1.ForeColor = Haus6Start.MenuStrip1.ForeColor
            MainMenu1.BackColor = Haus6Start.MenuStrip1.BackColor

            HProgBez = "HAUS6.17.1 Test  "
            Call SubMeTextProgBezAnw()
            ' SubMeTextProgBezAnw builds HMeTextProgBezAnw, probably from HProgBez, which is set
            ' just above. The window title must therefore be read only after that call.
            Me.Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon


            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

            'Überschrift aufbauen

            LblEhtAnzUeb1.Left = 0
            ' The labels stack directly under the menu. Ueb1 sits HH3 below the menu's bottom
            ' edge, Ueb2 starts at Ueb1's bottom edge, and the list starts at Ueb2's bottom edge,
            ' all with a left edge of 0.
            LblEhtAnzUeb1.Top = MainMenu1.Top + MainMenu1.Height + (HH3)
            LblEhtAnzUeb1.Height = HH24
            LblEhtAnzUeb1.Width = MainMenu1.Width

            ' This text is only a placeholder. SubEhtAnzLstAufbau, called at the end of Load,
            ' replaces it with the same text plus the unit number and alpha code.
            LblEhtAnzUeb1.Text = "Kurze Anzeige der Stammdaten der Wohnungseinheit"
            LblEhtAnzUeb1.BackColor = (Haus6Start.LblFarbeGruenH6Logo.BackColor)
            LblEhtAnzUeb1.ForeColor = (Haus6Start.LblFarbeGelbH6Logo.BackColor)

            LblEhtAnzUeb2.Left = 0
            LblEhtAnzUeb2.Top = LblEhtAnzUeb1.Top + LblEhtAnzUeb1.Height
            LblEhtAnzUeb2.Height = LblEhtAnzUeb1.Height
            LblEhtAnzUeb2.Width = LblEhtAnzUeb1.Width

            ' The hint quotes the live text of Haus6Start's MnuStEht menu item, so it follows
            ' whatever that menu entry is called.
            LblEhtAnzUeb2.Text = "Den vollständigen Bildschirm finden Sie im Menu >Stammdaten / " & Haus6Start.MnuStEht.Text & "<"
            LblEhtAnzUeb2.BackColor = (LblEhtAnzUeb1.BackColor)
            LblEhtAnzUeb2.ForeColor = (LblEhtAnzUeb1.ForeColor)


            LstEhtAnzeige.Left = 0
            LstEhtAnzeige.Top = LblEhtAnzUeb2.Top + LblEhtAnzUeb2.Height
            LstEhtAnzeige.Height = HH510
            LstEhtAnzeige.Width = LblEhtAnzUeb1.Width


            ' The list is filled only after layout, because this call also rewrites
            ' LblEhtAnzUeb1.Text.
            Call SubEhtAnzLstAufbau()

            '
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" _
                & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' After all open files are closed, Me.Close raises FormClosing, which re-enables the calling
    ''' form.
    ''' </summary>
    Private Sub MnuEhtAnzEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuEhtAnzEnde.Click

        FileClose()
		Me.Close()


    End Sub

    ''' <summary>
    ''' HAufrufEhtAnz must hold the key of the form that opened this one. Each case enables that
    ''' form again and ends with its unit-display menu item visible.
    ''' </summary>
    Private Sub H5PEhtAnz_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Routine:      FormClosing
        ' Aufgabe:
        '       - aufrufende Form wieder freigeben
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

120:    Try

133:        Select Case HAufrufEhtAnz
                ' Each case sets Visible to False and then to True, so the item ends visible
                ' whatever its state was before.
                Case "Solla"
                    H5PSolla.Enabled = True
                    H5PSolla.MnuAnzEhtStamm.Visible = False
                    H5PSolla.MnuAnzEhtStamm.Visible = True
                Case "SollO"
                    H5PSollO.Enabled = True
                    H5PSollO.MnuAnzEhtStamm.Visible = False
                    H5PSollO.MnuAnzEhtStamm.Visible = True
                Case "Sollm"
                    H5PSollm.Enabled = True
                    H5PSollm.MnuAnzEhtStamm.Visible = False
                    H5PSollm.MnuAnzEhtStamm.Visible = True
                Case "SollKaut"
                    H5PSollKaut.Enabled = True
                    H5PSollKaut.MnuAnzEhtStamm.Visible = False
                    H5PSollKaut.MnuAnzEhtStamm.Visible = True
                Case "Zahl"
                    H5PZahl.Enabled = True
                    H5PZahl.MnuAnzEhtStamm.Visible = False
                    H5PZahl.MnuAnzEhtStamm.Visible = True
                Case "BuLoe"
                    H5PBuLoe.Enabled = True
                    H5PBuLoe.MnuAnzEhtStamm.Visible = False
                    H5PBuLoe.MnuAnzEhtStamm.Visible = True
                Case "AltDat"
                    ' This form's menu item is named MnuAltDatLoeAnzEhtStamm, unlike the
                    ' MnuAnzEhtStamm used by every other case.
                    H5PAltDatLoe.Enabled = True
                    H5PAltDatLoe.MnuAltDatLoeAnzEhtStamm.Visible = False
                    H5PAltDatLoe.MnuAltDatLoeAnzEhtStamm.Visible = True
                Case "EinzE"
                    H5PEinzE.Enabled = True
                    H5PEinzE.MnuAnzEhtStamm.Visible = False
                    H5PEinzE.MnuAnzEhtStamm.Visible = True
                Case "EinzM"
                    H5PEinzM.Enabled = True
                    H5PEinzM.MnuAnzEhtStamm.Visible = False
                    H5PEinzM.MnuAnzEhtStamm.Visible = True
                Case "Ausl"
                    H5PAusl.Enabled = True
                    H5PAusl.MnuAnzEhtStamm.Visible = False
                    H5PAusl.MnuAnzEhtStamm.Visible = True
                Case "Kaut"
                    H5PKaut.Enabled = True
                    H5PKaut.MnuAnzEhtStamm.Visible = False
                    H5PKaut.MnuAnzEhtStamm.Visible = True
                Case "Konto"
                    H5PKonto.Enabled = True
                    H5PKonto.MnuAnzEhtStamm.Visible = False
                    H5PKonto.MnuAnzEhtStamm.Visible = True
                Case "SaldogO"
                    H5PSaldogO.Enabled = True
                    H5PSaldogO.MnuAnzEhtStamm.Visible = False
                    H5PSaldogO.MnuAnzEhtStamm.Visible = True
                Case "SaldoaO"
                    H5PSaldoaO.Enabled = True
                    H5PSaldoaO.MnuAnzEhtStamm.Visible = False
                    H5PSaldoaO.MnuAnzEhtStamm.Visible = True
                Case "Mahn"
                    H5PMahn.Enabled = True
                    H5PMahn.MnuAnzEhtStamm.Visible = False
                    H5PMahn.MnuAnzEhtStamm.Visible = True
                Case "Vermo"
                    H5PVermo.Enabled = True
                    H5PVermo.MnuAnzEhtStamm.Visible = False
                    H5PVermo.MnuAnzEhtStamm.Visible = True
                Case "ManA"
                    H5PManA.Enabled = True
                    H5PManA.MnuAnzEhtStamm.Visible = False
                    H5PManA.MnuAnzEhtStamm.Visible = True
                Case "Abr4"
                    H5PAbr4.Enabled = True
                    H5PAbr4.MnuAnzEhtStamm.Visible = False
                    H5PAbr4.MnuAnzEhtStamm.Visible = True
                Case "WPla5"
                    H5PWPla5.Enabled = True
                    H5PWPla5.MnuAnzEhtStamm.Visible = False
                    H5PWPla5.MnuAnzEhtStamm.Visible = True
                Case Else
                    ' For an unknown key only a message is shown. e.Cancel is not set, so the form
                    ' still closes and no calling form is enabled.
                    MsgBox("Fehler:falsche Vorgabe für H5PEhtAnz, Vorgabe = " & HAufrufEhtAnz, MsgBoxStyle.Critical, HProgBez)
                    Exit Sub

            End Select

            '
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing" _
                & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub
End Class
