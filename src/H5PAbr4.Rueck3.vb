' Builds the statement for the third reserve in ListViewRueck3 in two blocks: a settlement block
' that works out this owner's amount and a development block that traces the reserve balance. The
' settlement block passes the reserve total through SubAbr4Aufteilung, subtracts the owner's
' payments and writes the result into the current owner row LVItemEhtNr. The development block
' lists the opening balance, payments, withdrawals read from the payment file and a running end
' balance, then the owner's shares from SubAbr4BetrAnteilEht. All inputs and results travel
' through form-level fields, so each helper call sits between the assignments it reads and the
' reads of what it leaves behind. Every row carries a sort key in hidden column 0, and the list is
' sorted once at the end.
Option Explicit On

Imports System.Collections.Generic
#Disable Warning BC42105 ' Funktionswerte aufgrund eines Funktionskonversionsfehlers ignorieren
#Disable Warning BC42105 ' Funktionswerte aufgrund eines Funktionskonversionsfehlers ignorieren
Imports System
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient

Partial Friend Class H5PAbr4

    Inherits System.Windows.Forms.Form

    '===========================================================
    Private Sub SubAbr4Rueck3() 'Rücklage 3
        '===========================================================
12:
        ' Numeric labels such as 170 or 330 are VB line labels; Err().Erl in the Catch reports the
        ' last one passed, which is how the error message names the failing spot.
        Try 'AAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAA
            LblListViewRueck3.Text = "Abrechnung und Entwicklung für " & Trim(HObjRueckBez3)
            ' Columns, items and the sorter are all reset because the same ListView is rebuilt on
            ' every call. Leftover rows would otherwise mix with the new statement.
            ListViewRueck3.Columns.Clear()
            ListViewRueck3.Items.Clear()
            ' The sorter is removed before any rows are added, because a ListView with a sorter
            ' reorders on each insert. That would scramble the header and section rows while the
            ' statement is being built.
            ListViewRueck3.ListViewItemSorter = Nothing
            ' Column 0 has zero width and holds only the sort key, so the visible layout starts at
            ' column 1. The list has nine columns in all, indexed 0 to 8.
            ListViewRueck3.Columns.Add("", 0)
            ListViewRueck3.Columns.Add("", HW90 - HW6, HorizontalAlignment.Left)
            ListViewRueck3.Columns.Add("Abrechnung der Rücklage", HW176, HorizontalAlignment.Left)
            ListViewRueck3.Columns.Add("Summe EUR", HW90 + HW6, HorizontalAlignment.Right)
            ListViewRueck3.Columns.Add("Basis", HW90, HorizontalAlignment.Right)
            ListViewRueck3.Columns.Add("Kurzbez.", HW75, HorizontalAlignment.Right)
            ListViewRueck3.Columns.Add("Ihr Anteil", HW90, HorizontalAlignment.Right)
            ListViewRueck3.Columns.Add("Tage", HW57, HorizontalAlignment.Right)
            ListViewRueck3.Columns.Add("Betrag EUR", HW90, HorizontalAlignment.Right)
            ' HWSuAbrBetrag collects the owner's result of the settlement block: the share from
            ' the first row plus the owner's payments.
            HWSuAbrBetrag = 0 'Summe einer Abrechnung
            '-----------------------------------------------------------
            ' Abrechnung der Rücklage -----------------------------------
            HWB1 = HAbr2RueckSu3 * -1 'Vortrag Rücklage
            ' The reserve total is negated so that HWB1 has the sign shown in the "Zuführung" row.
            ' For example, a total of -1200 becomes 1200, and the same value goes to HVKtoAus and
            ' HFRe1.
            HVKtoAus = HWB1
            HFRe1 = HWB1
            HVKtoVSt = 0 'Vorsteuer
            ' HRueckAuft3 is converted to Short and used as the split key in HVKtoVer. A value
            ' that does not fit Int16 throws and ends in the Catch.
            HVKtoVer = Convert.ToInt16(HRueckAuft3)
            HText1 = HObjRueckBez3
            ' The row below reads HWB2 to HWB5 and HTextTK8 only after this call returns, so the
            ' assignments above must come first.
            SubAbr4Aufteilung() '============================

            LVItemRueck3 = ListViewRueck3.Items.Add("")
            LVItemRueck3.SubItems.Add("")
