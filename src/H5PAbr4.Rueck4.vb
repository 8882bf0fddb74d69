' Builds the statement for the fourth reserve in ListViewRueck4. It shows a settlement block for
' the selected unit, the reserve's development from the carried-forward balance through qualifying
' payment records to the closing balance, and the unit's shares of the withdrawals and earnings.
' SubAbr4Rueck1234Start sets the from/to sort keys and then calls each reserve builder whose
' display flag is set, so SubAbr4Rueck4 relies on those keys already being filled. All values pass
' through shared module fields: inputs go into fields such as HVKtoVer, HFRe1 and HFRe3, a helper
' is called, and results are read back from HWB2–HWB5 or HFRe4. Any exception shows a message,
' closes all files and ends the program.
Imports HAUS6Test.H5PALLG2
Imports HAUS6Test.H5PKonst
Imports HAUS6Test.H5PMain
Imports HAUS6Test.H5PERRORS
Partial Class H5PAbr4
    Inherits System.Windows.Forms.Form

    ' Abrechnung und Entwicklung für Rücklage 4
    Private Sub SubAbr4Rueck4()
12:
        Try
            LblListViewRueck4.Text = "Abrechnung und Entwicklung für " & Trim(HObjRueckBez4)
            ' The grid is rebuilt from scratch on every call with nine columns. The first has
            ' width 0 and holds only the text each row is added with, which is later used as a
            ' sort key. Every row below therefore needs eight subitems to fill the visible
            ' columns.
            ListViewRueck4.Columns.Clear()
            ListViewRueck4.Items.Clear()
            ' The sorter stays cleared while rows are added, so they remain in insertion order
            ' until the sorter is assigned once at the very end.
            ListViewRueck4.ListViewItemSorter = Nothing
            ListViewRueck4.Columns.Add(Nothing, 0)
            ListViewRueck4.Columns.Add(Nothing, HW90 - HW6, HorizontalAlignment.Left)
            ListViewRueck4.Columns.Add("Abrechnung der Rücklage", HW176, HorizontalAlignment.Left)
            ListViewRueck4.Columns.Add("Summe EUR", HW90 + HW6, HorizontalAlignment.Right)
            ListViewRueck4.Columns.Add("Basis", HW90, HorizontalAlignment.Right)
            ListViewRueck4.Columns.Add("Kurzbez.", HW75, HorizontalAlignment.Right)
            ListViewRueck4.Columns.Add("Ihr Anteil", HW90, HorizontalAlignment.Right)
            ListViewRueck4.Columns.Add("Tage", HW57, HorizontalAlignment.Right)
            ListViewRueck4.Columns.Add("Betrag EUR", HW90, HorizontalAlignment.Right)
            HWSuAbrBetrag = 0
            ' Zuführung der Rücklage = Saldo der Abrechnung
            HWB1 = -HAbr2RueckSu4
            ' The same negated total feeds HVKtoAus and HFRe1, with HVKtoVSt zeroed and HVKtoVer
            ' taken from HRueckAuft4, immediately before SubAbr4Aufteilung. The row below then
            ' reads HWB2 to HWB5 and HTextTK8 after that call, so these assignments must stay
            ' ahead of it. Example: a summed value of 1200 enters as -1200.
            HVKtoAus = HWB1
            HFRe1 = HWB1
            HVKtoVSt = 0
            HVKtoVer = HRueckAuft4
            HText1 = HObjRueckBez4
            SubAbr4Aufteilung()
            LVItemRueck4 = ListViewRueck4.Items.Add(CStr(Nothing)) : LVItemRueck4.SubItems.Add(vbNullString)
170:        LVItemRueck4.SubItems.Add("Zuführung ")
            HNumD = HWB1
            LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
173:        HNumD = HWB2
174:        LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
175:        LVItemRueck4.SubItems.Add(HTextTK8)
            HNumD = HWB3
176:        LVItemRueck4.SubItems.Add(FunNumDru73(HNumD))
177:        HFunAnz1 = HWB4
178:        LVItemRueck4.SubItems.Add(FunAnz3N(HFunAnz1))
            HNumD = HWB5
180:        LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
182:        HWSuAbrBetrag = HWB5
            EnumEhtNr = ListViewEhtNr.SelectedIndices.GetEnumerator
190:
            ' The loop only advances through the selected indices of ListViewEhtNr, so the index
            ' used in TVKtoEht afterwards is the last selected one. With no selection, whatever
            ' index was set before the loop stays in use.
            Do While EnumEhtNr.MoveNext = True
200:            Z3 = EnumEhtNr.Current
            Loop
