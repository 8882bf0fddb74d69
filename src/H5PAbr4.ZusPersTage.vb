' Builds two read-only summary tables in the shared ListViewZus by reading each row of
' ListViewEhtNr by fixed sub-item positions. Each routine first shows the label, close button and
' list, then rebuilds the columns, clears the items, fills the rows and appends a shaded total
' row. Running totals live in shared fields (Hilf1 to Hilf6), which both routines reset before
' use, so their values do not carry over between calls. Both routines share one error path: it
' reports the most recently reached numeric label through Err.Erl, closes open files and ends the
' application.
Partial Class H5PAbr4
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"
#End Region

#Region "Sub-Routinen"
    ''' <summary>
    ''' For each source row, writes three display rows of three groups each, where each group is a
    ''' value, a day count and their product. Each group keeps a running sum of its products, and
    ''' the sums are shown in a final total row. The finished list is handed to a column comparer
    ''' for sorting.
    ''' </summary>
    Private Sub SubAbr4ZusPersTage()
        '--------------------------------------------------------------------------------------------------------------------------------
        ' Unterprogramm zum Bearbeiten der Anzeigen und Aktionen
        '--------------------------------------------------------------------------------------------------------------------------------

        Try
            ' Aufbau der Labels
            LblListViewZus.Visible = True
            ' BringToFront is needed because the label, button and list overlay other controls on
            ' the form, and they must be raised before the list is filled.
            LblListViewZus.BringToFront()
            LblListViewZus.Text = "Liste der Personentage"
            ButtonListViewZusEnde.Visible = True
            ButtonListViewZusEnde.BringToFront()
            ListViewZus.Visible = True
            ListViewZus.BringToFront()

            ' Aufbau der Spalten der ListView
            ListViewZus.Columns.Clear()

            ' Spalten mit der Größe Null erzeugen
            ListViewZus.Columns.Add(Nothing, 0)

            ' Spalten der ListView
            ListViewZus.Columns.Add("Woh.", H5PKonst.HW57, HorizontalAlignment.Center)
            ListViewZus.Columns.Add("Alpha-Code", H5PKonst.HW111, HorizontalAlignment.Left)
            ' Each row has three blocks of four cells: value, days, product and a 1-pixel "|"
            ' separator. The last block has no separator, so the list totals 14 columns, counting
            ' the zero-width column 0 that holds each item's key text.
            ListViewZus.Columns.Add("Pers. 1", H5PKonst.HW75, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Tage", H5PKonst.HW45, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Pers. * Tage", H5PKonst.HW90, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("|", 1, HorizontalAlignment.Left)

            ListViewZus.Columns.Add("Pers. 2", H5PKonst.HW75, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Tage", H5PKonst.HW45, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Pers. * Tage", H5PKonst.HW90, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("|", 1, HorizontalAlignment.Left)

            ListViewZus.Columns.Add("Pers. 3", H5PKonst.HW75, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Tage", H5PKonst.HW45, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Pers. * Tage", H5PKonst.HW90, HorizontalAlignment.Right)

            ' Deklaration der ListView löschen
            ListViewZus.Items.Clear()
            ' The sorter is removed before filling, so that adding items does not trigger sorting;
            ' a comparer is assigned only once the list is complete.
            ListViewZus.ListViewItemSorter = Nothing

            ' Initialisieren der Variablen
            Hilf1 = 0
            ' Hilf1, Hilf2 and Hilf3 collect the products of the first, second and third block
            ' across all three display rows of every source row.
            Hilf2 = 0
            Hilf3 = 0

            ' Anzeige der Daten der Abrechnungsliste
120:        For IndEhtAnf = 0 To (ListViewEhtNr.Items.Count - 1)

122:            LVItemEhtNr = ListViewEhtNr.Items(IndEhtAnf)

                ' If ListViewEhtNr is empty, the loop body never runs and only the total row, with
                ' zero sums, is produced.
                HText1 = LVItemEhtNr.SubItems(0).Text
                ' The running number becomes the item text, which sits in the zero-width column 0,
                ' so it is not visible but stays available as the key.
                LVItemZus = ListViewZus.Items.Add(HText1)             ' Laufende Nummer

                HText1 = LVItemEhtNr.SubItems(1).Text
                LVItemZus.SubItems.Add(HText1)                        ' Wohnung

                HText1 = LVItemEhtNr.SubItems(4).Text
                LVItemZus.SubItems.Add(HText1)                        ' Alpha-Code

150:            HText1 = LVItemEhtNr.SubItems(12).Text
                If IsNumeric(HText1) Then
                    ' A non-numeric value (including an empty cell) counts as 0, so its group
                    ' shows a zero value and adds nothing to the total.
                    Hilf4 = CDec(HText1)
                Else
                    Hilf4 = 0
                End If

                HNumD = Hilf4
                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru22(HNumD))

                HText1 = LVItemEhtNr.SubItems(11).Text
                ' The day count is shown exactly as the source text, even when it is not numeric;
                ' only the calculation treats such text as 0.
                LVItemZus.SubItems.Add(HText1)
                If IsNumeric(HText1) Then
                    ' CInt rounds half to even, so "2.5" becomes 2. A numeric text beyond Integer
                    ' range raises an overflow, which ends the application through the Catch
                    ' block.
                    Hilf10 = CInt(HText1)
                Else
                    Hilf10 = 0
                End If
                ' Example: a value of 2.5 and a day text of "30" give a product of 75, which is
                ' shown in this row and added to Hilf1.
                HNumD = Hilf4 * Hilf10

                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))   ' Personen mal Wert
                Hilf1 = Hilf1 + HNumD

                LVItemZus.SubItems.Add("|")

                '--------------------------------------------------------------------------------------------
