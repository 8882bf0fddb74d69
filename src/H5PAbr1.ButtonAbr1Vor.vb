' Checks that the house's account master data and unit records exist and reads the billing period
' from the two date pickers. It then scans every ZAL payment record, summing the in-period amounts
' per account and per reserve, interest-tax and special-levy group. Next it verifies that every
' account type that received bookings has a non-zero value in the house master data, and finally
' opens the follow-up billing form for an ownership ("E") or rental ("M") object. All state is
' held in shared module-level variables that the called Sub routines read and fill. The EHT and
' ZAL files are only opened to count or read records and are closed again right away.
Option Strict Off
Option Explicit On
Partial Friend Class H5PAbr1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the billing preparation step by step; any failed precondition shows a message box and
    ''' leaves the form open so the user can correct the input.
    ''' </summary>
    Private Sub ButtonAbr1Vor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonAbr1Vor.Click
        ' The numeric labels inside the Try mark progress points: when an exception occurs,
        ' Err.Erl returns the last label passed, and the Catch block puts it into the error
        ' message.
        Try
10:
            ' HTVKtoGeladen says whether the account master tables used below (TVKtoVer,
            ' TVKtoE1M2, TVerText) are loaded; without them the account type lookup would be
            ' meaningless.
            If HTVKtoGeladen = False Then
                MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbNewLine & _
                        "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

            'Ehtdatei öffnen und Satzanzahl feststellen
            SubEht6Open()
            ' Record count is the file length divided by the fixed record length, cut down to a
            ' whole number; for example 2400 bytes with a record length of 120 give 20 records,
            ' and a partial trailing record is not counted.
            HEhtSatzAnz = CType(Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen), Int32)
            ' The EHT file is opened only to obtain the count, so it is closed straight away.
            FileClose(DNr6Eht)

            ' Zero unit records means there is nothing to bill, so processing stops before any
            ' totals are reset.
            If HEhtSatzAnz = 0 Then
                MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbNewLine & _
                        "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

            'Probeabrechnung oder endgültige Abrechnung ?
            If RadioAbr1E.Checked = True Then
                ' "E" marks a final billing and "P" a trial billing; the flag is used for the
                ' heading text below.
                HAbr1PE = "E"
            Else
                HAbr1PE = "P"
            End If

            'Abrechnungsmonate von-bis aus DateTimePicker lesen
            HAbrVonAbMoString = Mid(DTPAbr1Von.Value, 4, 7)
            ' The picker value is converted implicitly to text; with a dd.MM.yyyy short date
            ' format, the 7 characters from position 4 are "MM.yyyy", which is then parsed back to
            ' a Date.
            HAbrVonAbMoDate = CType(HAbrVonAbMoString, Date)
            ' The period starts on the first day of the from-month.
            HAbrVonDatumString = "01." & HAbrVonAbMoString
            ' The end month is taken the same way as the start month, giving "MM.yyyy" and its
            ' Date value.
            HAbrBisAbMoString = Mid(DTPAbr1Bis.Value, 4, 7)
            HAbrBisAbMoDate = CType(HAbrBisAbMoString, Date)

            ' Both values hold the parsed "MM.yyyy" text, so only the months are compared here;
            ' the same month for both bounds is allowed.
            If HAbrBisAbMoDate < HAbrVonAbMoDate Then
                MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

25:
            'Bis-Datum für Datumsfunktion erzeugen
            Z2 = CType(Mid(DTPAbr1Bis.Value, 4, 2), Int32)
            ' Month and year are cut from the same date text (positions 4-5 and 7-10) so the last
            ' day of the end month can be computed.
            Z3 = CType(Mid(DTPAbr1Bis.Value, 7, 4), Int32)
            ' DaysInMonth handles month lengths and leap years; for month 2 of a leap year it
            ' returns 29, so the end date becomes "29." plus the month text.
            HText1 = CType(System.DateTime.DaysInMonth(Z3, Z2), String)
            HAbrBisDatumString = HText1 & "." & HAbrBisAbMoString

