Partial Friend Class H5PMahn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists the flats of the marked house whose balance for the chosen period is in arrears
    ''' (SubListViewAnzeigeAufbauAlle adds their rows), then a total row. Column 0 and the
    ''' zero-width columns are the sort keys of ListViewAnzeige_ColumnClick; the last column holds
    ''' the flat's record number.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauStart()
        Try
10:         If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            ' Mid keeps the seven characters from position 4 of the date's text, which in a
            ' dd.MM.yyyy format are month and year, so each bound becomes the first of its month
            ' and bookings compare by month only.
            If RadioMahnAlleVon.Checked Then HEingabeAbMoVonDate = CDate(Mid(DTPMahnAlleVon.Value, 4, 7)) : HEingabeAbMoBisDate = CDate(Mid(DTPMahnAlleBis.Value, 4, 7))
            If RadioMahnNurVortraegeVon.Checked Then HEingabeAbMoVonDate = CDate(Mid(DTPMahnNurVortraegeVon.Value, 4, 7)) : HEingabeAbMoBisDate = CDate(Mid(DTPMahnNurVortraegeBis.Value, 4, 7))
            ' Both bounds are set to the same month, so the inclusive range test in
            ' SubListViewAnzeigeAufbauAlle admits that month alone.
            If RadioMahnNurMonat.Checked Then HEingabeAbMoDate = CDate(Mid(DTPMahnNurMonat.Value, 4, 7)) : HEingabeAbMoVonDate = HEingabeAbMoDate : HEingabeAbMoBisDate = HEingabeAbMoDate
            ' With none of the three options checked, the routine leaves the list as it was.
            If Not RadioMahnAlleVon.Checked And Not RadioMahnNurMonat.Checked And Not RadioMahnNurVortraegeVon.Checked Then Exit Sub
            ' A reversed range stops before anything is cleared, so the previous list stays
            ' visible.
            If HEingabeAbMoBisDate < HEingabeAbMoVonDate Then MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information, HProgBez) : Exit Sub
20:         ListViewAnzeige.ListViewItemSorter = Nothing
            ' The sorter was removed just above, so the rows added below are not sorted one by
            ' one. It is set again after the total row.
            ListViewAnzeige.Items.Clear() : ListViewAnzeige.Columns.Clear()
            ' Columns 0 and 2 have zero width and hold only sort keys, and column 1 shows the
            ' unit.
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Woh.", HW75, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Alpha-Code", HW176, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(If(HObjEM = "E", "Rücklagen EUR ", "Miete EUR "), HW111, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(HTextBkOderNk7St & " EUR ", HW111, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Saldo EUR ", HW111, HorizontalAlignment.Right)
            ' These nine hidden columns, 7 to 15, take the nine cells each row adds after the
            ' Saldo column: six amount keys, the inverted unit key, the descending alpha key and
            ' the record number.
            For Z1 = 7 To 15 : ListViewAnzeige.Columns.Add(vbNullString, 0) : Next
            ' These grand totals are raised only by rows that SubListViewAnzeigeAufbauAlle
            ' actually lists.
            HEhtSuSaldo1 = 0 : HEhtSuSaldo2 = 0
30:         For Each LVItemEhtNr In ListViewEhtNr.Items
                ' The last column of ListViewEhtNr holds the unit's record number. The unit is
                ' read and its file closed before SubListViewAnzeigeAufbauAlle, which needs the
                ' loaded fields.
                HEhtSatzNr = CInt(LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text)
                SubEht6Open() : SubEht6GetH() : FileClose(DNr6Eht)
                SubListViewAnzeigeAufbauAlle()
            Next
40:         LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString) : LVItemAnzeige.BackColor = Color.WhiteSmoke
            ' The total row writes HZwSortEndeString into column 0, column 2 and, below, every
            ' hidden key column from 7 to 14. Column 15 stays empty because there is no record
            ' number.
            LVItemAnzeige.SubItems.Add(vbNullString) : LVItemAnzeige.SubItems.Add(HZwSortEndeString) : LVItemAnzeige.SubItems.Add("Summe")
            LVItemAnzeige.SubItems.Add(FunNumDru72(HEhtSuSaldo1)) : LVItemAnzeige.SubItems.Add(FunNumDru72(HEhtSuSaldo2)) : LVItemAnzeige.SubItems.Add(FunNumDru72(HEhtSuSaldo1 + HEhtSuSaldo2))
            For Z1 = 7 To 14 : LVItemAnzeige.SubItems.Add(HZwSortEndeString) : Next
            LVItemAnzeige.SubItems.Add(vbNullString)
            ' HSortSpalte is set before the sorter is assigned, and assigning the sorter sorts the
            ' list at once.
            HSortSpalte = 0 : ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
        Catch ex As Exception
            ' Err.Erl reports the last label passed here, 10 to 40.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAnzeigeAufbauStart !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' Builds the account statement of the current flat in ListViewKontoauszug for the chosen
    ''' period: a header row, the booking rows, the sums, the single balances and the whole balance
    ''' (HGesSaldo), which the reminder prints.
    ''' </summary>
    Private Sub SubListViewKontoauszugAufbauStart()
        Try
