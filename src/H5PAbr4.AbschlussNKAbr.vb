' Builds the closing rows of the settlement list ListViewNKAbr and finishes a settlement run.
' SubAbr4AuslBel scans the unit/record table for the current unit and sends each qualifying outlay
' record to SubAbr4AbrEinzelzeile as a detail line. The owner and tenant closing routines append
' total, payment and balance rows while changing the shared running total HWSuAbrBetrag, so their
' row order also sets the amounts. They store results as text in LVItemEhtNr subitems 29, 31 and
' 32. SubAbr4Ende runs the final steps only after confirmation. Every error handler reports the
' routine and labelled line, closes all files and ends the program.
Option Strict Off
Option Explicit On
Partial Friend Class H5PAbr4
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Walks all 500 rows of TWohZalSatzNr and handles every row whose columns 1001 and 1002 match
    ''' HEhtNr1/HEhtNr2. Columns 1 to 1000 of such a row hold record numbers. An empty slot jumps to
    ''' ExitZal and is skipped, so the loop always checks all 1000 slots rather than stopping at the
    ''' first gap.
    ''' </summary>
    Private Sub SubAbr4AuslBel()
        ' The numeric labels such as 196: or 270: are what Err.Erl returns, so the message shows
        ' the last label reached before the error.
        On Error GoTo ErrorHandler
        ' ***** WERDEN DIE AUSLAGEN BELASTET ?

196:    IndWoh1 = 1
        Do While True
197:        If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then  ' eindeutige Wohnung
198:            IndZal = 1
                Do While True
200:                If TWohZalSatzNr(IndWoh1, IndZal) = Nothing Then GoTo ExitZal
210:                HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                    ' HZalSatzNr must be set before this open/read/close sequence. The HZal values
                    ' tested below are expected to come from this read. The file is closed again
                    ' for each slot, before any detail line is produced.
                    SubZal6Open()
                    SubZal6GetH()
                    FileClose(DNr6Zal)
                    ' Only records of kind ZAL62 are considered. Their account number indexes
                    ' TVKtoVer and TVKtoE1M2.
                    If HZalSKZ = "ZAL62" Then
                        HVKtoVer = TVKtoVer(HZalVKtoNr)
                        HVKtoE1M2 = TVKtoE1M2(HZalVKtoNr)
                        ' ***** VERWALTUNGSWEISE A (30) PRUEFEN
                        If HVKtoVer = 30 Then
                            ' Only negative outlay amounts produce a line. A zero or positive
                            ' amount on a type-30 account is ignored.
                            If HZalAusl < 0 Then
                                ' ***** AUSLAGEN
                                HTextSpalte1 = HZalText1
                                ' HWB1 and HWB5 both carry the outlay, for example -45.00, and
                                ' HWB6 carries its tax part. HWB2 to HWB4 are zeroed so values
                                ' left from a previous detail line are not printed again.
                                HWB1 = HZalAusl
                                HWB2 = 0
                                HTextTK8 = "Auslagen"
                                HWB3 = 0
                                HWB4 = 0
                                HWB5 = HZalAusl
                                HWB6 = HZalAusVSt
                                Z2 = HZalVKtoNr
270:                            SubAbr4AbrEinzelzeile()
                            End If
                        End If
                    End If ' ZAL62
' Reached both by normal flow and by the GoTo for empty slots, so the index always advances.
ExitZal:            IndZal = IndZal + 1
                    If IndZal > 1000 Then Exit Do
                Loop
            End If ' eindeutige Wohnung
            IndWoh1 = IndWoh1 + 1
            If IndWoh1 > 500 Then Exit Do
        Loop

        Exit Sub