30:
            'Labeltext für Abrechnung erzeugen
            If HObjEM = "M" Then
                ' Rental objects ("M") use the operating-cost heading text; every other object
                ' type gets the homeowners' fee heading.
                HAbrLblOben1 = HTextBkOderNkVoll & "abrechnung "
            Else
                HAbrLblOben1 = "Hausgeldabrechnung "
            End If
            ' The heading then adds the house number, the trimmed house name and the billed month
            ' range.
            HAbrLblOben1 = HAbrLblOben1 & "für das Haus Nr. " & H6ObjNr.ToString() & Space(1) & Trim(HObjStr)
            HAbrLblOben1 = HAbrLblOben1 & "  für die Monate " & HAbrVonAbMoString & " bis " & HAbrBisAbMoString
            If HAbr1PE = "E" Then
                HAbrLblOben1 = HAbrLblOben1 & ", endgültige Abrechnung"
            Else
                HAbrLblOben1 = HAbrLblOben1 & ", Probeabrechnung"
            End If

            'Tage der Abrechnungsperiode festlegen
            HObjAbrTT = 1 + DateDiff(DateInterval.Day, CType(HAbrVonDatumString, Date), CType(HAbrBisDatumString, Date))
            ' H3FormAbr is a two-character flag: in the loop, position 1 becomes "E" and position
            ' 2 becomes "M" depending on the kinds of accounts booked, so "EM" means both kinds
            ' occurred.
            H3FormAbr = Space(2)

            'Arrays löschen
            ReDim TVKtoAbr2(99, 2)
            ' TVerArt gets a 1 for each account type that receives at least one booking; the
            ' master data checks after the loop read these flags.
            ReDim TVerArt(KVerMax)
            'Rückstellungs- und Soll-Kto-Felder löschen
            HEinzRueckSu1VorJ = 0
            HEinzRueckSu2VorJ = 0
            HEinzRueckSu3VorJ = 0
            HEinzRueckSu4VorJ = 0
            HEinzRueckSu1AbrJ = 0
            HEinzRueckSu2AbrJ = 0
            HEinzRueckSu3AbrJ = 0
            HEinzRueckSu4AbrJ = 0
            HZRueckBew1 = 0
            HZRueckBew2 = 0
            HZRueckBew3 = 0
            HZRueckBew4 = 0
            HSuRueckEnt1 = 0
            HSuRueckEnt2 = 0
            HSuRueckEnt3 = 0
            HSuRueckEnt4 = 0
            HSuRueckEnt1Arbeit2 = 0
            HSuRueckEnt1Arbeit3 = 0
            HSuRueckEnt1Arbeit4 = 0
            HSuRueckEnt2Arbeit2 = 0
            HSuRueckEnt2Arbeit3 = 0
            HSuRueckEnt2Arbeit4 = 0
            HSuRueckEnt3Arbeit2 = 0
            HSuRueckEnt3Arbeit3 = 0
            HSuRueckEnt3Arbeit4 = 0
            HSuRueckEnt4Arbeit2 = 0
            HSuRueckEnt4Arbeit3 = 0
            HSuRueckEnt4Arbeit4 = 0
            HSuRueckEnt1Vst = 0
            HSuRueckEnt2Vst = 0
            HSuRueckEnt3Vst = 0
            HSuRueckEnt4Vst = 0
            HSuZiErtr1 = 0
            HSuZiErtr2 = 0
            HSuZiErtr3 = 0
            HSuZiErtr4 = 0
            HSuSoErtr1 = 0
            HSuSoErtr2 = 0
            HSuSoErtr3 = 0
            HSuSoErtr4 = 0
            HSuKESt1 = 0
            HSuKESt2 = 0
            HSuKESt3 = 0
            HSuKESt4 = 0
            HSuSoli1 = 0
            HSuSoli2 = 0
            HSuSoli3 = 0
            HSuSoli4 = 0

200:
            'Zal-Datei öffnen und Satzanzahl feststellen
            SubZal6Open()
            ' The ZAL record count is worked out with the same file length / record length
            ' division as for the EHT file.
            IndZalEnd = CType(Int(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen), Int32)
            FileClose(DNr6Zal)

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