160:            HText1 = LVItemEhtNr.SubItems(18).Text
                ' The second block of the first display row reads the value from sub-item 18 and
                ' the day count from sub-item 17, and adds its product to Hilf2.
                If IsNumeric(HText1) Then
                    Hilf4 = CDec(HText1)
                Else
                    Hilf4 = 0
                End If

                HNumD = Hilf4
                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru22(HNumD))

                HText1 = LVItemEhtNr.SubItems(17).Text
                LVItemZus.SubItems.Add(HText1)
                If IsNumeric(HText1) Then
                    Hilf10 = CInt(HText1)
                Else
                    Hilf10 = 0
                End If
                HNumD = Hilf4 * Hilf10

                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))   ' Personen mal Wert
                Hilf2 = Hilf2 + HNumD

                LVItemZus.SubItems.Add("|")

                '----------------------------------------------------------------------------------------------------------
170:            HText1 = LVItemEhtNr.SubItems(24).Text
                ' The third block reads the value from sub-item 24 and the day count from sub-item
                ' 23, and adds its product to Hilf3.
                If IsNumeric(HText1) Then
                    Hilf4 = CDec(HText1)
                Else
                    Hilf4 = 0
                End If

                HNumD = Hilf4
                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru22(HNumD))

                HText1 = LVItemEhtNr.SubItems(23).Text
                LVItemZus.SubItems.Add(HText1)
                If IsNumeric(HText1) Then
                    Hilf10 = CInt(HText1)
                Else
                    Hilf10 = 0
                End If
                HNumD = Hilf4 * Hilf10

                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))   ' Personen mal Wert
                Hilf3 = Hilf3 + HNumD

                '-------------------------------------------------------------------------------------------------------------
                HText1 = LVItemEhtNr.SubItems(0).Text
                ' The second display row of the same source row reuses the running number as its
                ' key text, so all three rows carry the same column-0 text.
                LVItemZus = ListViewZus.Items.Add(HText1)             ' Laufende Nummer

                ' These two empty cells fill the Woh. and Alpha-Code columns, so that the
                ' following blocks stay aligned under their headers.
                LVItemZus.SubItems.Add("")
                LVItemZus.SubItems.Add("")

                '--------------------------------------------------------------------------------------------
250:            HText1 = LVItemEhtNr.SubItems(14).Text
                ' The second display row reads the value and day count from sub-items 14 and 13,
                ' 20 and 19, and 26 and 25. The products go into the same three totals as the
                ' first row, block by block.
                If IsNumeric(HText1) Then
                    Hilf4 = CDec(HText1)
                Else
                    Hilf4 = 0
                End If

                HNumD = Hilf4
                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru22(HNumD))

                HText1 = LVItemEhtNr.SubItems(13).Text
                LVItemZus.SubItems.Add(HText1)
                If IsNumeric(HText1) Then
                    Hilf10 = CInt(HText1)
                Else
                    Hilf10 = 0
                End If
                HNumD = Hilf4 * Hilf10

                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))   ' Personen mal Wert
                Hilf1 = Hilf1 + HNumD

                LVItemZus.SubItems.Add("|")

                '--------------------------------------------------------------------------------------------
