' Fills the shared ListViewZus with how one of three objects develops over the period, one nearly
' identical method per object (suffix 2, 3 or 4). Each method builds six columns and writes an
' opening row and two deposit rows. It then walks the record numbers in TAusR1234ZalSatzNr, reads
' each payment record from file and keeps only those whose account type is one of that object's
' three codes. Kept amounts go into a running total in that object's HAbr4RueckEnd field, which
' the closing row shows, and the rows are then sorted on the hidden first column.
Partial Class H5PAbr4
    Inherits System.Windows.Forms.Form

    '****************************************************************************************************************
    Private Sub SubAbr4ZusRueck3Allg()
        '***********************************************************************************************
        'Formular H5PAbr4
        'Auflistung der Einnahmen/Ausgaben auf ObjektRueck3
        '-----------------------------------------------------------------------------------------------
        Const CNam6 As String = ".SubAbr4ZusRueck3Allg "

        ' Any exception in the body, for example CDate failing on a malformed HZalDat, jumps to
        ' the Catch block, which reports the error and ends the whole program.
        Try
180:        LblListViewZus.Visible = True
            LblListViewZus.BringToFront()
            ' The caption takes the object's name from HObjRueckBez3. Trim strips padding so the
            ' caption does not carry trailing blanks.
            LblListViewZus.Text = "Entwicklung der " + Trim(HObjRueckBez3)

            ButtonListViewZusEnde.Visible = True
            ButtonListViewZusEnde.BringToFront()

            ListViewZus.Visible = True
            ListViewZus.BringToFront()

            ' The total is rebuilt from nothing on every call, so opening the view twice does not
            ' add the same postings twice.
            HAbr4RueckEnd3 = 0.0