210:

            'Wohnungs-/Mietereinnahmen und -ausgaben abrechnen -------------------------------------------------------------------------------------------------
            For IndZalAnf = 1 To IndZalEnd
                ' HZalSatzNr must be set before SubZal6GetH, which reads that relative record into
                ' the HZal... fields; the file is opened and closed again for each record.
                HZalSatzNr = IndZalAnf
                'Zal-Datei öffnen und relativen Satz lesen
                SubZal6Open()
                SubZal6GetH()
                FileClose(DNr6Zal)

                'Wenn der Zal-Satz ein "normaler" Zahlungssatz einer Wohnung oder eines Mieters in einem Eigentumsobjekt ist, diesen Satz dem Konto im Array zurechnen
                'und ggfs. die im Array zu summierenden Kontonummern summieren
                If HZalSKZ = "ZAL61" Then

                    'Gebuchten Zahlungssatz abrechnen und dabei gleich auf die Summenkonten aufrechnen
                    'Nur wenn der Datums- und der Kontonummern-Test erfolgreich ist, die Zahlungs-Sätze aufrechnen
                    HZalAbMoDate = CType(HZalAbMo, Date)
220:
                    ' Records outside the period or with an account number outside 1..99 jump to
                    ' the end of the ZAL61 block and are ignored; the range check also keeps the
                    ' TVKtoVer and TVKtoAbr2 indexes inside their 99-element bounds.
                    If HZalAbMoDate < HAbrVonAbMoDate Then
                        GoTo FehlerZal61
                    End If
                    If HZalAbMoDate > HAbrBisAbMoDate Then
                        GoTo FehlerZal61
                    End If
                    If HZalVKtoNr < 1 Then
                        GoTo FehlerZal61
                    End If
                    If HZalVKtoNr > 99 Then
                        GoTo FehlerZal61
                    End If
                    ' TVKtoVer maps the account number to its account type, which decides how the
                    ' amount is counted below.
                    HVKtoVer = TVKtoVer(HZalVKtoNr)

                    'Für alle "normalen" Erfassungs-Konten die Zahlungsbeträge auf die Kontensummen aufrechnen
230:
                    ' Only account types up to 28 and types 61, 62 and 63 are summed per account;
                    ' other types are handled only by the group logic below or not at all.
                    If HVKtoVer <= 28 Or HVKtoVer = 61 Or HVKtoVer = 62 Or HVKtoVer = 63 Then
232:
                        TVKtoAbr2(HZalVKtoNr, 1) = TVKtoAbr2(HZalVKtoNr, 1) + HZalAus
234:
                        TVKtoAbr2(HZalVKtoNr, 2) = TVKtoAbr2(HZalVKtoNr, 2) + HZalAusVSt

                        'Wenn Eigentumsobjekt, dann Kontoart feststellen und die Kennzeichentabelle entsprechend aktivieren
240:
                        If HObjEM = "E" Then
242:
                            ' For ownership objects, TVKtoE1M2 tells whether the account is of the
                            ' owner kind (1) or the tenant kind (2); each kind sets only its own
                            ' character of H3FormAbr, so the other character is kept.
                            If TVKtoE1M2(HZalVKtoNr) = 1 Then
243:
                                TVerArt(HVKtoVer) = 1
244:
                                H3FormAbr = "E" & VB.Right(H3FormAbr, 1)
                            End If
