' Builds the closing rows of the tenant planning list and a summary of all spending and receipts
' on the form's list views. SubWPla5AbschlussMieter adds the total rows, an optional surcharge row
' and the new advance payment per payment interval. It writes that payment into column 11 of the
' current unit row LVItemEhtNr and then calls SubWPla5AbschlussEMZahlung to append the bank or
' direct-debit details. SubWPla5ZusAusUndEin reads columns 11 to 15 of every unit row, totals them
' as receipts and sets them against the account totals. All three routines share form-level
' working fields such as HNumD, Hilf1, HText1 and the loop counters, so a value in one of these is
' not kept from one call to the next.
Imports System.Math
Partial Class H5PWPla5
    Inherits System.Windows.Forms.Form

    Private Sub SubWPla5AbschlussMieter()
        '**********************************************
        ' Mieter: Table Wohnung - Preiserhöhung ausfüllen
        ' und Abschluß
        '**********************************************
        Try
            ' Only tenant records ("M") get these rows. For any other value of HEhtEM nothing is
            ' added, the payment rows are skipped as well, and column 11 of the unit row is left
            ' unchanged.
            If HEhtEM <> "M" Then Return
170:
            LVItemWPla = ListViewWPla.Items.Add("Summe EUR")

            ' A lighter shade marks this total as an intermediate one when a surcharge row
            ' follows. Without a surcharge it is the final total and gets the darker shade used
            ' for final totals.
            If HEhtMUmlAusf > 0 Then
                LVItemWPla.BackColor = Color.WhiteSmoke
                LVItemWPla.ForeColor = Color.Black
            Else
                LVItemWPla.BackColor = Color.Gainsboro
                LVItemWPla.ForeColor = Color.Black
            End If
            ' The old sum, the new sum and HWSu1 go into the first, second and sixth value cells.
            ' The three empty cells in between keep these amounts under their columns.
            HNumD = HSuAlt : LVItemWPla.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuNeu : LVItemWPla.SubItems.Add(FunNumDru72(HNumD))
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            HNumD = HWSu1 : LVItemWPla.SubItems.Add(FunNumDru72(HNumD))


200:
            If HEhtMUmlAusf > 0 Then
                Hilf1 = 0
                If HWSu1 = 0 Then
                    Hilf1 = 0
                Else
                    ' The surcharge is the rate in percent of HWSu1, rounded to cents with
                    ' Math.Round. By default Math.Round rounds a half cent to the even neighbour.
                    ' Example: HWSu1 1234.50 at 2 % gives 24.69.
                    Hilf1 = (HWSu1 / 100) * HEhtMUmlAusf
                    Hilf1 = Round(Hilf1, 2)
                End If

210:
                HNumD = HEhtMUmlAusf
                ' The row label carries the rate itself. The computed amount goes into the same
                ' sixth cell as HWSu1 in the total rows.
                LVItemWPla = ListViewWPla.Items.Add("Umlageausfallwagnis " & FunNumDru22(HNumD) & "%")
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                HNumD = Hilf1 : LVItemWPla.SubItems.Add(FunNumDru72(HNumD))
                ' HWSu1 now includes the surcharge, so the second total row and the per-period
                ' payment below are based on the raised amount.
                HWSu1 = HWSu1 + Hilf1

270:
                LVItemWPla = ListViewWPla.Items.Add("Summe EUR")
                LVItemWPla.BackColor = Color.Gainsboro
                LVItemWPla.ForeColor = Color.Black
                HNumD = HSuAlt : LVItemWPla.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HSuNeu : LVItemWPla.SubItems.Add(FunNumDru72(HNumD))
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                HNumD = HWSu1 : LVItemWPla.SubItems.Add(FunNumDru72(HNumD))
            End If


300:
            ' Blank separator row. It is padded with one empty subitem per column after the first,
            ' so it has the same cell count as the data rows.
            LVItemWPla = ListViewWPla.Items.Add(vbNullString)
            For Z4 = 1 To ListViewWPla.Columns.Count - 1
                LVItemWPla.SubItems.Add(vbNullString)
            Next

