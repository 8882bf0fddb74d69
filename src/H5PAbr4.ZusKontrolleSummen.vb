' Builds check lists in the ListViewZus grid of the H5PAbr4 form. Two lists compare each account's
' amount with the amounts allocated from it, and a third lists the new prepayments per unit. The E
' variant of the totals check returns when HObjEM is "M", and the M variant and the prepayment
' list return when it is "E". Each routine shows the label and close button, rebuilds the columns
' from scratch and reads tables and fields filled earlier by other code. It then adds one row per
' entry and ends with a gray sum row. Any exception is reported through SubFehlermeldung, open
' files are closed and the application ends.
Option Strict Off
Option Explicit On

Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    Private Sub SubAbr4ZusKontrolleSummenE()
        '==========================================================================
        ' Anzeige der WEG-Verteilung Liste 4 Kontrolle Summen
        '
        ' Aufruf   Sub EinAbr4ZusKontrolleSummen in H5PAbr4
        '          Callgr. SubAbr4ZusKontrollePosis in H5PAbr4, Callgrp  SubAbr4ZusKontrolle in H5PAbr4
        ' ==========================================================================
        Try
            ' The E variant runs unless HObjEM is "M". SubAbr4ZusKontrolleSummenM uses the
            ' opposite test, so with "E" or "M" only one of the two fills the grid.
            If HObjEM = "M" Then Exit Sub