248:
                            If TVKtoE1M2(HZalVKtoNr) = 2 Then
                                TVerArt(HVKtoVer) = 1
                                H3FormAbr = VB.Left(H3FormAbr, 1) & "M"
                            End If
                        End If

                        ' For rental objects, the account type is flagged without any owner/tenant
                        ' distinction, and H3FormAbr keeps its two spaces.
                        If HObjEM = "M" Then
                            TVerArt(HVKtoVer) = 1
                        End If
                    End If

                    'Wenn es sich um ein Eigentumsobjekt handelt und die aufgerechneten Konten Rückstellungs-, Sollzins-, Sonderumlagen- und Soll-Konten sind,
                    'dann die Zahlungsbeträge aufaddieren
                    If HObjEM = "E" Then
                        ' Account types are grouped in fours: 42/44/46/55 reserve postings with
                        ' labour parts and input tax, 41/43/45/54 interest with capital gains tax
                        ' and solidarity surcharge, 51/52/53/56 special levies; each HZRueckBew
                        ' counter counts all bookings of its group.
                        Select Case HVKtoVer
                            Case 42 'Rückstellung-Arbeit-1
                                HZRueckBew1 = HZRueckBew1 + 1
                                HSuRueckEnt1 = HSuRueckEnt1 + HZalAus
                                HSuRueckEnt1Arbeit2 = HSuRueckEnt1Arbeit2 + HZalArbeit2
                                HSuRueckEnt1Arbeit3 = HSuRueckEnt1Arbeit3 + HZalArbeit3
                                HSuRueckEnt1Arbeit4 = HSuRueckEnt1Arbeit4 + HZalArbeit4
                                HSuRueckEnt1Vst = HSuRueckEnt1Vst + HZalAusVSt
                            Case 41 'Soll-Ertragsteuern-1
                                HZRueckBew1 = HZRueckBew1 + 1
                                HSuZiErtr1 = HSuZiErtr1 + HZalAus
                                ' Capital gains tax and the flat withholding tax are added into
                                ' one total for each group.
                                HSuKESt1 = HSuKESt1 + HZalKESt + HZalAbgeltung
                                HSuSoli1 = HSuSoli1 + HZalSoli
                            Case 51 'Sonderumlagen-1
                                HZRueckBew1 = HZRueckBew1 + 1
                                HSuSoErtr1 = HSuSoErtr1 + HZalAus
                            Case 44 'Rückstellung-Arbeit-2
                                HZRueckBew2 = HZRueckBew2 + 1
                                HSuRueckEnt2 = HSuRueckEnt2 + HZalAus
                                HSuRueckEnt2Arbeit2 = HSuRueckEnt2Arbeit2 + HZalArbeit2
                                HSuRueckEnt2Arbeit3 = HSuRueckEnt2Arbeit3 + HZalArbeit3
                                HSuRueckEnt2Arbeit4 = HSuRueckEnt2Arbeit4 + HZalArbeit4
                                HSuRueckEnt2Vst = HSuRueckEnt2Vst + HZalAusVSt
                            Case 43 'Soll-Ertragsteuern-2
                                HZRueckBew2 = HZRueckBew2 + 1
                                HSuZiErtr2 = HSuZiErtr2 + HZalAus
                                HSuKESt2 = HSuKESt2 + HZalKESt + HZalAbgeltung
                                HSuSoli2 = HSuSoli2 + HZalSoli
                            Case 52 'Sonderumlagen-2
                                HZRueckBew2 = HZRueckBew2 + 1
                                HSuSoErtr2 = HSuSoErtr2 + HZalAus
                            Case 46 'Rückstellung-Arbeit-3
                                HZRueckBew3 = HZRueckBew3 + 1
                                HSuRueckEnt3 = HSuRueckEnt3 + HZalAus
                                HSuRueckEnt3Arbeit2 = HSuRueckEnt3Arbeit2 + HZalArbeit2
                                HSuRueckEnt3Arbeit3 = HSuRueckEnt3Arbeit3 + HZalArbeit3
                                HSuRueckEnt3Arbeit4 = HSuRueckEnt3Arbeit4 + HZalArbeit4
                                HSuRueckEnt3Vst = HSuRueckEnt3Vst + HZalAusVSt
                            Case 45 'Soll-Ertragsteuern-3
                                HZRueckBew3 = HZRueckBew3 + 1
                                HSuZiErtr3 = HSuZiErtr3 + HZalAus
                                HSuKESt3 = HSuKESt3 + HZalKESt + HZalAbgeltung
                                HSuSoli3 = HSuSoli3 + HZalSoli
                            Case 53 'Sonderumlagen-3
                                HZRueckBew3 = HZRueckBew3 + 1
                                HSuSoErtr3 = HSuSoErtr3 + HZalAus
                            Case 55 'Rückstellung-Arbeit-4
                                HZRueckBew4 = HZRueckBew4 + 1
                                HSuRueckEnt4 = HSuRueckEnt4 + HZalAus
                                HSuRueckEnt4Arbeit2 = HSuRueckEnt4Arbeit2 + HZalArbeit2
                                HSuRueckEnt4Arbeit3 = HSuRueckEnt4Arbeit3 + HZalArbeit3
                                HSuRueckEnt4Arbeit4 = HSuRueckEnt4Arbeit4 + HZalArbeit4
                                HSuRueckEnt4Vst = HSuRueckEnt4Vst + HZalAusVSt
                            Case 54 'Soll-Ertragsteuern-4
                                HZRueckBew4 = HZRueckBew4 + 1
                                HSuZiErtr4 = HSuZiErtr4 + HZalAus
                                HSuKESt4 = HSuKESt4 + HZalKESt + HZalAbgeltung
                                HSuSoli4 = HSuSoli4 + HZalSoli
                            Case 56 'Sonderumlagen-4
                                HZRueckBew4 = HZRueckBew4 + 1
                                HSuSoErtr4 = HSuSoErtr4 + HZalAus
                        End Select
                    End If