210:        TVKtoEht(104, Z3) = HWB5
            ' TVKtoEht gets this unit's share by assignment, while TVKtoAbr3 adds it to a running
            ' total. Repeated calls for several units therefore accumulate into TVKtoAbr3.
            TVKtoAbr3(104) += HWB5
            LVItemRueck4 = ListViewRueck4.Items.Add(CStr(Nothing)) : LVItemRueck4.SubItems.Add(vbNullString)
250:        HText1 = "abzgl. Ihre Einzahlungen"
            LVItemRueck4.SubItems.Add(HText1)
            ' The five blanks, after the empty subitem and the label, push the amount into the
            ' last column, "Betrag EUR".
            For Z4 = 3 To 7
                LVItemRueck4.SubItems.Add(vbNullString)
            Next Z4
            HNumD = HWEinzELRueck4
            LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            HWSuAbrBetrag = HWSuAbrBetrag + HWEinzELRueck4
260:        LVItemRueck4 = ListViewRueck4.Items.Add(CStr(Nothing)) : LVItemRueck4.BackColor = Color.Gainsboro : LVItemRueck4.SubItems.Add(vbNullString)
            ' A total of exactly zero is labelled Guthaben. Example: a share of -300 plus deposits
            ' of 250 gives -50, which is labelled Nachzahlung.
            If HWSuAbrBetrag < 0 Then : HText1 = "Nachzahlung "
            Else : HText1 = "Guthaben "
            End If
            LVItemRueck4.SubItems.Add(HText1)
            For Z4 = 3 To 7 : LVItemRueck4.SubItems.Add(vbNullString) : Next Z4
            HNumD = HWSuAbrBetrag
            LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            ' The result is also written unformatted, using ToString, into subitem 36 of the
            ' selected unit's row in LVItemEhtNr.
            LVItemEhtNr.SubItems(36).Text = HWSuAbrBetrag.ToString
            LVItemRueck4 = ListViewRueck4.Items.Add(CStr(Nothing))
            For Z4 = 1 To 8
                LVItemRueck4.SubItems.Add(vbNullString)
            Next Z4
            LVItemRueck4 = ListViewRueck4.Items.Add(CStr(Nothing))
            LVItemRueck4.BackColor = Color.Gainsboro
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add("Entwicklung der Rücklage")
            For Z4 = 3 To 8
                LVItemRueck4.SubItems.Add(vbNullString)
            Next Z4
            LVItemRueck4 = ListViewRueck4.Items.Add(CStr(Nothing)) : LVItemRueck4.BackColor = Color.LightGray
            LVItemRueck4.SubItems.Add("Datum")
            LVItemRueck4.SubItems.Add("Buchungen")
            LVItemRueck4.SubItems.Add("Betrag EUR")
            For Z4 = 4 To 8 : LVItemRueck4.SubItems.Add(vbNullString) : Next Z4
300:        HAbr4RueckEnd4 = 0
320:        LVItemRueck4 = ListViewRueck4.Items.Add(HSORTVonDatumRueck1234String)
            ' HAbr4RueckEnd4 was reset just above. The carried-forward balance, both deposit sums
            ' and each qualifying payment are added to it, and the total is shown as the first
            ' Endstand.
            LVItemRueck4.SubItems.Add(HAbrVonDatumString)
            LVItemRueck4.SubItems.Add("Vortrag ")
            HNumD = HObjRueckAnf4
            LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            HAbr4RueckEnd4 = HAbr4RueckEnd4 + HObjRueckAnf4
            For Z4 = 4 To 8
                LVItemRueck4.SubItems.Add(vbNullString)
            Next Z4
            LVItemRueck4 = ListViewRueck4.Items.Add(HSORTVonDatumRueck1234String)
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add("Einzahlungen für Vorjahr ")
            HNumD = HEinzRueckSu4VorJ
            LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            HAbr4RueckEnd4 = HAbr4RueckEnd4 + HEinzRueckSu4VorJ
            For Z4 = 4 To 8
                LVItemRueck4.SubItems.Add(vbNullString)
            Next Z4
            LVItemRueck4 = ListViewRueck4.Items.Add(HSORTVonDatumRueck1234String)
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add("Einzahlungen für Abr-Jahr ")
            HNumD = HEinzRueckSu4AbrJ
            LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            HAbr4RueckEnd4 = HAbr4RueckEnd4 + HEinzRueckSu4AbrJ
            For Z4 = 4 To 8
                LVItemRueck4.SubItems.Add(vbNullString)
            Next Z4