260:            HText1 = LVItemEhtNr.SubItems(20).Text
                If IsNumeric(HText1) Then
                    Hilf4 = CDec(HText1)
                Else
                    Hilf4 = 0
                End If

                HNumD = Hilf4
                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru22(HNumD))

                HText1 = LVItemEhtNr.SubItems(19).Text
                LVItemZus.SubItems.Add(HText1)
                If IsNumeric(HText1) Then
                    Hilf10 = CInt(HText1)
                Else
                    Hilf10 = 0
                End If
                HNumD = Hilf4 * Hilf10

                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))   ' Personen mal Wert
                Hilf2 = Hilf2 + HNumD

                LVItemZus.SubItems.Add("|")

                '----------------------------------------------------------------------------------------------------------
270:            HText1 = LVItemEhtNr.SubItems(26).Text
                If IsNumeric(HText1) Then
                    Hilf4 = CDec(HText1)
                Else
                    Hilf4 = 0
                End If

                HNumD = Hilf4
                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru22(HNumD))

                HText1 = LVItemEhtNr.SubItems(25).Text
                LVItemZus.SubItems.Add(HText1)
                If IsNumeric(HText1) Then
                    Hilf10 = CInt(HText1)
                Else
                    Hilf10 = 0
                End If
                HNumD = Hilf4 * Hilf10

                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))   ' Personen mal Wert
                Hilf3 = Hilf3 + HNumD

                '-------------------------------------------------------------------------------------------------------------
                HText1 = LVItemEhtNr.SubItems(0).Text
                ' The third display row uses the pairs 16 and 15, 22 and 21, and 28 and 27, again
                ' feeding Hilf1, Hilf2 and Hilf3 in block order.
                LVItemZus = ListViewZus.Items.Add(HText1)             ' Laufende Nummer

                LVItemZus.SubItems.Add("")
                LVItemZus.SubItems.Add("")

                '--------------------------------------------------------------------------------------------
350:            HText1 = LVItemEhtNr.SubItems(16).Text
                If IsNumeric(HText1) Then
                    Hilf4 = CDec(HText1)
                Else
                    Hilf4 = 0
                End If

                HNumD = Hilf4
                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru22(HNumD))

                HText1 = LVItemEhtNr.SubItems(15).Text
                LVItemZus.SubItems.Add(HText1)
                If IsNumeric(HText1) Then
                    Hilf10 = CInt(HText1)
                Else
                    Hilf10 = 0
                End If
                HNumD = Hilf4 * Hilf10

                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))   ' Personen mal Wert
                Hilf1 = Hilf1 + HNumD

                LVItemZus.SubItems.Add("|")

                '--------------------------------------------------------------------------------------------
360:            HText1 = LVItemEhtNr.SubItems(22).Text
                If IsNumeric(HText1) Then
                    Hilf4 = CDec(HText1)
                Else
                    Hilf4 = 0
                End If

                HNumD = Hilf4
                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru22(HNumD))

                HText1 = LVItemEhtNr.SubItems(21).Text
                LVItemZus.SubItems.Add(HText1)
                If IsNumeric(HText1) Then
                    Hilf10 = CInt(HText1)
                Else
                    Hilf10 = 0
                End If
                HNumD = Hilf4 * Hilf10

                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))   ' Personen mal Wert
                Hilf2 = Hilf2 + HNumD

                LVItemZus.SubItems.Add("|")

                '----------------------------------------------------------------------------------------------------------
370:            HText1 = LVItemEhtNr.SubItems(28).Text
                If IsNumeric(HText1) Then
                    Hilf4 = CDec(HText1)
                Else
                    Hilf4 = 0
                End If

                HNumD = Hilf4
                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru22(HNumD))

                HText1 = LVItemEhtNr.SubItems(27).Text
                LVItemZus.SubItems.Add(HText1)
                If IsNumeric(HText1) Then
                    Hilf10 = CInt(HText1)
                Else
                    Hilf10 = 0
                End If
                HNumD = Hilf4 * Hilf10

                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))   ' Personen mal Wert
                Hilf3 = Hilf3 + HNumD

            Next IndEhtAnf

            '----------------------------------------------------------------------------------------------------------------
420:        LVItemZus = ListViewZus.Items.Add(HZwSortEndeString)     ' letzter Ausdruck
            ' The total row takes its key text from the shared HZwSortEndeString and is shaded.
            ' Its cell layout matches the 14 columns: empty cells stand under the value and day
            ' columns, and each block's sum stands under its product column.
            LVItemZus.BackColor = Color.Gainsboro
            LVItemZus.ForeColor = Color.Black
            LVItemZus.SubItems.Add("")
            LVItemZus.SubItems.Add("Summe")

450:        LVItemZus.SubItems.Add("")
            LVItemZus.SubItems.Add("")
            HNumD = Hilf1
            ' Hilf1 is the sum of the first-block products from all three display rows of every
            ' source row.
            LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))             ' Zwischensumme =  Summe Personentage 1
            LVItemZus.SubItems.Add("|")