10:         ListViewKontoauszug.ListViewItemSorter = Nothing
            ' There are 17 columns: a key, date, month, text, then the Rücklagen/Miete pair and
            ' the BK/NK pair, each framed by one-pixel "|" columns, then six hidden ones.
            ListViewKontoauszug.Items.Clear() : ListViewKontoauszug.Columns.Clear()
            ListViewKontoauszug.Columns.Add(vbNullString, 0)
            ListViewKontoauszug.Columns.Add("Datum", HW81, HorizontalAlignment.Center)
            ListViewKontoauszug.Columns.Add("Ab-Mo", HW75, HorizontalAlignment.Center)
            ListViewKontoauszug.Columns.Add("Text", HW140, HorizontalAlignment.Left)
            ListViewKontoauszug.Columns.Add("|", 1, HorizontalAlignment.Left)
            ListViewKontoauszug.Columns.Add(If(HObjEM = "E", "Rücklagen EUR ", "Miete EUR "), HW111, HorizontalAlignment.Right)
            ListViewKontoauszug.Columns.Add(If(HObjEM = "E", "Rücklagen EUR ", "Miete EUR "), HW111, HorizontalAlignment.Right)
            ListViewKontoauszug.Columns.Add("|", 1, HorizontalAlignment.Left)
            ListViewKontoauszug.Columns.Add(HTextBkOderNkVoll, HW111, HorizontalAlignment.Right)
            ListViewKontoauszug.Columns.Add(HTextBkOderNkVoll, HW111, HorizontalAlignment.Right)
            ListViewKontoauszug.Columns.Add("|", 1, HorizontalAlignment.Left)
            For Z1 = 11 To 16 : ListViewKontoauszug.Columns.Add(vbNullString, 0) : Next
            SubListViewKontoauszugZeile(vbNullString, vbNullString, "|", "Belastung", "Gutschrift", "|", "Belastung", "Gutschrift")
            ' The sums restart for each statement, and the month or range routine adds every
            ' booking row to them.
            HEhtSu1 = 0 : HEhtSu2 = 0 : HEhtSu3 = 0 : HEhtSu4 = 0
20:         If RadioMahnNurMonat.Checked Then SubListViewKontoauszugAufbauMonat() Else SubListViewKontoauszugAufbauAlle()
30:         SubListViewKontoauszugZeile(HZwSortEndeString, "Summe EUR  ", "|", FunNumDru72(HEhtSu1), FunNumDru72(HEhtSu2), "|", FunNumDru72(HEhtSu3), FunNumDru72(HEhtSu4))
            ' Each pair's difference goes under Belastung if debits exceed credits, otherwise
            ' under Gutschrift. For example, Su1 300 and Su2 250 show 50 under Belastung, and
            ' equal sums show 0 under Gutschrift.
            SubListViewKontoauszugZeile(HZwSortEndeString, "Einzelsalden EUR", "|", If(HEhtSu1 > HEhtSu2, FunNumDru72(HEhtSu1 - HEhtSu2), vbNullString), If(HEhtSu1 > HEhtSu2, vbNullString, FunNumDru72(HEhtSu2 - HEhtSu1)), "|", If(HEhtSu3 > HEhtSu4, FunNumDru72(HEhtSu3 - HEhtSu4), vbNullString), If(HEhtSu3 > HEhtSu4, vbNullString, FunNumDru72(HEhtSu4 - HEhtSu3)))
            ' The amount is unsigned, and the wording on the next row carries the direction. For
            ' example, debits of 520 and credits of 500 give 20 "zu Ihren Lasten", while equal
            ' sums give 0 "zu Ihren Gunsten".
            HGesSaldo = Math.Abs((HEhtSu1 + HEhtSu3) - (HEhtSu2 + HEhtSu4))
            SubListViewKontoauszugZeile(HZwSortEndeString, If(HEhtSu1 + HEhtSu3 > HEhtSu2 + HEhtSu4, "Saldo zu Ihren Lasten EUR", "Saldo zu Ihren Gunsten EUR"), "|", vbNullString, vbNullString, "|", vbNullString, FunNumDru72(HGesSaldo))
            HSortSpalte = 0 : ListViewKontoauszug.ListViewItemSorter = New CompareByColumnA
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewKontoauszugAufbauStart !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' Whether the booking just read belongs to the chosen option, as the Saldenliste (H5PSaldogO)
    ''' selects it: "nur Vorträge" takes only the payments against the carry-forward (ZAL62 on an
    ''' account of type 31), "nur Abrechnungsmonat" every booking but those, "alle" every booking.
    ''' </summary>
    Private Function FunZalZurAuswahl() As Boolean
        ' Only ZAL62 bookings on an account whose TVKtoVer entry is 31 qualify.
        If RadioMahnNurVortraegeVon.Checked Then Return HZalSKZ = "ZAL62" And TVKtoVer(HZalVKtoNr) = 31
        ' Any booking on an account of type 31 is excluded, whatever its SKZ.
        If RadioMahnNurMonat.Checked Then Return TVKtoVer(HZalVKtoNr) <> 31
        ' This covers "alle", and also the case where no option is checked.
        Return True
    End Function

    ''' <summary>
    ''' A header or total row (WhiteSmoke, which the print underlines) of 17 cells.
    ''' </summary>
    Private Sub SubListViewKontoauszugZeile(ByVal Schluessel As String, ByVal Text As String, ParamArray Spalten() As String)
        LVItemKontoauszug = ListViewKontoauszug.Items.Add(Schluessel) : LVItemKontoauszug.BackColor = Color.WhiteSmoke
        LVItemKontoauszug.SubItems.Add(vbNullString) : LVItemKontoauszug.SubItems.Add(vbNullString) : LVItemKontoauszug.SubItems.Add(Text)
        ' Callers pass six values, which land in columns 4 to 9. With the closing "|" and the six
        ' empty cells, the row reaches the 17 columns of ListViewKontoauszug.
        For Each MSpalte As String In Spalten : LVItemKontoauszug.SubItems.Add(MSpalte) : Next
        LVItemKontoauszug.SubItems.Add("|")
        For Z1 = 11 To 16 : LVItemKontoauszug.SubItems.Add(vbNullString) : Next
    End Sub

End Class
