' Fills ListViewRueck1 with a reserve statement that has three parts: the holder's own settlement,
' the development of the reserve over the period, and the holder's share of withdrawals and
' income. SubAbr4Rueck1 talks to the rest of the form only through shared fields. It sets inputs
' such as HWB1, HVKtoVer, HFRe1 and HFRe3, calls SubAbr4Aufteilung and SubAbr4BetrAnteilEht, and
' then reads HWB2–HWB5, HTextTK8 or HFRe4 to fill each row. The computed balance is written into
' column 33 of LVItemEhtNr, and the reserve total for the selected unit is stored in TVKtoEht and
' TVKtoAbr3. Rows are appended in display order, and a CompareByColumnA sorter on the hidden first
' column is attached only at the end.
Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    Private Sub SubAbr4Rueck1()

        Try

            ' Ausgabe für die Anleger
12:         LblListViewRueck1.Text = "Abrechnung und Entwicklung für " & Trim(HObjRueckBez1)

            ListViewRueck1.Items.Clear()
            ListViewRueck1.Columns.Clear()
            ' Clearing the sorter before any rows are added also stops the list from re-sorting on
            ' every Add while the table is built.
            ListViewRueck1.ListViewItemSorter = Nothing ' Sonst kann die Sortierung in SubMMDDView nicht gelöscht werden. 

            ' Column 0 has zero width, so it is hidden. It holds the sort key each row passes to
            ' Items.Add, which is the only value CompareByColumnA is told to use (HSortSpalte =
            ' 0).
            ListViewRueck1.Columns.Add(Nothing, 0)
            ListViewRueck1.Columns.Add(Nothing, HW90 - HW6, HorizontalAlignment.Left)
            ListViewRueck1.Columns.Add("Abrechnung der Rücklage", HW176, HorizontalAlignment.Left)

            ListViewRueck1.Columns.Add("Summe EUR", HW90 + HW6, HorizontalAlignment.Right)
            ListViewRueck1.Columns.Add("Basis", HW90, HorizontalAlignment.Right)
            ListViewRueck1.Columns.Add("Kurzbez.", HW75, HorizontalAlignment.Right)
            ListViewRueck1.Columns.Add("Ihr Anteil", HW90, HorizontalAlignment.Right)
            ListViewRueck1.Columns.Add("Tage", HW57, HorizontalAlignment.Right)
            ListViewRueck1.Columns.Add("Betrag EUR", HW90, HorizontalAlignment.Right)

            ' negatives Vorzeichen wg. Addieren bei den Ausgaben
            HWSuAbrBetrag = 0
            ' HWB1, HVKtoAus, HFRe1, HVKtoVer and HText1 are all set before SubAbr4Aufteilung
            ' runs, so that call sees the negated reserve total and the split key HRueckAuft1.
            HWB1 = -HAbr2RueckSu1
            HVKtoAus = HWB1  ' Die Summe der VK Aufteilung für Ihren Anteil
            HFRe1 = HWB1
            HVKtoVSt = 0
            HVKtoVer = HRueckAuft1
            HText1 = HObjRueckBez1

            ' Aufteilung auf die Beteiligung
            SubAbr4Aufteilung()

            ' Zuführung zur Rücklage
            LVItemRueck1 = ListViewRueck1.Items.Add(CStr(Nothing))
            ' The contribution row reads HWB1–HWB5 and HTextTK8 as they stand after
            ' SubAbr4Aufteilung. Together they fill one cell for each of the nine columns, ending
            ' with the holder's amount HWB5 under "Betrag EUR".
            LVItemRueck1.SubItems.Add(vbNullString)
            HText1 = "Zuführung "
170:        LVItemRueck1.SubItems.Add(HText1)

            HNumD = HWB1
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
173:        HNumD = HWB2
174:        LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
175:        LVItemRueck1.SubItems.Add(HTextTK8)
            HNumD = HWB3