170:        LVItemRueck3.SubItems.Add("Zuführung ")
            HNumD = HWB1
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            'Ein ---------------------------
173:        HNumD = HWB2
174:        LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
175:        LVItemRueck3.SubItems.Add(HTextTK8)
            HNumD = HWB3
176:        LVItemRueck3.SubItems.Add(FunNumDru73(HNumD))
177:        HFunAnz1 = HWB4
178:        LVItemRueck3.SubItems.Add(FunAnz3N(HFunAnz1))
            ' HWB5 is the owner's amount. It is the starting value of HWSuAbrBetrag and is also
            ' posted to the per-owner and total tables below.
            HNumD = HWB5
180:        LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
182:        HWSuAbrBetrag = HWB5
            ' Only the enumerator is taken here. The loop that follows leaves Z3 at the last
            ' selected index of ListViewEhtNr, and that index chooses the row of TVKtoEht written
            ' next.
            EnumEhtNr = ListViewEhtNr.SelectedIndices.GetEnumerator
            '-----------------------------------
190:        Do While EnumEhtNr.MoveNext  '(Sender)
200:            Z3 = EnumEhtNr.Current  '(Sender)
            Loop
            '-----------------------------------
210:        TVKtoEht(103, Z3) = HWB5
            ' Slot 103 of TVKtoAbr3 adds this owner's amount on top of whatever earlier calls have
            ' left there.
            TVKtoAbr3(103) = TVKtoAbr3(103) + HWB5
            '-----------------------------------
            LVItemRueck3 = ListViewRueck3.Items.Add("")
            LVItemRueck3.SubItems.Add("")
            'abzgl. Einzahlungen
250:        HText1 = "abzgl. Ihre Einzahlungen"
            LVItemRueck3.SubItems.Add(HText1)
            ' Five blanks fill columns 3 to 7, so the payment amount lands in column 8, "Betrag
            ' EUR".
            For Z4 = 3 To 7
                LVItemRueck3.SubItems.Add("")
            Next Z4
            HNumD = HWEinzELRueck3
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            ' Payments are added to the owner's share. For example, a share of -300 plus payments
            ' of 250 gives -50.
            HWSuAbrBetrag = HWSuAbrBetrag + HWEinzELRueck3
            '------------------------------------------------------------
260:        LVItemRueck3 = ListViewRueck3.Items.Add("")
            LVItemRueck3.BackColor = Color.Gainsboro
            LVItemRueck3.SubItems.Add("")
            ' Only a negative result is labelled "Nachzahlung". Zero counts as "Guthaben", and -50
            ' from the example above would read "Nachzahlung".
            If HWSuAbrBetrag < 0 Then
                HText1 = "Nachzahlung "
            Else
                HText1 = "Guthaben "
            End If
            LVItemRueck3.SubItems.Add(HText1)
            For Z4 = 3 To 7
                LVItemRueck3.SubItems.Add("")
            Next Z4
            '------------------------------------------------------------
            HNumD = HWSuAbrBetrag
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            ' Column 35 of the owner row receives the unformatted Double via ToString, not the
            ' print-formatted value shown in the list.
            LVItemEhtNr.SubItems(35).Text = HWSuAbrBetrag.ToString
            '------------------------------------------------------------
            LVItemRueck3 = ListViewRueck3.Items.Add("")
            ' A blank row of item text plus eight subitems fills all nine columns and acts as a
            ' spacer.
            For Z4 = 1 To 8
                LVItemRueck3.SubItems.Add("")
            Next Z4
            LVItemRueck3 = ListViewRueck3.Items.Add("")
            LVItemRueck3.BackColor = Color.Gainsboro
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("Entwicklung der Rücklage")
            For Z4 = 3 To 8
                LVItemRueck3.SubItems.Add("")
            Next Z4
            LVItemRueck3 = ListViewRueck3.Items.Add("")
            LVItemRueck3.BackColor = Color.LightGray
            ' From here on the column meanings change: column 1 holds a date, column 2 the text
            ' and column 3 the amount, under the "Summe EUR" heading.
            LVItemRueck3.SubItems.Add("Datum")
            LVItemRueck3.SubItems.Add("Buchungen")
            LVItemRueck3.SubItems.Add("Betrag EUR")
            For Z4 = 4 To 8
                LVItemRueck3.SubItems.Add("")
            Next Z4
            '------------------------------------------------------------