220:        '-----------------------------------------------------------------------------------------------
            'Tabelle im ListView aufbauen - 6 Spalten - die erste bleibt leer und wird nicht angezeigt
            '-----------------------------------------------------------------------------------------------
            ListViewZus.Columns.Clear()

            ' This zero-width column is never visible. Each item's own text lands here and serves
            ' as the sort key for the comparer attached at the end.
            ListViewZus.Columns.Add(Nothing, 0)
            ListViewZus.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("Buchungen", HW300, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("Betrag EUR", HW90, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(Space(3) + "Bankkonto", HW200, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("HAUS6-Konto", HW150, HorizontalAlignment.Left)

            ListViewZus.Items.Clear()

            ' The comparer is detached before rows are added, so rows keep their insertion order
            ' while being built. Sorting happens once, when a new comparer is attached at the end.
            ListViewZus.ListViewItemSorter = Nothing ' Sortierung aufheben

            '-----------------------------------------------------------------------------------------------

230:        LVItemZus = ListViewZus.Items.Add(CStr(Nothing))
            ' The three summary rows get no key text. HAbrVonDatumString dates only the opening
            ' row; the two deposit rows leave the date cell empty.
            LVItemZus.SubItems.Add(HAbrVonDatumString)
            LVItemZus.SubItems.Add("Vortrag ")

            HNumD = HObjRueckAnf3
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            ' The running total is assigned here rather than added to, so the opening balance is
            ' its base. For example, an opening of 1000.00 followed by deposits of 200.00 and
            ' 300.00 gives 1500.00 before any payment records.
            HAbr4RueckEnd3 = HObjRueckAnf3

            ' The bank and account cells are padded with empty strings so every row has the same
            ' five sub-items as the five visible columns.
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

            LVItemZus = ListViewZus.Items.Add(CStr(Nothing))
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add("Einzahlungen für Vorjahr ")

            HNumD = HEinzRueckSu3VorJ
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            ' Both deposit sums go into the total with a plus sign, whatever their stored sign.
            HAbr4RueckEnd3 = HAbr4RueckEnd3 + HEinzRueckSu3VorJ

            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

            LVItemZus = ListViewZus.Items.Add(CStr(Nothing))
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add("Einzahlungen für Abr-Jahr ")

            HNumD = HEinzRueckSu3AbrJ
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HAbr4RueckEnd3 = HAbr4RueckEnd3 + HEinzRueckSu3AbrJ

            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

            '-----------------------------------------------------------------------------------------

            IndZalEnd = 1000
            ' All 1000 slots are checked. A zero record number only skips that slot, so later
            ' non-zero slots are still read.
            For IndZalAnf = 1 To IndZalEnd
                HZalSatzNr = TAusR1234ZalSatzNr(IndZalAnf)
                If HZalSatzNr = 0 Then Continue For
                ' The payment file is opened, the record is read and the file is closed again for
                ' every slot. The fields used below, such as HZalVKtoNr, HZalDat and HZalAus, are
                ' only valid after SubZal6GetH has run.
                SubZal6Open()
                SubZal6GetH()
                FileClose(DNr6Zal)

                HVKtoVer = TVKtoVer(HZalVKtoNr)

                ' Only postings whose account type, looked up through TVKtoVer, is 45, 46 or 53
                ' belong to this object. The other two methods use their own three codes.
                If HVKtoVer = 45 Or HVKtoVer = 46 Or HVKtoVer = 53 Then

                    ' The sort key is the number of days from HDate1900 to the posting date. For a
                    ' posting dated 10 days after HDate1900, HNumI is 10, formatted by FunNumDru60
                    ' into the hidden column.
                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))

                    LVItemZus = ListViewZus.Items.Add(FunNumDru60(HNumI))
                    LVItemZus.SubItems.Add(HZalDat)
                    ' The three text lines of the posting are trimmed and joined, with two blanks
                    ' after the first line and one blank after the second.
                    LVItemZus.SubItems.Add(Trim(HZalText1) + Space(2) + Trim(HZalText2) + Space(1) + Trim(HZalText3)) ' 3 Zeilen
                    'Trim = eventuelle Leerzeichen abschneiden
                    HNumD = HZalAus
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    ' HZalAus is added as stored, so a negative amount lowers the total.
                    ' Continuing the example, a posting of -150.00 brings 1500.00 down to 1350.00.
                    HAbr4RueckEnd3 = HAbr4RueckEnd3 + HZalAus

                    HText2 = Nothing
                    HBk = HZalBk
                    ' HBk must hold the posting's bank before SubBkAkt16Teil4 runs. The IBAN shown
                    ' is then taken from HGewBkIBAN.
                    SubBkAkt16Teil4()
                    HText2 = HGewBkIBAN
                    LVItemZus.SubItems.Add(Space(3) + HText2)

                    HText2 = Nothing
                    HFunAnz1 = HZalVKtoNr
                    ' The account cell is FunAnz3N's rendering of the account number, two blanks,
                    ' then the short name from TVKtoKurz.
                    HText2 = FunAnz3N(HFunAnz1)
                    HText2 = HText2 + Space(2) + TVKtoKurz(HZalVKtoNr)
                    LVItemZus.SubItems.Add(HText2)

                End If

            Next IndZalAnf

            '------------------------------------------------------------------------------------------------------------------------

            LVItemZus = ListViewZus.Items.Add(HZwSortEndeString)
            ' The closing row is coloured grey and keyed with HZwSortEndeString rather than a day
            ' count, so its place after sorting depends on how that string compares with the day
            ' keys.
            LVItemZus.BackColor = Color.Gainsboro
            LVItemZus.ForeColor = Color.Black

            LVItemZus.SubItems.Add(HAbrBisDatumString)
            LVItemZus.SubItems.Add("Endstand ")

            ' The closing amount is the finished running total: opening balance plus both deposit
            ' sums plus every kept posting. It stays in HAbr4RueckEnd3 after the method returns.
            HNumD = HAbr4RueckEnd3
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))

            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

            '------------------------------------------------------------------------------------------------------------------------

            HSortSpalte = 0
            ' HSortSpalte is set on the line before, because assigning ListViewItemSorter makes
            ' the ListView sort its items at once.
            ListViewZus.ListViewItemSorter = New CompareByColumnA

        Catch ex As Exception
            ' Err.Erl gives the last line label passed, 180, 220 or 230, and so shows which
            ' section failed.
            HSubFehlerText1 = "Fehler in der Routine " + Name + CNam6 + "!" + vbNewLine _
            + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            ' FileClose with no argument closes every file the program has open. End then stops
            ' the application, so no caller sees the error.
            FileClose()
            End
        End Try

    End Sub
    '************************************************************************************************************************
    Private Sub SubAbr4ZusRueck2Allg()
        '***********************************************************************************************
        'Formular H5PAbr4
        'Auflistung der Einnahmen/Ausgaben auf ObjektRueck2
        '-----------------------------------------------------------------------------------------------
        Const CNam6 As String = ".SubAbr4ZusRueck2Allg "

        ' Same steps as the method for object 3, but using HObjRueckBez2, HObjRueckAnf2 and the
        ' HEinzRueckSu2 sums, with the total kept in HAbr4RueckEnd2.
        Try
180:        LblListViewZus.Visible = True
            LblListViewZus.BringToFront()
            LblListViewZus.Text = "Entwicklung der " + Trim(HObjRueckBez2)

            ButtonListViewZusEnde.Visible = True
            ButtonListViewZusEnde.BringToFront()

            ListViewZus.Visible = True
            ListViewZus.BringToFront()

            HAbr4RueckEnd2 = 0.0

