' Builds a check table in ListViewZus that compares, for every unit listed in ListViewEhtNr, the
' amounts allocated per account against each account's expense total, and then checks a second set
' of four columns against negated totals; a second routine decides from the print flags whether
' printing continues. The first routine walks accounts 1 to 99 and collects qualifying ones into
' TAuftVKtoNr4 in groups of up to four, writing one table block per group and clearing
' TAuftVKtoNr4 and TAuftVKtoSu4 between blocks. Both routines report failures through
' SubFehlermeldung with the last passed line label from Err.Erl, then close all files and end the
' program.
Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------------------------------------------------------------
    Private Sub SubAbr4ZusKontrolleWohnungen()
        ' The numeric labels are there for Err.Erl, so the error message can name the section that
        ' failed.
        On Error GoTo SubFehler
180:
        ' weitere Druck-Kontrolle
        ' Zusatzliste im Text anzeigen
        LblListViewZus.Visible = True
        LblListViewZus.BringToFront()
        LblListViewZus.Text = "Kontrolle der Aufteilungen für alle Wohnungen"

        ButtonListViewZusEnde.Visible = True
        ButtonListViewZusEnde.BringToFront()

        ListViewZus.Visible = True
        ListViewZus.BringToFront()

        ListViewZus.Columns.Clear()
        ' The zero-width first column is hidden, so every row begins with Items.Add("") and its
        ' visible cells follow as SubItems.
        ListViewZus.Columns.Add("", 0)
        ListViewZus.Columns.Add("", HW75, HorizontalAlignment.Right)
        ListViewZus.Columns.Add("", HW126, HorizontalAlignment.Left)
        ListViewZus.Columns.Add("Konto EUR", HW150, HorizontalAlignment.Right)
        ListViewZus.Columns.Add("Konto EUR", HW150, HorizontalAlignment.Right)
        ListViewZus.Columns.Add("Konto EUR", HW150, HorizontalAlignment.Right)
        ListViewZus.Columns.Add("Konto EUR", HW150, HorizontalAlignment.Right)

        ListViewZus.Items.Clear()

        ' Zero in TAuftVKtoNr4 marks an empty slot, and the block code leaves that slot's column
        ' blank; the sums must start at zero before they are accumulated.
        For Z1 = 1 To 4
            TAuftVKtoNr4(Z1) = 0
            TAuftVKtoSu4(Z1) = 0
        Next Z1

        ' 4er block Konten ?
        Z1 = 0
200:
        ' For example, if only accounts 3, 5, 8, 12 and 40 qualify, the first block is written at
        ' account 12 with four columns, and the second at account 99 holding only account 40
        ' beside three blank columns; if no account qualifies, no block is written.
        For ZVKto1 = 1 To 99
            ' Only accounts whose TVKtoVer is 28 or less or 61 or more, and whose TVKtoAbr2(k, 1)
            ' amount is not zero, are taken into a block.
            If TVKtoVer(ZVKto1) <= 28 Or TVKtoVer(ZVKto1) >= 61 Then
                If TVKtoAbr2(ZVKto1, 1) <> 0 Then
                    Z1 = Z1 + 1
                    TAuftVKtoNr4(Z1) = ZVKto1
                End If
            End If

220:
            ' A block is written when four slots are full, or at the last account if a partial
            ' block is pending.
            If Z1 = 4 Or (Z1 > 0 And ZVKto1 = 99) Then
                'letzter Durchgang
                LVItemZus = ListViewZus.Items.Add("")
                LVItemZus.BackColor = Color.Gainsboro
                LVItemZus.SubItems.Add("Woh.")
                LVItemZus.SubItems.Add("Alpha-Code")

240:
                For Z2 = 1 To 4
                    HVKtoNr = TAuftVKtoNr4(Z2)
                    If HVKtoNr > 0 Then
                        LVItemZus.SubItems.Add(Trim(TVKtoKurz(HVKtoNr)))
                    Else
                        LVItemZus.SubItems.Add("")
                    End If
                Next Z2
260:
                ' IndEhtAnf serves both as the row index in ListViewEhtNr and as the second index
                ' into TVKtoEht, so both must list the units in the same order; SubItems 1 and 4
                ' supply the unit number and alpha code.
                For IndEhtAnf = 0 To ListViewEhtNr.Items.Count - 1
                    LVItemEhtNr = ListViewEhtNr.Items.Item(IndEhtAnf)
                    LVItemZus = ListViewZus.Items.Add("")
                    LVItemZus.SubItems.Add(LVItemEhtNr.SubItems(1).Text)
                    LVItemZus.SubItems.Add(LVItemEhtNr.SubItems(4).Text)
                    For Z2 = 1 To 4
                        HVKtoNr = TAuftVKtoNr4(Z2)
                        If HVKtoNr > 0 Then
                            HNumD = TVKtoEht(HVKtoNr, IndEhtAnf)
                            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                            ' The running sum per column feeds the "Summe aufgeteilt" and
                            ' "Differenz EUR" rows below.
                            TAuftVKtoSu4(Z2) = TAuftVKtoSu4(Z2) + HNumD
                        Else
                            LVItemZus.SubItems.Add("")
                        End If
                    Next Z2
                Next IndEhtAnf

