Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PZahl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the font of Haus6Start.LblBsFontFelder to every label, text box, list and button of
    ''' this screen, so the screen follows the field font chosen on the start form. Any failure
    ''' fills HSubFehlerText1, calls SubFehlermeldung, closes every file opened with FileOpen
    ''' (FileClose without arguments) and then stops the whole program with End.
    ''' </summary>
    Private Sub SubBsFelderAkt()
44:     Try
            LblZahlUeb1.Font = Haus6Start.LblBsFontFelder.Font
            ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
            ListViewBanken.Font = Haus6Start.LblBsFontFelder.Font
            ListViewZahlAlt.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlDatum.Font = Haus6Start.LblBsFontFelder.Font
            DTPZahlDatum.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlAbMo.Font = Haus6Start.LblBsFontFelder.Font
            DTPZahlAbMo.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlTexte.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlText1.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlText2.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlText3.Font = Haus6Start.LblBsFontFelder.Font
            ListViewBuTexte.Font = Haus6Start.LblBsFontFelder.Font
            ButtonListViewVKtoNr.Font = Haus6Start.LblBsFontFelder.Font
            ListViewVKtoNr.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlHinweis.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlBetr.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlBetr.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlVStProz.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlVStProz.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlVStBetr.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlVStBetr.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlAufteilungBetr.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlENK.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlENK.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlERueck1.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlERueck1.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlERueck2.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlERueck2.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlERueck3.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlERueck3.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlERueck4.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlERueck4.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlESummeText.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlESummeBetr.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlMKMiete.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlMKMiete.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlMGSMiete.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlMGSMiete.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlMNK.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlMNK.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlMSummeText.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlMSummeBetr.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlMMwStBetr.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlMMwStBetr.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlKESt.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlKESt.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlSoli.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlSoli.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlArbeit24.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlArbeit2.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlArbeit3.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlArbeit4.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlArbeit2.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlArbeit3.Font = Haus6Start.LblBsFontFelder.Font
            TxtZahlArbeit4.Font = Haus6Start.LblBsFontFelder.Font
            ButtonListViewEhtNr.Font = Haus6Start.LblBsFontFelder.Font
            ListViewEhtNr.Font = Haus6Start.LblBsFontFelder.Font
            ButtonZahlAbbruch.Font = Haus6Start.LblBsFontFelder.Font
            ButtonZahlSp.Font = Haus6Start.LblBsFontFelder.Font
            LblZahlSpEnde.Font = Haus6Start.LblBsFontFelder.Font
        Catch ex As Exception
            ' The same error pattern closes every routine of this form: the text names the form
            ' and the routine and adds Err.Erl as the error line. It is built before
            ' SubFehlermeldung is called, and files are closed before End ends the process.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds this house list as a copy of Haus6Start.ListViewObjNr: the same columns, then every
    ''' row with all of its subitems, and then the house that is selected there is selected here.
    ''' </summary>
    Private Sub SubListViewObjNrFuellen()
        ' Index of the selected house. The same index fits both lists only because rows are copied
        ' one for one in source order.
        Dim Gewaehlt As Integer
89:     Try
            ' Columns, rows and sorter are all reset first. With no sorter, added rows keep the
            ' order and index of their source rows, which the selection copy at the end relies on.
            ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ListViewObjNr.ListViewItemSorter = Nothing
115:        For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ' Each column takes over the text, width and alignment of its source column.
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text,
                    Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next Z1
            ' Only the first four columns (index 0 to 3) stay visible. The rest get width 0 but
            ' still receive their values, so every source column keeps its index here. If the
            ' source has four columns or fewer, this loop does nothing.
            For Z1 = 4 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Item(Z1).Width = 0
            Next Z1
180:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' Haus6Start.LVItemObjNr serves as the read cursor and is overwritten for each
                ' row, so after the loop it points to the last source row.
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Item(Z1)
                LVItemObjNr = ListViewObjNr.Items.Add(CStr(Haus6Start.LVItemObjNr.SubItems.Item(0).Text))
                ' Reads one subitem per source column. This expects each source row to carry at
                ' least as many subitems as the list has columns.
                For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                    LVItemObjNr.SubItems.Add(CStr(Haus6Start.LVItemObjNr.SubItems.Item(Z2).Text))
                Next Z2
            Next Z1