' Target of the skip jumps; the record is simply not counted.
FehlerZal61:
                End If

                'Wenn der Zal-Satz die Erstattung oder Forderungsabschreibung der jährlichen Nebenkosten anzeigt, Daten einlesen
                'hier nur beim monatsweisen Nebenkostenabschluss
                If HZalSKZ = "ZAL62" And HObjEM = "E" Then
                    'Gebuchten Zal-Satz abrechnen, d.h. bei allen möglichen Forderungskonten die Einzelwirtschaftskontensummen ermitteln
                    'Nur wenn der Datumstest erfolgreich ist, die Zahlungssätze aufrechnen
                    HZalAbMoDate = CType(HZalAbMo, Date)
                    If HZalAbMoDate < HAbrVonAbMoDate Then
                        GoTo FehlerZal62
                    End If
                    If HZalAbMoDate > HAbrBisAbMoDate Then
                        GoTo FehlerZal62
                    End If
260:
                    HVKtoVer = TVKtoVer(HZalVKtoNr)
                    'feststellen, ob in der Kontonummer die Erstattung oder die Forderungsabschreibung gebucht wurde: 
                    '31 = Erstattung, 32 = Forderungsabschreibung im Berichtsjahr
                    If HVKtoVer = 31 Then
                        HEinzRueckSu1VorJ = HEinzRueckSu1VorJ + HZalERueck1
                        HEinzRueckSu2VorJ = HEinzRueckSu2VorJ + HZalERueck2
                        HEinzRueckSu3VorJ = HEinzRueckSu3VorJ + HZalERueck3
                        HEinzRueckSu4VorJ = HEinzRueckSu4VorJ + HZalERueck4
                    End If
                    If HVKtoVer = 32 Then
                        HEinzRueckSu1AbrJ = HEinzRueckSu1AbrJ + HZalERueck1
                        HEinzRueckSu2AbrJ = HEinzRueckSu2AbrJ + HZalERueck2
                        HEinzRueckSu3AbrJ = HEinzRueckSu3AbrJ + HZalERueck3
                        HEinzRueckSu4AbrJ = HEinzRueckSu4AbrJ + HZalERueck4
                    End If
FehlerZal62:
                End If
            Next IndZalAnf

            ' The wait cursor is restored before the checks, because a failed check shows a
            ' message box.
            Me.Cursor = System.Windows.Forms.Cursors.Default

            'Prüfung der bebuchten Kontoarten gegen die Hausstammdaten

            'Moduleigene Textvariable
            HText1 = " in einem Haus6-Konto, jedoch fehlen die Angaben in den Hausstammdaten !"