' FileClose() without arguments closes every open file. End then stops the whole application, so
' no caller continues after an error.
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAbr4AuslBel!" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' The final steps run only when HAbr1PE is "E" and the user answers Yes, and then in the fixed
    ''' order internal, final, new prepayments. SubAbr4ObjSpeichern runs in every case, even after
    ''' No or in other modes.
    ''' </summary>
    Private Sub SubAbr4Ende()
100:    On Error GoTo ErrorHandler
        ' ***** PROGRAMMENDE

        If HAbr1PE = "E" Then
            If MsgBox("endgültige Abrechnung durchführen ? " & vbNewLine & "Die Abrechnungsergebnisse werden als Vorträge in die Stammdaten der Wohnungen übernommen." & vbNewLine & "Die endgültige Abrechnung ist nur nach einer Rücksicherung wiederholbar.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, HProgBez) = MsgBoxResult.Yes Then
                SubAbr4InternAlle()
                SubAbr4Endgueltig()
                SubAbr4EndgNeueVorauszahlungen()
                MsgBox("Die endgültige Abrechnung wurde durchgeführt ! ", MsgBoxStyle.Information, HProgBez)
            End If
        End If
        SubAbr4ObjSpeichern()

        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAbr4Ende!" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Appends restart instructions to HFehlText and shows it. Because HFehlText itself is
    ''' extended, a second call would append the instructions twice. This routine does not end the
    ''' program.
    ''' </summary>
    Private Sub SubAbr4FehlerAusgabe()
        ' ***** FEHLERAUSGABEN

        HFehlText = HFehlText & vbNewLine & "Programm beenden !" & vbNewLine & "Fehler berichtigen !" & vbNewLine & "Programm neu starten !"
        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
    End Sub

    ''' <summary>
    ''' Owner version. The total row puts HWSuAbrAusgaben in the first subitem, HWSuAbrBetrag in the
    ''' sixth and the input tax in the seventh. Payments and outlay credits are then added into
    ''' HWSuAbrBetrag before the balance row.
    ''' </summary>
    Private Sub SubAbr4AbschlussNKAbrEigent()
        On Error GoTo ErrorHandler
        ' ***** ABSCHLUSSDRUCKAUSGABEN FÜR 'NK-ABRECHNUNG, EIGENTÜMER-VERSION'

        ' SUMME VOR ABZÜGEN AUSGEBEN
170:    LVItemNKAbr = ListViewNKAbr.Items.Add("Summe")
        LVItemNKAbr.BackColor = System.Drawing.Color.WhiteSmoke
        LVItemNKAbr.ForeColor = System.Drawing.Color.Black
        HNumD = HWSuAbrAusgaben
        LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
        LVItemNKAbr.SubItems.Add(vbNullString)
        LVItemNKAbr.SubItems.Add(vbNullString)
        LVItemNKAbr.SubItems.Add(vbNullString)
        LVItemNKAbr.SubItems.Add(vbNullString)
        HNumD = HWSuAbrBetrag
        LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
177:    If HEhtEGewerbeVStJN Then
            HNumD = HWSuAbrVorSt
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
        Else
            LVItemNKAbr.SubItems.Add(vbNullString)
        End If

        ' EINZAHLUNGEN NKHz
210:    HText1 = "abzgl. Ihre Einzahlungen für " & HTextBkOderNkVoll
        LVItemNKAbr = ListViewNKAbr.Items.Add(HText1)
        LVItemNKAbr.SubItems.Add(vbNullString)
        LVItemNKAbr.SubItems.Add(vbNullString)
        LVItemNKAbr.SubItems.Add(vbNullString)
        LVItemNKAbr.SubItems.Add(vbNullString)
        LVItemNKAbr.SubItems.Add(vbNullString)
        HNumD = HWEinzELNKHz
        LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
        ' The running total now includes the payments. For example, -820.00 plus 900.00 paid gives
        ' 80.00, which later shows as Guthaben.
        HWSuAbrBetrag = HWSuAbrBetrag + HWEinzELNKHz
        LVItemNKAbr.SubItems.Add(vbNullString)

        ' AUSLAGEN
230:    If HWAuslGut <> 0 Then
            ' This row is skipped when the outlay credit is exactly zero, and the total is then
            ' left unchanged.
            HText1 = "abzgl. Ihre Einzahlungen für Auslagen"
            LVItemNKAbr = ListViewNKAbr.Items.Add(HText1)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            HNumD = HWAuslGut
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            HWSuAbrBetrag = HWSuAbrBetrag + HWAuslGut
            LVItemNKAbr.SubItems.Add(vbNullString)
        End If

        ' NACHZAHLUNG ODER GUTHABEN
        If HWSuAbrBetrag < 0 Then
            ' A zero balance counts as Guthaben. Only a negative total is labelled Nachzahlung.
            HText1 = "Nachzahlung"
        Else
            HText1 = "Guthaben"
        End If
        LVItemNKAbr = ListViewNKAbr.Items.Add(HText1)
        LVItemNKAbr.BackColor = System.Drawing.Color.Gainsboro
        LVItemNKAbr.ForeColor = System.Drawing.Color.Black
        LVItemNKAbr.SubItems.Add(vbNullString)
        LVItemNKAbr.SubItems.Add(vbNullString)
        LVItemNKAbr.SubItems.Add(vbNullString)
        LVItemNKAbr.SubItems.Add(vbNullString)
        LVItemNKAbr.SubItems.Add(vbNullString)
        HNumD = HWSuAbrBetrag
        LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
        LVItemNKAbr.SubItems.Add(vbNullString)
        ' Subitem 29 receives the final balance as text.
        LVItemEhtNr.SubItems(29).Text = HWSuAbrBetrag.ToString

        SubAbr4AbschlussIhreZaehlerstaende()

        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAbr4AbschlussNKAbrEigent !" & vbNewLine & "FehlerZeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Tenant version. The order is: total, optional surcharge, net share into subitem 31, optional
    ''' input tax and VAT rows, payments, outlays, balance, bank text, optional new monthly
    ''' prepayment, tax ID and meter readings. Each step reads the HWSuAbrBetrag left by the
    ''' previous one.
    ''' </summary>
    Private Sub SubAbr4AbschlussNKAbrMieter()
        On Error GoTo ErrorHandler
        ' ***** ABSCHLUSSDRUCKAUSGABEN FÜR 'NK-ABRECHNUNG, MIETER-VERSION'

        ' SUMME VOR ABZÜGEN AUSGEBEN
170:    LVItemNKAbr = ListViewNKAbr.Items.Add("Summe")
        LVItemNKAbr.BackColor = System.Drawing.Color.WhiteSmoke
        LVItemNKAbr.ForeColor = System.Drawing.Color.Black
        HNumD = HWSuAbrAusgaben
        LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
        LVItemNKAbr.SubItems.Add(vbNullString)
        LVItemNKAbr.SubItems.Add(vbNullString)
        LVItemNKAbr.SubItems.Add(vbNullString)
        LVItemNKAbr.SubItems.Add(vbNullString)
        HNumD = HWSuAbrBetrag
        LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
        ' The tenant's commercial flag HEhtMGewerbeMwStJN controls this column and, further down,
        ' which payment and balance rows are produced.
        If HEhtMGewerbeMwStJN Then
            HNumD = HWSuAbrVorSt
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
        Else
            LVItemNKAbr.SubItems.Add(vbNullString)
        End If

        ' UMLAGEAUSFALLWAGNIS IM EIGENTÜMER  X % 
175:    If HEhtMUmlAusf > 0 Then
            ' UMLAGEAUSFALLWAGNIS X % AUSGEBEN
            If HWSuAbrBetrag = 0 Then
                ' A zero total gets no surcharge. The row below is still printed with 0.00.
                Hilf1 = 0
            Else
                ' The surcharge keeps the sign of the total. For example, -1000.00 / 100 * 2 =
                ' -20.00 gives a new total of -1020.00.
                Hilf1 = HWSuAbrBetrag / 100 * HEhtMUmlAusf
                Hilf1 = System.Math.Round(Hilf1, 2)
            End If
            HWSuAbrBetrag = HWSuAbrBetrag + Hilf1
            HNumD = HEhtMUmlAusf
            LVItemNKAbr = ListViewNKAbr.Items.Add("Umlageausfallwagnis " & FunNumDru22(HNumD) & "%")
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            HNumD = Hilf1
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            LVItemNKAbr.SubItems.Add(vbNullString)
            ' A second total row shows the amount after the surcharge. This amount is also what
            ' goes to subitem 31.
            LVItemNKAbr = ListViewNKAbr.Items.Add("Summe")
            LVItemNKAbr.BackColor = System.Drawing.Color.WhiteSmoke
            LVItemNKAbr.ForeColor = System.Drawing.Color.Black
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            HNumD = HWSuAbrBetrag
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            LVItemNKAbr.SubItems.Add(vbNullString)
        End If

        ' ANTEIL MIETER NETTO
180:    LVItemEhtNr.SubItems(31).Text = HWSuAbrBetrag.ToString

        ' VORSTEUERABZUG GEWERBE
190:    If HEhtMGewerbeMwStJN Then
            ' VORSTEUERANTEIL
            LVItemNKAbr = ListViewNKAbr.Items.Add("abzgl. Vorsteueranteil")
            ' From here the net amount is adjusted by HWSuAbrVorSt. VAT at HVKtoMwStProzAllg is
            ' then added to give a gross amount, and the payments are compared with that gross
            ' amount.
            LVItemNKAbr.BackColor = System.Drawing.Color.LightGray
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            HNumD = HWSuAbrVorSt
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            LVItemNKAbr.SubItems.Add(vbNullString)

            ' IHR ANTEIL NETTO
            LVItemNKAbr = ListViewNKAbr.Items.Add("Ihr Anteil netto")
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            HWSuAbrBetrag = HWSuAbrBetrag + HWSuAbrVorSt
            HNumD = HWSuAbrBetrag
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            LVItemNKAbr.SubItems.Add(vbNullString)

            ' MEHRWERTSTEUER
            HNumD = HVKtoMwStProzAllg
            LVItemNKAbr = ListViewNKAbr.Items.Add(FunNumDru22(HNumD) & "% Mehrwertsteuer")
            LVItemNKAbr.BackColor = System.Drawing.Color.LightGray
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            ' VAT is computed on the adjusted net amount and rounded to cents. For example,
            ' -900.00 at 19 gives -171.00 and a gross amount of -1071.00.
            Hilf1 = HWSuAbrBetrag / 100 * HVKtoMwStProzAllg
            Hilf1 = System.Math.Round(Hilf1, 2)
            HNumD = Hilf1
            HWSuAbrBetrag = HWSuAbrBetrag + Hilf1
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            LVItemNKAbr.SubItems.Add(vbNullString)

            ' IHR ANTEIL BRUTTO
            LVItemNKAbr = ListViewNKAbr.Items.Add("Ihr Anteil brutto")
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            HNumD = HWSuAbrBetrag
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            LVItemNKAbr.SubItems.Add(vbNullString)
        End If

        ' EINZAHLUNGEN
210:    HText1 = "abzgl. Ihre Einzahlungen EUR"
        ' For non-commercial tenants the payments appear as a single amount.
        If Not HEhtMGewerbeMwStJN Then
            ' EINZAHLUNGEN VOR ABZÜGEN ANZEIGEN
            LVItemNKAbr = ListViewNKAbr.Items.Add(HText1)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            HNumD = HWEinzMLNKHz
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            HWSuAbrBetrag = HWSuAbrBetrag + HWEinzMLNKHz
            LVItemNKAbr.SubItems.Add(vbNullString)
        End If

        If HEhtMGewerbeMwStJN Then
            LVItemNKAbr = ListViewNKAbr.Items.Add(HText1)
            LVItemNKAbr.SubItems.Add("netto EUR ")
            ' Extracts the VAT contained in gross payments. For example, 1190.00 / 119 * 19 =
            ' 190.00, so the net amount shown is 1000.00. The full gross 1190.00 is added to the
            ' total.
            HWEinzMLNKHzMwSt = HWEinzMLNKHz / (100 + HVKtoMwStProzAllg) * HVKtoMwStProzAllg
            HWEinzMLNKHzMwSt = System.Math.Round(HWEinzMLNKHzMwSt, 2)
            HNumD = HWEinzMLNKHz - HWEinzMLNKHzMwSt
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            LVItemNKAbr.SubItems.Add("MwSt. EUR")
            HNumD = HWEinzMLNKHzMwSt
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            LVItemNKAbr.SubItems.Add(vbNullString)
            HNumD = HWEinzMLNKHz
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            HWSuAbrBetrag = HWSuAbrBetrag + HWEinzMLNKHz
            LVItemNKAbr.SubItems.Add(vbNullString)
        End If

        ' AUSLAGEN
230:    If HWAuslGut <> 0 Then
            HText1 = "abzgl. Ihre Einzahlungen für Auslagen"
            LVItemNKAbr = ListViewNKAbr.Items.Add(HText1)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            HNumD = HWAuslGut
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            HWSuAbrBetrag = HWSuAbrBetrag + HWAuslGut
            LVItemNKAbr.SubItems.Add(vbNullString)
        End If

        ' NACHZAHLUNG ODER GUTHABEN
        If HWSuAbrBetrag < 0 Then
            HText1 = "Nachzahlung"
        Else
            HText1 = "Guthaben"
        End If

        ' Both variants write the balance to subitem 29. The commercial one also splits it into
        ' net and VAT.
        If Not HEhtMGewerbeMwStJN Then
            LVItemNKAbr = ListViewNKAbr.Items.Add(HText1)
            LVItemNKAbr.BackColor = System.Drawing.Color.Gainsboro
            LVItemNKAbr.ForeColor = System.Drawing.Color.Black
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemNKAbr.SubItems.Add(vbNullString)
            HNumD = HWSuAbrBetrag
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemEhtNr.SubItems(29).Text = HWSuAbrBetrag.ToString
        End If

        If HEhtMGewerbeMwStJN Then
            LVItemNKAbr = ListViewNKAbr.Items.Add(HText1)
            LVItemNKAbr.BackColor = System.Drawing.Color.Gainsboro
            LVItemNKAbr.ForeColor = System.Drawing.Color.Black
            LVItemNKAbr.SubItems.Add("netto EUR ")
            ' Reuses HWEinzMLNKHzMwSt for the VAT contained in the balance. For example, a balance
            ' of 119.00 at 19 gives 19.00 VAT and 100.00 net.
            HWEinzMLNKHzMwSt = HWSuAbrBetrag / (100 + HVKtoMwStProzAllg) * HVKtoMwStProzAllg
            HWEinzMLNKHzMwSt = System.Math.Round(HWEinzMLNKHzMwSt, 2)
            HNumD = HWSuAbrBetrag - HWEinzMLNKHzMwSt
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            LVItemNKAbr.SubItems.Add("MwSt. EUR")
            HNumD = HWEinzMLNKHzMwSt
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            LVItemNKAbr.SubItems.Add(vbNullString)
            HNumD = HWSuAbrBetrag
            LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
            LVItemNKAbr.SubItems.Add(vbNullString)
            LVItemEhtNr.SubItems(29).Text = HWSuAbrBetrag.ToString
        End If

        ' LEERZEILE
        LVItemNKAbr = ListViewNKAbr.Items.Add(vbNullString)
        ' Adds an empty subitem for every column after the first, so the blank row spans the full
        ' width.
        For Z4 = 1 To ListViewNKAbr.Columns.Count - 1
            LVItemNKAbr.SubItems.Add(vbNullString)
        Next Z4

        ' TEXT: MIT SCHREIBEN VON EIGENTÜMER UND BANKVERBINDUNG
280:    SubAbr4AbschlussBankenMieter()

        ' NEUE VORAUSZAHLUNGEN MIETER
300:    If RadioAbr4NeueVorausJ.Checked Then
            ' Counts months inclusive of both ends. For example, a period from January to December
            ' gives 11 + 1 = 12.
            HEhtMonateAnzahl = 1 + DateDiff(DateInterval.Month, CDate(HWAbrVon), CDate(HWAbrBis))
            ' Reads back the net share stored in subitem 31 as text. With Option Strict Off it is
            ' converted implicitly, so that subitem must hold a number.
            Hilf1 = LVItemEhtNr.SubItems(31).Text
            Hilf1 = Hilf1 * (-1)
            Hilf1 = Hilf1 / HEhtMonateAnzahl
            ' Rounds up towards positive infinity. For example, -(-1030.00) / 12 = 85.83 becomes
            ' 86, and -(-1020.00) / 12 = 85 stays. A credit of 30.00 gives -2.5, which becomes
            ' Int(-2.5) + 1 = -2.
            If Hilf1 <> Int(Hilf1) Then
                Hilf1 = Int(Hilf1) + 1
            End If
            HText1 = "Die neuen Vorauszahlungen betragen monatlich EUR"
            HNumD = Hilf1
            LVItemNKAbr = ListViewNKAbr.Items.Add(HText1 & FunNumDru72(HNumD))
            For Z4 = 1 To ListViewNKAbr.Columns.Count - 1
                LVItemNKAbr.SubItems.Add(vbNullString)
            Next Z4
            ' Subitem 32 receives the new monthly amount.
            LVItemEhtNr.SubItems(32).Text = Hilf1.ToString
        End If

        ' UMSATZSTEUER-IDENTIFIKATIONSNUMMER DES GEWERBEMIETERS VERMIETERS
320:    If HEhtMGewerbeMwStJN And HObjUstIdNr <> Space(16) Then
            ' Printed only for commercial tenants, and only when the ID is not 16 blanks.
            HText1 = "Umsatzsteuer-IdNr. " & HObjUstIdNr
            LVItemNKAbr = ListViewNKAbr.Items.Add(HText1)
            For Z4 = 1 To ListViewNKAbr.Columns.Count - 1
                LVItemNKAbr.SubItems.Add(vbNullString)
            Next Z4
        End If

        SubAbr4AbschlussIhreZaehlerstaende()

        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAbr4AbschlussNKAbrMieter !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Takes the first 10 characters of the chosen entry and checks them with FunAlphaFeldPruefen.
    ''' A failed check only warns, and the selection still proceeds. HBK is the 1-based position of
    ''' the selected entry. The two calls that follow then refresh using it.
    ''' </summary>
    Private Sub CboAbr4Banken_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboAbr4Banken.SelectedIndexChanged
45:     On Error GoTo ErrorHandler
        ' ***** BANK AUSWAEHLEN

        HZwAlphaFeld = Microsoft.VisualBasic.Left(CboAbr4Banken.Items(CboAbr4Banken.SelectedIndex), 10)
        If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then
            MsgBox("IBAN fehlt in der gewählten Bank, siehe Stammdaten / Häuser / Banken ! ", MsgBoxStyle.Critical, HProgBez)
        End If

        HBK = CboAbr4Banken.SelectedIndex + 1
        SubBkAkt16Teil4()
        SubAbr4Woh1()

        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".CboAbr4Banken !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Closes every open file and this form, then returns to H5PAbr1.
    ''' </summary>
    Private Sub ButtonAbr4Zurueck_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonAbr4Zurueck.Click
        ' ***** PROGRAMMENDE

        FileClose()
        Me.Close()
        H5PAbr1.Show()
    End Sub

End Class
