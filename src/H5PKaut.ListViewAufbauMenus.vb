' Builds and prints a deposit list in ListViewAnzeige, either for the whole house (every flat in
' ListViewEhtNr) or for the one selected flat, and hosts the form's menu, print and list-filling
' handlers. Checking a view radio button rebuilds the list; SubListViewKautSpalten lays out the
' columns, FunKautWohnung reads a flat's EHT record and its ZAL records, and FunKautZeile adds one
' row per archived deposit, payment or charge. These methods pass data through shared form fields
' (LVItemEhtNr, LVItemAnzeige, HKautSollSumme) and the H fields filled by SubEht6GetH and
' SubZal6GetH, so each file must be read into them before a row is built. Printing first picks a
' document with FunKautDokument, then makes sure its view is shown with FunKautDruckAnzeige, and
' finally prints ListViewAnzeige page by page. Most menu handlers close every open file, close
' this form and show another one; several refuse with a message while no house is stored.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PKaut
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the view the chosen print document prints. Returns False when nothing can be printed.
    ''' </summary>
    Private Function FunKautDruckAnzeige(ByVal Radio As RadioButton) As Boolean
        ' With the single-flat view requested and no flat marked, the function returns before
        ' touching the radio buttons, so the list on screen stays unchanged.
        If Radio Is RadioKautEineEht And ListViewEhtNr.SelectedItems.Count = 0 Then
            MsgBox("Bitte eine Wohnung markieren !", MsgBoxStyle.Information, HProgBez)
            Return False
        End If
        ' Setting Checked raises CheckedChanged at once, which rebuilds the list before the count
        ' below is taken; a radio that is already checked causes no rebuild and the current rows
        ' are used.
        If Radio.Checked = False Then Radio.Checked = True
        ' An empty view returns False, and the print and preview handlers then exit without
        ' opening a dialog.
        Return ListViewAnzeige.Items.Count > 0
    End Function

    ''' <summary>
    ''' Both view radio buttons share this handler.
    ''' </summary>
    Private Sub RadioKautHaus_CheckedChanged(sender As Object, e As EventArgs) Handles RadioKautHaus.CheckedChanged, RadioKautEineEht.CheckedChanged
        ' Fires for the button losing its check too; only the checked one rebuilds the list.
        If sender.Checked = True Then SubListViewAufbauStart()
    End Sub

    ''' <summary>
    ''' Deletion follows whichever view is checked; with neither checked, the click does nothing.
    ''' </summary>
    Private Sub MnuKautLoe_Click(sender As Object, e As EventArgs) Handles MnuKautLoe.Click
        If RadioKautHaus.Checked = True Then SubKautLoeAnzeigeHaus()
        If RadioKautEineEht.Checked = True Then SubKautLoeAnzeigeMieter()
    End Sub

    ''' <summary>
    ''' Columns of both views. The tenant view has one more visible column (Saldo), so its marker
    ''' ("A" archive, "Z" payment), record number and archive slot stand one column further right.
    ''' </summary>
    Private Sub SubListViewKautSpalten(ByVal Mieter As Boolean)
        ' Items and sorter are cleared with the columns, so no row or sort order of the previous
        ' view survives; with no sorter set, rows stay in the order they are added until a builder
        ' assigns one.
        ListViewAnzeige.Columns.Clear()
        ListViewAnzeige.Items.Clear()
        ListViewAnzeige.ListViewItemSorter = Nothing
        ' Column 0 is hidden and holds each item's own text, which FunKautZeile fills with the
        ' date's day count as the ascending date key.
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        ListViewAnzeige.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
        ListViewAnzeige.Columns.Add("Woh. / Name", HW250, HorizontalAlignment.Left)
        ListViewAnzeige.Columns.Add("Text", HW200, HorizontalAlignment.Left)
        ListViewAnzeige.Columns.Add("Kto.", HW45, HorizontalAlignment.Right)
        ListViewAnzeige.Columns.Add("Soll EUR", HW105, HorizontalAlignment.Right)
        ListViewAnzeige.Columns.Add("Haben EUR", HW105, HorizontalAlignment.Right)
        If Mieter Then ListViewAnzeige.Columns.Add("Saldo EUR", HW105, HorizontalAlignment.Right)
        ListViewAnzeige.Columns.Add("IBAN", HW200, HorizontalAlignment.Left)
        ' The tenant view hides 3 columns (marker, record number, archive slot); the house view
        ' hides 16, those three plus 13 sort keys. For example, the house view has 1 + 6 + 1 + 16
        ' = 24 columns, indices 0 to 23, and the tenant view has 1 + 7 + 1 + 3 = 12.
        For Z4 = 1 To If(Mieter, 3, 16)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
        Next
    End Sub

    ''' <summary>
    ''' Adds one row: the archived deposits (KZ "1") of the flat loaded in the H-fields, or, with
    ''' Slot 0, the deposit payment just read. Returns the amount paid.
    ' The tenant's deposit charges (ZAL64) summed while his list is built.
    Private HKautSollSumme As Decimal

    ''' </summary>
    Private Function FunKautZeile(ByVal Mieter As Boolean, ByVal WohName As String, ByVal Slot As Short,
                                  ByVal Dat As String, ByVal Text As String, ByVal Kto As Short,
                                  ByVal Betr As Decimal, ByVal Bank As Short, ByVal Saldo As Decimal,
                                  Optional ByVal Soll As Decimal = 0D) As Decimal
        ' Felder collects the visible texts and the three hidden identifiers in column order, so
        ' one loop can append them as subitems; the index of each entry decides its column.
        Dim Felder As New List(Of String)
        ' HGewBkIBAN is emptied first, so a bank number outside 1 to 6 skips SubBkAkt16Teil4 and
        ' leaves the IBAN column blank instead of repeating the previous row's value.
        HBK = Bank
        HGewBkIBAN = vbNullString
        If Bank >= 1 And Bank <= 6 Then SubBkAkt16Teil4()
        ' The row's item text is the number of days from HDate1900 to the row's date, the key for
        ' sorting by column 0; a date string CDate cannot parse raises an exception that reaches
        ' the calling builder's Catch.
        HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(Dat))
        LVItemAnzeige = ListViewAnzeige.Items.Add(FunNumDru60(HNumI))
        Felder.Add(Dat)
        Felder.Add(WohName)
        Felder.Add(Text)
        HFunAnz1 = Kto
        ' An account number of 0 leaves the Kto. column blank.
        Felder.Add(If(Kto = 0, vbNullString, FunAnz3N(HFunAnz1)))
        HNumD = Soll
        ' Soll and Haben exclude each other: a nonzero Soll (a ZAL64 charge) fills the Soll column
        ' and leaves Haben blank, otherwise Betr goes to Haben and Soll stays blank.
        Felder.Add(If(Soll = 0D, vbNullString, FunNumDru72(HNumD)))
        HNumD = Betr
        Felder.Add(If(Soll = 0D, FunNumDru72(HNumD), vbNullString))
        ' Only the tenant view has the Saldo column, which shows the balance the caller passed for
        ' after this row.
        If Mieter Then
            HNumD = Saldo
            Felder.Add(FunNumDru72(HNumD))
        End If
        Felder.Add(HGewBkIBAN)
        ' Slot 0 marks a row read from a ZAL record ("Z", with HZalSatzNr); slots 1 to 10 mark an
        ' archived EHT slot ("A", with HEhtSatzNr and the slot number), so every row can be traced
        ' to its source record.
        Felder.Add(If(Slot = 0, "Z", "A"))
        Felder.Add(If(Slot = 0, HZalSatzNr.ToString, HEhtSatzNr.ToString))
        Felder.Add(If(Slot = 0, vbNullString, Slot.ToString))
        For Each HText1 In Felder
            LVItemAnzeige.SubItems.Add(HText1)
        Next
        ' Only the house view is sortable, so only its rows carry the 13 hidden sort keys in
        ' columns 11 to 23.
        If Not Mieter Then
            ' Sort keys: 11 to 16 ascending for columns 2 to 7, 17 the date descending, 18 to 23
            ' descending for columns 2 to 7.
            LVItemAnzeige.SubItems.Add(WohName)
            LVItemAnzeige.SubItems.Add(Text)
            ' Felder(3) is the formatted account number, so the Kto. column sorts by its displayed
            ' text.
            LVItemAnzeige.SubItems.Add(Felder(3))
            ' Soll is always blank in the house view, so its ascending key is empty too.
            LVItemAnzeige.SubItems.Add(vbNullString)
            HSortBetrAuf = Betr
            ' SubSortBetrAuf leaves its result in HSortBetrAusgabeStr, which is read on the next
            ' line.
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            LVItemAnzeige.SubItems.Add(HGewBkIBAN)
            ' Counting days from the date up to HDate2100 reverses the order: a date one day later
            ' gets a key one smaller, so comparing ascending sorts the dates newest first.
            HNumI = DateDiff(DateInterval.Day, CDate(Dat), HDate2100)
            LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
            ' Descending text keys for Woh. / Name, Text, Kto. and the empty Soll, in the same
            ' column order as the ascending keys.
            For Each HText1 In New String() {WohName, Text, Felder(3), vbNullString}
                HSortAlphaFeldAbVorgabe = HText1
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
            Next
            HSortBetrAb = Betr
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            ' The IBAN's descending key is the last, column 23, matching the 16 hidden columns of
            ' the house layout.
            HSortAlphaFeldAbVorgabe = HGewBkIBAN
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
        End If
        ' The amount paid is returned even for a charge row, but charge rows pass Betr 0, so they
        ' never add to a paid sum.
        Return Betr
    End Function

    ''' <summary>
    ''' Adds the archived deposits and the deposit payments of the flat in LVItemEhtNr (its EHT
    ''' record is read here) and returns their sum.
    ''' </summary>
    Private Function FunKautWohnung(ByVal Mieter As Boolean, ByVal Saldo As Decimal) As Decimal
        ' Summe grows with each archived deposit and each ZAL62 payment and is returned as the
        ' flat's paid total.
        Dim Summe As Decimal = 0D
        ' The display name joins the flat number (subitem 1) and the tenant name (subitem 3) of
        ' the ListViewEhtNr row.
        Dim WohName As String = LVItemEhtNr.SubItems(1).Text & Space(1) & LVItemEhtNr.SubItems(3).Text
        ' The last column of ListViewEhtNr holds the EHT record number stored by
        ' SubListViewEhtNrFuellen.
        HEhtSatzNr = CInt(LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text)
        ' The EHT file is opened, read into the H fields and closed again for this one record, so
        ' no file stays open between rows.
        SubEht6Open()
        SubEht6GetH()
        FileClose(DNr6Eht)
        ' The ten archive slots are copied into parallel arrays so one loop can handle them; index
        ' Z5 belongs to slot Z5 + 1.
        Dim KZ() As String = {HEhtKautAlt01KZ, HEhtKautAlt02KZ, HEhtKautAlt03KZ, HEhtKautAlt04KZ, HEhtKautAlt05KZ, HEhtKautAlt06KZ, HEhtKautAlt07KZ, HEhtKautAlt08KZ, HEhtKautAlt09KZ, HEhtKautAlt10KZ}
        Dim Dat() As String = {HEhtKautAlt01Dat, HEhtKautAlt02Dat, HEhtKautAlt03Dat, HEhtKautAlt04Dat, HEhtKautAlt05Dat, HEhtKautAlt06Dat, HEhtKautAlt07Dat, HEhtKautAlt08Dat, HEhtKautAlt09Dat, HEhtKautAlt10Dat}
        Dim Betr() As Decimal = {HEhtKautAlt01Betr, HEhtKautAlt02Betr, HEhtKautAlt03Betr, HEhtKautAlt04Betr, HEhtKautAlt05Betr, HEhtKautAlt06Betr, HEhtKautAlt07Betr, HEhtKautAlt08Betr, HEhtKautAlt09Betr, HEhtKautAlt10Betr}
        Dim Bank() As Short = {HEhtKautAlt01Bank, HEhtKautAlt02Bank, HEhtKautAlt03Bank, HEhtKautAlt04Bank, HEhtKautAlt05Bank, HEhtKautAlt06Bank, HEhtKautAlt07Bank, HEhtKautAlt08Bank, HEhtKautAlt09Bank, HEhtKautAlt10Bank}
        For Z5 = 0 To 9
            ' Only slots with marker "1" and a valid date become rows; empty or other slots are
            ' skipped.
            If KZ(Z5) = "1" And IsDate(Dat(Z5)) Then
                ' The balance passed is the open amount after this deposit: with Saldo 1000, a
                ' first archived 300 gives 700 and a following 200 gives 500.
                Summe += FunKautZeile(Mieter, WohName, CShort(Z5 + 1), Dat(Z5), "Kaution (Archiv)", 0, Betr(Z5), Bank(Z5), Saldo - Summe - Betr(Z5))
            End If
        Next
        ' Each row of TWohZalSatzNr lists a flat's ZAL record numbers in columns 1 to 1000, with
        ' the flat's two number parts in columns 1001 and 1002; the parts are matched against
        ' hidden subitems 9 and 10 of the flat's row.
        For IndWoh1 = 1 To 500
            If TWohZalSatzNr(IndWoh1, 1001) = CInt(LVItemEhtNr.SubItems(9).Text) And
                    TWohZalSatzNr(IndWoh1, 1002) = CInt(LVItemEhtNr.SubItems(10).Text) Then
                For IndZal = 1 To 1000
                    ' A record number of 0 ends the flat's list.
                    If TWohZalSatzNr(IndWoh1, IndZal) = 0 Then Exit For
                    HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                    SubZal6Open()
                    SubZal6GetH()
                    FileClose(DNr6Zal)
                    ' A payment deleted since the house was chosen is no longer a ZAL62 record; a
                    ' deposit charge (ZAL64, H5PSollKaut) is a debit of the tenant's own list.
                    If HZalSKZ = "ZAL64" And Mieter Then
                        ' Each charge raises the amount due, so later balances include it.
                        HKautSollSumme += HZalKaut
                        ' The return value is ignored and Betr is 0, so a charge never adds to
                        ' Summe; with 1000 due, 300 archived and a charge of 200, this row's
                        ' balance is 1000 + 200 - 300 = 900.
                        FunKautZeile(Mieter, WohName, 0, HZalDat, HZalText1, 0, 0D, HZalBk, Saldo + HKautSollSumme - Summe, HZalKaut)
                        Continue For
                    End If
                    If HZalSKZ <> "ZAL62" Then Continue For
                    ' A payment lowers the balance: continuing the example, a ZAL62 payment of 400
                    ' shows 1000 + 200 - 300 - 400 = 500, and Summe becomes 700.
                    Summe += FunKautZeile(Mieter, WohName, 0, HZalDat, HZalText1, HZalVKtoNr, HZalKaut, HZalBk, Saldo + HKautSollSumme - Summe - HZalKaut)
                Next
                ' Only the first matching row of the table is used.
                Exit For
            End If
        Next
        Return Summe
    End Function

    ''' <summary>
    ''' Whole house: every archived deposit and every deposit payment of all flats, sortable, with
    ''' a total row.
    ''' </summary>
    Private Sub SubListViewAufbauHausStart()
        ' Summe totals the paid amounts of all flats for the closing row.
        Dim Summe As Decimal = 0D
        Try
10:         Cursor = Cursors.WaitCursor
            SubListViewKautSpalten(False)
20:         For Each LVItemEhtNr In ListViewEhtNr.Items
                ' Saldo 0 is passed because the house view has no balance column.
                Summe += FunKautWohnung(False, 0D)
            Next
30:         LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString)
            LVItemAnzeige.BackColor = Color.WhiteSmoke
            ' These five entries fill columns 1 to 5, so the label stands under Text and the total
            ' lands under Haben.
            For Each HText1 In New String() {vbNullString, vbNullString, "Summe Kautionen EUR", vbNullString, vbNullString}
                LVItemAnzeige.SubItems.Add(HText1)
            Next
            HNumD = Summe
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            LVItemAnzeige.SubItems.Add(vbNullString) 'IBAN: die Sortierschlüssel stehen in den verdeckten Spalten
            ' Columns 8 to 23, the 16 hidden ones, all receive the total row's key.
            For Z4 = 8 To ListViewAnzeige.Columns.Count - 1
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            Next
            ' Sorting by the hidden column 0 orders by the day count, oldest first; the arrow goes
            ' on the Datum heading because column 0 cannot be seen.
            HSortSpalte = 0
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text & HPfeilSortAuf
            Cursor = Cursors.Default
        Catch ex As Exception
            ' Err.Erl gives the last numbered label passed (10, 20 or 30), showing which stage
            ' failed before the program is ended.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAufbauHausStart !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' One flat: the deposit due (HEhtKautAkt) as debit, then its archived deposits and payments
    ''' with the balance still open after each.
    ''' </summary>
    Private Sub SubListViewAufbauMieterStart()
        ' Summe receives the paid total of the selected flat from FunKautWohnung.
        Dim Summe As Decimal
        Try
10:         SubListViewKautSpalten(True)
            If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub
            Cursor = Cursors.WaitCursor
            ' FunKautWohnung reads the flat from LVItemEhtNr, so it is set to the selected row
            ' here.
            LVItemEhtNr = ListViewEhtNr.SelectedItems(0)
            HEhtSatzNr = CInt(LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text)
            ' The EHT record is read here for HEhtKautAkt, the amount due shown in the first row;
            ' FunKautWohnung reads it again.
            SubEht6Open()
            SubEht6GetH()
            FileClose(DNr6Eht)
20:         LVItemAnzeige = ListViewAnzeige.Items.Add(vbNullString)
            For Each HText1 In New String() {vbNullString, LVItemEhtNr.SubItems(1).Text & Space(1) & LVItemEhtNr.SubItems(3).Text, "Kaution Soll", vbNullString}
                LVItemAnzeige.SubItems.Add(HText1)
            Next
            HNumD = HEhtKautAkt
            ' The amount due fills both Soll (column 5) and Saldo (column 7), leaving Haben blank;
            ' the loop below fills hidden columns 8 to 11.
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            For Z4 = 8 To ListViewAnzeige.Columns.Count - 1
                LVItemAnzeige.SubItems.Add(vbNullString)
            Next
30:         HKautSollSumme = 0D
            Summe = FunKautWohnung(True, HEhtKautAkt)
            LVItemAnzeige = ListViewAnzeige.Items.Add(vbNullString)
            LVItemAnzeige.BackColor = Color.WhiteSmoke
            For Each HText1 In New String() {vbNullString, vbNullString, "Summe EUR", vbNullString}
                LVItemAnzeige.SubItems.Add(HText1)
            Next
            ' Total due is the deposit plus charges, total paid is Summe, and their difference is
            ' the open balance: with 1000 due, 200 charged and 700 paid, the row shows 1200, 700
            ' and 500, matching the last row's balance.
            HNumD = HEhtKautAkt + HKautSollSumme
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = Summe
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HEhtKautAkt + HKautSollSumme - Summe
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            For Z4 = 8 To ListViewAnzeige.Columns.Count - 1
                LVItemAnzeige.SubItems.Add(vbNullString)
            Next
            Cursor = Cursors.Default
        Catch ex As Exception
            ' As in the house builder, any error reports the numbered stage, closes all files and
            ' ends the program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAufbauMieterStart !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Each navigation handler closes all open files before this form closes, so the next form
    ''' starts with no file handles left open.
    ''' </summary>
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        FileClose()
        Me.Close()
        H5PObj1.Show()
    End Sub

    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        ' Without a stored house in the start window's list, the target form is not opened and the
        ' user is told how to create one.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            FileClose()
            Me.Close()
            H5PVKto1.Show()
        End If
    End Sub

    Private Sub MnuStEht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStEht.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                     ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            FileClose()
            Me.Close()
            H5PEht1.Show()
        End If
    End Sub

    Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        H5PAnw.Show()
    End Sub

    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            FileClose()
            Me.Close()
            H5PAnzSt.Show()
        End If

    End Sub

    ''' <summary>
    ''' Same order as the other navigation handlers: close files, close this form, show the next
    ''' one.
    ''' </summary>
    Private Sub MnuStTermigO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStTermigO.Click

        FileClose() : Close() : H5PTermigO.Show()
    End Sub

    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            FileClose()
            Me.Close()
            H5PWordgO.Show()
        End If
    End Sub

    ''' <summary>
    ''' This handler only warns when this form's own house list is empty; it exits either way and
    ''' opens nothing.
    ''' </summary>
    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                   Handles MnuBuch.Click
112:    On Error GoTo Fehler_Three
        ' The test uses this form's ListViewObjNr, which SubListViewObjNrFuellen copied from the
        ' start window.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        Exit Sub
Fehler_Three:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                                 ".MnuBuch !" & vbCrLf & _
                                 "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                     Handles MnuBuchSolla.Click
        FileClose()
        Me.Close()
        H5PSolla.Show()
    End Sub

    Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                     Handles MnuBuchSollO.Click
        FileClose()
        Me.Close()
        H5PSollO.Show()
    End Sub

    Public Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
        FileClose()
        Me.Close()
        H5PSollm.Show()
    End Sub

    Private Sub MnuBuchSollKaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click

        FileClose() : Close() : H5PSollKaut.Show()
    End Sub

    Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Me.Close()
        H5PZahl.Show()
    End Sub

    Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Me.Close()
        H5PBuLoe.Show()
    End Sub

    ''' <summary>
    ''' Like MnuBuch, this only warns while no house is stored and opens nothing.
    ''' </summary>
    Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