190:        For Each LVItemObjNr In Haus6Start.ListViewObjNr.SelectedItems
                ' Selecting the house starts ListViewObjNr_SelectedIndexChanged, which fills the
                ' banks, flats, accounts and booking texts of that house (and uses Z1 itself).
                Gewaehlt = LVItemObjNr.Index
                ' Only the first selected source row is used (Exit For). If nothing is selected on
                ' Haus6Start, nothing is selected here and the house-dependent lists are not
                ' filled by the event. After the loop, LVItemObjNr refers to a row of Haus6Start's
                ' list, not to one of this list.
                ListViewObjNr.Items(Gewaehlt).Selected = True
                ListViewObjNr.Items(Gewaehlt).EnsureVisible()
                Exit For
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Builds the bank list with one row for each of the six bank slots of the house. A row is
    ''' added even when its IBAN is blank, and the balance comes from HBkAkt1 to HBkAkt6.
    ''' </summary>
    Private Sub SubListViewBankenFuellen()
        ' Columns: 0 mark, 1 bank number, 2 IBAN, 3 current balance; the hidden columns 4 to 7
        ' hold the sort keys that ListViewBanken_ColumnClick uses.
140:    Try
            ListViewBanken.Columns.Clear()
            ' Column 0 is an empty mark column. The four sort-key columns added after "Kontostand"
            ' have width 0.
            ListViewBanken.Columns.Add(vbNullString, HW18)
            ListViewBanken.Columns.Add("Nr.", HW45, HorizontalAlignment.Right)
            ListViewBanken.Columns.Add("IBAN", HW200, HorizontalAlignment.Left)
            ListViewBanken.Columns.Add("Kontostand", HW90, HorizontalAlignment.Right)
            ListViewBanken.Columns.Add(vbNullString, 0)
            ListViewBanken.Columns.Add(vbNullString, 0)
            ListViewBanken.Columns.Add(vbNullString, 0)
            ListViewBanken.Columns.Add(vbNullString, 0)
            ListViewBanken.Items.Clear()
            ListViewBanken.ListViewItemSorter = Nothing