220:        '-----------------------------------------------------------------------------------------------
            'Tabelle im ListView aufbauen - 6 Spalten - die erste bleibt leer und wird nicht angezeigt
            '-----------------------------------------------------------------------------------------------
            ListViewZus.Columns.Clear()

            ListViewZus.Columns.Add(Nothing, 0)
            ListViewZus.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("Buchungen", HW300, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("Betrag EUR", HW90, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(Space(3) + "Bankkonto", HW200, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("HAUS6-Konto", HW150, HorizontalAlignment.Left)

            ListViewZus.Items.Clear()

            ListViewZus.ListViewItemSorter = Nothing ' Sortierung aufheben

            '-----------------------------------------------------------------------------------------------

230:        LVItemZus = ListViewZus.Items.Add(CStr(Nothing))
            LVItemZus.SubItems.Add(HAbrVonDatumString)
            LVItemZus.SubItems.Add("Vortrag ")

            HNumD = HObjRueckAnf2
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            ' The opening balance HObjRueckAnf2 is the base of the total. The two deposit sums
            ' below are added to it.
            HAbr4RueckEnd2 = HObjRueckAnf2

            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

            LVItemZus = ListViewZus.Items.Add(CStr(Nothing))
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add("Einzahlungen für Vorjahr ")

            HNumD = HEinzRueckSu2VorJ
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HAbr4RueckEnd2 = HAbr4RueckEnd2 + HEinzRueckSu2VorJ
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

            LVItemZus = ListViewZus.Items.Add(CStr(Nothing))
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add("Einzahlungen für Abr-Jahr ")

            HNumD = HEinzRueckSu2AbrJ
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HAbr4RueckEnd2 = HAbr4RueckEnd2 + HEinzRueckSu2AbrJ
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

            '-----------------------------------------------------------------------------------------

            IndZalEnd = 1000
            For IndZalAnf = 1 To IndZalEnd
                HZalSatzNr = TAusR1234ZalSatzNr(IndZalAnf)
                ' As for object 3, a zero slot is skipped without ending the loop.
                If HZalSatzNr = 0 Then Continue For
                SubZal6Open()
                SubZal6GetH()
                FileClose(DNr6Zal)

                HVKtoVer = TVKtoVer(HZalVKtoNr)

                ' Object 2 keeps postings whose account type is 43, 44 or 52.
                If HVKtoVer = 43 Or HVKtoVer = 44 Or HVKtoVer = 52 Then

                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))

                    LVItemZus = ListViewZus.Items.Add(FunNumDru60(HNumI))
                    LVItemZus.SubItems.Add(HZalDat)
                    LVItemZus.SubItems.Add(Trim(HZalText1) + Space(2) + Trim(HZalText2) + Space(1) + Trim(HZalText3)) ' 3 Zeilen
                    'Trim = eventuelle Leerzeichen abschneiden
                    HNumD = HZalAus
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    ' Each kept amount changes only HAbr4RueckEnd2; the totals of the other
                    ' objects are untouched.
                    HAbr4RueckEnd2 = HAbr4RueckEnd2 + HZalAus

                    HText2 = Nothing
                    HBk = HZalBk
                    SubBkAkt16Teil4()
                    HText2 = HGewBkIBAN
                    LVItemZus.SubItems.Add(Space(3) + HText2)

                    HText2 = Nothing
                    HFunAnz1 = HZalVKtoNr
                    HText2 = FunAnz3N(HFunAnz1)
                    HText2 = HText2 + Space(2) + TVKtoKurz(HZalVKtoNr)
                    LVItemZus.SubItems.Add(HText2)

                End If

            Next

            '------------------------------------------------------------------------------------------------------------------------

            LVItemZus = ListViewZus.Items.Add(HZwSortEndeString)
            LVItemZus.BackColor = Color.Gainsboro
            LVItemZus.ForeColor = Color.Black

            LVItemZus.SubItems.Add(HAbrBisDatumString)
            LVItemZus.SubItems.Add("Endstand ")

            HNumD = HAbr4RueckEnd2
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))

            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

            '------------------------------------------------------------------------------------------------------------------------

            HSortSpalte = 0
            ' The final sort runs on the hidden day-count column once all rows exist.
            ListViewZus.ListViewItemSorter = New CompareByColumnA

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " + Name + CNam6 + "!" + vbNewLine _
            + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            ' Closes every open file before the program ends.
            FileClose()
            End
        End Try

    End Sub
    '************************************************************************************************************************
    Private Sub SubAbr4ZusRueck4Allg()
        '***********************************************************************************************
        'Formular H5PAbr4
        'Auflistung der Einnahmen/Ausgaben auf ObjektRueck4
        '-----------------------------------------------------------------------------------------------
        Const CNam6 As String = ".SubAbr4ZusRueck4Allg "

        ' Same steps for object 4, using HObjRueckBez4, HObjRueckAnf4 and the HEinzRueckSu4 sums,
        ' with the total kept in HAbr4RueckEnd4.
        Try