330:        IndZalEnd = 1000
            ' Slots 1 to 1000 of TAusR1234ZalSatzNr are scanned, and a value of 0 marks an empty
            ' slot. Each record is opened, read and closed again individually.
            For IndZalAnf = 1 To IndZalEnd
                HZalSatzNr = TAusR1234ZalSatzNr(IndZalAnf)
                If HZalSatzNr = 0 Then Continue For
                SubZal6Open()
                SubZal6GetH()
                FileClose(DNr6Zal)
                ' HVKtoVer is overwritten here for each record, which is why it is reloaded from
                ' HRueckAuft4 before the share section below. Only records whose account maps to
                ' 54, 55 or 56 are listed and added to the total.
                HVKtoVer = TVKtoVer(HZalVKtoNr)
                If HVKtoVer = 54 Or HVKtoVer = 55 Or HVKtoVer = 56 Then
                    ' The row key is the day count from HDate1900 to the payment date, formatted
                    ' by FunNumDru60, the same way the from/to keys are built.
                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
                    LVItemRueck4 = ListViewRueck4.Items.Add(FunNumDru60(HNumI))
                    LVItemRueck4.SubItems.Add(HZalDat)
                    LVItemRueck4.SubItems.Add(Trim(HZalText1) & Space(2) & Trim(HZalText2) & Space(1) & Trim(HZalText3))
                    HNumD = HZalAus
                    LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
                    HAbr4RueckEnd4 = HAbr4RueckEnd4 + HZalAus
                    For Z4 = 4 To 8
                        LVItemRueck4.SubItems.Add(vbNullString)
                    Next Z4
                End If
            Next
            LVItemRueck4 = ListViewRueck4.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck4.BackColor = Color.Gainsboro : LVItemRueck4.ForeColor = Color.Black
            LVItemRueck4.SubItems.Add(HAbrBisDatumString)
            LVItemRueck4.SubItems.Add("Endstand ")
            HNumD = HAbr4RueckEnd4
            LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            For Z4 = 4 To 8
                LVItemRueck4.SubItems.Add(vbNullString)
            Next Z4
            LVItemRueck4 = ListViewRueck4.Items.Add(HSORTBisDatumRueck1234String)
            ' Columns.Count - 1 gives eight blank subitems, producing an empty spacer row.
            For Z4 = 1 To ListViewRueck4.Columns.Count - 1
                LVItemRueck4.SubItems.Add(vbNullString)
            Next Z4
            ' Aufteilung Strich oben
350:        LVItemRueck4 = ListViewRueck4.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck4.BackColor = Color.Gainsboro : LVItemRueck4.ForeColor = Color.Black
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add("Ihre Anteile")
            LVItemRueck4.SubItems.Add("Summe EUR")
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add("Ihr Anteil EUR")
            LVItemRueck4.SubItems.Add(vbNullString)
            ' The input-tax column header appears only for units with HEhtEGewerbeVStJN set. The
            ' matching amount below follows the same flag.
            If HEhtEGewerbeVStJN = True Then
                LVItemRueck4.SubItems.Add("Vorst. EUR")
            Else
                LVItemRueck4.SubItems.Add(vbNullString)
            End If
360:        HVKtoVer = HRueckAuft4
            ' A share key of 0 falls back to 10 before the split is computed.
            If HVKtoVer = 0 Then HVKtoVer = 10
            SubAbr4Aufteilung()
            HFRe1 = -HSuRueckEnt4
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            ' HFRe4 is saved here because the input-tax call below overwrites it. That second call
            ' reuses HFRe3 from this pass and only swaps HFRe1.
            HWAntRe = HFRe4
            If HEhtEGewerbeVStJN = True Then
                HFRe1 = HSuRueckEnt4Vst
                SubAbr4BetrAnteilEht()
                HWAntReVSt = HFRe4
            End If
            LVItemRueck4 = ListViewRueck4.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add("Entnahme aus Rücklage")
            LVItemRueck4.BackColor = Color.LightGray
            HNumD = HSuRueckEnt4 : LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add(vbNullString)
            HNumD = HWAntRe : LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck4.SubItems.Add(vbNullString)
            If HEhtEGewerbeVStJN = True Then
                HNumD = HWAntReVSt
                LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            Else
                LVItemRueck4.SubItems.Add(vbNullString)
            End If
            LVItemRueck4 = ListViewRueck4.Items.Add(HSORTBisDatumRueck1234String)
            For Z4 = 1 To ListViewRueck4.Columns.Count - 1
                LVItemRueck4.SubItems.Add(vbNullString)
            Next Z4
