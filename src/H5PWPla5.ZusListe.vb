' Builds two supplementary lists in ListViewZus from the rows of ListViewEhtNr: person counts and
' new advance payments. It also handles page setup, preview and printing for that list and for the
' unit list. Both list routines clear and rebuild ListViewZus completely, read fixed sub-item
' positions of each ListViewEhtNr row, add column totals into the form fields Hilf1 to Hilf6 and
' append a grey sum row. The print handlers pass PrintDocumentZus or PrintDocumentWPla to the
' shared dialogs, and the supplementary preview needs one of the list routines to have filled
' ListViewZus first. Each Try block reports errors through HSubFehlerText1 and SubFehlermeldung,
' closes all files and ends the program.
Partial Friend Class H5PWPla5
    Inherits System.Windows.Forms.Form

    '*** Sammlungen - RAster - ListView

    '*** Zusatzauswertung - Lastschriften


    '******************************************
    '*** Teilprogramm: Zusatzauswertung
    '******************************************

    Private Sub SubWPla5ZusListePers()

20:
        ' Any exception goes to the Catch, which reports the routine name and Err.Erl, the last
        ' numeric line label passed (20, 120, 122, 150, 160 or 200 here), then closes all open
        ' files and ends the application with End.
        Try

            '*** Zusatzauswertung - Liste der Personenanzahl

            LblListViewZus.Visible = True
            ' Label, end button and list are each brought to the front so they lie over the other
            ' controls of the form.
            LblListViewZus.BringToFront()
            LblListViewZus.Text = "Liste der Personenanzahl"

            ButtonListViewZusEnde.Visible = True
            ButtonListViewZusEnde.BringToFront()

            ListViewZus.Visible = True
            ListViewZus.BringToFront()

            '** Spaltenüberschriften definieren

            ListViewZus.Columns.Clear()

            ' Column 0 has width 0, so the item text of each row, taken from SubItems(0), is
            ' stored but not visible. The unnamed last column of width HW200 gets one empty
            ' sub-item per row, so each row has one entry per column.
            ListViewZus.Columns.Add(Nothing, 0)
            ListViewZus.Columns.Add("Woh.", HW57, HorizontalAlignment.Center)
            ListViewZus.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("Personen 1", HW111, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Personen 2", HW111, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Personen 3", HW111, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(Nothing, HW200)

            '** ListViewZus löschen

            ListViewZus.Items.Clear()

            ' With no sorter the rows stay in the order they are added, so the sum row added last
            ' stays at the bottom.
            ListViewZus.ListViewItemSorter = Nothing

            '******************************************

            Hilf1 = 0   '*** Summe Spalte 1
            Hilf2 = 0   '*** Summe Spalte 2
            Hilf3 = 0   '*** Summe Spalte 3

120:
            ' Hilf1 to Hilf3 are form fields and not locals, so they are zeroed first. The loop
            ' walks every row of ListViewEhtNr in order. Count - 1 is cast to Short, so an empty
            ' list gives 0 To -1 and no rows, leaving only a sum row of zeros.
            For IndEhtAnf = 0 To CType(ListViewEhtNr.Items.Count - 1, Short)   '** ListViewEhtNr

122:
                LVItemEhtNr = ListViewEhtNr.Items(IndEhtAnf)     '** ListViewEhtNr
                ' The sub-item positions 0, 1, 4 and 8 to 10 are fixed. Each ListViewEhtNr row
                ' must have at least 11 sub-items, or the index access throws and ends in the
                ' Catch.
                HText1 = LVItemEhtNr.SubItems(0).Text      '** Wohnung
                LVItemZus = ListViewZus.Items.Add(HText1)  '** die Wohnung in die 1.Spalte der ListViewZus einsetzen

                HText1 = LVItemEhtNr.SubItems(1).Text      '** Code
                LVItemZus.SubItems.Add(HText1)             '** der Code in die 2.Spalte der ListViewZus einsetzen

                HText1 = LVItemEhtNr.SubItems(4).Text      '** Name
                LVItemZus.SubItems.Add(HText1)             '** der Name in die 3.Spalte der ListViewZus einsetzen

150:
                HText1 = LVItemEhtNr.SubItems(8).Text      '** Personenanzahl 1
                ' Only text that IsNumeric accepts is converted, shown and summed. An empty or
                ' non-numeric cell gives an empty sub-item and leaves the total unchanged.
                ' Example: "2", "" and "3" in three rows show 2, blank and 3, and make Hilf1 = 5.
                If IsNumeric(HText1) = True Then           '** neuer Wert
                    HNumD = CType(HText1, Decimal)
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Hilf1 = Hilf1 + HNumD
                Else
                    LVItemZus.SubItems.Add(CStr(Nothing))
                End If

160:
                HText1 = LVItemEhtNr.SubItems(9).Text      '** Personenanzahl 2
                If IsNumeric(HText1) = True Then           '** neuer Wert
                    HNumD = CType(HText1, Decimal)
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Hilf2 = Hilf2 + HNumD
                Else
                    LVItemZus.SubItems.Add(CStr(Nothing))
                End If

                HText1 = LVItemEhtNr.SubItems(10).Text     '** Personenanzahl 3
                If IsNumeric(HText1) = True Then           '** neuer Wert
                    HNumD = CType(HText1, Decimal)
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Hilf3 = Hilf3 + HNumD
                Else
                    LVItemZus.SubItems.Add(CStr(Nothing))
                End If

                LVItemZus.SubItems.Add(CStr(Nothing))

            Next IndEhtAnf

            '** Summenzeile

200:
            ' Sum row: empty item text, an empty first sub-item, the caption in the third
            ' position, then the three totals, so the totals line up under the person count
            ' columns above.
            LVItemZus = ListViewZus.Items.Add(CStr(Nothing))

            LVItemZus.BackColor = Color.Gainsboro
            LVItemZus.ForeColor = Color.Black
            LVItemZus.SubItems.Add(CStr(Nothing))
            LVItemZus.SubItems.Add("Personenanzahl")

            HNumD = Hilf1
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))

            HNumD = Hilf2
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))

            HNumD = Hilf3
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))

            LVItemZus.SubItems.Add(CStr(Nothing))

        Catch ex As Exception
            ' Err.Erl narrows the failure down to the step after the last label reached. End
            ' follows, so the program never continues after an error in this routine.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWPla5ZusListePers !" & vbCrLf &
                              "Fehlerzeile = " & CType(Err.Erl, String)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Lists, for each unit, the five advance payment values with a row total, then a final sum
    ''' row. The title depends on the selected payment period.
    ''' </summary>
    Private Sub SubWPla5ZusListeNeueVoraus()

        Try

            '*** Zusatzauswertung - Liste der neuen Voraus

            LblListViewZus.Visible = True
            LblListViewZus.BringToFront()

            ButtonListViewZusEnde.Visible = True
            ButtonListViewZusEnde.BringToFront()

            ' Exactly one of the three period radio buttons is expected to be checked. If none is,
            ' HText1 keeps whatever text it last held, and that text appears in the title.
            If RadioWPla5ZTm.Checked = True Then HText1 = "monatlich"
            If RadioWPla5ZTv.Checked = True Then HText1 = "vierteljährlich"
            If RadioWPla5ZTj.Checked = True Then HText1 = "jährlich"

            LblListViewZus.Text = "Liste der neuen Vorauszahlungen, " & HText1

            ListViewZus.Visible = True
            ListViewZus.BringToFront()

            '** Spaltenüberschriften definieren

            ListViewZus.Columns.Clear()

            ListViewZus.Columns.Add(Nothing, 0)
            ListViewZus.Columns.Add("Woh.", HW57, HorizontalAlignment.Center)
            ListViewZus.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewZus.Columns.Add(HTextBkOderNk7St & " EUR", HW111, HorizontalAlignment.Right)
            ' The four reserve column headers come from HObjRueckBez1 to HObjRueckBez4, cut to at
            ' most 12 characters by Strings.Left. Shorter names are used whole.
            ListViewZus.Columns.Add(Strings.Left(HObjRueckBez1, 12), HW111, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(Strings.Left(HObjRueckBez2, 12), HW111, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(Strings.Left(HObjRueckBez3, 12), HW111, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(Strings.Left(HObjRueckBez4, 12), HW111, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Gesamt EUR", HW111, HorizontalAlignment.Right)

            '** ListViewZus löschen

            ListViewZus.Items.Clear()

            ListViewZus.ListViewItemSorter = Nothing

            '************************************

            Hilf1 = 0    '*** Summe BK- bzw. NK-7-Vorauszahlungen
            Hilf3 = 0    '*** Summe Vorauszahlung Rücklage 1
            Hilf4 = 0    '*** Summe Vorauszahlung Rücklage 2
            Hilf5 = 0    '*** Summe Vorauszahlung Rücklage 3
            Hilf6 = 0    '*** Summe Vorauszahlung Rücklage 4

            ' The five value columns add into Hilf1 and Hilf3 to Hilf6. HSuGesamt receives every
            ' value that goes into one of them, so at the end it equals Hilf1 + Hilf3 + Hilf4 +
            ' Hilf5 + Hilf6.
            Dim HSuGesamt As Decimal = 0   '*** Gesamtsumme aller Zeilen

120:
            For IndEhtAnf = 0 To CType(ListViewEhtNr.Items.Count - 1, Short)   '** ListViewEhtNr

                ' HSuZeile is declared inside the loop with an initializer, so it starts again at
                ' 0 for every unit row.
                Dim HSuZeile As Decimal = 0   '*** Summe in der Zeile

122:
                LVItemEhtNr = ListViewEhtNr.Items(IndEhtAnf)     '** ListViewEhtNr
                HText1 = LVItemEhtNr.SubItems(0).Text      '** Wohnung
                LVItemZus = ListViewZus.Items.Add(HText1)  '** die Wohnung in die 1.Spalte der ListViewZus einsetzen

                HText1 = LVItemEhtNr.SubItems(1).Text      '** Code
                LVItemZus.SubItems.Add(HText1)             '** der Code in die 2.Spalte der ListViewZus einsetzen

                HText1 = LVItemEhtNr.SubItems(4).Text      '** Name
                LVItemZus.SubItems.Add(HText1)             '** der Name in die 3.Spalte der ListViewZus einsetzen

150:
                ' Each numeric cell at positions 11 to 15 adds to three sums at once: its column
                ' total, the row total HSuZeile and the grand total HSuGesamt. Example: cells
                ' "120", "30", "", "10" and "x" show 120, 30, blank, 10 and blank, give a row
                ' total of 160 and raise HSuGesamt by 160.
                HText1 = LVItemEhtNr.SubItems(11).Text        '** BK- bzw. NK-7-Vorauszahlung
                If IsNumeric(HText1) = True Then           '** neuer Wert
                    HNumD = CType(HText1, Decimal)
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Hilf1 = Hilf1 + HNumD
                    HSuZeile = HSuZeile + HNumD
                    HSuGesamt = HSuGesamt + HNumD    '*** Gesamtsumme
                Else
                    LVItemZus.SubItems.Add(CStr(Nothing))
                End If

160:
                HText1 = LVItemEhtNr.SubItems(12).Text        '** Vorauszahlung Rücklage 1
                If IsNumeric(HText1) = True Then           '** neuer Wert
                    HNumD = CType(HText1, Decimal)
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Hilf3 = Hilf3 + HNumD
                    HSuZeile = HSuZeile + HNumD
                    HSuGesamt = HSuGesamt + HNumD    '*** Gesamtsumme
                Else
                    LVItemZus.SubItems.Add(CStr(Nothing))
                End If

165:
                HText1 = LVItemEhtNr.SubItems(13).Text        '** Vorauszahlung Rücklage 2
                If IsNumeric(HText1) = True Then           '** neuer Wert
                    HNumD = CType(HText1, Decimal)
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Hilf4 = Hilf4 + HNumD
                    HSuZeile = HSuZeile + HNumD
                    HSuGesamt = HSuGesamt + HNumD    '*** Gesamtsumme
                Else
                    LVItemZus.SubItems.Add(CStr(Nothing))
                End If

170:
                HText1 = LVItemEhtNr.SubItems(14).Text        '** Vorauszahlung Rücklage 3
                If IsNumeric(HText1) = True Then           '** neuer Wert
                    HNumD = CType(HText1, Decimal)
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Hilf5 = Hilf5 + HNumD
                    HSuZeile = HSuZeile + HNumD
                    HSuGesamt = HSuGesamt + HNumD    '*** Gesamtsumme
                Else
                    LVItemZus.SubItems.Add(CStr(Nothing))
                End If

180:
                HText1 = LVItemEhtNr.SubItems(15).Text        '** Vorauszahlung Rücklage 4
                If IsNumeric(HText1) = True Then           '** neuer Wert
                    HNumD = CType(HText1, Decimal)
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Hilf6 = Hilf6 + HNumD
                    HSuZeile = HSuZeile + HNumD
                    HSuGesamt = HSuGesamt + HNumD    '*** Gesamtsumme
                Else
                    LVItemZus.SubItems.Add(CStr(Nothing))
                End If

190:
                ' The row total is always written. If all five cells were non-numeric, FunNumDru72
                ' receives 0.
                HNumD = HSuZeile
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))    '*** zeilenweise Gesamtsumme

            Next IndEhtAnf

            '** Summenzeile

200:
            ' The sum row follows the column layout: blank item text and first sub-item, the
            ' caption, the five column totals, then the grand total under "Gesamt EUR".
            LVItemZus = ListViewZus.Items.Add(CStr(Nothing))

            LVItemZus.BackColor = Color.Gainsboro
            LVItemZus.ForeColor = Color.Black
            LVItemZus.SubItems.Add(CStr(Nothing))
            LVItemZus.SubItems.Add("Summe EUR")

250:
            HNumD = Hilf1
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = Hilf3
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = Hilf4
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = Hilf5
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = Hilf6
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuGesamt
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))    '*** Gesamtsumme

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWPla5ZusListeNeueVoraus !" & vbCrLf &
                              "Fehlerzeile = " & CType(Err.Erl, String)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Zeroes the four reserve top-up totals and recreates the unit list tables as empty arrays
    ''' before the supplementary evaluation.
    ''' </summary>
    Private Sub SubWPla5TabLoe()

        Try

            '*** Neue Rücklagen in der Wohnungsliste -
            '*** Vorbereitungen für die Zusatzauswertung

            HSuRueckAuft1 = 0   '*** gesamte Rücklageaufstockung 1
            HSuRueckAuft2 = 0   '*** gesamte Rücklageaufstockung 2
            HSuRueckAuft3 = 0   '*** gesamte Rücklageaufstockung 3
            HSuRueckAuft4 = 0   '*** gesamte Rücklageaufstockung 4

            '*** Wohnungslistendateien einmal leer löschen         max. Ebenen-Anzahl