176:        LVItemRueck1.SubItems.Add(FunNumDru73(HNumD))
177:        HFunAnz1 = HWB4
178:        LVItemRueck1.SubItems.Add(FunAnz3N(HFunAnz1))
            ' HWSuAbrBetrag starts from the holder's share HWB5 and then gets the deposits added
            ' to it. The sign of the result decides whether the balance is shown as a back payment
            ' or a credit.
            HNumD = HWB5
180:        LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
182:        HWSuAbrBetrag = HWB5

            ' After this loop, Z3 holds the last selected index of ListViewEhtNr. If nothing is
            ' selected, Z3 keeps whatever value it had before.
            EnumEhtNr = ListViewEhtNr.SelectedIndices.GetEnumerator
190:        Do While EnumEhtNr.MoveNext
200:            Z3 = CInt(EnumEhtNr.Current)
            Loop
210:        TVKtoEht(101, Z3) = HWB5 ' 101 = Rücklagen
            ' TVKtoEht(101, Z3) is overwritten for the selected unit only. TVKtoAbr3(101)
            ' accumulates across calls, so calling this routine twice for the same unit adds HWB5
            ' twice.
            TVKtoAbr3(101) = TVKtoAbr3(101) + HWB5

            ' - abzgl. Einzahlungen
            LVItemRueck1 = ListViewRueck1.Items.Add(CStr(Nothing))
            LVItemRueck1.SubItems.Add(vbNullString)

250:        HText1 = "abzgl. Ihre Einzahlungen"
            LVItemRueck1.SubItems.Add(HText1)
            ' Five blank cells fill columns 3 to 7, so the deposit amount lands in column 8, the
            ' "Betrag EUR" column.
            For Z4 = 3 To 7
                LVItemRueck1.SubItems.Add(vbNullString)
            Next

            HNumD = HWEinzELRueck1
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            ' Worked example: with HWB5 = -500 and HWEinzELRueck1 = 600, HWSuAbrBetrag becomes
            ' 100.
            HWSuAbrBetrag = HWSuAbrBetrag + HWEinzELRueck1

            ' Guthaben
260:        LVItemRueck1 = ListViewRueck1.Items.Add(CStr(Nothing))
            LVItemRueck1.BackColor = Color.Gainsboro
            LVItemRueck1.SubItems.Add(vbNullString)

            ' Only a strictly negative balance gives "Nachzahlung". A result of exactly 0 is
            ' labelled "Guthaben". In the example above, 100 is shown as a credit.
            If HWSuAbrBetrag < 0 Then
                HText1 = "Nachzahlung "
            Else
                HText1 = "Guthaben "
            End If
            LVItemRueck1.SubItems.Add(HText1)

            For Z4 = 3 To 7
                LVItemRueck1.SubItems.Add(vbNullString)
            Next

            HNumD = HWSuAbrBetrag
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))

            ' Guthaben eintragen
            LVItemEhtNr.SubItems(33).Text = HWSuAbrBetrag.ToString

            ' Leerzeile
            LVItemRueck1 = ListViewRueck1.Items.Add(CStr(Nothing))
            ' Eight blank cells plus the item text fill all nine columns of the blank separator
            ' row.
            For Z4 = 1 To 8
                LVItemRueck1.SubItems.Add(vbNullString)
            Next

            ' Ergänzung 03.12.2015
            ' Ausgabe der BV-Entwickung für die Rücklage
            'Ausgabe für Anleger
            LVItemRueck1 = ListViewRueck1.Items.Add(CStr(Nothing))
            LVItemRueck1.BackColor = Color.Gainsboro
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add("Entwicklung der Rücklage")
            ' The title text takes column 2, and six blanks fill columns 3 to 8.
            For Z4 = 3 To 8
                LVItemRueck1.SubItems.Add(vbNullString)
            Next

            ' Überschriftzeile
            LVItemRueck1 = ListViewRueck1.Items.Add(CStr(Nothing))
            LVItemRueck1.BackColor = Color.LightGray
            ' In the development section, columns 1 to 3 carry date, booking text and amount.
            ' Column 0 still takes the sort key from Items.Add.
            LVItemRueck1.SubItems.Add("Datum")
            LVItemRueck1.SubItems.Add("Buchungen")
            LVItemRueck1.SubItems.Add("Betrag EUR")
            For Z4 = 4 To 8
                LVItemRueck1.SubItems.Add(vbNullString)
            Next

            ' Abrechnung Rücklage