300:
                LVItemZus = ListViewZus.Items.Add("")
                LVItemZus.BackColor = Color.WhiteSmoke
                LVItemZus.ForeColor = Color.Black
                LVItemZus.SubItems.Add("")
                LVItemZus.SubItems.Add("Summe aufgeteilt")

320:
                For Z2 = 1 To 4
                    HVKtoNr = TAuftVKtoNr4(Z2)
                    If HVKtoNr > 0 Then
                        HNumD = TAuftVKtoSu4(Z2)
                        LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Else
                        LVItemZus.SubItems.Add("")
                    End If
                Next Z2

                LVItemZus = ListViewZus.Items.Add("")
                LVItemZus.SubItems.Add("")
                LVItemZus.SubItems.Add("Ausgabe EUR")

350:
                For Z2 = 1 To 4
                    HVKtoNr = TAuftVKtoNr4(Z2)
                    If HVKtoNr > 0 Then
                        HNumD = TVKtoAbr2(HVKtoNr, 1)
                        LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Else
                        LVItemZus.SubItems.Add("")
                    End If
                Next Z2
                ' neue Zusatzzeile

                LVItemZus = ListViewZus.Items.Add("")
                LVItemZus.BackColor = Color.Gainsboro
                LVItemZus.ForeColor = Color.Black
                LVItemZus.SubItems.Add("")
                LVItemZus.SubItems.Add("Differenz EUR")

380:
                For Z2 = 1 To 4
                    HVKtoNr = TAuftVKtoNr4(Z2)
                    If HVKtoNr > 0 Then
                        ' Expense minus allocated sum, e.g. 1000.00 - (400.00 + 350.00 + 250.00) =
                        ' 0.00 when the allocation is complete.
                        HNumD = TVKtoAbr2(HVKtoNr, 1) - TAuftVKtoSu4(Z2)
                        LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Else
                        LVItemZus.SubItems.Add("")
                    End If
                Next Z2
                ' neue Zusatzzeile

                LVItemZus = ListViewZus.Items.Add("")
                ' An empty spacer row separates this block from the next one.
                LVItemZus.SubItems.Add("")
                LVItemZus.SubItems.Add("")

                For Z2 = 1 To 4
                    LVItemZus.SubItems.Add("")
                Next Z2

                ' The slots and sums are cleared so the next block starts empty.
                For Z1 = 1 To 4
                    TAuftVKtoNr4(Z1) = 0
                    TAuftVKtoSu4(Z1) = 0
                Next Z1

                ' The For loop above leaves Z1 at 5, so it is reset here; otherwise the next
                ' qualifying account would be stored past the four slots.
                Z1 = 0
            End If
        Next ZVKto1