300:        HAbr4RueckEnd3 = 0
            '------------------------------------------------------------
            'Vormonat der Rücklage
320:        LVItemRueck3 = ListViewRueck3.Items.Add(HSORTVonDatumRueck1234String)
            ' HAbr4RueckEnd3 was reset to 0 just above and from now on is the running balance of
            ' this block. Each row below adds its amount to it.
            LVItemRueck3.SubItems.Add(HAbrVonDatumString)
            LVItemRueck3.SubItems.Add("Vortrag ")
            HNumD = HObjRueckAnf3
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            ' Example of the running balance: an opening balance of 5000, plus 0 for the prior
            ' year, plus 1200 for the settlement year, plus a withdrawal of -800 gives an end
            ' balance of 5400.
            HAbr4RueckEnd3 = HAbr4RueckEnd3 + HObjRueckAnf3
            For Z4 = 4 To 8
                LVItemRueck3.SubItems.Add("")
            Next Z4
            '------------------------------------------------------------
            'Einzahlungen Rücklage im Vorjahr
            LVItemRueck3 = ListViewRueck3.Items.Add(HSORTVonDatumRueck1234String)
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("Einzahlungen für Vorjahr ")
            HNumD = HEinzRueckSu3VorJ
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            HAbr4RueckEnd3 = HAbr4RueckEnd3 + HEinzRueckSu3VorJ
            For Z4 = 4 To 8
                LVItemRueck3.SubItems.Add("")
            Next Z4
            '------------------------------------------------------------
            'Einzahlungen Rücklage im Abr-Jahr
            LVItemRueck3 = ListViewRueck3.Items.Add(HSORTVonDatumRueck1234String)
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("Einzahlungen für Abr-Jahr ")
            HNumD = HEinzRueckSu3AbrJ
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            HAbr4RueckEnd3 = HAbr4RueckEnd3 + HEinzRueckSu3AbrJ
            For Z4 = 4 To 8
                LVItemRueck3.SubItems.Add("")
            Next Z4
            '------------------------------------------------------------
            'Entnahme aus Rücklage