350:
            ' The yearly amount is split by the chosen payment interval: by HMonateAnzahl for
            ' monthly, by a third of it for quarterly, and left unchanged for yearly. If none of
            ' the three buttons is checked, Hilf1 and HText1 keep whatever they held before.
            If RadioWPla5ZTm.Checked = True Then
                Hilf1 = HWSu1 / HMonateAnzahl
                HText1 = "monatlich "
            End If
            If RadioWPla5ZTv.Checked = True Then
                Hilf1 = HWSu1 / (HMonateAnzahl / 3)
                HText1 = "viertelj. "
            End If
            If RadioWPla5ZTj.Checked = True Then
                Hilf1 = HWSu1
                HText1 = "jährlich "
            End If
            ' Any fractional amount is raised to the next whole euro. Int floors, so this acts as
            ' a ceiling for negative values too. Example: 2469.19 over 12 months is 205.77 per
            ' month and becomes 206.
            If Hilf1 <> Int(Hilf1) Then Hilf1 = Int(Hilf1) + 1

            HText3 = "Die neuen Vorauszahlungen für " & HTextBkOderNkVoll _
             & " betragen " & HText1 & "EUR"
            HNumD = Hilf1 : HText3 = HText3 & FunNumDru72(HNumD)
400:
            LVItemWPla = ListViewWPla.Items.Add(HText3)
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)

            ' The rounded payment is stored in column 11 of the current unit row.
            ' SubWPla5ZusAusUndEin reads that column back with IsNumeric and CDec, so the text
            ' written here must stay parseable by them.
            LVItemEhtNr.SubItems(11).Text = Hilf1.ToString


            ' Bank rows are appended only after the payment sentence, so they end up at the bottom
            ' of the list.
            Call SubWPla5AbschlussEMZahlung()

        Catch ex As Exception
            ' Err.Erl reports the last numeric label passed (170, 200, 300 and so on), which shows
            ' the section that failed. After the message, FileClose closes all open files and End
            ' stops the whole application, so no caller ever sees the exception.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
             & ".SubWPla5AbschlussMieter!" & ControlChars.CrLf _
             & "Fehlerzeile = " & CStr(Err.Erl)

            Call SubFehlermeldung()

            FileClose()
            End
        End Try

    End Sub

    Private Sub SubWPla5AbschlussEMZahlung()
        '**********************************************
        ' Mieter: Bank- oder Lastschriftzahlung
        '**********************************************
40:

        Try
60:
            ' The own account is shown when the unit has no direct debit. The two Ifs test the
            ' same Boolean, so exactly one of the two blocks runs.
            If HEhtLastAbrJN = False Then
                ' The combo index is zero-based, so the bank number HBK is one higher, and no
                ' selection (-1) gives 0. HBK is set before SubBkAkt16Teil4 runs, and the HGewBk
                ' fields are read only after that call.
                HBK = CboWPla5Banken.SelectedIndex() + 1
                Call SubBkAkt16Teil4()
                HText1 = "Bankverbindung:"
                LVItemWPla = ListViewWPla.Items.Add(HText1)
                ' Every text row is padded with one empty subitem for each column after the first,
                ' so all rows have equal cell counts.
                For Z1 = 1 To ListViewWPla.Columns.Count - 1
                    LVItemWPla.SubItems.Add(vbNullString)
                Next
                HText1 = HGewBkBez
                LVItemWPla = ListViewWPla.Items.Add(HText1)
                For Z1 = 1 To ListViewWPla.Columns.Count - 1
                    LVItemWPla.SubItems.Add(vbNullString)
                Next
                HText1 = "IBAN " & HGewBkIBAN & Space(4)
                HText1 = HText1 & "BIC " & HGewBkBIC
                LVItemWPla = ListViewWPla.Items.Add(HText1)
                For Z1 = 1 To ListViewWPla.Columns.Count - 1
                    LVItemWPla.SubItems.Add(vbNullString)
                Next
                LVItemWPla = ListViewWPla.Items.Add("Kontoinhaber: " & HGewBkKtoInh)
                For Z1 = 1 To ListViewWPla.Columns.Count - 1
                    LVItemWPla.SubItems.Add(vbNullString)
                Next
                LVItemWPla = ListViewWPla.Items.Add(vbNullString)
                For Z1 = 1 To ListViewWPla.Columns.Count - 1
                    LVItemWPla.SubItems.Add(vbNullString)
                Next
            End If