400:
        ' For objects of type "M" the table ends after the account blocks; the block below is
        ' added only for other object types.
        If HObjEM = "M" Then Exit Sub

        ' Hilf1 to Hilf4 collect the column sums for TVKtoEht entries 101 to 104.
        Hilf1 = 0
        Hilf2 = 0
        Hilf3 = 0
        Hilf4 = 0

        LVItemZus = ListViewZus.Items.Add("")
        LVItemZus.SubItems.Add("Woh.")
        LVItemZus.BackColor = Color.Gainsboro
        LVItemZus.ForeColor = Color.Black
        LVItemZus.SubItems.Add("Alpha-Code")
        LVItemZus.SubItems.Add(HObjRueckBez1)
        LVItemZus.SubItems.Add(HObjRueckBez2)
        LVItemZus.SubItems.Add(HObjRueckBez3)
        LVItemZus.SubItems.Add(HObjRueckBez4)

        For IndEhtAnf = 0 To ListViewEhtNr.Items.Count - 1
            LVItemEhtNr = ListViewEhtNr.Items.Item(IndEhtAnf)
            LVItemZus = ListViewZus.Items.Add("")
            LVItemZus.SubItems.Add(LVItemEhtNr.SubItems(1).Text)
            LVItemZus.SubItems.Add(LVItemEhtNr.SubItems(4).Text)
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

        LVItemZus = ListViewZus.Items.Add("")
        LVItemZus.BackColor = Color.WhiteSmoke
        LVItemZus.ForeColor = Color.Black
        LVItemZus.SubItems.Add("")
        LVItemZus.SubItems.Add("Summe aufgeteilt")

        HNumD = Hilf1
        LVItemZus.SubItems.Add(FunNumDru72(HNumD))

        HNumD = Hilf2
        LVItemZus.SubItems.Add(FunNumDru72(HNumD))

        HNumD = Hilf3
        LVItemZus.SubItems.Add(FunNumDru72(HNumD))

        HNumD = Hilf4
        LVItemZus.SubItems.Add(FunNumDru72(HNumD))

        LVItemZus = ListViewZus.Items.Add("")
        LVItemZus.SubItems.Add("")
        LVItemZus.SubItems.Add("Zuführung")

        ' The totals are shown with their sign flipped; for example HAbr2RueckSu1 = -500.00 is
        ' shown as 500.00.
        HNumD = HAbr2RueckSu1 * -1
        LVItemZus.SubItems.Add(FunNumDru72(HNumD))

        HNumD = HAbr2RueckSu2 * -1
        LVItemZus.SubItems.Add(FunNumDru72(HNumD))

        HNumD = HAbr2RueckSu3 * -1
        LVItemZus.SubItems.Add(FunNumDru72(HNumD))

        HNumD = HAbr2RueckSu4 * -1
        LVItemZus.SubItems.Add(FunNumDru72(HNumD))


        LVItemZus = ListViewZus.Items.Add("")
        LVItemZus.BackColor = Color.Gainsboro
        LVItemZus.ForeColor = Color.Black
        LVItemZus.SubItems.Add("")
        LVItemZus.SubItems.Add("Differenz")

        ' Negated total minus allocated sum; with a total of -500.00 and allocations summing to
        ' 480.00 the difference is 20.00.
        HNumD = (HAbr2RueckSu1 * -1) - Hilf1
        LVItemZus.SubItems.Add(FunNumDru72(HNumD))

        HNumD = (HAbr2RueckSu2 * -1) - Hilf2
        LVItemZus.SubItems.Add(FunNumDru72(HNumD))

        HNumD = (HAbr2RueckSu3 * -1) - Hilf3
        LVItemZus.SubItems.Add(FunNumDru72(HNumD))

        HNumD = (HAbr2RueckSu4 * -1) - Hilf4
        LVItemZus.SubItems.Add(FunNumDru72(HNumD))

        Exit Sub

SubFehler:
        ' After the message the program closes all open files and ends, so a failure here stops
        ' the whole application.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4ZusKontrolleWohnungen !" & vbNewLine &
                "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        'Programmabbruch
        FileClose()
        End
    End Sub
    ''' <summary>
    ''' Counts the print options that are switched on for the current object type and sets
    ''' HDruWeiter to True if at least one is on.
    ''' </summary>
    Private Sub SubAbr4DruWeiter()
        On Error GoTo SubFehler
234:
        Dim ZDruJN As Short = 0
        ' Type "E" counts eight print flags, type "M" only three of them; any other value of
        ' HObjEM leaves the count at zero, so HDruWeiter becomes False.
        If HObjEM = "E" Then
            If HDruHausgeldJN = True Then ZDruJN = ZDruJN + 1
            If HDruNKAbrJN = True Then ZDruJN = ZDruJN + 1
            If HDruRueck1 = True Then ZDruJN = ZDruJN + 1
            If HDruRueck2 = True Then ZDruJN = ZDruJN + 1
            If HDruRueck3 = True Then ZDruJN = ZDruJN + 1
            If HDruRueck4 = True Then ZDruJN = ZDruJN + 1
            If HDruIhreEinzJN = True Then ZDruJN = ZDruJN + 1
            If HDruLohnAnt = True Then ZDruJN = ZDruJN + 1
        End If
        If HObjEM = "M" Then
            If HDruNKAbrJN = True Then ZDruJN = ZDruJN + 1
            If HDruIhreEinzJN = True Then ZDruJN = ZDruJN + 1
            If HDruLohnAnt = True Then ZDruJN = ZDruJN + 1
        End If
        ' The count itself is used only to test for zero.
        If ZDruJN = 0 Then
            HDruWeiter = False
        Else
            HDruWeiter = True
        End If
        Exit Sub

SubFehler:
        ' As in the routine above, the failing section is reported by its line label, and then the
        ' program ends.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4DruWeiter !" & vbNewLine &
                "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        'Programmabbruch
        FileClose()
        End
    End Sub
End Class