300:        HAbr4RueckEnd1 = 0 ' Für Ausgabe der BV-Entwickung für die Rücklage

            ' Vortrag
320:        LVItemRueck1 = ListViewRueck1.Items.Add(HSORTVonDatumRueck1234String)
            ' HAbr4RueckEnd1 was reset just above and now collects the closing balance. It adds
            ' the opening balance, the deposits for the previous year, the deposits for the
            ' billing year and each qualifying withdrawal amount HZalAus.
            LVItemRueck1.SubItems.Add(HAbrVonDatumString)
            LVItemRueck1.SubItems.Add("Vortrag ")
            HNumD = HObjRueckAnf1
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            HAbr4RueckEnd1 = HAbr4RueckEnd1 + HObjRueckAnf1

            For Z4 = 4 To 8
                LVItemRueck1.SubItems.Add(vbNullString)
            Next

            LVItemRueck1 = ListViewRueck1.Items.Add(HSORTVonDatumRueck1234String)
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add("Einzahlungen für Vorjahr ")
            HNumD = HEinzRueckSu1VorJ
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            ' Worked example: opening 1000 + prior-year deposits 200 + current-year deposits 300 +
            ' one withdrawal HZalAus of -150 gives a closing balance of 1350.
            HAbr4RueckEnd1 = HAbr4RueckEnd1 + HEinzRueckSu1VorJ

            For Z4 = 4 To 8
                LVItemRueck1.SubItems.Add(vbNullString)
            Next

            LVItemRueck1 = ListViewRueck1.Items.Add(HSORTVonDatumRueck1234String)
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add("Einzahlungen für Abr-Jahr ")
            HNumD = HEinzRueckSu1AbrJ
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            HAbr4RueckEnd1 = HAbr4RueckEnd1 + HEinzRueckSu1AbrJ

            For Z4 = 4 To 8
                LVItemRueck1.SubItems.Add(vbNullString)
            Next

            ' Ausgaben aus der Rücklage 1234
330:        IndZalEnd = 1000
            ' All 1000 slots of TAusR1234ZalSatzNr are scanned, and a record number of 0 marks an
            ' unused slot that is skipped. For each used slot, the file is opened, the record is
            ' read and DNr6Zal is closed again. The close must happen before the next iteration
            ' opens the file.
            For IndZalAnf = 1 To IndZalEnd
                HZalSatzNr = TAusR1234ZalSatzNr(IndZalAnf)
                If HZalSatzNr = 0 Then Continue For

                SubZal6Open()
                SubZal6GetH()
                FileClose(DNr6Zal)

                ' The record's account HZalVKtoNr is mapped through TVKtoVer. Only categories 41,
                ' 42 and 51 become rows and count toward the closing balance; other records are
                ' read and then ignored.
                HVKtoVer = TVKtoVer(HZalVKtoNr)
                If HVKtoVer = 41 Or HVKtoVer = 42 Or HVKtoVer = 51 Then
                    ' The sort key for a withdrawal row is the number of days from HDate1900 to
                    ' the booking date, formatted by FunNumDru60. If HZalDat cannot be converted
                    ' by CDate, an exception is raised and the Catch block handles it.
                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
                    LVItemRueck1 = ListViewRueck1.Items.Add(FunNumDru60(HNumI))
                    LVItemRueck1.SubItems.Add(HZalDat)
                    LVItemRueck1.SubItems.Add(Trim(HZalText1) & Space(2) & Trim(HZalText2))
                    HNumD = HZalAus
                    LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
                    HAbr4RueckEnd1 = HAbr4RueckEnd1 + HZalAus
                    For Z4 = 4 To 8
                        LVItemRueck1.SubItems.Add(vbNullString)
                    Next
                End If
            Next

            ' The closing row uses HSORTBisDatumRueck1234String as its key, and so do all rows
            ' after it.
            LVItemRueck1 = ListViewRueck1.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck1.BackColor = Color.Gainsboro
            LVItemRueck1.ForeColor = Color.Black

            LVItemRueck1.SubItems.Add(HAbrBisDatumString)
            LVItemRueck1.SubItems.Add("Endstand ")
            HNumD = HAbr4RueckEnd1
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            For Z4 = 4 To 8
                LVItemRueck1.SubItems.Add(vbNullString)
            Next

            ' Ende Ausgabe Rücklage-Entwicklung, Anleger

            ' 1 Zeile frei
            LVItemRueck1 = ListViewRueck1.Items.Add(HSORTBisDatumRueck1234String)
            ' Columns.Count - 1 blanks fill every column after column 0, so this spacer adapts if
            ' the column set changes.
            For Z4 = 1 To ListViewRueck1.Columns.Count - 1
                LVItemRueck1.SubItems.Add(vbNullString)
            Next

            ' Ihr(en) Anteil(e). 
