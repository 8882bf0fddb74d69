' Builds the VAT listing and keeps this form's house list in step with Haus6Start.
' SubListViewAnzeigeAufbau reads the ZAL file one record at a time. It keeps only records with key
' ZAL62, a booking date inside the chosen range and a nonzero VAT amount. Each kept record becomes
' a 31-column row whose zero-width columns hold ascending and descending sort keys beside the
' visible values, and a closing totals row follows. SubListViewObjNrFuellen copies the house list
' from Haus6Start into this form, and FormClosing copies it and its selection back.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Partial Class H5PMwSt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The date range is checked first; if the to-date lies before the from-date, the method
    ''' returns with ListViewAnzeige already emptied and its previous columns still in place.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbau()
        Try
            'ListView Anzeige
5:          ListViewAnzeige.Items.Clear()
10:         HEingabeDatumVonDate = VB.Left(DTPMwStDatumVon.Value, 10)
            ' The date-picker value is turned into text and cut to its first 10 characters, so a
            ' time of day does not take part in the range checks below when the date text is 10
            ' characters long.
            HEingabeDatumBisDate = VB.Left(DTPMwStDatumBis.Value, 10)
            If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                MsgBox("Buchungsdatum von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            'Anzeige-Spalten füllen
            ListViewAnzeige.Columns.Clear()
            ' In this layout, each visible column except Text has a zero-width column just before
            ' it that receives that column's ascending sort key or raw value, for example 0 for
            ' Datum, 5 for Betrag and 7 for MwSt. Columns 19 to 30 receive the descending keys and
            ' the record number.
            ListViewAnzeige.Columns.Add(vbNullString, 0)                          '0
            ListViewAnzeige.Columns.Add("Datum ", HW90 - HW6, HorizontalAlignment.Left)                     '1
            ListViewAnzeige.Columns.Add(vbNullString, 0)                        '2
            ListViewAnzeige.Columns.Add("Ab-Mo ", HW57 + HW6, HorizontalAlignment.Center)                 '3
            ListViewAnzeige.Columns.Add("Text ", HW140, HorizontalAlignment.Left)                     '4
            ListViewAnzeige.Columns.Add(vbNullString, 0)                        '5
            ListViewAnzeige.Columns.Add("Betrag EUR ", HW105, HorizontalAlignment.Right)               '6
            ListViewAnzeige.Columns.Add(vbNullString, 0)                        '7
            ListViewAnzeige.Columns.Add("MwSt.", HW90, HorizontalAlignment.Right)                    '8
            ListViewAnzeige.Columns.Add(vbNullString, 0)                        '9
            ListViewAnzeige.Columns.Add(vbNullString, 0)                        '10
            ListViewAnzeige.Columns.Add(vbNullString, 0)                        '11

            ListViewAnzeige.Columns.Add("Woh.", HW57, HorizontalAlignment.Right)                   '12
            ListViewAnzeige.Columns.Add(vbNullString, 0)                        '13

            ListViewAnzeige.Columns.Add("IBAN", HW200 - HW18, HorizontalAlignment.Left)                     '14
            ListViewAnzeige.Columns.Add(vbNullString, 0)                        '15
            ListViewAnzeige.Columns.Add("Kto.", HW45, HorizontalAlignment.Right)                   '16
            ListViewAnzeige.Columns.Add(vbNullString, 0)                        '17
            ListViewAnzeige.Columns.Add("Kontobez. ", HW111, HorizontalAlignment.Left)              '18
            ListViewAnzeige.Columns.Add(vbNullString, 0)                        '19

            ListViewAnzeige.Columns.Add(vbNullString, 0)                        '20
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add(vbNullString, 0)                        '24
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Columns.Add(vbNullString, 0)                        '28
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)

            '---------------
            ListViewAnzeige.Items.Clear()
            ' Switching the sorter off keeps rows in insertion order while they are added; sorting
            ' is switched on again only after the totals row exists.
            ListViewAnzeige.ListViewItemSorter = Nothing            'Sortierung aus
            Me.Cursor = Cursors.WaitCursor

            ' Hilf4 sums the net amounts and Hilf3 sums the VAT amounts of the rows that pass the
            ' filters. Hilf2 is recomputed for every record.
            Hilf2 = 0
            Hilf3 = 0
            Hilf4 = 0
            SubZal6Open()
            ' The record count is the file length divided by the fixed record length, so a file of
            ' 10 records of HZal6SatzLen bytes gives IndZalEnd = 10.
            IndZalEnd = FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen
            FileClose(DNr6Zal)

30:         For IndZalAnf = 1 To IndZalEnd
                HZalSatzNr = IndZalAnf

                ' The file is opened and closed around every single read, with HZalSatzNr set to
                ' the loop index just before the read.
                SubZal6Open()
                SubZal6GetH()
                FileClose(DNr6Zal)
                ' Records are skipped, in this order, for a wrong record key, a date outside the
                ' range, or a VAT amount of zero.
                If HZalSKZ <> "ZAL62" Then Continue For

                'Einschränkung Buchungsdatum
                HZalDatumDate = HZalDat
                If HZalDatumDate < HEingabeDatumVonDate Then Continue For
                If HZalDatumDate > HEingabeDatumBisDate Then Continue For

                'MwSt. = 0 ausscheiden
                If HZalMMwSt = 0 Then Continue For

                ' The net amount is the sum of these thirteen amount fields of the current record,
                ' and it feeds both the row's Betrag column and the running total.
                Hilf2 = HZalAus + HZalENK + HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4 + HZalEHz + HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz + HZalAusl + HZalKaut
                Hilf4 = Hilf4 + Hilf2
                Hilf3 = Hilf3 + HZalMMwSt

                'Ausgabe Einheiten
                HFunAnz1 = HZalEhtNr1
                HFunAnz2 = HZalEhtNr2
                HZwZalEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                ' The descending unit key is built from complements: units 3 and 5 give 3,5 for
                ' the ascending key and 997,95 for the descending one, so a higher unit number
                ' yields a smaller key.
                HFunAnz1 = 1000 - HZalEhtNr1                 'Einheiten absteigend sortiert
                HFunAnz2 = 100 - HZalEhtNr2                  'Eheiten absteigend sortiert
                HZwZalEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                'Buchungskonto aktuell machen
                HBK = HZalBk
40:             SubBkAkt16Teil4()
                ' The account is made current through HBK before its IBAN is read; the IBAN then
                ' goes through SubSortAlphaFeldAb to get its descending key.
                HSortAlphaFeldAbVorgabe = HGewBkIBAN
                SubSortAlphaFeldAb()
                HZwIBANSortAb = HSortAlphaFeldAbAusgabe

                ' Datum aufbereiten
                HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
170:            HZwZalDatSortAuf = FunNumDru60(HNumI)                            'Datum aufsteigend sortiert
                ' The ascending date key is the day count since HDate1900 and becomes the item
                ' text, column 0; the readable date follows as column 1.
                LVItemAnzeige = ListViewAnzeige.Items.Add(HZwZalDatSortAuf)           'Datum
                LVItemAnzeige.SubItems.Add(HZalDat)

                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HZalAbMo))
                HZwZalAbMoSortAuf = FunNumDru60(HNumI)                           'Zal-AbMo aufsteigend sortiert
                LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAuf)
                LVItemAnzeige.SubItems.Add(HZalAbMo)

                'Text allgemein
                LVItemAnzeige.SubItems.Add(HZalText1)
                'Betrag netto
                HSortBetrAuf = Hilf2
                SubSortBetrAuf(HSortBetrAuf)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                ' Net amount and VAT amount are each added twice, first as the key from
                ' SubSortBetrAuf in the hidden column and then formatted by FunNumDru72 in the
                ' visible one.
                HNumD = Hilf2
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                'MWSt
                HSortBetrAuf = HZalMMwSt
                SubSortBetrAuf(HSortBetrAuf)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                HNumD = HZalMMwSt
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                ' Columns 9 and 10 stay empty.
                LVItemAnzeige.SubItems.Add(vbNullString)
                LVItemAnzeige.SubItems.Add(vbNullString)

                'Einheiten-Nr
                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)          'Einheiten-Nr aufsteigend sortiert
                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)

                'Iban
                LVItemAnzeige.SubItems.Add(HGewBkIBAN)           'Buchungskonto aufsteigend sortiert
                LVItemAnzeige.SubItems.Add(HGewBkIBAN)

                'Konto
                HFunAnz1 = HZalVKtoNr
                ' Account number, formatted by FunAnz3N, fills columns 15 and 16; the short
                ' account name from TVKtoKurz fills 17 and 18, and Text1 again fills 19.
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                HFunAnz1 = HZalVKtoNr
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))
                'Kontobez.
                LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))

                'Verwendungszweck 
                LVItemAnzeige.SubItems.Add(HZalText1)

                'Datum absteigend sortiert
                HNumI = DateDiff(DateInterval.Day, CDate(HZalDat), HDate2100)
                ' The descending date key counts days from the booking date up to HDate2100, so
                ' one day later gives a key one smaller.
                HZwZalDatSortAb = FunNumDru60(HNumI)                        'Zal-Datum absteigend sortiert
                LVItemAnzeige.SubItems.Add(HZwZalDatSortAb)

                'Buchungsdatum (Absteigend)--------
                'AbMo AH   abs.
                HNumI = DateDiff(DateInterval.Month, CDate(HZalAbMo), HDate2100)
                ' The accounting month uses the same scheme in months, measured from HZalAbMo to
                ' HDate2100.
                HZwZalAbMoSortAb = FunNumDru60(HNumI)       'Zal-AbMonat absteigend sortiert
                LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAb)

                'Text AH  absteigend sortiert
                HSortAlphaFeldAbVorgabe = HZalText1
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                'Betrag netto sortiert
                HSortBetrAb = Hilf2
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)       'Zal-Betrag netto absteigend sortiert

                'MwSt. sortiert
                HSortBetrAb = HZalMMwSt
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)       'MwSt. absteigend sortiert

                ' Column 25 stays empty so the descending keys line up by position with the
                ' visible columns.
                LVItemAnzeige.SubItems.Add(vbNullString)

                'Einheiten-Nr
                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)          'Einheiten-Nr absteigend sortiert

                'Iban absteigend sortiert
                LVItemAnzeige.SubItems.Add(HZwIBANSortAb)

                'Konto absteigend sortiert
                HFunAnz1 = 100 - HZalVKtoNr
                ' The descending account key is 100 minus the account number, for example 7
                ' becomes 93.
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                'Kontobez.
                HSortAlphaFeldAbVorgabe = TVKtoKurz(HZalVKtoNr)
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                ' Column 30 keeps the record number so a row can be traced back to its record in
                ' the ZAL file.
                LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)    '30

                'Text aufbereiten - Alphafeld arbeiten - Aktuell ZAL

                HZwAlphaFeld = HZalText2
                ' Text2 and Text3 are checked independently; each one that passes
                ' FunAlphaFeldPruefen is handed to SubListViewAnzeigeAufbauText23 through the
                ' shared HZalText2oder3, Text2 first.
                If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                    HZalText2oder3 = HZalText2
                    SubListViewAnzeigeAufbauText23()
                End If
                HZwAlphaFeld = HZalText3
                If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                    HZalText2oder3 = HZalText3
                    SubListViewAnzeigeAufbauText23()
                End If

            Next IndZalAnf

            '---
            'Summenzeile
180:        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString)           'Datum
            ' The totals row puts HZwSortEndeString into every sort-key column and leaves the
            ' other columns empty, except for the label, the net total in column 6 and the VAT
            ' total in column 8.
            LVItemAnzeige.BackColor = Color.WhiteSmoke
            LVItemAnzeige.ForeColor = Color.Black
            LVItemAnzeige.SubItems.Add(vbNullString)   '1
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)     '2
            LVItemAnzeige.SubItems.Add(vbNullString)   '3
            '---
            LVItemAnzeige.SubItems.Add("Summe EUR")        '4
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)     '5
            HNumD = Hilf4
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))    '6
            '---
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)     '7
            HNumD = Hilf3
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))    'MwStSumme
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(vbNullString)

            '---
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)     '11
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)     '13
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)     '15
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)     '17
            LVItemAnzeige.SubItems.Add(vbNullString)
            '-
            For Z4 = 19 To ListViewAnzeige.Columns.Count - 1      '19,20, ..
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            Next Z4

            ' Column 0 holds the ascending date key, so the list starts sorted by date, oldest
            ' first.
            HSortSpalte = 0
            'Sortiert Zeilen nach items(HSortSpalte)
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
            ' The arrow is appended to a freshly created header; because the columns are cleared
            ' on each rebuild, the arrow does not pile up.
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text & HPfeilSortAuf

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Err.Erl reports the last numeric line label passed before the error, such as 30 or
            ' 170. After SubFehlermeldung, End stops the whole program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbau!" & vbNewLine _
                 & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            End

        End Try


    End Sub


    ''' <summary>
    ''' Mirrors Haus6Start.ListViewObjNr into this form: columns, all items with their subitems, and
    ''' the first selected item, matched by index.
    ''' </summary>
    Private Sub SubListViewObjNrFuellen()

        Try
88:         ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ListViewObjNr.ListViewItemSorter = Nothing            'Sortierung aus

            'füllen
115:        For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1           '1 Spalte akt.
                ' Header text, width and alignment are copied for each column, and some widths are
                ' then narrowed for this form.
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next Z1
            'oBezeichnung
            ListViewObjNr.Columns(2).Width = HW240 + HW6
            'Spalte Adresse kompakt
            ListViewObjNr.Columns(4).Width = 0
            ' Column 4 and every column from 6 on are hidden by width 0. Setting column widths
            ' assumes the source list has at least five columns.
            For Z1 = 6 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns(Z1).Width = 0
            Next Z1

            'Wenn noch kein Haus im Jahr gespeichert ist !
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                ' With no houses the method returns after building only the columns, leaving the
                ' list empty and HListViewObjNrIndex unchanged.
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine _
                     & "Nur Aufruf" & vbNewLine _
                     & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine _
                     & ">Häuser bearbeiten<" & vbNewLine _
                     & ">Haus erfassen< " & vbNewLine _
                     & "möglich !", MsgBoxStyle.Information, HProgBez)

                Exit Sub
            End If

            'Schleife Haeuser 1 .. Haeuser.Items.Count 
180:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                'ListViewItem füllen
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items(Z1)

                ' Sorting was switched off beforehand, so copied items keep the source order,
                ' which the index-based selection below relies on.
                HText1 = Haus6Start.LVItemObjNr.SubItems(0).Text
                LVItemObjNr = ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                    HText1 = Haus6Start.LVItemObjNr.SubItems(Z2).Text
                    LVItemObjNr.SubItems.Add(HText1)
                Next Z2
            Next Z1

190:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' Only the first selected source item is carried over, at the same index.
                If Haus6Start.ListViewObjNr.Items(Z1).Selected = True Then
                    ListViewObjNr.Items(Z1).Selected = True
                    Exit For
                End If
            Next Z1
            ' HListViewObjNrIndex stays -1 when nothing is selected; otherwise the selected row is
            ' scrolled into view.
            HListViewObjNrIndex = -1
            If ListViewObjNr.SelectedIndices.Count > 0 Then HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
            If HListViewObjNrIndex >= 0 Then        'Anzahl Items > 0
                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbNewLine _
                & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            End
        End Try

    End Sub


    Private Sub SubBsFelderAkt()

        ' Every input and list control on the form takes the font of Haus6Start.LblBsFontFelder.
        Try
44:         LblMwStUeb1.Font = Haus6Start.LblBsFontFelder.Font
            ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
            LblMwStVon.Font = Haus6Start.LblBsFontFelder.Font
            DTPMwStDatumVon.Font = Haus6Start.LblBsFontFelder.Font
            LblMwStBis.Font = Haus6Start.LblBsFontFelder.Font
            DTPMwStDatumBis.Font = Haus6Start.LblBsFontFelder.Font
            ButtonMwStAnzNeu.Font = Haus6Start.LblBsFontFelder.Font
            ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbNewLine _
               & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            End

        End Try

    End Sub

    Private Sub H5PMwSt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' FileClose without arguments closes every file opened through FileOpen before the
            ' lists are copied back.
            FileClose()
            'Ausgabe ListView oben --> Auswahlliste Haeuser,WEs,Kto,
            'Init zu speichernde Listview oben 
200:        Haus6Start.ListViewObjNr.Items.Clear()
            Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing    'Sortierung aus
            'List1 
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Only header texts are copied back, so the widths hidden on this form do not
                ' change the column widths of Haus6Start.
                Haus6Start.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next Z1

222:        For Z1 = 0 To ListViewObjNr.Items.Count - 1
                ' The source list is rebuilt from this form's items in the same order, with
                ' sorting switched off, so the indexes match for the selection step.
                LVItemObjNr = ListViewObjNr.Items(Z1)
                HText1 = LVItemObjNr.SubItems(0).Text
224:            Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                    LVItemObjNr = ListViewObjNr.Items(Z1)
226:                HText1 = LVItemObjNr.SubItems(Z2).Text
228:                Haus6Start.LVItemObjNr.SubItems.Add(HText1)
                Next Z2
            Next Z1
            'List2 --> Akt. HausNr merken
230:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Every item selected here is selected again at the same index in
                ' Haus6Start.ListViewObjNr.
                Haus6Start.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbNewLine _
                & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            End
        End Try

    End Sub

End Class