180:        LblListViewZus.Visible = True
            LblListViewZus.BringToFront()
            LblListViewZus.Text = "Entwicklung der " + Trim(HObjRueckBez4)

            ButtonListViewZusEnde.Visible = True
            ButtonListViewZusEnde.BringToFront()

            ListViewZus.Visible = True
            ListViewZus.BringToFront()

            HAbr4RueckEnd4 = 0.0

220:        '-----------------------------------------------------------------------------------------------
            'Tabelle im ListView aufbauen - 6 Spalten - die erste bleibt leer und wird nicht angezeigt
            '-----------------------------------------------------------------------------------------------
            ListViewZus.Columns.Clear()

            ListViewZus.Columns.Add(Nothing, 0)
            ListViewZus.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("Buchungen", HW300, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("Betrag EUR", HW90, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(Space(3) + "Bankkonto", HW200, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("HAUS6-Konto", HW150, HorizontalAlignment.Left)

            ListViewZus.Items.Clear()

            ListViewZus.ListViewItemSorter = Nothing ' Sortierung aufheben

            '-----------------------------------------------------------------------------------------------

230:        LVItemZus = ListViewZus.Items.Add(CStr(Nothing))
            LVItemZus.SubItems.Add(HAbrVonDatumString)
            LVItemZus.SubItems.Add("Vortrag ")

            HNumD = HObjRueckAnf4
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            ' The running total for object 4 starts from its opening balance.
            HAbr4RueckEnd4 = HObjRueckAnf4

            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

            LVItemZus = ListViewZus.Items.Add(CStr(Nothing))
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add("Einzahlungen für Vorjahr ")

            HNumD = HEinzRueckSu4VorJ
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HAbr4RueckEnd4 = HAbr4RueckEnd4 + HEinzRueckSu4VorJ

            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

            LVItemZus = ListViewZus.Items.Add(CStr(Nothing))
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add("Einzahlungen für Abr-Jahr ")

            HNumD = HEinzRueckSu4AbrJ
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HAbr4RueckEnd4 = HAbr4RueckEnd4 + HEinzRueckSu4AbrJ

            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

            '-----------------------------------------------------------------------------------------------

            IndZalEnd = 1000
            For IndZalAnf = 1 To IndZalEnd
                HZalSatzNr = TAusR1234ZalSatzNr(IndZalAnf)
                ' Slots without a record number are skipped; every non-zero slot among the 1000 is
                ' read.
                If HZalSatzNr = 0 Then Continue For
                SubZal6Open()
                SubZal6GetH()
                FileClose(DNr6Zal)

                HVKtoVer = TVKtoVer(HZalVKtoNr)

                ' Object 4 keeps postings whose account type is 54, 55 or 56.
                If HVKtoVer = 54 Or HVKtoVer = 55 Or HVKtoVer = 56 Then

                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))

                    LVItemZus = ListViewZus.Items.Add(FunNumDru60(HNumI))
                    LVItemZus.SubItems.Add(HZalDat)
                    LVItemZus.SubItems.Add(Trim(HZalText1) + Space(2) + Trim(HZalText2) + Space(1) + Trim(HZalText3)) ' 3 Zeilen
                    'Trim = eventuelle Leerzeichen abschneiden
                    HNumD = HZalAus
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    ' The kept amount is added with its stored sign to HAbr4RueckEnd4.
                    HAbr4RueckEnd4 = HAbr4RueckEnd4 + HZalAus

                    HText2 = Nothing
                    HBk = HZalBk
                    SubBkAkt16Teil4()
                    HText2 = HGewBkIBAN
                    LVItemZus.SubItems.Add(Space(3) + HText2)

                    HText2 = Nothing
                    HFunAnz1 = HZalVKtoNr
                    HText2 = FunAnz3N(HFunAnz1)
                    HText2 = HText2 + Space(2) + TVKtoKurz(HZalVKtoNr)
                    LVItemZus.SubItems.Add(HText2)

                End If

            Next

            '------------------------------------------------------------------------------------------------------------------------

            LVItemZus = ListViewZus.Items.Add(HZwSortEndeString)
            LVItemZus.BackColor = Color.Gainsboro
            LVItemZus.ForeColor = Color.Black

            LVItemZus.SubItems.Add(HAbrBisDatumString)
            LVItemZus.SubItems.Add("Endstand ")

            HNumD = HAbr4RueckEnd4
            ' Shows the finished total for object 4 on the grey closing row.
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))

            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)

            '------------------------------------------------------------------------------------------------------------------------

            HSortSpalte = 0
            ' Attaching the comparer sorts all rows at once, so HSortSpalte must already be set.
            ListViewZus.ListViewItemSorter = New CompareByColumnA

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " + Name + CNam6 + "!" + vbNewLine _
            + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            ' Closes all open files. End then stops the program immediately after the message.
            FileClose()
            End
        End Try

    End Sub

End Class