300:

            'Wenn Kontoart 1 bebucht, dann die Wohnungsanzahl in den Hausstammdaten prüfen
            If TVerArt(1) = 1 Then
                ' Each check follows the same rule: if the account type was booked but its
                ' reference value in the house master data is zero, an error is shown and
                ' processing stops, so only the first failing check is reported.
                If HObjEhtAnz = 0 Then
                    HFehlText = Trim(TVerText(1)) & HText1
                    SubAbr1FehlerAusgabe()
                    Exit Sub
                End If
            End If

            'Wenn Kontoart 2 bebucht, dann den Garagenbestand prüfen
            If TVerArt(2) = 1 Then
                ' A booked type 2 requires a non-zero garage count.
                If HObjGarAnz = 0 Then
                    HFehlText = Trim(TVerText(2)) & HText1
                    SubAbr1FehlerAusgabe()
                    Exit Sub
                End If
            End If

            'Wenn weitere Kontoarten bebucht, aber Hausstammdatum noch null
            'dann jeweiliges Hausstammdatum prüfen
            If TVerArt(3) = 1 Then
                ' Type 3 requires the area value HObjQM, and type 4 requires HObjNFl.
                If HObjQM = 0 Then
                    HFehlText = Trim(TVerText(3)) & HText1
                    SubAbr1FehlerAusgabe()
                    Exit Sub
                End If
            End If

            If TVerArt(4) = 1 Then
                If HObjNFl = 0 Then
                    HFehlText = Trim(TVerText(4)) & HText1
                    SubAbr1FehlerAusgabe()
                    Exit Sub
                End If
            End If

            If TVerArt(15) = 1 Then
                ' Types 15 to 21 each need their own extra master value, HObjZus1 to HObjZus7, in
                ' that order.
                If HObjZus1 = 0 Then
                    HFehlText = Trim(TVerText(15)) & HText1
                    SubAbr1FehlerAusgabe()
                    Exit Sub
                End If
            End If

            If TVerArt(16) = 1 Then
                If HObjZus2 = 0 Then
                    HFehlText = Trim(TVerText(16)) & HText1
                    SubAbr1FehlerAusgabe()
                    Exit Sub
                End If
            End If

            If TVerArt(17) = 1 Then
                If HObjZus3 = 0 Then
                    HFehlText = Trim(TVerText(17)) & HText1
                    SubAbr1FehlerAusgabe()
                    Exit Sub
                End If
            End If

            If TVerArt(18) = 1 Then
                If HObjZus4 = 0 Then
                    HFehlText = Trim(TVerText(18)) & HText1
                    SubAbr1FehlerAusgabe()
                    Exit Sub
                End If
            End If

            If TVerArt(19) = 1 Then
                If HObjZus5 = 0 Then
                    HFehlText = Trim(TVerText(19)) & HText1
                    SubAbr1FehlerAusgabe()
                    Exit Sub
                End If
            End If

            If TVerArt(20) = 1 Then
                If HObjZus6 = 0 Then
                    HFehlText = Trim(TVerText(20)) & HText1
                    SubAbr1FehlerAusgabe()
                    Exit Sub
                End If
            End If

            If TVerArt(21) = 1 Then
                If HObjZus7 = 0 Then
                    HFehlText = Trim(TVerText(21)) & HText1
                    SubAbr1FehlerAusgabe()
                    Exit Sub
                End If
            End If

            If TVerArt(28) = 1 Then
                ' Type 28 requires a non-zero HObjStpAnz; booked types that have no check here
                ' pass without any master data test.
                If HObjStpAnz = 0 Then
                    HFehlText = Trim(TVerText(28)) & HText1
                    SubAbr1FehlerAusgabe()
                    Exit Sub
                End If
            End If

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

400:

            ' Runs only after every master data check has passed, with the totals collected above
            ' still in place.
            SubEhtPruefenSummen()
            Me.Cursor = System.Windows.Forms.Cursors.Default

            'Dateien schließen, Formular beenden
            FileClose()
            Me.Close()
            'Form2-Abrechnung für E-Objekt und Form4-Abrechnung für M-Objekt anzeigen
            If HObjEM = "E" Then H5PAbr2.Show()
            If HObjEM = "M" Then H5PAbr4.Show()

        Catch ex As Exception
            ' Err.Erl gives the last numeric label reached, which shows how far processing got
            ' before the error.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                                ".ButtonAbr1Vor!" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            ' Open files are closed before End, which stops the whole application, not just this
            ' form.
            FileClose()
            End
        End Try
    End Sub

End Class
