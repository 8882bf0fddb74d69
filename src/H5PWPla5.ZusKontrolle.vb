' Builds two check tables in the shared ListViewZus that compare each account's planned amount
' with what was actually distributed. The per-unit view groups qualifying accounts 1 to 99 four at
' a time and shows each unit's share per account. Below those shares come the distributed sum, the
' planned amount and their difference, followed by the same check for the four reserve accounts
' 101 to 104. The totals view lists one row per account with planned amount, distributed amount
' and difference, then the reserves against their allocations. Both routines read shared arrays
' (TVKtoVer, TVKtoWPla, TVKtoEht, TVKtoAbr3, TVKtoKurz) and object fields, which must be filled
' before either is called.
Partial Friend Class H5PWPla5
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"

#End Region

#Region "Unterprogramm SubWPla5ZusKontrolleWoh"

    ''' <summary>
    ''' Fills ListViewZus with blocks of at most four accounts each, then adds a reserve block
    ''' unless HObjEM is "M". TAuftVKtoNr4 holds the account numbers of the current block and
    ''' TAuftVKtoSu4 the running distributed sums for the same slots.
    ''' </summary>
    Private Sub SubWPla5ZusKontrolleWohnungen()

        ' On any error, the Catch below reports the error and ends the whole program, so a failure
        ' here never returns to the caller.
        Try

180:
            LblListViewZus.Visible = True
            LblListViewZus.BringToFront()
            LblListViewZus.Text = "Kontrolle der Aufteilungen für alle Wohnungen"

            ButtonListViewZusEnde.Visible = True
            ButtonListViewZusEnde.BringToFront()

            ListViewZus.Visible = True
            ListViewZus.BringToFront()
            ' Columns are cleared because the totals routine uses the same ListViewZus with a
            ' different column layout.
            ListViewZus.Columns.Clear()

            ' Column 0 has width 0, so each item's own text stays hidden and all visible values go
            ' into subitems.
            ListViewZus.Columns.Add(vbNullString, 0)
            ListViewZus.Columns.Add(vbNullString, HW75, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(vbNullString, HW126, HorizontalAlignment.Left)
            ' The four account columns only carry the generic heading "Konto EUR". Each block's
            ' Gainsboro header row writes the actual account short names above its values.
            ListViewZus.Columns.Add("Konto EUR", HW140, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Konto EUR", HW140, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Konto EUR", HW140, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Konto EUR", HW140, HorizontalAlignment.Right)

            ListViewZus.Items.Clear()

            ' Slots 1 to 4 must start at zero. A slot left at 0 counts as "no account" in every
            ' later loop and gives an empty cell.
            For Z1 = 1 To 4
                TAuftVKtoNr4(Z1) = 0
                TAuftVKtoSu4(Z1) = 0
            Next Z1
            ' Z1 counts how many slots of the current block are filled, from 0 to 4.
            Z1 = 0

200:
            For ZVKto1 = 1 To 99

                ' Only accounts whose TVKtoVer value is 28 or lower, or 61 or higher, take part.
                ' The totals routine uses the same filter.
                If TVKtoVer(ZVKto1) <= 28 Or TVKtoVer(ZVKto1) >= 61 Then
                    ' Accounts with a planned amount of 0 are left out even when they pass the
                    ' filter, so they never take up a slot.
                    If TVKtoWPla(ZVKto1) <> 0 Then
                        Z1 = Z1 + 1
                        TAuftVKtoNr4(Z1) = ZVKto1
                    End If
                End If

220:
                ' A block is written once four slots are full, or at the last account when at
                ' least one slot is filled. Example: with six qualifying accounts, the first block
                ' shows four of them. The second block is flushed at account 99 with two accounts
                ' and two empty columns. With none, nothing is written.
                If Z1 = 4 Or (Z1 > 0 And ZVKto1 = 99) Then

                    'Spaltenüberschriften addieren -----------------------------------------------------------------:
                    LVItemZus = ListViewZus.Items.Add(vbNullString)
                    LVItemZus.BackColor = Color.Gainsboro
                    LVItemZus.ForeColor = Color.Black
                    LVItemZus.SubItems.Add("Woh.")
                    LVItemZus.SubItems.Add("Alpha-Code")
                    'Wohnungsschlüssel + Kontonr.

240:
                    ' The header row puts each slot's trimmed short name above its column, and an
                    ' empty cell for unused slots.
                    For Z2 = 1 To 4
                        HVKtoNr = TAuftVKtoNr4(Z2)
                        If HVKtoNr > 0 Then
                            LVItemZus.SubItems.Add(Trim$(TVKtoKurz(HVKtoNr)))
                        Else
                            LVItemZus.SubItems.Add(vbNullString)
                        End If
                    Next Z2

                    'EhtNr. auflisten --------------------------------------------------------------------------------:
260:
                    ' One row per entry in ListViewEhtNr. Subitem 1 supplies the unit number and
                    ' subitem 4 the short description.
                    For IndEhtAnf = 0 To ListViewEhtNr.Items.Count - 1

                        LVItemEhtNr = ListViewEhtNr.Items(IndEhtAnf)

                        'EhtNr. + EhtKurzBez.:
                        LVItemZus = ListViewZus.Items.Add(vbNullString)
                        LVItemZus.SubItems.Add(LVItemEhtNr.SubItems(1).Text)
                        LVItemZus.SubItems.Add(LVItemEhtNr.SubItems(4).Text)

                        For Z2 = 1 To 4

                            HVKtoNr = TAuftVKtoNr4(Z2)
                            If HVKtoNr > 0 Then
                                ' The second index of TVKtoEht is the unit's position in
                                ' ListViewEhtNr, so the shares line up with units only while that
                                ' list keeps the same order as the array.
                                HNumD = TVKtoEht(HVKtoNr, IndEhtAnf)
                                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                                ' The slot's distributed sum grows with every unit row and feeds
                                ' the "Summe aufgeteilt" and difference rows of this block.
                                TAuftVKtoSu4(Z2) = TAuftVKtoSu4(Z2) + HNumD
                            Else
                                LVItemZus.SubItems.Add(vbNullString)
                            End If

                        Next Z2

                    Next IndEhtAnf

                    'Summe aufgeteilt auflisten ----------------------------------------------------------------------:
300:
                    'Linie:
                    LVItemZus = ListViewZus.Items.Add(vbNullString)
                    LVItemZus.BackColor = Color.WhiteSmoke
                    LVItemZus.ForeColor = Color.Black
                    LVItemZus.SubItems.Add(vbNullString)
                    LVItemZus.SubItems.Add("Summe aufgeteilt")

320:
                    ' Shows the slot sums collected over all unit rows of the block.
                    For Z2 = 1 To 4
                        HVKtoNr = TAuftVKtoNr4(Z2)
                        If HVKtoNr > 0 Then
                            HNumD = TAuftVKtoSu4(Z2)
                            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                        Else
                            LVItemZus.SubItems.Add(vbNullString)
                        End If
                    Next Z2

                    'Ausgabe auflisten -------------------------------------------------------------------------------:
                    LVItemZus = ListViewZus.Items.Add(vbNullString)
                    LVItemZus.SubItems.Add(vbNullString)
                    LVItemZus.SubItems.Add("Ausgabe EUR")

350:
                    ' "Ausgabe EUR" is the account's planned amount from TVKtoWPla, which is what
                    ' the distribution is checked against.
                    For Z2 = 1 To 4
                        HVKtoNr = TAuftVKtoNr4(Z2)
                        If HVKtoNr > 0 Then
                            HNumD = TVKtoWPla(HVKtoNr)
                            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                        Else
                            LVItemZus.SubItems.Add(vbNullString)
                        End If
                    Next Z2

                    'Differenz auflisten -----------------------------------------------------------------------------:
                    'Linie:
                    LVItemZus = ListViewZus.Items.Add(vbNullString)
                    LVItemZus.BackColor = Color.Gainsboro
                    LVItemZus.ForeColor = Color.Black
                    LVItemZus.SubItems.Add(vbNullString)
                    LVItemZus.SubItems.Add("Differenz EUR")

380:
                    For Z2 = 1 To 4
                        HVKtoNr = TAuftVKtoNr4(Z2)
                        If HVKtoNr > 0 Then
                            ' "- +" is a subtraction of a unary plus, so the result is planned
                            ' amount minus distributed sum. Example: 1200.00 planned and 1150.00
                            ' distributed gives 50.00, and 0.00 means fully distributed.
                            HNumD = TVKtoWPla(HVKtoNr) - + TAuftVKtoSu4(Z2)    '15.04.2008
                            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                        Else
                            LVItemZus.SubItems.Add(vbNullString)
                        End If
                    Next Z2

                    'Leerzeile -------------------------------------------------------------------------------------------:
                    LVItemZus = ListViewZus.Items.Add(vbNullString)
                    ' The blank row separates this block from the next one and fills every column
                    ' with an empty cell.
                    LVItemZus.SubItems.Add(vbNullString)
                    LVItemZus.SubItems.Add(vbNullString)
                    For Z2 = 1 To 4
                        LVItemZus.SubItems.Add(vbNullString)
                    Next Z2

                    ' Slots are cleared and Z1 is reset to 0 after each block, so the next
                    ' qualifying account starts again in slot 1 with a zero sum.
                    Z1 = 1
                    Do
                        TAuftVKtoNr4(Z1) = 0
                        TAuftVKtoSu4(Z1) = 0
                        Z1 = Z1 + 1
                    Loop Until Z1 > 4
                    Z1 = 0
                End If

            Next ZVKto1

            'Differenz für Rückstellungen auflisten -----------------------------------------------------------------:
400:
            ' When HObjEM is "M", no reserve block is shown. Otherwise accounts 101 to 104 are
            ' checked against the planned reserve allocations.
            If HObjEM <> "M" Then

                'Rücklagen:
                'Kopfzeile eröffnen -------------------------------------------------------------------------------:
                'Linie:
                Hilf1 = 0
                ' Hilf1 to Hilf4 collect the distributed totals of reserves 1 to 4 over all units.
                Hilf2 = 0
                Hilf3 = 0
                Hilf4 = 0

                ' The reserve header uses the object's reserve names HObjRueckBez1 to
                ' HObjRueckBez4 in place of account short names.
                LVItemZus = ListViewZus.Items.Add(vbNullString)
                LVItemZus.SubItems.Add("Woh.")
                'Sonderzeichen Scheckblatt:
                LVItemZus.BackColor = Color.Gainsboro
                LVItemZus.ForeColor = Color.Black
                LVItemZus.SubItems.Add("Alpha-Code")
                LVItemZus.SubItems.Add(HObjRueckBez1)
                LVItemZus.SubItems.Add(HObjRueckBez2)
                LVItemZus.SubItems.Add(HObjRueckBez3)
                LVItemZus.SubItems.Add(HObjRueckBez4)

                'EhtNr. --------------------------------------------------------------------------------------------:
                For IndEhtAnf = 0 To ListViewEhtNr.Items.Count - 1

                    LVItemEhtNr = ListViewEhtNr.Items(IndEhtAnf)

                    'EhtNr./EhtKurzBez.:
                    LVItemZus = ListViewZus.Items.Add(vbNullString)
                    LVItemZus.SubItems.Add(LVItemEhtNr.SubItems(1).Text)
                    LVItemZus.SubItems.Add(LVItemEhtNr.SubItems(4).Text)
                    'Ausgabe auflisten:
                    HNumD = TVKtoEht(101, IndEhtAnf)
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Hilf1 = Hilf1 + HNumD
                    HNumD = TVKtoEht(102, IndEhtAnf)
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Hilf2 = Hilf2 + HNumD
                    HNumD = TVKtoEht(103, IndEhtAnf)
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Hilf3 = Hilf3 + HNumD
                    HNumD = TVKtoEht(104, IndEhtAnf)
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Hilf4 = Hilf4 + HNumD

                Next IndEhtAnf

                'Summe aufgeteilt:
                LVItemZus = ListViewZus.Items.Add(vbNullString)
                LVItemZus.BackColor = Color.WhiteSmoke
                LVItemZus.ForeColor = Color.Black
                LVItemZus.SubItems.Add(vbNullString)
                LVItemZus.SubItems.Add("Summe aufgeteilt")
                ' Shows the four distributed reserve totals gathered in the unit loop.
                HNumD = Hilf1
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = Hilf2
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = Hilf3
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = Hilf4
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))

                'Zuführung auflisten:
                LVItemZus = ListViewZus.Items.Add(vbNullString)
                LVItemZus.SubItems.Add(vbNullString)
                LVItemZus.SubItems.Add("Zuführung")
                ' "Zuführung" is the planned allocation per reserve, taken from HWPla4RueckSu1 to
                ' HWPla4RueckSu4.
                HNumD = HWPla4RueckSu1
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HWPla4RueckSu2
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HWPla4RueckSu3
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HWPla4RueckSu4
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))

                'Differenz auflisten:
                'Linie:
                LVItemZus = ListViewZus.Items.Add(vbNullString)
                LVItemZus.BackColor = Color.Gainsboro
                LVItemZus.ForeColor = Color.Black
                LVItemZus.SubItems.Add(vbNullString)
                LVItemZus.SubItems.Add("Differenz")
                ' Differences here are allocation minus distributed total. Example: an allocation
                ' of 500.00 with 480.00 distributed shows 20.00.
                HNumD = HWPla4RueckSu1 - Hilf1
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HWPla4RueckSu2 - Hilf2
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HWPla4RueckSu3 - Hilf3
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HWPla4RueckSu4 - Hilf4
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))

            End If

        Catch ex As Exception
            ' Err.Erl returns the last numeric label passed before the error (180, 200, 220 and so
            ' on), so the message points to the section that failed. FileClose and End then close
            ' all open files and terminate the application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWPla5ZusKontrolleWoh!" & vbNewLine & "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            'Datei schließen:
            FileClose()
            End

        End Try

    End Sub

#End Region

#Region "Unterprogramm SubWPla5ZusKontrolleSummen"
    'Kopfzeilen: 
    'Konto-Nr. KontoBez.    Summe EUR   Aufgeteilt EUR  Abweichung EUR

    Private Sub SubWPla5ZusKontrolleSummen()

        ' Fills ListViewZus with one row per qualifying account plus a total row, then adds a
        ' reserve section unless HObjEM is "M". HEhtSu1 and HEhtSu2 are reused as running totals
        ' and reset before each section.
        Try

180:
            LblListViewZus.Visible = True
            LblListViewZus.BringToFront()
            ' The label text tells the user that this table shows only totals, not the split per
            ' unit.
            LblListViewZus.Text = "Kontrolle der Aufteilungen, nur Summen"

            ButtonListViewZusEnde.Visible = True
            ButtonListViewZusEnde.BringToFront()

            ListViewZus.Visible = True
            ListViewZus.BringToFront()
            ListViewZus.Columns.Clear()

            ListViewZus.Columns.Add(vbNullString, 0)
            ListViewZus.Columns.Add("Konto-Nr.", HW75, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Kontobezeichnung", HW176, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("Summe EUR", HW111, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("aufgeteilt EUR", HW111, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Differenz EUR", HW111, HorizontalAlignment.Right)
            ' The last column has no heading and only widens the table, so every data row adds an
            ' empty subitem for it.
            ListViewZus.Columns.Add(vbNullString, HW240)

            ListViewZus.Items.Clear()
            ' Removing the sorter keeps rows in insertion order, so total and header rows stay
            ' below or above the rows they belong to.
            ListViewZus.ListViewItemSorter = Nothing

            ' HEhtSu1 adds up planned amounts and HEhtSu2 adds up distributed amounts over the
            ' listed accounts.
            HEhtSu1 = 0
            HEhtSu2 = 0

190:
            ' Accounts 1 to 99 are checked in ascending order, which is also the row order.
            For Z1 = 1 To 99
                HVKtoVer = TVKtoVer(Z1)

                ' Same TVKtoVer filter as the per-unit check, so both tables cover the same set of
                ' accounts.
                If HVKtoVer <= 28 Or HVKtoVer >= 61 Then
                    Hilf1 = TVKtoWPla(Z1)
                    ' TVKtoAbr3 supplies the distributed amount of the account, compared below
                    ' with the planned amount from TVKtoWPla.
                    Hilf2 = TVKtoAbr3(Z1)
                    'Differenz auflisten:
                    If Hilf1 <> 0 Or Hilf2 <> 0 Then

                        ' The item text (the account number) sits in the hidden zero-width column,
                        ' and the visible account number is added again as the first subitem.
                        LVItemZus = ListViewZus.Items.Add(Z1.ToString)
                        LVItemZus.SubItems.Add(Z1.ToString)
                        'Alphacode VerteilerGrp:
                        LVItemZus.SubItems.Add(TVKtoKurz(Z1))
                        HNumD = Hilf1
                        LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                        HEhtSu1 = HEhtSu1 + Hilf1
                        HNumD = Hilf2
                        LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                        HEhtSu2 = HEhtSu2 + Hilf2
                        ' Difference is planned minus distributed. Example: 800.00 planned and
                        ' 800.00 distributed gives 0.00. An account with both values 0 never
                        ' reaches this row.
                        HNumD = Hilf1 - Hilf2
                        LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                        LVItemZus.SubItems.Add(vbNullString)

                    End If
                End If

            Next Z1

            'Summenzeile ---------------------------------------------------------------------------------------------:
            'Linie:
            LVItemZus = ListViewZus.Items.Add(vbNullString)
            'Sonderzeichen Scheckblatt:
            LVItemZus.BackColor = Color.Gainsboro
            LVItemZus.ForeColor = Color.Black
            LVItemZus.SubItems.Add(vbNullString)
            ' The total row's label is completed with the text in HTextBkOderNk2St.
            LVItemZus.SubItems.Add("Summe " & HTextBkOderNk2St)

250:
            'Ausgabe auflisten:
            HNumD = HEhtSu1
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HEhtSu2
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            ' The total difference equals the sum of all row differences above, because both
            ' totals come from the same listed rows.
            HNumD = HEhtSu1 - HEhtSu2
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            LVItemZus.SubItems.Add(vbNullString)

            'Leerzeile für Abrechnung der Kosten ohne Aufteilungsschlüssel:
            If HObjEM <> "M" Then
                'Abrechnung der Kosten ohne Aufteilungsschlüssel:
                HEhtSu1 = 0
                ' The totals are reset here so the reserve total row counts only the four
                ' reserves.
                HEhtSu2 = 0

                'Linie:
                LVItemZus = ListViewZus.Items.Add(vbNullString)
                ' This loop adds empty subitems for every visible column to build a blank spacer
                ' row.
                For Z4 = 1 To ListViewZus.Columns.Count - 1
                    LVItemZus.SubItems.Add(vbNullString)
                Next Z4

                'Rücklagen:
                'Kopfzeile eröffnen -------------------------------------------------------------------------------:
300:
                'Linie:
                LVItemZus = ListViewZus.Items.Add(vbNullString)
                'Sonderzeichen Scheckblatt:
                LVItemZus.BackColor = Color.Gainsboro
                LVItemZus.ForeColor = Color.Black
                LVItemZus.SubItems.Add(vbNullString)
                ' This header row reuses the account columns with reserve headings: allocation,
                ' distributed amount and difference.
                LVItemZus.SubItems.Add("Rücklagen")
                LVItemZus.SubItems.Add("Zuführung EUR")
                LVItemZus.SubItems.Add("aufgeteilt EUR")
                LVItemZus.SubItems.Add("Differenz EUR")
                LVItemZus.SubItems.Add(vbNullString)

                'Differenz für Rückstellungen auflisten -----------------------------------------------------------------:
                Hilf1 = HWPla4RueckSu1
                ' Reserve 1 compares the planned allocation HWPla4RueckSu1 with the distributed
                ' amount stored at TVKtoAbr3 index 101.
                Hilf2 = TVKtoAbr3(101)
                ' A reserve is listed only when its allocation or its distributed amount is
                ' nonzero, so unused reserves produce no row.
                If Hilf1 <> 0 Or Hilf2 <> 0 Then
                    LVItemZus = ListViewZus.Items.Add(vbNullString)
                    LVItemZus.SubItems.Add(vbNullString)
                    LVItemZus.SubItems.Add(HObjRueckBez1)
                    HNumD = Hilf1
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = Hilf2
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = Hilf1 - Hilf2
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    LVItemZus.SubItems.Add(vbNullString)
                    ' Only listed reserves go into the reserve totals. A skipped reserve has both
                    ' values 0 and would not change them anyway.
                    HEhtSu1 = HEhtSu1 + Hilf1
                    HEhtSu2 = HEhtSu2 + Hilf2
                End If
                ' Reserve 2 follows the same pattern with HWPla4RueckSu2 and TVKtoAbr3 index 102.
                Hilf1 = HWPla4RueckSu2
                Hilf2 = TVKtoAbr3(102)
                If Hilf1 <> 0 Or Hilf2 <> 0 Then
                    LVItemZus = ListViewZus.Items.Add(Z1.ToString)
                    LVItemZus.SubItems.Add(vbNullString)
                    LVItemZus.SubItems.Add(HObjRueckBez2)
                    HNumD = Hilf1
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = Hilf2
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = Hilf1 - Hilf2
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    LVItemZus.SubItems.Add(vbNullString)
                    HEhtSu1 = HEhtSu1 + Hilf1
                    HEhtSu2 = HEhtSu2 + Hilf2
                End If
                ' Reserve 3 follows the same pattern with HWPla4RueckSu3 and TVKtoAbr3 index 103.
                Hilf1 = HWPla4RueckSu3
                Hilf2 = TVKtoAbr3(103)
                If Hilf1 <> 0 Or Hilf2 <> 0 Then
                    LVItemZus = ListViewZus.Items.Add(Z1.ToString)
                    LVItemZus.SubItems.Add(vbNullString)
                    LVItemZus.SubItems.Add(HObjRueckBez3)
                    HNumD = Hilf1
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = Hilf2
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = Hilf1 - Hilf2
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    LVItemZus.SubItems.Add(vbNullString)
                    HEhtSu1 = HEhtSu1 + Hilf1
                    HEhtSu2 = HEhtSu2 + Hilf2
                End If
                ' Reserve 4 follows the same pattern with HWPla4RueckSu4 and TVKtoAbr3 index 104.
                Hilf1 = HWPla4RueckSu4
                Hilf2 = TVKtoAbr3(104)
                If Hilf1 <> 0 Or Hilf2 <> 0 Then
                    LVItemZus = ListViewZus.Items.Add(Z1.ToString)
                    LVItemZus.SubItems.Add(vbNullString)
                    LVItemZus.SubItems.Add(HObjRueckBez4)
                    HNumD = Hilf1
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = Hilf2
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = Hilf1 - Hilf2
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    LVItemZus.SubItems.Add(vbNullString)
                    HEhtSu1 = HEhtSu1 + Hilf1
                    HEhtSu2 = HEhtSu2 + Hilf2
                End If

                'Summenzeile ------------------------------------------------------------------------------------------:
                'Linie:
                LVItemZus = ListViewZus.Items.Add(vbNullString)
                'Sonderzeichen Scheckblatt:
                LVItemZus.BackColor = Color.Gainsboro
                LVItemZus.ForeColor = Color.Black
                LVItemZus.SubItems.Add(vbNullString)
                ' Closes the reserve section with totals over the reserves listed above.
                LVItemZus.SubItems.Add("Summe Rücklagen")

                'Ausgabe auflisten:
                HNumD = HEhtSu1
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HEhtSu2
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                ' As in the account section, the difference is total allocation minus total
                ' distributed.
                HNumD = HEhtSu1 - HEhtSu2
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                LVItemZus.SubItems.Add(vbNullString)

            End If

        Catch ex As Exception
            ' Err.Erl reports the last numeric label reached (180, 190, 250 or 300). The routine
            ' then shows the message, closes all files and ends the application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWPla5ZusKontrolleSu!" & vbNewLine & "Fehlerzeile = " & Err.Erl
            Call SubFehlermeldung()
            'Datei schließen:
            FileClose()
            End

        End Try

    End Sub

#End Region

End Class