350:        LVItemRueck1 = ListViewRueck1.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck1.BackColor = Color.Gainsboro
            LVItemRueck1.ForeColor = Color.Black

            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add("Ihre Anteile")
            LVItemRueck1.SubItems.Add("Summe EUR")
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add("Ihr Anteil EUR")
            LVItemRueck1.SubItems.Add(vbNullString)
            ' The input-tax header appears only for holders with HEhtEGewerbeVStJN set. The
            ' withdrawal row below fills that column under the same condition.
            If HEhtEGewerbeVStJN = True Then
                LVItemRueck1.SubItems.Add("Vorst. EUR")
            Else
                LVItemRueck1.SubItems.Add(vbNullString)
            End If

            ' Summe Entnahmen
360:        HVKtoVer = HRueckAuft1
            ' A split key of 0 falls back to 10 before SubAbr4Aufteilung is called.
            If HVKtoVer = 0 Then HVKtoVer = 10

            SubAbr4Aufteilung()
            ' SubAbr4BetrAnteilEht takes the amount in HFRe1 and the day value in HFRe3, and its
            ' share is read from HFRe4. HWAntRe keeps that share because the input-tax call below
            ' overwrites HFRe4.
            HFRe1 = -HSuRueckEnt1
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            HWAntRe = HFRe4
            If HEhtEGewerbeVStJN = True Then
                ' The input-tax share is computed with the same HFRe3 and the same split. Only the
                ' amount changes, to HSuRueckEnt1Vst.
                HFRe1 = HSuRueckEnt1Vst
                SubAbr4BetrAnteilEht()
                HWAntReVSt = HFRe4
            End If

            LVItemRueck1 = ListViewRueck1.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add("Entnahme aus Rücklage")
            LVItemRueck1.BackColor = Color.LightGray

            HNumD = HSuRueckEnt1
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add(vbNullString)
            HNumD = HWAntRe
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck1.SubItems.Add(vbNullString)

            If HEhtEGewerbeVStJN = True Then
                HNumD = HWAntReVSt
                LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            Else
                LVItemRueck1.SubItems.Add(vbNullString)
            End If
            ' 1 Leerzeile
            LVItemRueck1 = ListViewRueck1.Items.Add(HSORTBisDatumRueck1234String)
            For Z4 = 1 To ListViewRueck1.Columns.Count - 1
                LVItemRueck1.SubItems.Add(vbNullString)
            Next

            ' Zinserträge brutto eintragen