330:        IndZalEnd = 1000
            ' Up to 1000 slots of TAusR1234ZalSatzNr are scanned. A record number of 0 marks an
            ' empty slot and is skipped, so slots need not be filled contiguously.
            For IndZalAnf = 1 To IndZalEnd
                HZalSatzNr = TAusR1234ZalSatzNr(IndZalAnf)
                If HZalSatzNr = 0 Then Continue For
                ' For each record the payment file is opened, read and closed again. SubZal6GetH
                ' fills HZalDat, the text fields, HZalAus and HZalVKtoNr, and the lines that
                ' follow rely on them.
                SubZal6Open()
                SubZal6GetH()
                FileClose(DNr6Zal)
                HVKtoVer = TVKtoVer(HZalVKtoNr)
                ' Only records whose booking account maps to split key 45, 46 or 53 through
                ' TVKtoVer appear as withdrawals. All other records are read but ignored.
                If HVKtoVer = 45 Or HVKtoVer = 46 Or HVKtoVer = 53 Then
                    ' The sort key is the number of days from HDate1900 to the payment date.
                    ' Sorting by column 0 can then place the withdrawals among the dated rows. If
                    ' HZalDat cannot be read as a date, CDate throws.
                    HNumI = CInt(DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat)))
                    LVItemRueck3 = ListViewRueck3.Items.Add(FunNumDru60(HNumI))
                    LVItemRueck3.SubItems.Add(HZalDat)
                    LVItemRueck3.SubItems.Add(Trim(HZalText1) & Space(2) & Trim(HZalText2) & Space(1) & Trim(HZalText3))
                    HNumD = HZalAus
                    LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
                    HAbr4RueckEnd3 = HAbr4RueckEnd3 + HZalAus
                    For Z4 = 4 To 8
                        LVItemRueck3.SubItems.Add("")
                    Next Z4
                End If
            Next IndZalAnf
            '------------------------------------------------------------
            'Endstand
            LVItemRueck3 = ListViewRueck3.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck3.BackColor = Color.Gainsboro
            LVItemRueck3.ForeColor = Color.Black
            LVItemRueck3.SubItems.Add(HAbrBisDatumString)
            LVItemRueck3.SubItems.Add("Endstand ")
            HNumD = HAbr4RueckEnd3
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            For Z4 = 4 To 8
                LVItemRueck3.SubItems.Add("")
            Next Z4
            '-----------------------------------
            LVItemRueck3 = ListViewRueck3.Items.Add(HSORTBisDatumRueck1234String)
            ' Columns.Count - 1 blanks give a full-width spacer row that keeps working if columns
            ' are added.
            For Z4 = 1 To ListViewRueck3.Columns.Count - 1
                LVItemRueck3.SubItems.Add("")
            Next Z4
            '------------------------------------------------------------
350:        LVItemRueck3 = ListViewRueck3.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck3.BackColor = Color.Gainsboro
            LVItemRueck3.ForeColor = Color.Black
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("Ihre Anteile")
            LVItemRueck3.SubItems.Add("Summe EUR")
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("Ihr Anteil EUR")
            LVItemRueck3.SubItems.Add("")
            ' The input tax header appears only for owners with HEhtEGewerbeVStJN set. The
            ' withdrawal row below fills that column under the same condition.
            If HEhtEGewerbeVStJN = True Then
                LVItemRueck3.SubItems.Add("Vorst. EUR")
            Else
                LVItemRueck3.SubItems.Add("")
            End If
            '------------------------------------------------------------
            'Entnahme
360:        HVKtoVer = Convert.ToInt16(HRueckAuft3)
            ' A split key of 0 is replaced by 10 before the split is prepared for the withdrawal
            ' share.
            If HVKtoVer = 0 Then
                HVKtoVer = 10
            End If
            SubAbr4Aufteilung() '============================
            ' The withdrawal total is negated into HFRe1, and HWohAbrTT is passed as HFRe3.
            ' SubAbr4BetrAnteilEht leaves the owner's share in HFRe4, which is copied out before
            ' the next call overwrites it.
            HFRe1 = HSuRueckEnt3 * -1
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            HWAntRe = HFRe4
            ' The input tax share is computed only for owners with input tax set. Otherwise
            ' HWAntReVSt is not touched here and its column stays blank.
            If HEhtEGewerbeVStJN = True Then
                HFRe1 = HSuRueckEnt3Vst
                SubAbr4BetrAnteilEht()
                HWAntReVSt = HFRe4
            End If
            ' --------------
            LVItemRueck3 = ListViewRueck3.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck3.SubItems.Add("") 'Datum
            LVItemRueck3.SubItems.Add("Entnahme aus Rücklage") 'Text1
            LVItemRueck3.BackColor = Color.LightGray
            'Betrag
            HNumD = HSuRueckEnt3
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("")
            HNumD = HWAntRe
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck3.SubItems.Add("")
            If HEhtEGewerbeVStJN = True Then
                HNumD = HWAntReVSt
                LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            Else
                LVItemRueck3.SubItems.Add("")
            End If
            LVItemRueck3 = ListViewRueck3.Items.Add(HSORTBisDatumRueck1234String)
            For Z4 = 1 To ListViewRueck3.Columns.Count - 1
                LVItemRueck3.SubItems.Add("")
            Next Z4
            '------------------------------------------------------------
            '2005
            'Zinsentrag