380:        SubAbr4Aufteilung()
            ' The gross figure is the sum of interest, capital-gains tax and solidarity surcharge,
            ' each shown on its own row below. Example: 73.63 + 25.00 + 1.37 gives 100.00.
            HFRe1 = +HSuZiErtr4 + HSuKESt4 + HSuSoli4
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            LVItemRueck4 = ListViewRueck4.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck4.BackColor = Color.WhiteSmoke
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add("Zinserträge brutto")
            HNumD = HFRe1 : LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add(vbNullString)
            HNumD = HFRe4 : LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add(vbNullString)
            ' Each share row repeats the same sequence: SubAbr4Aufteilung, then HFRe1 and HFRe3
            ' set, then SubAbr4BetrAnteilEht, with HFRe4 read as the unit's part.
            SubAbr4Aufteilung()
            HFRe1 = HSuKESt4
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            LVItemRueck4 = ListViewRueck4.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add("abzgl. Kapitalertragsteuer")
            HNumD = HFRe1 : LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add(vbNullString)
            HNumD = HFRe4 : LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add(vbNullString)
400:        SubAbr4Aufteilung()
            HFRe1 = HSuSoli4
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            LVItemRueck4 = ListViewRueck4.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck4.BackColor = Color.LightGray
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add("abzgl. Solidaritätszuschlag")
            HNumD = HFRe1 : LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add(vbNullString)
            HNumD = HFRe4 : LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4 = ListViewRueck4.Items.Add(HSORTBisDatumRueck1234String)
            For Z4 = 1 To ListViewRueck4.Columns.Count - 1
                LVItemRueck4.SubItems.Add(vbNullString)
            Next Z4
            SubAbr4Aufteilung()
            HFRe1 = HSuSoErtr4
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            LVItemRueck4 = ListViewRueck4.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck4.BackColor = Color.Gainsboro
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add("sonstige Erträge")
            HNumD = HFRe1 : LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add(vbNullString)
            HNumD = HFRe4 : LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4 = ListViewRueck4.Items.Add(HSORTBisDatumRueck1234String)
            For Z4 = 1 To ListViewRueck4.Columns.Count - 1
                LVItemRueck4.SubItems.Add(vbNullString)
            Next Z4
            SubAbr4Aufteilung()
            ' Subtracting -HSuRueckEnt4 is the same as adding it, so withdrawals enter with their
            ' stored sign. Example: 1000 + 200 + 300 - (-(-400)) + 50 + 0 = 1150.
            Hilf1 = +HObjRueckAnf4 + HEinzRueckSu4VorJ + HEinzRueckSu4AbrJ - (-HSuRueckEnt4) + HSuZiErtr4 + HSuSoErtr4
            HFRe1 = Hilf1
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            LVItemRueck4 = ListViewRueck4.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck4.BackColor = Color.Gainsboro
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add("Endstand ")
            HNumD = HFRe1 : LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add(vbNullString)
            HNumD = HFRe4 : LVItemRueck4.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck4.SubItems.Add(vbNullString)
            LVItemRueck4.SubItems.Add(vbNullString)
            HSortSpalte = 0
            ' HSortSpalte is set to 0 before the sorter is attached, and assigning
            ' ListViewItemSorter sorts the finished rows once.
            ListViewRueck4.ListViewItemSorter = New CompareByColumnA()
        Catch ex As Exception
            ' Err.Erl reports the most recent numeric label passed before the failure. The message
            ' shows that label, then all files are closed and End stops the application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4Rueck4! " & vbCrLf _
                       & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


    ''' <summary>
    ''' This must run before any reserve builder, because it fills the shared from/to sort keys that
    ''' those builders use on their dated rows.
    ''' </summary>
    Private Sub SubAbr4Rueck1234Start()
100:
        Try
105:        HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HAbrVonDatumString))
            ' Example: a start date 100 days after HDate1900 yields the FunNumDru60 text of 100,
            ' so the start rows sort before any payment dated later.
            HSORTVonDatumRueck1234String = FunNumDru60(HNumI)
            HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HAbrBisDatumString))
            HSORTBisDatumRueck1234String = FunNumDru60(HNumI)
110:        If HAnzeigeRueck1 = True Then SubAbr4Rueck1()
120:        If HAnzeigeRueck2 = True Then SubAbr4Rueck2()
130:        If HAnzeigeRueck3 = True Then SubAbr4Rueck3()
140:        If HAnzeigeRueck4 = True Then SubAbr4Rueck4()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4Rueck1234Start! " & vbCrLf _
                   & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
End Class