80:
            ' With direct debit, the unit's own stored account (the HEhtLast fields) is shown
            ' instead of the combo choice. Only the bank name is trimmed.
            If HEhtLastAbrJN = True Then
                HText1 = "Der Lastschrifteinzug erfolgt vom Konto: "
                LVItemWPla = ListViewWPla.Items.Add(HText1)
                For Z1 = 1 To ListViewWPla.Columns.Count - 1
                    LVItemWPla.SubItems.Add(vbNullString)
                Next

                HText1 = Trim(HEhtLastBkBez)
                LVItemWPla = ListViewWPla.Items.Add(HText1)
                For Z1 = 1 To ListViewWPla.Columns.Count - 1
                    LVItemWPla.SubItems.Add(vbNullString)
                Next

                HText1 = "IBAN " & HEhtLastBkIBAN & Space(4)
                HText1 = HText1 & "BIC " & HEhtLastBkBIC
                LVItemWPla = ListViewWPla.Items.Add(HText1)
                For Z1 = 1 To ListViewWPla.Columns.Count - 1
                    LVItemWPla.SubItems.Add(vbNullString)
                Next

                HText1 = "Kontoinhaber: " & HEhtLastBkInh
                LVItemWPla = ListViewWPla.Items.Add(HText1)
                For Z1 = 1 To ListViewWPla.Columns.Count - 1
                    LVItemWPla.SubItems.Add(vbNullString)
                Next

                LVItemWPla = ListViewWPla.Items.Add(vbNullString)
                For Z1 = 1 To ListViewWPla.Columns.Count - 1
                    LVItemWPla.SubItems.Add(vbNullString)
                Next
            End If

        Catch ex As Exception
            ' This handler reports and ends the program the same way as the one in
            ' SubWPla5AbschlussMieter.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
             & ".SubWPla5AbschlussEMZahlung!" & ControlChars.CrLf _
             & "Fehlerzeile = " & CStr(Err.Erl)

            Call SubFehlermeldung()

            FileClose()
            End
        End Try

    End Sub

    Private Sub SubWPla5ZusAusUndEin()
        'ZusAusgaben und Einzahlungen - Plandaten je Monat

        Try