180:        LblListViewZus.Visible = True
            LblListViewZus.BringToFront()
            LblListViewZus.Text = "Kontrolle der Aufteilungen, nur Summen"
            ButtonListViewZusEnde.Visible = True
            ButtonListViewZusEnde.BringToFront()

            ' The grid is rebuilt on every call by clearing columns and items. Column 0 has width
            ' 0, so the key text passed to Items.Add stays hidden and the visible values sit in
            ' subitems 1 to 5.
            ListViewZus.Visible = True
            ListViewZus.BringToFront()
            ListViewZus.Columns.Clear()
            ListViewZus.Columns.Add(Nothing, 0)
            ListViewZus.Columns.Add("Konto-Nr.", HW75, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Kontobezeichnung", HW176, HorizontalAlignment.Left)
            ListViewZus.Columns.Add(HTextBkOderNkVoll & " EUR", HW140, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("aufgeteilt EUR", HW111, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Differenz EUR", HW111, HorizontalAlignment.Right)
            ListViewZus.Items.Clear()
            ' Removing any sorter left from an earlier list keeps rows in the order they are
            ' added, so each gray sum row stays below the rows it totals.
            ListViewZus.ListViewItemSorter = Nothing
            ' HEhtSu1 collects the account amounts and HEhtSu2 the allocated amounts. Both are
            ' shared fields, reset here and again before the reserves block.
            HEhtSu1 = 0
            HEhtSu2 = 0

190:        For Z1 = 1 To 99
                HVKtoVer = TVKtoVer(Z1)
                ' Accounts whose TVKtoVer value is above 28 and below 61 are left out of this
                ' list.
                If HVKtoVer > 28 And HVKtoVer < 61 Then Continue For

                Hilf1 = TVKtoAbr2(Z1, 1)
                Hilf2 = TVKtoAbr3(Z1)
                ' An account with neither an amount nor an allocation gets no row. An account with
                ' only one of them still shows, and its full amount appears as the difference.
                If Hilf1 = 0 And Hilf2 = 0 Then Continue For

                LVItemZus = ListViewZus.Items.Add(Z1.ToString)
                LVItemZus.SubItems.Add(Z1.ToString)
                LVItemZus.SubItems.Add(TVKtoKurz(Z1))
                HNumD = Hilf1
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = Hilf2
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                ' The difference is amount minus allocated. For example, 1,200.00 booked and
                ' 1,150.00 allocated gives 50.00; zero means the account was fully distributed.
                HNumD = Hilf1 - Hilf2
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HEhtSu1 = HEhtSu1 + Hilf1
                HEhtSu2 = HEhtSu2 + Hilf2
            Next Z1

            LVItemZus = ListViewZus.Items.Add("")
            LVItemZus.BackColor = System.Drawing.Color.Gainsboro
            LVItemZus.ForeColor = System.Drawing.Color.Black
            LVItemZus.SubItems.Add("")
            LVItemZus.SubItems.Add("Summe " & HTextBkOderNk2St)
250:        HNumD = HEhtSu1
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HEhtSu2
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HEhtSu1 - HEhtSu2
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            ' The totals are reset so the reserve rows below are summed on their own.
            HEhtSu1 = 0
            HEhtSu2 = 0
            LVItemZus = ListViewZus.Items.Add("")
            ' Blank spacer row: Columns.Count - 1 empty subitems plus the item text fill all six
            ' columns.
            For Z4 = 1 To ListViewZus.Columns.Count - 1
                LVItemZus.SubItems.Add("")
            Next Z4

            ' Gray row that relabels the columns for the reserves block below.
            LVItemZus = ListViewZus.Items.Add("")
            LVItemZus.BackColor = System.Drawing.Color.Gainsboro
            LVItemZus.ForeColor = System.Drawing.Color.Black
            LVItemZus.SubItems.Add("")
            LVItemZus.SubItems.Add("Rücklagen")
            LVItemZus.SubItems.Add("Zuführung EUR")
            LVItemZus.SubItems.Add("aufgeteilt EUR")
            LVItemZus.SubItems.Add("Differenz EUR")

300:        Hilf1 = HAbr2RueckSu1 * (-1)
            ' The reserve addition HAbr2RueckSu1 has its sign flipped before it is compared with
            ' the allocation in slot 101. For example, HAbr2RueckSu1 = -500 and TVKtoAbr3(101) =
            ' 500 give a difference of 0. Slots 102 to 104 pair with HAbr2RueckSu2 to
            ' HAbr2RueckSu4 in the same way.
            Hilf2 = TVKtoAbr3(101)
            ' A reserve row appears when either side is nonzero, the same rule as for accounts.
            If Hilf1 <> 0 Or Hilf2 <> 0 Then
                LVItemZus = ListViewZus.Items.Add("")
                LVItemZus.SubItems.Add("")
                LVItemZus.SubItems.Add(HObjRueckBez1)
                HNumD = Hilf1
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = Hilf2
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = Hilf1 - Hilf2
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HEhtSu1 = HEhtSu1 + Hilf1
                HEhtSu2 = HEhtSu2 + Hilf2
            End If

320:        Hilf1 = HAbr2RueckSu2 * (-1)
            Hilf2 = TVKtoAbr3(102)
            If Hilf1 <> 0 Or Hilf2 <> 0 Then
                LVItemZus = ListViewZus.Items.Add(Z1.ToString)
                LVItemZus.SubItems.Add("")
                LVItemZus.SubItems.Add(HObjRueckBez2)
                HNumD = Hilf1
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = Hilf2
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = Hilf1 - Hilf2
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HEhtSu1 = HEhtSu1 + Hilf1
                HEhtSu2 = HEhtSu2 + Hilf2
            End If

330:        Hilf1 = HAbr2RueckSu3 * (-1)
            Hilf2 = TVKtoAbr3(103)
            If Hilf1 <> 0 Or Hilf2 <> 0 Then
                LVItemZus = ListViewZus.Items.Add(Z1.ToString)
                LVItemZus.SubItems.Add("")
                LVItemZus.SubItems.Add(HObjRueckBez3)
                HNumD = Hilf1
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = Hilf2
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = Hilf1 - Hilf2
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HEhtSu1 = HEhtSu1 + Hilf1
                HEhtSu2 = HEhtSu2 + Hilf2
            End If

340:        Hilf1 = HAbr2RueckSu4 * (-1)
            Hilf2 = TVKtoAbr3(104)
            If Hilf1 <> 0 Or Hilf2 <> 0 Then
                LVItemZus = ListViewZus.Items.Add(Z1.ToString)
                LVItemZus.SubItems.Add("")
                LVItemZus.SubItems.Add(HObjRueckBez4)
                HNumD = Hilf1
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = Hilf2
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = Hilf1 - Hilf2
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HEhtSu1 = HEhtSu1 + Hilf1
                HEhtSu2 = HEhtSu2 + Hilf2
            End If

            ' The gray total covers only the reserve rows. Reserves that got no row are zero on
            ' both sides, so leaving them out does not change it.
            LVItemZus = ListViewZus.Items.Add("")
            LVItemZus.BackColor = System.Drawing.Color.Gainsboro
            LVItemZus.ForeColor = System.Drawing.Color.Black
            LVItemZus.SubItems.Add("")
            LVItemZus.SubItems.Add("Summe Rücklagen")
            HNumD = HEhtSu1
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HEhtSu2
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HEhtSu1 - HEhtSu2
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))

        Catch ex As Exception
            ' Err.Erl gives the most recently passed numeric line label, such as 190 inside the
            ' account loop, so the message names the block that failed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4ZusKontrolleSummenE !" & vbNewLine _
                & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()
            ' After the message, files opened with FileOpen are closed and End stops the
            ' application, so an error here never returns to the caller.
            FileClose()
            End
        End Try

    End Sub

    Private Sub SubAbr4ZusKontrolleSummenM()
        '==========================================================================
        ' Anzeige der WEG-Verteilung Liste 4 Kontrolle Summen
        '
        ' Aufruf   Sub EinAbr4ZusKontrolleSummen in H5PAbr4
        '          Callgr. SubAbr4ZusKontrollePosis in H5PAbr4, Callgrp  SubAbr4ZusKontrolle in H5PAbr4
        ' ==========================================================================
        Try
            ' Mirror of the test in the E variant: this list is built unless HObjEM is "E".
            If HObjEM = "E" Then Exit Sub

180:        LblListViewZus.Visible = True
            LblListViewZus.BringToFront()
            LblListViewZus.Text = "Kontrolle der Aufteilungen, nur Summen"
            ButtonListViewZusEnde.Visible = True
            ButtonListViewZusEnde.BringToFront()

            ListViewZus.Visible = True
            ListViewZus.BringToFront()
            ListViewZus.Columns.Clear()
            ListViewZus.Columns.Add(Nothing, 0)
            ListViewZus.Columns.Add("Konto-Nr.", HW75, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Kontobezeichnung", HW176, HorizontalAlignment.Left)
            ListViewZus.Columns.Add(HTextBkOderNkVoll & " EUR", HW140, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("aufgeteilt EUR", HW111, HorizontalAlignment.Right)
            ' Unlike the E variant, there is an extra Leerstand column filled from TVKtoAbrL, and
            ' there is no reserves block.
            ListViewZus.Columns.Add("Leerstand EUR", HW111, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Differenz EUR", HW111, HorizontalAlignment.Right)
            ListViewZus.Items.Clear()
            ListViewZus.ListViewItemSorter = Nothing
            ' Three running totals are kept here: amount, allocated and Leerstand.
            HEhtSu1 = 0
            HEhtSu2 = 0
            HEhtSu3 = 0

190:        For Z1 = 1 To 99
                HVKtoVer = TVKtoVer(Z1)
                If HVKtoVer > 28 And HVKtoVer < 61 Then Continue For

                Hilf1 = TVKtoAbr2(Z1, 1)
                Hilf2 = TVKtoAbr3(Z1)
                Hilf3 = TVKtoAbrL(Z1)
                ' A row is shown if any of the three values is nonzero.
                If Hilf1 = 0 And Hilf2 = 0 And Hilf3 = 0 Then Continue For

                LVItemZus = ListViewZus.Items.Add(Z1.ToString)
                LVItemZus.SubItems.Add(Z1.ToString)
                LVItemZus.SubItems.Add(TVKtoKurz(Z1))
                HNumD = Hilf1
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = Hilf2
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = Hilf3
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                ' The difference subtracts both the allocated and the Leerstand amounts. For
                ' example, 1,000.00 - 800.00 - 150.00 leaves 50.00 not yet assigned.
                HNumD = Hilf1 - Hilf2 - Hilf3
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HEhtSu1 = HEhtSu1 + Hilf1
                HEhtSu2 = HEhtSu2 + Hilf2
                HEhtSu3 = HEhtSu3 + Hilf3
            Next Z1

            LVItemZus = ListViewZus.Items.Add("")
            LVItemZus.BackColor = System.Drawing.Color.Gainsboro
            LVItemZus.ForeColor = System.Drawing.Color.Black
            LVItemZus.SubItems.Add("")
            LVItemZus.SubItems.Add("Summe " & HTextBkOderNk2St)
250:        HNumD = HEhtSu1
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HEhtSu2
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HEhtSu3
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            ' The sum row's difference is computed from the totals, so it matches the sum of the
            ' row differences.
            HNumD = HEhtSu1 - HEhtSu2 - HEhtSu3
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4ZusKontrolleSummenM !" _
                & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub SubAbr4ZusNeueVoraus()
        ' ==========================================================================
        ' Liste der geänderten Vorauszahlungen füllen
        ' Aufruf   Sub EinAbr4Zus im Module H5PAbr4
        '          Callgr. SubAbr4POSTENKontoZ in H5PAbr4
        '       Aufruf in EigAbr4 in H5PAbr4 Callgrp Besa1
        ' ==========================================================================
23:     Try
            ' The prepayment list is built only when HObjEM is not "E".
            If HObjEM = "E" Then Exit Sub

            ' Without the prepayment option set to Ja, the list is refused with a message box of
            ' style 16 (critical icon, OK button), and the grid is left as it was.
            If RadioAbr4NeueVorausJ.Checked = False Then
                MsgBox("Aufruf nur gültig mit der Markierung >Zeile Vorauszahlung = Ja<", 16, HProgBez)
                Exit Sub
            End If
            ' Hilf1 is the running total of the prepayments listed.
            Hilf1 = 0

            LblListViewZus.Visible = True
            LblListViewZus.BringToFront()
            LblListViewZus.Text = "Liste der neuen Vorauszahlungen für " & HTextBkOderNkVoll
            ButtonListViewZusEnde.Visible = True
            ButtonListViewZusEnde.BringToFront()
            ListViewZus.Columns.Add(Nothing, 0)
            ListViewZus.Visible = True
            ListViewZus.BringToFront()
            ListViewZus.Columns.Clear()
            ' Column 0 has width 0 and receives the first subitem of each source row. The last,
            ' untitled column only pads the grid.
            ListViewZus.Columns.Add(Nothing, 0)
            ListViewZus.Columns.Add("Woh.", HW57, HorizontalAlignment.Center)
            ListViewZus.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("neue Vorauszahlungen EUR", HW200, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(Nothing, HW330)
            ListViewZus.Items.Clear()
            ListViewZus.ListViewItemSorter = Nothing
            Hilf1 = 0

            ' BeginUpdate suspends repainting while the rows are added, and EndUpdate below
            ' redraws the grid once.
            ListViewZus.BeginUpdate()

120:        For IndEhtAnf = 0 To CShort(ListViewEhtNr.Items.Count - 1)

122:            LVItemEhtNr = ListViewEhtNr.Items(IndEhtAnf)
                ' Each unit row of ListViewEhtNr is copied: subitems 0, 1 and 4 fill the hidden
                ' key, Woh. and Alpha-Code columns. A source row with fewer than 33 subitems
                ' throws at subitem 32, and the Catch block then ends the program.
                HText1 = LVItemEhtNr.SubItems(0).Text
                LVItemZus = ListViewZus.Items.Add(HText1)
                HText1 = LVItemEhtNr.SubItems(1).Text
                LVItemZus.SubItems.Add(HText1)
                HText1 = LVItemEhtNr.SubItems(4).Text
                LVItemZus.SubItems.Add(HText1)
150:            HText1 = LVItemEhtNr.SubItems(32).Text
                ' Only numeric text is converted with CDec and added to the total. Empty or other
                ' text leaves the cell blank, so source values "120" and "" give a total of 120.
                If IsNumeric(HText1) Then
                    HNumD = CDec(HText1)
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Hilf1 = Hilf1 + HNumD
                Else
                    LVItemZus.SubItems.Add("")
                End If
                ' The empty padding cell completes the row so every row has all five columns.
                LVItemZus.SubItems.Add("")
            Next IndEhtAnf

            ' With no unit rows the loop runs 0 To -1, zero times, and this sum row shows 0.
            LVItemZus = ListViewZus.Items.Add("")
            LVItemZus.BackColor = System.Drawing.Color.Gainsboro
            LVItemZus.ForeColor = System.Drawing.Color.Black
            LVItemZus.SubItems.Add("")
            LVItemZus.SubItems.Add("Summe EUR")
250:        HNumD = Hilf1
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            LVItemZus.SubItems.Add("")

            ListViewZus.EndUpdate()
            Cursor = System.Windows.Forms.Cursors.Default

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4ZusNeueVoraus !" & vbNewLine _
                & "Fehlerzeile = " & Err.Erl
            ' Same error path as above: the routine name and the last line label are reported,
            ' files are closed and the program ends.
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

End Class