112:    On Error GoTo Fehler_ExitAus
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        Exit Sub
Fehler_ExitAus:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                               ".MnuAus" & vbCrLf & _
                               "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' The deposit entry would open this form itself, so it only reports that the program is
    ''' already running.
    ''' </summary>
    Public Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click
        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub

    Public Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click
        FileClose()
        Me.Close()
        H5PEinzM.Show()
    End Sub

    Public Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click
        FileClose()
        Me.Close()
        H5PAusl.Show()
    End Sub

    Public Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
        FileClose()
        Me.Close()
        H5PJour.Show()
    End Sub

    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Me.Close()
        H5PObjAu.Show()
    End Sub

    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Me.Close()
        H5PEinUeb.Show()
    End Sub

    Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Me.Close()
        H5PVorSt.Show()
    End Sub

    Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click
        FileClose()
        Me.Close()
        H5PMwSt.Show()
    End Sub

    Public Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
        FileClose()
        Me.Close()
        H5PKonto.Show()
    End Sub

    Public Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click
        FileClose()
        Me.Close()
        H5PSaldogO.Show()
    End Sub

    Public Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click
        FileClose()
        Me.Close()
        H5PSaldoaO.Show()
    End Sub

    Public Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
        FileClose()
        Me.Close()
        H5PMahn.Show()
    End Sub

    ''' <summary>
    ''' Only shows the warning when no house is stored; it opens nothing.
    ''' </summary>
    Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
        End If
    End Sub

    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Me.Close()
        H5PManA.Show()
    End Sub

    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        ' The settlement form opens only when this form's house list holds at least one house.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            FileClose()
            Me.Close()
            H5PAbr1.Show()
        End If
    End Sub

    Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            FileClose()
            Me.Close()
            H5PSich1.Show()
        End If
    End Sub

    Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Me.Close()
        H5PSich2.Show()
    End Sub

    ''' <summary>
    ''' Closing all files before the form closes keeps no file open after the deposit list is gone.
    ''' </summary>
    Private Sub MnuKautEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuKautEnde.Click
        FileClose()
        Close()
    End Sub

    Private Sub MnuSich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSich.Click

    End Sub

    Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click

        ' HComDia1 is set before H5PComDia1 is shown; Show is non-modal, so this form stays usable
        ' meanwhile.
        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub

    Private Sub SeiteEinrichten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        SubSeiteEinrichten(PageSetupDialog1, PrintDocument1)
    End Sub

    ''' <summary>
    ''' Both documents share this handler, so every print run starts with the page counter and
    ''' HDruZ2 at zero.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint, PrintDocument2.BeginPrint
        SZ = 0                          ' seitenzähler
        HDruZ2 = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage, PrintDocument2.PrintPage
        Try
10:
            ' With no rows the handler returns without setting HasMorePages, so the run ends after
            ' this page.
            If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            ' The page heading joins the form's label with the name of the checked view.
            HTextUeb1 = Trim(LblKautUeb1.Text) + ", "
            If RadioKautHaus.Checked Then HTextUeb1 += RadioKautHaus.Text
            If RadioKautEineEht.Checked Then HTextUeb1 += RadioKautEineEht.Text

            ' SubDruListViewSeite draws this page from the rows of ListViewAnzeige.
            SubDruListViewSeite(e, ListViewAnzeige, PrintDocument1, True)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " + Name + ".PrintDocument1.PrintPage !" + vbNewLine + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub



    Private Sub SubListViewEhtNrFuellen()
        Try

            'Überschriften in ListViewEhtNr eintragen
78:         ListViewEhtNr.Columns.Clear()

            ' Column 0 stays narrow for the empty item text; columns 1 to 4 are visible and 5 to
            ' 11 hidden.
            ListViewEhtNr.Columns.Add(Nothing, H5PKonst.HW18)                                       'EHT Nummer-Sort1
            ListViewEhtNr.Columns.Add("Woh.", H5PKonst.HW75 - H5PKonst.HW9, HorizontalAlignment.Right)   'Wohnungsnummer 2-4
            ListViewEhtNr.Columns.Add("Alpha-Code", H5PKonst.HW111, HorizontalAlignment.Left)             'Alphanummerischer Code
            ListViewEhtNr.Columns.Add("Name", H5PKonst.HW300 + H5PKonst.HW6, HorizontalAlignment.Left) 'Name
            ListViewEhtNr.Columns.Add("Lage", H5PKonst.HW111 + H5PKonst.HW9, HorizontalAlignment.Left)    'Lage

            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'Index Ausgabe 1
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'Index Ausgabe 2
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'Index Ausgabe 3
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'Index Name
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'Index Lage
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'absteigend Sort1
            ListViewEhtNr.Columns.Add(Nothing, 0)                                                    'absteigend Sort2

            ListViewEhtNr.Items.Clear()

            ListViewEhtNr.ListViewItemSorter = Nothing

            Me.Cursor = Cursors.WaitCursor

            'Anzahl ermitteln
            'EHT Datei öffnen
            'Datei EHT
            SubEht6Open()
            ' The record count is the file length divided by the record length; Int drops a
            ' trailing partial record.
            HEhtSatzAnz = CInt(Int(FileLen(Haus6DatenLw & H5PKonst.HDatei36 & "EHT") / H5PKonst.HEht6SatzLen))
            FileClose(H5PKonst.DNr6Eht)

            If HEhtSatzAnz = 0 Then
                Exit Sub           'Anzahl =0 >> Ausgang
            End If

            ' Every record number from 1 to the count is read, each with its own open and close of
            ' the EHT file.
            For IndEhtAnf = 1 To HEhtSatzAnz

                HEhtSatzNr = IndEhtAnf

130:            SubEht6Open()
                SubEht6GetH()
                FileClose(H5PKonst.DNr6Eht)

                ' Only records marked EHT61 become rows; any other marker skips straight to the
                ' next record.
                If HEhtSKZ <> "EHT61" Then
                    GoTo NaechsteEht
                End If

170:            LVItemEhtNr = ListViewEhtNr.Items.Add(vbNullString)       'Neue Zeile   >>  Haupt-Item
                HFunAnz1 = H5PKonst.HEhtNr1
                HFunAnz2 = H5PKonst.HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))         '1. Sort
                LVItemEhtNr.SubItems.Add(Trim(H5PKonst.HEhtAlphaCode))              'Subitem 2 für Spalte 2
                LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))  'Subitem 3 für Spalte 4
                LVItemEhtNr.SubItems.Add(Trim(H5PKonst.HEhtLage))                   '

                ' Subtracting from 1000 and 100 gives a descending key: flat 3/2 becomes 997/98,
                ' so higher flats compare lower.
                HFunAnz1 = 1000 - H5PKonst.HEhtNr1
                HFunAnz2 = 100 - H5PKonst.HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))         '3. Sort SubItem 3  absteigend

                'Sortierfelder
                HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtAlphaCode)
                SubSortAlphaFeldAb()            'H5PALLG2
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtName1) & Space(1) & Trim(H5PKonst.HEhtName2)
                SubSortAlphaFeldAb()            'H5PALLG2
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtLage)
                SubSortAlphaFeldAb()            'H5PALLG2
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                ' Hidden columns 9, 10 and 11 hold the two flat number parts and the record
                ' number, which FunKautWohnung reads to match payments and to reload the EHT
                ' record.
                LVItemEhtNr.SubItems.Add(H5PKonst.HEhtNr1.ToString)
                LVItemEhtNr.SubItems.Add(H5PKonst.HEhtNr2.ToString)
                LVItemEhtNr.SubItems.Add(H5PKonst.HEhtSatzNr.ToString)

NaechsteEht:

            Next IndEhtAnf

            '----------------------------------------------------------------------------
            '----------------------------------------------------------------------------
            HSortSpalte = 1
            ' The flat list is sorted by column 1, the flat number, ascending.
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
            '----------------------------------------------------------------------------
            '----------------------------------------------------------------------------

            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & HPfeilSortAuf     'nachher positionieren
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" &
                              vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()      'H5P2FUN2
            FileClose()
            End
        End Try
    End Sub

    ' The house's deposits print with PrintDocument1, one tenant's list with PrintDocument2.
    Private Function FunKautDokument(ByVal sender As Object) As System.Drawing.Printing.PrintDocument
        ' Only the single-tenant print and preview items choose PrintDocument2; every other sender
        ' gets the house document.
        If sender Is DruckenEinMieter Or sender Is DruckvorschauEinMieter Then Return PrintDocument2
        Return PrintDocument1
    End Function

    Private Sub DruckenAlleKaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenAlleKaut.Click, DruckenEinMieter.Click

112:
        Try
            Dim Dokument = FunKautDokument(sender)
            ' The document decides the view: PrintDocument2 needs the tenant view, PrintDocument1
            ' the house view, and an empty or impossible view stops printing here.
            If FunKautDruckAnzeige(If(Dokument Is PrintDocument2, RadioKautEineEht, RadioKautHaus)) = False Then Exit Sub

            ' Assigning the document makes the printer, page range and file output chosen in the
            ' dialog apply to its Print below.
            PrintDialog1.Document = Dokument
            PrintDialog1.AllowSelection = True
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = True

            If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                ' HDruZ2 is zeroed here as well as in BeginPrint before the run starts.
                HDruZ2 = 0

                ' Errors while printing land in the Catch below, which reports them and ends the
                ' program.
                Dokument.Print()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken.Click !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()
            End

        End Try

    End Sub

    Private Sub DruckvorschauAlleKaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckvorschauAlleKaut.Click, DruckvorschauEinMieter.Click

33:
        Try
            Dim Dokument = FunKautDokument(sender)
            ' The preview checks and switches the view the same way as printing does.
            If FunKautDruckAnzeige(If(Dokument Is PrintDocument2, RadioKautEineEht, RadioKautHaus)) = False Then Exit Sub


            PrintPreviewDialog1.Document = Dokument
            ' The preview window is placed at 10, 10 with width HW900 and height HH540.
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)

            ' The document is printed only if the preview dialog returns OK.
            If PrintPreviewDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                HDruZ2 = 0
                Dokument.Print()

            End If
        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Druckvorschau !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub SubListViewObjNrFuellen()
89:     On Error GoTo FEHLER

        ' Columns, rows and sorter are reset so the copy reflects the start window's current house
        ' list.
        ListViewObjNr.Columns.Clear()
        ListViewObjNr.Items.Clear()
        ListViewObjNr.ListViewItemSorter = Nothing

115:    For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
            ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, _
                Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
        Next Z1

        ' Only the first four columns stay visible; every column from index 4 on is hidden.
        For Z1 = 4 To Haus6Start.ListViewObjNr.Columns.Count - 1
            ListViewObjNr.Columns.Item(Z1).Width = 0
        Next Z1

        ' With no stored house, only the columns are built and the user is told how to add one.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            Dim Anweisung As String = "Noch kein Haus gespeichert !" & vbCrLf _
                & "Nur Aufruf" & vbCrLf _
                & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
                & ">Häuser bearbeiten<" & vbCrLf _
                & ">Haus erfassen< " & vbCrLf _
                & "möglich !"
            MsgBox(Anweisung, MsgBoxStyle.Information, HProgBez)
            Exit Sub
        End If

180:    For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
            Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Item(Z1)
            HText1 = CStr(Haus6Start.LVItemObjNr.SubItems.Item(0).Text)
            LVItemObjNr = ListViewObjNr.Items.Add(HText1)
            ' Each row is copied subitem by subitem, one per column, so every row of the start
            ' window must carry a subitem for each column or an error ends the program.
            For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                HText1 = CStr(Haus6Start.LVItemObjNr.SubItems.Item(Z2).Text)
                LVItemObjNr.SubItems.Add(HText1)
            Next Z2
        Next Z1 ' von Z1 = 0 bis Haus6Start.ListView...

190:    For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
            ' The first house selected in the start window is selected here too, and the loop
            ' stops at that one.
            If Haus6Start.ListViewObjNr.Items(Z1).Selected = True Then
                ListViewObjNr.Items(Z1).Selected = True
                Exit For
            End If
        Next Z1
        If ListViewObjNr.SelectedItems.Count > 0 Then
            ' The selected index is kept in HListViewObjNrIndex and the row is scrolled into view.
            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
            If HListViewObjNrIndex >= 0 Then ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
        End If
        Exit Sub
FEHLER:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewObjNrFuellen !" _
            & vbCrLf _
            & "Fehlerzeile = " _
            & Err.Erl
        SubFehlermeldung()
        FileClose()
        End ' Programm beenden
    End Sub

End Class