460:        LVItemZus.SubItems.Add("")
            LVItemZus.SubItems.Add("")
            HNumD = Hilf2
            LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))             ' Zwischensumme =  Summe Personentage 2
            LVItemZus.SubItems.Add("|")

470:        LVItemZus.SubItems.Add("")
            LVItemZus.SubItems.Add("")
            HNumD = Hilf3
            LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))             ' Zwischensumme =  Summe Personentage 3

            ' Sortierung der Daten initialisieren und die Sortierspalte festlegen
            HSortSpalte = 0
            ' Assigning ListViewItemSorter makes the ListView sort its items at once. HSortSpalte
            ' is set to 0 just before, so it is in place when the comparer runs.
            ListViewZus.ListViewItemSorter = New CompareByColumnA()

            ' The cursor is reset only on success; the error path ends the application instead.
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed before the failure (for example 150 or
            ' 260), which identifies the block that failed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4ZusPersTage !" &
                 vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            ' FileClose with no arguments closes all files opened through the VB file functions
            ' before End stops the program.
            FileClose()
            End

        End Try

    End Sub

#End Region

#Region "Neue Vorträge"
    ''' <summary>
    ''' Shows, for each source row, five amounts from sub-items 29 and 33 to 36, plus their row sum.
    ''' It also keeps a total for each column and a grand total across all of them.
    ''' </summary>
    Private Sub SubAbr4ZusNeueVortraegeE()
        '--------------------------------------------------------------------------------------------------------------------------------
        ' Unterprogramm zum Bearbeiten der Anzeigen und Aktionen
        '--------------------------------------------------------------------------------------------------------------------------------
        Dim HilfG As Decimal
        Dim HilfW As Decimal

10:
        Try
            ' Aufbau der Labels
            LblListViewZus.Visible = True
            LblListViewZus.BringToFront()
            LblListViewZus.Text = "Liste der neuen Vorträge"
            ButtonListViewZusEnde.Visible = True
            ButtonListViewZusEnde.BringToFront()
            ListViewZus.Visible = True
            ListViewZus.BringToFront()

            ' Aufbau der Spalten der ListView
            ListViewZus.Columns.Clear()

            ' Spalten mit der Größe Null erzeugen
            ListViewZus.Columns.Add(Nothing, 0)

            ' Spalten der ListView
            ListViewZus.Columns.Add("Woh.", H5PKonst.HW57, HorizontalAlignment.Center)
            ListViewZus.Columns.Add("Alpha-Code", H5PKonst.HW90, HorizontalAlignment.Left)

            ' The amount headers are built from shared texts. The object labels are cut to 15 or
            ' 10 characters with Strings.Left so that they fit the column widths.
            ListViewZus.Columns.Add(HTextBkOderNk7St + " EUR", H5PKonst.HW90, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(Strings.Left(HObjRueckBez1, 15), H5PKonst.HW111, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(Strings.Left(HObjRueckBez2, 15), H5PKonst.HW111, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(Strings.Left(HObjRueckBez3, 10), H5PKonst.HW90, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(Strings.Left(HObjRueckBez4, 10), H5PKonst.HW90, HorizontalAlignment.Right)

            ' The list has nine columns: the hidden key, Woh., Alpha-Code, five amounts and the
            ' row sum.
            ListViewZus.Columns.Add("Summe EUR", H5PKonst.HW90, HorizontalAlignment.Right)          ' Summe EUR

            ' Deklaration der ListView löschen
            ListViewZus.Items.Clear()
            ' No comparer is assigned afterwards, so rows remain in insertion order, with the
            ' total row last.
            ListViewZus.ListViewItemSorter = Nothing

            ' Initialisieren der Variablen
            Hilf1 = 0
            ' Hilf1 and Hilf3 to Hilf6 hold the five column totals, and HilfG holds the grand
            ' total. Hilf2 is not used here.
            Hilf3 = 0
            Hilf4 = 0
            Hilf5 = 0
            Hilf6 = 0
            HilfG = 0

            ' BeginUpdate suppresses repainting while rows are added. The matching EndUpdate comes
            ' after the total row.
            ListViewZus.BeginUpdate()

            ' Anzeige der Daten der Abrechnungsliste
120:        For IndEhtAnf = 0 To (ListViewEhtNr.Items.Count - 1)
                ' HilfW is reset for each source row, so it holds only that row's sum.
                HilfW = 0

122:            LVItemEhtNr = ListViewEhtNr.Items(IndEhtAnf)

                HText1 = LVItemEhtNr.SubItems(0).Text
                LVItemZus = ListViewZus.Items.Add(HText1)             ' Laufende Nummer

                HText1 = LVItemEhtNr.SubItems(1).Text
                LVItemZus.SubItems.Add(HText1)                        ' Wohnung

                HText1 = LVItemEhtNr.SubItems(4).Text
                LVItemZus.SubItems.Add(HText1)                        ' Alpha-Code

                '-------------------------------------------------------------------------------------------------------------
150:            HText1 = LVItemEhtNr.SubItems(29).Text
                If IsNumeric(HText1) Then
                    ' Each numeric amount is added three times: to its column total, to the row
                    ' sum and to the grand total. That keeps HilfG equal to the sum of the five
                    ' column totals.
                    HNumD = CDec(HText1)
                    LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
                    Hilf1 = Hilf1 + HNumD
                    HilfW = HilfW + HNumD
                    HilfG = HilfG + HNumD
                Else
                    ' A non-numeric or empty source cell shows as blank rather than 0 and adds
                    ' nothing to any total.
                    LVItemZus.SubItems.Add("")
                End If

                '-------------------------------------------------------------------------------------------------------------
160:            HText1 = LVItemEhtNr.SubItems(33).Text
                ' Sub-item 33 feeds Hilf3, 34 feeds Hilf4, 35 feeds Hilf5 and 36 feeds Hilf6, in
                ' that column order.
                If IsNumeric(HText1) Then
                    HNumD = CDec(HText1)
                    LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
                    Hilf3 = Hilf3 + HNumD
                    HilfW = HilfW + HNumD
                    HilfG = HilfG + HNumD
                Else
                    LVItemZus.SubItems.Add("")
                End If

                '-------------------------------------------------------------------------------------------------------------
165:            HText1 = LVItemEhtNr.SubItems(34).Text
                If IsNumeric(HText1) Then
                    HNumD = CDec(HText1)
                    LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
                    Hilf4 = Hilf4 + HNumD
                    HilfW = HilfW + HNumD
                    HilfG = HilfG + HNumD
                Else
                    LVItemZus.SubItems.Add("")
                End If

                '-------------------------------------------------------------------------------------------------------------
170:            HText1 = LVItemEhtNr.SubItems(35).Text
                If IsNumeric(HText1) Then
                    HNumD = CDec(HText1)
                    LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
                    Hilf5 = Hilf5 + HNumD
                    HilfW = HilfW + HNumD
                    HilfG = HilfG + HNumD
                Else
                    LVItemZus.SubItems.Add("")
                End If

                '-------------------------------------------------------------------------------------------------------------
180:            HText1 = LVItemEhtNr.SubItems(36).Text
                If IsNumeric(HText1) Then
                    HNumD = CDec(HText1)
                    LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
                    Hilf6 = Hilf6 + HNumD
                    HilfW = HilfW + HNumD
                    HilfG = HilfG + HNumD
                Else
                    LVItemZus.SubItems.Add("")
                End If

190:            HNumD = HilfW
                ' Example: 100 in sub-item 29, a blank in 33 and 20 in 34, with the rest blank,
                ' give a row sum of 120. A row with no numeric amounts shows 0 here, not a blank.
                LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))

            Next IndEhtAnf

200:        LVItemZus = ListViewZus.Items.Add(HZwSortEndeString)     ' letzter Ausdruck
            ' The shaded total row puts "Summe" in the Alpha-Code column, followed by the five
            ' column totals in the same order as the amount columns.
            LVItemZus.BackColor = Color.Gainsboro
            LVItemZus.ForeColor = Color.Black
            LVItemZus.SubItems.Add("")
            LVItemZus.SubItems.Add("Summe")

250:        HNumD = Hilf1
            LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
            '----------------------------------------------------------------------------------------------
            HNumD = Hilf3
            LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
            '----------------------------------------------------------------------------------------------
            HNumD = Hilf4
            LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
            '----------------------------------------------------------------------------------------------
            HNumD = Hilf5
            LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
            '----------------------------------------------------------------------------------------------
            HNumD = Hilf6
            LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
            '----------------------------------------------------------------------------------------------
            HNumD = HilfG
            ' The grand total equals the sum of the row sums, because every amount was added to
            ' both HilfW and HilfG.
            LVItemZus.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))             ' Gesamtsumme

            ' EndUpdate lets the list repaint once with all rows in place.
            ListViewZus.EndUpdate()

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' As in the first routine, the reported label identifies the failing amount column
            ' (150 to 180) or the total row (200, 250).
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4ZusNeueVortraegeE !" &
                 vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

#End Region

End Class