100:
110:
            ' The label, the close button and the list are each brought to the front, so they
            ' overlay whatever else the form shows.
            LblListViewZus.Visible = True
            LblListViewZus.BringToFront()
            LblListViewZus.Text = "Zusammenstellung aller Ausgaben und Einzahlungen"

            ButtonListViewZusEnde.Visible = True
            ButtonListViewZusEnde.BringToFront()

            ListViewZus.Visible = True
            ListViewZus.BringToFront()

            ListViewZus.Columns.Clear()
            ' A zero-width first column hides the item text. Every row therefore adds its visible
            ' content as subitems and leaves the item text empty.
            ListViewZus.Columns.Add(Nothing, 0)
            ListViewZus.Columns.Add("Konto-Nr.", HW126, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("Kontobezeichnung", HW176, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("Betrag EUR", HW111, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(Nothing, HW240)

            ListViewZus.Items.Clear()
            ' Removing the sorter keeps rows in insertion order, which the section headings and
            ' total rows depend on.
            ListViewZus.ListViewItemSorter = Nothing
            HSu1 = 0

120:
            ' Accounts 1 to 99 are checked. Only accounts whose TVKtoVer is at most 28 or at least
            ' 61 and whose planned amount is non-zero are listed as spending, and each of them is
            ' added to HSu1.
            For Z1 = 1 To 99
                HVKtoVer = TVKtoVer(Z1)
                If (HVKtoVer <= 28) Or (HVKtoVer >= 61) Then
                    Hilf1 = TVKtoWPla(Z1)
                    If Hilf1 = 0 Then
                    Else
                        LVItemZus = ListViewZus.Items.Add(vbNullString)
                        HFunAnz1 = Z1 : LVItemZus.SubItems.Add(FunAnz2N(HFunAnz1))
                        LVItemZus.SubItems.Add(TVKtoKurz(Z1))
                        HNumD = Hilf1 : LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                        HSu1 = HSu1 + Hilf1
                        LVItemZus.SubItems.Add(vbNullString)
                    End If
                End If
            Next

            ' For "E" objects, up to four further named sums are added as spending rows, each one
            ' only if it is non-zero.
            If HObjEM = "E" Then
                If HWPla4RueckSu1 <> 0 Then
                    LVItemZus = ListViewZus.Items.Add(vbNullString)
                    LVItemZus.SubItems.Add(vbNullString)
                    LVItemZus.SubItems.Add(HObjRueckBez1)
                    HNumD = HWPla4RueckSu1 : LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    HSu1 = HSu1 + HWPla4RueckSu1
                    LVItemZus.SubItems.Add(vbNullString)
                End If
                If HWPla4RueckSu2 <> 0 Then
                    LVItemZus = ListViewZus.Items.Add(vbNullString)
                    LVItemZus.SubItems.Add(vbNullString)
                    LVItemZus.SubItems.Add(HObjRueckBez2)
                    HNumD = HWPla4RueckSu2 : LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    HSu1 = HSu1 + HWPla4RueckSu2
                    LVItemZus.SubItems.Add(vbNullString)
                End If
                If HWPla4RueckSu3 <> 0 Then
                    LVItemZus = ListViewZus.Items.Add(vbNullString)
                    LVItemZus.SubItems.Add(vbNullString)
                    LVItemZus.SubItems.Add(HObjRueckBez3)
                    HNumD = HWPla4RueckSu3 : LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    HSu1 = HSu1 + HWPla4RueckSu3
                    LVItemZus.SubItems.Add(vbNullString)
                End If
                If HWPla4RueckSu4 <> 0 Then
                    LVItemZus = ListViewZus.Items.Add(vbNullString)
                    LVItemZus.SubItems.Add(vbNullString)
                    LVItemZus.SubItems.Add(HObjRueckBez4)
                    HNumD = HWPla4RueckSu4 : LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    HSu1 = HSu1 + HWPla4RueckSu4
                    LVItemZus.SubItems.Add(vbNullString)
                End If
            End If

            LVItemZus = ListViewZus.Items.Add(vbNullString)
            LVItemZus.BackColor = Color.Gainsboro
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add("Summe EUR")
            HNumD = HSu1 : LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            LVItemZus.SubItems.Add(vbNullString)

            LVItemZus = ListViewZus.Items.Add(vbNullString)
            For Z4 = 1 To ListViewZus.Columns.Count - 1
                LVItemZus.SubItems.Add(vbNullString)
            Next

140:
            ' Hilf4 collects the receipts of all units, while Hilf1 is reset for each unit.
            Hilf4 = 0
            Hilf1 = 0
            LVItemZus = ListViewZus.Items.Add(vbNullString)
            LVItemZus.BackColor = Color.LightGray
            LVItemZus.SubItems.Add("Einzahlungen")
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

160:
            ' Walks every unit row. LVItemEhtNr is reassigned here, so after this routine it
            ' points at the last unit, not at the one SubWPla5AbschlussMieter wrote to.
            For IndEhtAnf = 0 To ListViewEhtNr.Items.Count - 1 Step 1
                LVItemEhtNr = ListViewEhtNr.Items(IndEhtAnf)
                LVItemZus = ListViewZus.Items.Add(vbNullString)
                HText1 = LVItemEhtNr.SubItems(1).Text
                LVItemZus.SubItems.Add(HText1)
                HText1 = LVItemEhtNr.SubItems(4).Text
                LVItemZus.SubItems.Add(HText1)

170:
                ' Sums columns 11 to 15 of the unit row. Cells that are empty or not numeric are
                ' skipped, so they never reach CDec.
                Hilf1 = 0
                HText1 = LVItemEhtNr.SubItems(11).Text ' WP-Umlagen
                If IsNumeric(HText1) Then
                    HNumD = CDec(HText1)
                    Hilf1 = Hilf1 + HNumD
                End If
180:
                HText1 = LVItemEhtNr.SubItems(12).Text ' Nebenkosten 1
                If IsNumeric(HText1) Then
                    HNumD = CDec(HText1)
                    Hilf1 = Hilf1 + HNumD
                End If
                HText1 = LVItemEhtNr.SubItems(13).Text ' Nebenkosten 2
                If IsNumeric(HText1) Then
                    HNumD = CDec(HText1)
                    Hilf1 = Hilf1 + HNumD
                End If
                HText1 = LVItemEhtNr.SubItems(14).Text ' Nebenkosten 3
                If IsNumeric(HText1) Then
                    HNumD = CDec(HText1)
                    Hilf1 = Hilf1 + HNumD
                End If
                HText1 = LVItemEhtNr.SubItems(15).Text ' Nebenkosten 4
                If IsNumeric(HText1) Then
                    HNumD = CDec(HText1)
                    Hilf1 = Hilf1 + HNumD
                End If
                ' The columns hold amounts per payment interval. Multiplying by the months, or by
                ' months/3 for quarterly, gives the total over the plan period, and yearly amounts
                ' stay as they are. Example: 206 monthly over 12 months gives 2472.
                If RadioWPla5ZTm.Checked = True Then
                    Hilf1 = Hilf1 * HMonateAnzahl
                End If
                If RadioWPla5ZTv.Checked = True Then
                    Hilf1 = Hilf1 * (HMonateAnzahl / 3)
                End If

                HNumD = Hilf1 : LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                Hilf4 = Hilf4 + Hilf1
                LVItemZus.SubItems.Add(vbNullString)

            Next


250:
            LVItemZus = ListViewZus.Items.Add(vbNullString)
            LVItemZus.BackColor = Color.Gainsboro
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add("Summe EUR")
            HNumD = Hilf4 : LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            LVItemZus.SubItems.Add(vbNullString)

            LVItemZus = ListViewZus.Items.Add(vbNullString)
            For Z4 = 1 To ListViewZus.Columns.Count - 1
                LVItemZus.SubItems.Add(vbNullString)
            Next

260:
            LVItemZus = ListViewZus.Items.Add(vbNullString)
            LVItemZus.BackColor = Color.LightGray
            LVItemZus.SubItems.Add("Zusammenstellung")
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

            LVItemZus = ListViewZus.Items.Add(vbNullString)
            LVItemZus.SubItems.Add("alle Ausgaben")
            LVItemZus.SubItems.Add(vbNullString)
            HNumD = HSu1 : LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            LVItemZus.SubItems.Add(vbNullString)

            LVItemZus = ListViewZus.Items.Add(vbNullString)
            LVItemZus.SubItems.Add("alle Einzahlungen")
            LVItemZus.SubItems.Add(vbNullString)
            HNumD = Hilf4 : LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            LVItemZus.SubItems.Add(vbNullString)

            LVItemZus = ListViewZus.Items.Add(vbNullString)
            LVItemZus.BackColor = Color.Gainsboro
            ' When the totals are equal, the row is labelled Unterdeckung with an amount of 0.
            If Hilf4 > HSu1 Then
                HText1 = "Überdeckung"
            Else
                HText1 = "Unterdeckung"
            End If
            LVItemZus.SubItems.Add(HText1)
            LVItemZus.SubItems.Add(vbNullString)
            ' Negating spending minus receipts shows receipts minus spending: positive for a
            ' surplus, negative for a shortfall. Example: spending of 2400 and receipts of 2472
            ' give Überdeckung 72.00.
            HNumD = HSu1 - Hilf4
            HNumD = HNumD * -1
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            LVItemZus.SubItems.Add(vbNullString)

        Catch ex As Exception
            ' This handler reports and ends the program the same way as the one in
            ' SubWPla5AbschlussMieter.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
             & ".SubWPla5ZusAusUndEin!" & ControlChars.CrLf _
             & "Fehlerzeile = " & CStr(Err.Erl)

            Call SubFehlermeldung()

            FileClose()
            End
        End Try

    End Sub


End Class