380:        SubAbr4Aufteilung()
            ' Gross interest is rebuilt by adding the withheld KESt and Soli back onto HSuZiErtr1.
            ' The next two rows then show those deductions on their own, each with its own share.
            HFRe1 = HSuZiErtr1 + HSuKESt1 + HSuSoli1
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            LVItemRueck1 = ListViewRueck1.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck1.BackColor = Color.WhiteSmoke

            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add("Zinserträge brutto")
            HNumD = HFRe1
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add(vbNullString)
            HNumD = HFRe4
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add(vbNullString)

            ' Kapitalertragsteuer eintragen
            SubAbr4Aufteilung()
            ' Each income row repeats the same order of calls: SubAbr4Aufteilung, then set HFRe1
            ' and HFRe3 = HWohAbrTT, then SubAbr4BetrAnteilEht. The row shows HFRe1 as the total
            ' and HFRe4 as the holder's share.
            HFRe1 = HSuKESt1
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            LVItemRueck1 = ListViewRueck1.Items.Add(HSORTBisDatumRueck1234String)

            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add("abzgl. Kapitalertragsteuer")
            HNumD = HFRe1
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add(vbNullString)
            HNumD = HFRe4
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add(vbNullString)

            ' Solidaritätszuschlag eintragen
400:        SubAbr4Aufteilung()
            HFRe1 = HSuSoli1
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            LVItemRueck1 = ListViewRueck1.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck1.BackColor = Color.LightGray

            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add("abzgl. Solidaritätszuschlag")
            HNumD = HFRe1
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add(vbNullString)
            HNumD = HFRe4
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add(vbNullString)

            LVItemRueck1 = ListViewRueck1.Items.Add(HSORTBisDatumRueck1234String)
            For Z4 = 1 To ListViewRueck1.Columns.Count - 1
                LVItemRueck1.SubItems.Add(vbNullString)
            Next

            ' Sonstige Erträge eintragen
            SubAbr4Aufteilung()
            ' Other income uses the same order of calls as the interest rows, with HSuSoErtr1 as
            ' the amount.
            HFRe1 = HSuSoErtr1
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            LVItemRueck1 = ListViewRueck1.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck1.BackColor = Color.Gainsboro

            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add("sonstige Erträge")
            HNumD = HFRe1
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add(vbNullString)
            HNumD = HFRe4
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add(vbNullString)

            LVItemRueck1 = ListViewRueck1.Items.Add(HSORTBisDatumRueck1234String)
            For Z4 = 1 To ListViewRueck1.Columns.Count - 1
                LVItemRueck1.SubItems.Add(vbNullString)
            Next

            ' Endstand Anleger. + Beteiligung
            SubAbr4Aufteilung()
            ' Multiplication binds before subtraction, so "- HSuRueckEnt1 * -1" adds HSuRueckEnt1.
            ' For example, 1000 + 200 + 300 with HSuRueckEnt1 = -150, interest 20 and other income
            ' 5 gives 1375. KESt and Soli are not part of this sum.
            Hilf1 = HObjRueckAnf1 + HEinzRueckSu1VorJ + HEinzRueckSu1AbrJ - HSuRueckEnt1 * -1 + HSuZiErtr1 + HSuSoErtr1
            HFRe1 = Hilf1
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            LVItemRueck1 = ListViewRueck1.Items.Add(HSORTBisDatumRueck1234String)

            LVItemRueck1.BackColor = Color.Gainsboro
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add("Endstand ")
            HNumD = HFRe1
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add(vbNullString)
            HNumD = HFRe4
            LVItemRueck1.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck1.SubItems.Add(vbNullString)
            LVItemRueck1.SubItems.Add(vbNullString)

            ' Sortierung
            HSortSpalte = 0

            ' Attaching the comparer re-sorts all rows by the hidden column 0, using HSortSpalte =
            ' 0 as set just above. It must come after every row has been added.
            ListViewRueck1.ListViewItemSorter = New CompareByColumnA()

        Catch ex As Exception
            ' Err.Erl reports the last numeric label reached, so the message points to the section
            ' of this routine that failed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4Rueck1! " & vbNewLine & _
                "Fehlerzeile = " & Err.Erl
            ' Protokolldatei schreiben und Programmende.
            SubFehlermeldung()
            ' FileClose with no argument closes every file opened with FileOpen, and End then
            ' terminates the whole program after the error has been logged.
            FileClose()
            End
        End Try
    End Sub
End Class