100:
            ' ReDim without Preserve discards all earlier contents. TVKtoAbr3 gets indexes 0 to
            ' 104, and TVKtoEht gets 105 by 501 elements, so any index beyond these bounds throws.
            ReDim TVKtoAbr3(104)        '1.Ebene:  0 bis 104  = 105 Elemente
            ReDim TVKtoEht(104, 500)    '2.Ebene:  0 bis 500  = 501 Elemente

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWPla5TabLoe !" & vbCrLf &
                              "Fehlerzeile = " & CType(Err.Erl, String)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Menu entry for the person count list. It only hands over to SubWPla5ZusListePers.
    ''' </summary>
    Private Sub MnuWPla5ZusListePers_Click(sender As System.Object, e As System.EventArgs) Handles MnuWPla5ZusListePers.Click
        SubWPla5ZusListePers()
    End Sub

    ''' <summary>
    ''' Lets the user change the print margins of PrintDocumentZus. It starts from the margins
    ''' stored in millimetres and saves them back in millimetres.
    ''' </summary>
    Private Sub SeiteEinrichten_Click(sender As System.Object, e As System.EventArgs) Handles SeiteEinrichten.Click

        '***SysDruckparameter.vb
        Call SubSys6Open()
        ' SubSys6Open and SubSys6GetH run before the margin fields are read for the dialog
        ' defaults. DNr6Sys is closed at the end whether the dialog returns OK or is cancelled.
        Call SubSys6GetH()

        PageSetupDialog1.Document = PrintDocumentZus
        PageSetupDialog1.AllowOrientation = False     'zunächst ausgeblendet
        PageSetupDialog1.AllowMargins = True
        PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False
        PageSetupDialog1.EnableMetric = True

        ' PageSettings margins are in hundredths of an inch, so millimetres are multiplied by 100
        ' / 25.4. Example: 20 mm gives 78.74, which CType to Integer rounds to 79.
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = CType(HSysDruRandLinks * (100 / 25.4), Integer)
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = CType(HSysDruRandRechts * (100 / 25.4), Integer)
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = CType(HSysDruRandUnten * (100 / 25.4), Integer)
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = CType(HSysDruRandOben * (100 / 25.4), Integer)

        If PageSetupDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' Converts each margin back to millimetres and stores the result in both the page
            ' settings and the margin field. Example: 79 hundredths of an inch times 0.254 is
            ' 20.066, which rounds to 20 mm.
            PageSetupDialog1.PageSettings.Margins.Left = CType(PageSetupDialog1.PageSettings.Margins.Left * (25.4 / 100), Integer)
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left
            PageSetupDialog1.PageSettings.Margins.Right = CType(PageSetupDialog1.PageSettings.Margins.Right * (25.4 / 100), Integer)
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right
            PageSetupDialog1.PageSettings.Margins.Bottom = CType(PageSetupDialog1.PageSettings.Margins.Bottom * (25.4 / 100), Integer)
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom
            PageSetupDialog1.PageSettings.Margins.Top = CType(PageSetupDialog1.PageSettings.Margins.Top * (25.4 / 100), Integer)
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top
            ' SubSys6PutH runs only on OK, so cancelling the dialog leaves the stored margins as
            ' they were.
            Call SubSys6PutH()
        End If

        FileClose(DNr6Sys)

    End Sub

    Private Sub Druckerschrift_Click(sender As System.Object, e As System.EventArgs) Handles Druckerschrift.Click

        ' HComDia1 is set before H5PComDia1 is shown. Show opens the form non-modally, so this
        ' handler returns at once without waiting for it.
        HComDia1 = "DS"
        H5PComDia1.Show()

    End Sub

    Private Sub DruckvorschauZus_Click(sender As System.Object, e As System.EventArgs) Handles DruckvorschauZus.Click

33:
        Try
            ' After either list routine, ListViewZus holds at least the sum row. An empty list
            ' therefore means no supplementary list has been built, so the user is told and
            ' nothing is previewed.
            If ListViewZus.Items.Count = 0 Then
                MsgBox("keine Zusatzauswertung angezeigt !" & vbCrLf & "Sie müssen zunächst die Anzeige der " &
                       "Zusatzauswertung aufrufen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            PrintPreviewDialog1.Document = PrintDocumentZus
            ' The preview window is placed at 10,10 with size HW900 by HH540. Printing follows
            ' only if the dialog returns OK.
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)

            If PrintPreviewDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                PrintDocumentZus.Print()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".DruckvorschauZus !" & vbCrLf &
                              "Fehlerzeile = " & CType(Err.Erl, String)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub DruckenZus_Click(sender As System.Object, e As System.EventArgs) Handles DruckenZus.Click

        ' Prints PrintDocumentZus after the standard print dialog, with selection, file output and
        ' page ranges enabled. Nothing is printed if the dialog is cancelled.
        PrintDialog1.Document = PrintDocumentZus
        PrintDialog1.AllowSelection = True
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSomePages = True

        If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            PrintDocumentZus.Print()
        End If

    End Sub

    Private Sub DruckvorschauWPla1_Click(sender As System.Object, e As System.EventArgs) Handles DruckvorschauWPla1.Click

        '*** Wohnungsliste drucken

33:
        Try

            PrintPreviewDialog1.Document = PrintDocumentWPla
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)

            If PrintPreviewDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' HDruZ2 is set to 0 just before each print run of PrintDocumentWPla started from
                ' this handler and from DruckenWPla1.
                HDruZ2 = 0
                PrintDocumentWPla.Print()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".DruckvorschauWPla1 !" & vbCrLf &
                              "Fehlerzeile = " & CType(Err.Erl, String)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub DruckenWPla1_Click(sender As System.Object, e As System.EventArgs) Handles DruckenWPla1.Click

        PrintDialog1.Document = PrintDocumentWPla
        PrintDialog1.AllowSelection = True
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSomePages = True

        If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            HDruZ2 = 0
            PrintDocumentWPla.Print()
        End If

    End Sub

    Private Sub DruckenWPlaA_Click(sender As System.Object, e As System.EventArgs) Handles DruckenWPlaA.Click

        '** alle ausgewählten Einheiten ausdrucken

        PrintDialog1.Document = PrintDocumentWPla
        PrintDialog1.AllowSelection = True
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSomePages = True

        If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            ' Items(0) needs at least one row. Item 0 is deselected first, then each row is
            ' selected in turn and PrintDocumentWPla is printed once per row, so three units give
            ' three print jobs. The loop itself never deselects the rows it has selected.
            If ListViewEhtNr.Items(0).Selected = True Then ListViewEhtNr.Items(0).Selected = False    '** ListViewEhtNr

            For ZEht1 = 0 To CType(ListViewEhtNr.Items.Count - 1, Short)

                ListViewEhtNr.Items(ZEht1).Selected = True                    '** ListViewEhtNr

                PrintDocumentWPla.Print()

            Next ZEht1

        End If

    End Sub

End Class