380:        SubAbr4Aufteilung() '============================
            ' Gross interest is the sum of net interest, capital gains tax and solidarity
            ' surcharge. The owner's share of that sum is then taken from HFRe4.
            HFRe1 = HSuZiErtr3 + HSuKESt3 + HSuSoli3
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            LVItemRueck3 = ListViewRueck3.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck3.BackColor = Color.WhiteSmoke
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("Zinserträge brutto")
            'Betrag
            HNumD = HFRe1
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("")
            'Betrag Anteil Eht
            HNumD = HFRe4
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("")
            'abzgl.  Kapitalertragsteuer
            SubAbr4Aufteilung() '============================
            HFRe1 = HSuKESt3
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            LVItemRueck3 = ListViewRueck3.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("abzgl. Kapitalertragsteuer") 'Text1
            'Betrag
            HNumD = HFRe1
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("")
            'Betrag Anteil Eht
            HNumD = HFRe4
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("")
            'abzgl. Solidaritätszuschlag   
400:        SubAbr4Aufteilung() '============================
            HFRe1 = HSuSoli3
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            LVItemRueck3 = ListViewRueck3.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck3.BackColor = Color.LightGray
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("abzgl. Solidaritätszuschlag") 'Text1
            'Betrag
            HNumD = HFRe1
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("")
            'Betrag Anteil Eht
            HNumD = HFRe4
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("")
            '------------------------------------------------------------
            LVItemRueck3 = ListViewRueck3.Items.Add(HSORTBisDatumRueck1234String)
            For Z4 = 1 To ListViewRueck3.Columns.Count - 1
                LVItemRueck3.SubItems.Add("")
            Next Z4
            'sonstige Erträge
            SubAbr4Aufteilung() '============================
            HFRe1 = HSuSoErtr3
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            LVItemRueck3 = ListViewRueck3.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck3.BackColor = Color.Gainsboro
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("sonstige Erträge")
            'Betrag
            HNumD = HFRe1
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("")
            'Betrag Anteil Eht
            HNumD = HFRe4
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("")
            '------------------------------------------------------------
            LVItemRueck3 = ListViewRueck3.Items.Add(HSORTBisDatumRueck1234String)
            For Z4 = 1 To ListViewRueck3.Columns.Count - 1
                LVItemRueck3.SubItems.Add("")
            Next Z4
            'Rücklage Endstand inkl. Zinserträgen
            SubAbr4Aufteilung() '============================
            ' Subtracting HSuRueckEnt3 * -1 adds the withdrawal total with its own sign. For
            ' example, 5000 + 0 + 1200 - (-800 * -1) + 10 interest + 0 other income = 5410. Tax
            ' and surcharge are not part of this sum.
            Hilf1 = HObjRueckAnf3 + HEinzRueckSu3VorJ + HEinzRueckSu3AbrJ - HSuRueckEnt3 * -1 + HSuZiErtr3 + HSuSoErtr3
            HFRe1 = Hilf1
            HFRe3 = HWohAbrTT
            SubAbr4BetrAnteilEht()
            LVItemRueck3 = ListViewRueck3.Items.Add(HSORTBisDatumRueck1234String)
            LVItemRueck3.BackColor = Color.Gainsboro
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("Endstand ")
            'Betrag
            HNumD = HFRe1
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("")
            'Betrag Anteil Eht
            HNumD = HFRe4
            LVItemRueck3.SubItems.Add(FunNumDru72(HNumD))
            LVItemRueck3.SubItems.Add("")
            LVItemRueck3.SubItems.Add("")
            '------------------------------------------------------------
            HSortSpalte = 0
            ListViewRueck3.ListViewItemSorter = New CompareByColumnA()

        Catch ex As Exception
            ' Err().Erl names the last numeric label reached before the error.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAbr4Rueck3! " & vbCrLf _
                & "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened with FileOpen. End then stops
            ' the whole program, not just this routine.
            FileClose()
            End
        End Try
    End Sub
End Class