165:        For Z1 As Short = 1 To 6
                Select Case Z1
                    Case 1 : HText1 = Trim(HObjBkIBAN1) : HNumD = HBkAkt1
                    Case 2 : HText1 = Trim(HObjBkIBAN2) : HNumD = HBkAkt2
                    Case 3 : HText1 = Trim(HObjBkIBAN3) : HNumD = HBkAkt3
                    Case 4 : HText1 = Trim(HObjBkIBAN4) : HNumD = HBkAkt4
                    Case 5 : HText1 = Trim(HObjBkIBAN5) : HNumD = HBkAkt5
                    Case 6 : HText1 = Trim(HObjBkIBAN6) : HNumD = HBkAkt6
                End Select
                LVItemBanken = ListViewBanken.Items.Add(vbNullString)
                HFunAnz1 = Z1
                LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemBanken.SubItems.Add(HText1)
                LVItemBanken.SubItems.Add(FunNumDru72(HNumD))
                ' The descending key for the number column is 10 minus the slot. Bank 1 gets 9 and
                ' bank 6 gets 4, so sorting this key ascending lists the banks from 6 down to 1.
                HFunAnz1 = 10 - Z1
                LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))
                ' SubSortAlphaFeldAb takes its input in HSortAlphaFeldAbVorgabe and returns it in
                ' HSortAlphaFeldAbAusgabe. That pair must be set just before each call and read
                ' just after it.
                HSortAlphaFeldAbVorgabe = HText1
                SubSortAlphaFeldAb()
                LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
                ' SubSortBetrAuf and SubSortBetrAb both return in HSortBetrAusgabeStr. Each result
                ' has to be added before the next call overwrites it, which gives the ascending
                ' key in column 6 and the descending key in column 7.
                HSortBetrAuf = HNumD
                SubSortBetrAuf(HSortBetrAuf)
                LVItemBanken.SubItems.Add(HSortBetrAusgabeStr)
                HSortBetrAb = HNumD
                SubSortBetrAb(HSortBetrAb)
                LVItemBanken.SubItems.Add(HSortBetrAusgabeStr)
            Next Z1
            ' No sorter is set. Rows already stand in slot order 1 to 6, so the ascending arrow on
            ' "Nr." matches what is shown.
            ListViewBanken.Columns.Item(1).Text = ListViewBanken.Columns.Item(1).Text & HPfeilSortAuf
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewBankenFuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Builds the account list. It first creates all 16 columns, then loads the account tables
    ''' through SubVKtoTLaden. Each account 1 to 99 whose TVKto51 flag is True then gets its visible
    ''' values and its sort keys, and finally the list is sorted on column 1.
    ''' </summary>
    Private Sub SubListViewVKtoNrFuellen()
        ' Columns as ListViewVKtoNr_ColumnClick sorts them: 1 to 6 shown, 7 to 15 sort keys.
140:    Try
            ListViewVKtoNr.Columns.Clear()
            ListViewVKtoNr.Columns.Add(vbNullString, HW18)
            ListViewVKtoNr.Columns.Add("Nr.", HW45, HorizontalAlignment.Right)
            ListViewVKtoNr.Columns.Add("Kurzbezeichnung", HW150, HorizontalAlignment.Left)
            ListViewVKtoNr.Columns.Add("Verarbeitungsart", HW250, HorizontalAlignment.Left)
            ListViewVKtoNr.Columns.Add("MwSt. %", HW75, HorizontalAlignment.Right)
            ' Column 5 always exists so that the later column indices stay fixed. It only gets a
            ' width when HObjEM is "E".
            If HObjEM = "E" Then
                ListViewVKtoNr.Columns.Add("Ausgaben tragen ", HW150, HorizontalAlignment.Left)
            Else
                ListViewVKtoNr.Columns.Add(vbNullString, 0, HorizontalAlignment.Left)
            End If
            ListViewVKtoNr.Columns.Add("Bemerkung", HW240, HorizontalAlignment.Left)
            ' Hidden columns 7 to 15 hold, in this order: the descending number key, the
            ' short-name key, the processing-text key, the ascending and descending VAT keys, the
            ' bearer text and its key, and the remark and its key.
            For Z1 = 7 To 15
                ListViewVKtoNr.Columns.Add(vbNullString, 0)
            Next Z1
            ListViewVKtoNr.Items.Clear()
            ListViewVKtoNr.ListViewItemSorter = Nothing
            ' SubVKtoTLaden fills the TVKto tables and sets HTVKtoGeladen. When that flag is False
            ' the columns are built but no row is added and no sorter is set.
            SubVKtoTLaden()
            ' Without account master data the list stays empty; the caller reports it.
            If HTVKtoGeladen = False Then
                Exit Sub
            End If
160:        For IndVKtoAnf = 1 To 99
                ' Accounts are looked up by their number 1 to 99 as the table index, so the tables
                ' must reach index 99.
                If TVKto51(IndVKtoAnf) = True Then
                    ' HVKtoVer is the processing type of the account and is used as the index into
                    ' TVerText for the shown text.
                    HVKtoVer = TVKtoVer(IndVKtoAnf)
                    LVItemVKtoNr = ListViewVKtoNr.Items.Add(vbNullString)
                    HFunAnz1 = IndVKtoAnf
                    LVItemVKtoNr.SubItems.Add(FunAnz3N(HFunAnz1))
                    LVItemVKtoNr.SubItems.Add(TVKtoKurz(IndVKtoAnf))
                    LVItemVKtoNr.SubItems.Add(TVerText(HVKtoVer))
                    HNumD = TVKtoMwStProz(IndVKtoAnf)
                    LVItemVKtoNr.SubItems.Add(FunNumDru22(HNumD))
                    ' TVKtoE1M2 value 1 means owner and 2 means tenant. Any other value gives a
                    ' single space. The column is shown only for "E" houses, but HText1 is reused
                    ' below for the sort keys either way.
                    Select Case TVKtoE1M2(IndVKtoAnf)
                        Case 1 : HText1 = "Woh.-Eigentümer"
                        Case 2 : HText1 = "Mieter"
                        Case Else : HText1 = Space(1)
                    End Select
                    LVItemVKtoNr.SubItems.Add(HText1)
                    LVItemVKtoNr.SubItems.Add(Trim(TVKtoBem(IndVKtoAnf)))
                    ' The descending key is 100 minus the account number, so account 1 gets 99 and
                    ' account 99 gets 1.
                    HFunAnz1 = 100 - IndVKtoAnf
                    LVItemVKtoNr.SubItems.Add(FunAnz3N(HFunAnz1))
                    HSortAlphaFeldAbVorgabe = TVKtoKurz(IndVKtoAnf)
                    SubSortAlphaFeldAb()
                    LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    HSortAlphaFeldAbVorgabe = TVerText(HVKtoVer)
                    SubSortAlphaFeldAb()
                    LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    HSortBetrAuf = TVKtoMwStProz(IndVKtoAnf)
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemVKtoNr.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = TVKtoMwStProz(IndVKtoAnf)
                    SubSortBetrAb(HSortBetrAb)
                    LVItemVKtoNr.SubItems.Add(HSortBetrAusgabeStr)
                    ' A blank bearer text is replaced by HZwSortEndeString. That string goes
                    ' unchanged into both column 12 and column 13, and the test on the next step
                    ' depends on this replacement. Non-blank texts get the normal descending key
                    ' from SubSortAlphaFeldAb.
                    If HText1 = Space(1) Then HText1 = HZwSortEndeString
                    LVItemVKtoNr.SubItems.Add(HText1)
                    If HText1 = HZwSortEndeString Then
                        LVItemVKtoNr.SubItems.Add(HZwSortEndeString)
                    Else
                        HSortAlphaFeldAbVorgabe = HText1
                        SubSortAlphaFeldAb()
                        LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    End If
                    ' Column 14 repeats the trimmed remark, and column 15 holds its descending
                    ' key.
                    LVItemVKtoNr.SubItems.Add(Trim(TVKtoBem(IndVKtoAnf)))
                    HSortAlphaFeldAbVorgabe = Trim(TVKtoBem(IndVKtoAnf))
                    SubSortAlphaFeldAb()
                    LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                End If
            Next IndVKtoAnf
            ' HSortSpalte is set before the comparer is assigned, because assigning
            ' ListViewItemSorter sorts the rows at once. The arrow marks "Nr." as the active
            ' ascending column.
            HSortSpalte = 1
            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
            ListViewVKtoNr.Columns(1).Text = ListViewVKtoNr.Columns(1).Text & HPfeilSortAuf
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewVKtoNrFuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub SubListViewZahlAltFuellenStart()
        ' Shows the last five payments of the marked bank (kept in the house record by
        ' ButtonZahlSp) with date, amount and texts; the last column holds the record number that
        ' SubZahlLoe deletes. HDTPVorgabeDatum gets the date of the latest one.
        Dim SatzNr(5) As Integer
200:    Try
            ListViewZahlAlt.Columns.Clear()
            ListViewZahlAlt.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
            ListViewZahlAlt.Columns.Add("Betrag", HW105, HorizontalAlignment.Right)
            ListViewZahlAlt.Columns.Add("letzte Zahlungen", HW300, HorizontalAlignment.Left)
            ListViewZahlAlt.Columns.Add(vbNullString, 0)
            ListViewZahlAlt.Items.Clear()
            ListViewZahlAlt.ListViewItemSorter = Nothing
            ' The house record is read to get the five stored record numbers of the last payments
            ' for each bank. The file is closed again right away.
            SubObj6Open()
            SubObj6GetH()
            FileClose(DNr6Obj)
            ' HBK selects the bank. Any value outside 1 to 6 leaves SatzNr at zeros, so the list
            ' stays empty. Index 0 is a filler so that indices 1 to 5 match the slot numbers.
            Select Case HBK
                Case 1 : SatzNr = {0, HObjBk1AltZahl1SatzNr, HObjBk1AltZahl2SatzNr, HObjBk1AltZahl3SatzNr, HObjBk1AltZahl4SatzNr, HObjBk1AltZahl5SatzNr}
                Case 2 : SatzNr = {0, HObjBk2AltZahl1SatzNr, HObjBk2AltZahl2SatzNr, HObjBk2AltZahl3SatzNr, HObjBk2AltZahl4SatzNr, HObjBk2AltZahl5SatzNr}
                Case 3 : SatzNr = {0, HObjBk3AltZahl1SatzNr, HObjBk3AltZahl2SatzNr, HObjBk3AltZahl3SatzNr, HObjBk3AltZahl4SatzNr, HObjBk3AltZahl5SatzNr}
                Case 4 : SatzNr = {0, HObjBk4AltZahl1SatzNr, HObjBk4AltZahl2SatzNr, HObjBk4AltZahl3SatzNr, HObjBk4AltZahl4SatzNr, HObjBk4AltZahl5SatzNr}
                Case 5 : SatzNr = {0, HObjBk5AltZahl1SatzNr, HObjBk5AltZahl2SatzNr, HObjBk5AltZahl3SatzNr, HObjBk5AltZahl4SatzNr, HObjBk5AltZahl5SatzNr}
                Case 6 : SatzNr = {0, HObjBk6AltZahl1SatzNr, HObjBk6AltZahl2SatzNr, HObjBk6AltZahl3SatzNr, HObjBk6AltZahl4SatzNr, HObjBk6AltZahl5SatzNr}
            End Select
210:        For Z1 = 5 To 1 Step -1
                ' Slots are read from 5 down to 1. A slot holding 0 is skipped, and the payment
                ' file is opened and closed again for each record read.
                If SatzNr(Z1) > 0 Then
                    HZalSatzNr = SatzNr(Z1)
                    SubZal6Open()
                    SubZal6GetH()
                    FileClose(DNr6Zal)
                    ' A record is listed only if its record key is ZAL61 or ZAL62 and it belongs
                    ' to the bank in HBK. Any other record in a slot is skipped without a message.
                    If (HZalSKZ = "ZAL61" Or HZalSKZ = "ZAL62") And HZalBk = HBK Then
                        LVItemZahlAlt = ListViewZahlAlt.Items.Add(HZalDat)
                        ' The shown amount adds up thirteen part fields of the payment. For
                        ' example, a rent payment with cold rent 500.00 and running costs 150.00,
                        ' and every other part zero, shows 650.00.
                        HNumD = HZalAus + HZalENK + HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4 +
                                HZalEHz + HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz + HZalAusl + HZalKaut
                        LVItemZahlAlt.SubItems.Add(FunNumDru72(HNumD))
                        LVItemZahlAlt.SubItems.Add(Trim(HZalText1) & Space(1) & Trim(HZalText2) & Space(1) & Trim(HZalText3))
                        LVItemZahlAlt.SubItems.Add(HZalSatzNr.ToString)
                        ' HDTPVorgabeDatum is set only while it does not already hold a date. So
                        ' the first matching record in the 5-to-1 order sets it, and a date that
                        ' was set before this routine was called is kept.
                        If Not IsDate(HDTPVorgabeDatum) Then HDTPVorgabeDatum = HZalDat
                    End If
                End If
            Next Z1
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewZahlAltFuellenStart !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub SubZahlESumme()
        ' Sum of the owner's split fields; empty or non-numeric fields count as zero.
23:     Try
            ' Hilf1 is a shared field and is reset here before each new sum. The total is written
            ' to LblZahlESummeBetr in the 7,2 print format.
            Hilf1 = 0
            For Each Feld As TextBox In {TxtZahlENK, TxtZahlERueck1, TxtZahlERueck2, TxtZahlERueck3, TxtZahlERueck4}
                ' A field counts only if it is numeric and also passes FunDecOk. Any other content
                ' adds 0 to the sum without changing the field.
                If IsNumeric(Feld.Text) = True AndAlso FunDecOk(Feld.Text) Then
                    Hilf1 = Hilf1 + CDec(Feld.Text)
                End If
            Next
            HNumD = Hilf1
            LblZahlESummeBetr.Text = FunNumDru72(HNumD)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubZahlESumme !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ' A non-numeric amount becomes 0 when the field is left, and the sums are formed again.
    Private Sub SubZahlBetrFeldVerlassen(Feld As TextBox)
        ' Resets the field colour to the leave colour, then normalises the text. Content that is
        ' not numeric or fails FunDecOk is replaced by a formatted 0.
        Feld.BackColor = Haus6Start.LblColorLeave.BackColor
        If IsNumeric(Feld.Text) AndAlso FunDecOk(Feld.Text) Then HNumD = CDec(Feld.Text) Else HNumD = 0
        ' The input-tax percentage is printed with FunNumDru22, while every amount field uses
        ' FunNumDru72.
        If Feld Is TxtZahlVStProz Then
            Feld.Text = FunNumDru22(HNumD)
        Else
            Feld.Text = FunNumDru72(HNumD)
        End If
    End Sub

    ''' <summary>
    ''' After the payment amount changes, input tax is recalculated only while the percentage field
    ''' is visible.
    ''' </summary>
    Private Sub TxtZahlBetr_Leave(sender As Object, e As EventArgs) Handles TxtZahlBetr.Leave
        SubZahlBetrFeldVerlassen(TxtZahlBetr)
        If TxtZahlVStProz.Visible Then SubZahlVorstBilden()
    End Sub
    ''' <summary>
    ''' Leaving the percentage always recalculates the input tax from the amount.
    ''' </summary>
    Private Sub TxtZahlVStProz_Leave(sender As Object, e As EventArgs) Handles TxtZahlVStProz.Leave
        SubZahlBetrFeldVerlassen(TxtZahlVStProz)
        SubZahlVorstBilden()
    End Sub
    Private Sub TxtZahlVStBetr_Leave(sender As Object, e As EventArgs) Handles TxtZahlVStBetr.Leave
        SubZahlBetrFeldVerlassen(TxtZahlVStBetr)
    End Sub
    Private Sub TxtZahlENK_Leave(sender As Object, e As EventArgs) Handles TxtZahlENK.Leave
        SubZahlBetrFeldVerlassen(TxtZahlENK)
        SubZahlESumme()
    End Sub
    ''' <summary>
    ''' One handler serves all four reserve fields. Under Option Strict Off the sender is converted
    ''' to TextBox at run time, and the owner sum is rebuilt after every one of them.
    ''' </summary>
    Private Sub TxtZahlERueck_Leave(sender As Object, e As EventArgs) Handles TxtZahlERueck1.Leave, TxtZahlERueck2.Leave, TxtZahlERueck3.Leave, TxtZahlERueck4.Leave
        SubZahlBetrFeldVerlassen(sender)
        SubZahlESumme()
    End Sub
    ''' <summary>
    ''' Each of the three rent fields rebuilds the rent sum and its VAT when it is left.
    ''' </summary>
    Private Sub TxtZahlMKMiete_Leave(sender As Object, e As EventArgs) Handles TxtZahlMKMiete.Leave
        SubZahlBetrFeldVerlassen(TxtZahlMKMiete)
        SubZahlMSummeUndMwSt()
    End Sub
    Private Sub TxtZahlMGSMiete_Leave(sender As Object, e As EventArgs) Handles TxtZahlMGSMiete.Leave
        SubZahlBetrFeldVerlassen(TxtZahlMGSMiete)
        SubZahlMSummeUndMwSt()
    End Sub
    Private Sub TxtZahlMNK_Leave(sender As Object, e As EventArgs) Handles TxtZahlMNK.Leave
        SubZahlBetrFeldVerlassen(TxtZahlMNK)
        SubZahlMSummeUndMwSt()
    End Sub
    ''' <summary>
    ''' The VAT amount and the three labour-cost fields are only normalised, so leaving them
    ''' triggers no sum.
    ''' </summary>
    Private Sub TxtZahlMMwStBetr_Leave(sender As Object, e As EventArgs) Handles TxtZahlMMwStBetr.Leave
        SubZahlBetrFeldVerlassen(TxtZahlMMwStBetr)
    End Sub
    Private Sub TxtZahlArbeit2_Leave(sender As Object, e As EventArgs) Handles TxtZahlArbeit2.Leave
        SubZahlBetrFeldVerlassen(TxtZahlArbeit2)
    End Sub
    Private Sub TxtZahlArbeit3_Leave(sender As Object, e As EventArgs) Handles TxtZahlArbeit3.Leave
        SubZahlBetrFeldVerlassen(TxtZahlArbeit3)
    End Sub
    Private Sub TxtZahlArbeit4_Leave(sender As Object, e As EventArgs) Handles TxtZahlArbeit4.Leave
        SubZahlBetrFeldVerlassen(TxtZahlArbeit4)
    End Sub

    ''' <summary>
    ''' The three text fields only change colour on Enter, and no Leave handler for them appears
    ''' here.
    ''' </summary>
    Private Sub TxtZahlText1_Enter(sender As Object, e As EventArgs) Handles TxtZahlText1.Enter
        TxtZahlText1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlText2_Enter(sender As Object, e As EventArgs) Handles TxtZahlText2.Enter
        TxtZahlText2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlText3_Enter(sender As Object, e As EventArgs) Handles TxtZahlText3.Enter
        TxtZahlText3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub DTPZahlDatum_Leave(sender As Object, e As EventArgs) Handles DTPZahlDatum.Leave
        DTPZahlDatum.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ' The month of the chosen date is offered as the settlement month.
    Private Sub DTPZahlDatum_CloseUp(sender As Object, e As EventArgs) Handles DTPZahlDatum.CloseUp
        ' The full date is copied, but only when the drop-down calendar closes. A date typed in
        ' directly does not change the settlement month.
        DTPZahlAbMo.Value = DTPZahlDatum.Value
    End Sub

    ''' <summary>
    ''' Any mouse movement over the form itself hides the save notice LblZahlSpEnde.
    ''' </summary>
    Private Sub H5PZahl_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        LblZahlSpEnde.Visible = False
    End Sub

    ''' <summary>
    ''' Shared help popup. The text is kept in Hilfe, and the popup opens 100 pixels right and 20
    ''' pixels below the top-left corner of the given control, converted to screen coordinates.
    ''' </summary>
    Private Sub SubZahlHilfe(Feld As Control, Text As String)
        Hilfe = Text
        Help.ShowPopup(Me, Hilfe, Feld.PointToScreen(New Point(100, 20)))
    End Sub
    Private Sub LblZahlDatumHilfe_Click(sender As Object, e As EventArgs) Handles LblZahlDatumHilfe.Click
        SubZahlHilfe(DTPZahlDatum, "Buchungsdatum laut Bankauszug." & vbCrLf & "Ein Datum nach heute wird nur nach Rückfrage gebucht.")
    End Sub
    Private Sub LblZahlAbMoHilfe_Click(sender As Object, e As EventArgs) Handles LblZahlAbMoHilfe.Click
        SubZahlHilfe(DTPZahlAbMo, "Abrechnungsmonat, dem die Zahlung zugeordnet wird." & vbCrLf & "Bereits abgerechnete Monate (siehe Stammdaten/Häuser bearbeiten) sind gesperrt.")
    End Sub
    Private Sub LblZahlBetrHilfe_Click(sender As Object, e As EventArgs) Handles LblZahlBetrHilfe.Click
        SubZahlHilfe(TxtZahlBetr, "Zahlungsbetrag laut Bankauszug." & vbCrLf & "Einnahmen ohne, Ausgaben mit Minus-Vorzeichen.")
    End Sub
    Private Sub LblZahlVStProzHilfe_Click(sender As Object, e As EventArgs) Handles LblZahlVStProzHilfe.Click
        SubZahlHilfe(TxtZahlVStProz, "Vorsteuersatz in %, vorgegeben aus dem HAUS6-Konto." & vbCrLf & "Die Vorsteuer wird aus dem Bruttobetrag herausgerechnet.")
    End Sub
    Private Sub LblZahlVStBetrHilfe_Click(sender As Object, e As EventArgs) Handles LblZahlVStBetrHilfe.Click
        SubZahlHilfe(TxtZahlVStBetr, "Im Zahlungsbetrag enthaltene Vorsteuer in EUR." & vbCrLf & "Der Betrag kann geändert werden.")
    End Sub
    Private Sub LblZahlENKHilfe_Click(sender As Object, e As EventArgs) Handles LblZahlENKHilfe.Click
        SubZahlHilfe(TxtZahlENK, "Anteil " & HTextBkOderNkVoll & "/Heizung am Hausgeld des Woh.-Eigentümers." & vbCrLf & "Die Summe aus " & HTextBkOderNkVoll & " und Rücklagen muss den Zahlungsbetrag ergeben.")
    End Sub
    Private Sub LblZahlMKMieteHilfe_Click(sender As Object, e As EventArgs) Handles LblZahlMKMieteHilfe.Click
        SubZahlHilfe(TxtZahlMKMiete, "Kaltmiete des Mieters aus den Wohnungs-Stammdaten." & vbCrLf & "Die Summe der Mietbeträge muss den Zahlungsbetrag ergeben.")
    End Sub
    Private Sub LblZahlArbeit24Hilfe_Click(sender As Object, e As EventArgs) Handles LblZahlArbeit24Hilfe.Click
        SubZahlHilfe(TxtZahlArbeit2, "In der Ausgabe enthaltene Arbeitskosten (Lohnanteil) für die Steuerermäßigung" & vbCrLf & "nach § 35a EStG, aufgeteilt in bis zu drei Arten.")
    End Sub
    Private Sub LblZahlSpHilfe_Click(sender As Object, e As EventArgs) Handles LblZahlSpHilfe.Click
        SubZahlHilfe(ButtonZahlSp, "Die Zahlung wird geprüft und gespeichert." & vbCrLf & "Die letzten Zahlungen der Bank stehen oben rechts und können dort gelöscht werden.")
    End Sub

    Private Sub MnuZahlLoe_Click(sender As Object, e As EventArgs) Handles MnuZahlLoe.Click
        SubZahlLoe()
    End Sub
    ''' <summary>
    ''' Closes all open files before the form is closed.
    ''' </summary>
    Private Sub MnuZahlEnde_Click(sender As Object, e As EventArgs) Handles MnuZahlEnde.Click
        FileClose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles both the booking and the output top menus. With no house in the list it only shows
    ''' where a house can be entered; the menu itself still opens.
    ''' </summary>
    Private Sub MnuBuch_Click(sender As Object, e As EventArgs) Handles MnuBuch.Click, MnuAus.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        End If
    End Sub

    ''' <summary>
    ''' Every menu switch below follows this order: close all files, close this form, and show the
    ''' target form only if this one is really no longer visible. If closing is cancelled in a
    ''' FormClosing handler, Visible stays True and no other form opens.
    ''' </summary>
    Private Sub MnuStObj_Click(sender As Object, e As EventArgs) Handles MnuStObj.Click
        FileClose() : Me.Close() : If Not Me.Visible Then H5PObj1.Show()
    End Sub
    Private Sub MnuStVKto_Click(sender As Object, e As EventArgs) Handles MnuStVKto.Click
        FileClose() : Me.Close() : If Not Me.Visible Then H5PVKto1.Show()
    End Sub
    Private Sub MnuStEht_Click(sender As Object, e As EventArgs) Handles MnuStEht.Click
        FileClose() : Me.Close() : If Not Me.Visible Then H5PEht1.Show()
    End Sub
    Private Sub MnuStAnw_Click(sender As Object, e As EventArgs) Handles MnuStAnw.Click
        FileClose() : Me.Close() : If Not Me.Visible Then H5PAnw.Show()
    End Sub
    Private Sub MnuStAnz_Click(sender As Object, e As EventArgs) Handles MnuStAnz.Click
        FileClose() : Me.Close() : If Not Me.Visible Then H5PAnzSt.Show()
    End Sub
    Private Sub MnuStWordgO_Click(sender As Object, e As EventArgs) Handles MnuStWordgO.Click
        FileClose() : Me.Close() : If Not Me.Visible Then H5PWordgO.Show()
    End Sub
    Private Sub MnuStTermigO_Click(sender As Object, e As EventArgs) Handles MnuStTermigO.Click
        FileClose() : Me.Close() : If Not Me.Visible Then H5PTermigO.Show()
    End Sub
    Private Sub MnuBuchSolla_Click(sender As Object, e As EventArgs) Handles MnuBuchSolla.Click
        FileClose() : Me.Close() : If Not Me.Visible Then H5PSolla.Show()
    End Sub
    Private Sub MnuBuchSollO_Click(sender As Object, e As EventArgs) Handles MnuBuchSollO.Click
        FileClose() : Me.Close() : If Not Me.Visible Then H5PSollO.Show()
    End Sub
    Private Sub MnuBuchSollm_Click(sender As Object, e As EventArgs) Handles MnuBuchSollm.Click
        FileClose() : Me.Close() : If Not Me.Visible Then H5PSollm.Show()
    End Sub
    Private Sub MnuBuchZahl_Click(sender As Object, e As EventArgs) Handles MnuBuchZahl.Click
        ' This screen is already open; the entry fields are cleared as by "Abbruch".
        ButtonZahlAbbruch_Click(sender, e)
    End Sub
    Private Sub MnuBuchLoe_Click(sender As Object, e As EventArgs) Handles MnuBuchLoe.Click
        FileClose() : Me.Close() : If Not Me.Visible Then H5PBuLoe.Show()
    End Sub
    Private Sub MnuAusJour_Click(sender As Object, e As EventArgs) Handles MnuAusJour.Click
        FileClose() : Me.Close() : If Not Me.Visible Then H5PJour.Show()
    End Sub
    Private Sub MnuAusEinzM_Click(sender As Object, e As EventArgs) Handles MnuAusEinzM.Click
        FileClose() : Me.Close() : If Not Me.Visible Then H5PEinzM.Show()
    End Sub
    Private Sub MnuAusAusl_Click(sender As Object, e As EventArgs) Handles MnuAusAusl.Click
        FileClose() : Me.Close() : If Not Me.Visible Then H5PAusl.Show()
    End Sub
    Private Sub MnuAusKaut_Click(sender As Object, e As EventArgs) Handles MnuAusKaut.Click
        FileClose() : Me.Close() : If Not Me.Visible Then H5PKaut.Show()
    End Sub
    Private Sub MnuAusObjAu_Click(sender As Object, e As EventArgs) Handles MnuAusObjAu.Click
        FileClose() : Me.Close() : If Not Me.Visible Then H5PObjAu.Show()
    End Sub
    Private Sub MnuAusEinUeb_Click(sender As Object, e As EventArgs) Handles MnuAusEinUeb.Click
        FileClose() : Me.Close() : If Not Me.Visible Then H5PEinUeb.Show()
    End Sub

End Class
