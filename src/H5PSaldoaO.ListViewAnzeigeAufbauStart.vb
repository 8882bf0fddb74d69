Partial Friend Class H5PSaldoaO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the next ListViewAnzeige row to print. BeginPrint sets it to 0, and PrintPage
    ''' stores the first unprinted row here when a page is full, so the next page continues from
    ''' that row.
    ''' </summary>
    Private HDruZeileSaldoaO As Integer

    ''' <summary>
    ''' Load copies the start window's look and captions, then sets the three month pickers to today
    ''' and checks one radio button of each kind. The checks trigger RadioSaldoaO_CheckedChanged,
    ''' which builds the list.
    ''' </summary>
    Private Sub H5PSaldoaO_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
22:     Try
            Me.ForeColor = Haus6Start.ForeColor : Me.BackColor = Haus6Start.BackColor
            ' The form takes the start window's size, placed at the screen origin.
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            ' KeyPreview lets H5PSaldoaO_KeyPress see Escape even while a list or picker has
            ' focus.
            Me.KeyPreview = True
            SubBsFelderAkt()
            ' The designer holds only the item names: captions, title and month format come from
            ' the start window, as in H5PSaldogO.
            MnuSt.Text = Haus6Start.MnuSt.Text : MnuStObj.Text = Haus6Start.MnuStObj.Text : MnuStVKto.Text = Haus6Start.MnuStVKto.Text : MnuStEht.Text = Haus6Start.MnuStEht.Text
            MnuStAnw.Text = Haus6Start.MnuStAnw.Text : MnuStAnz.Text = Haus6Start.MnuStAnz.Text : MnuStTermigO.Text = Haus6Start.MnuStTermigO.Text : MnuStWordgO.Text = Haus6Start.MnuStWordgO.Text
            MnuBuch.Text = Haus6Start.MnuBuch.Text : MnuBuchSolla.Text = Haus6Start.MnuBuchSolla.Text : MnuBuchSollO.Text = Haus6Start.MnuBuchSollO.Text : MnuBuchSollm.Text = Haus6Start.MnuBuchSollm.Text
            MnuBuchSollKaut.Text = Haus6Start.MnuBuchSollKaut.Text : MnuBuchZahl.Text = Haus6Start.MnuBuchZahl.Text : MnuBuchLoe.Text = Haus6Start.MnuBuchBuLoe.Text : MnuBuchAltDatLoe.Text = Haus6Start.MnuBuchAltDatLoe.Text
            MnuAus.Text = Haus6Start.MnuAus.Text : MnuAusJour.Text = Haus6Start.MnuAusJour.Text : MnuAusEinzM.Text = Haus6Start.MnuAusEinzM.Text : MnuAusEinzE.Text = Haus6Start.MnuAusEinzE.Text
            MnuAusAusl.Text = Haus6Start.MnuAusAusl.Text : MnuAusKaut.Text = Haus6Start.MnuAusKaut.Text : MnuAusObjAu.Text = Haus6Start.MnuAusObjAu.Text : MnuAusEinUeb.Text = Haus6Start.MnuAusEinUeb.Text
            MnuAusVorSt.Text = Haus6Start.MnuAusVorSt.Text : MnuAusMWSt.Text = Haus6Start.MnuAusMwSt.Text : MnuAusKonto.Text = Haus6Start.MnuAusKonto.Text : MnuAusSaldogO.Text = Haus6Start.MnuAusSaldogO.Text
            MnuAusSaldoaO.Text = Haus6Start.MnuAusSaldoaO.Text : MnuAusMahn.Text = Haus6Start.MnuAusMahn.Text : MnuAusVermo.Text = Haus6Start.MnuAusVermo.Text
            MnuAbr.Text = Haus6Start.MnuAbr.Text : MnuAbrManA.Text = Haus6Start.MnuAbrManA.Text : MnuAbrAbr.Text = Haus6Start.MnuAbrAbr.Text : MnuAbrWPla.Text = Haus6Start.MnuAbrWPla.Text
            MnuSich.Text = Haus6Start.MnuSich.Text : MnuSichSich1.Text = Haus6Start.MnuSichSich1.Text : MnuSichSich2.Text = Haus6Start.MnuSichSich2.Text
            ' HProgBez also titles the message boxes of Druckvorschau_Click and Drucken_Click.
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAusSaldoaO.Text
            SubMeTextProgBezAnw() : Me.Text = HMeTextProgBezAnw
            ' The heading label is as wide as the menu bar, which is as wide as the start window's
            ' menu bar.
            MenuStrip1.Width = Haus6Start.MenuStrip1.Width : MenuStrip2.Width = Haus6Start.MenuStrip2.Width : LblSaldoaOUeb1.Width = MenuStrip1.Width
            LblSaldoaOUeb1.Text = Haus6Start.MnuAusSaldoaO.Text
            ' The pickers show only month and year. The day part of their Value is dropped again
            ' in SubListViewAnzeigeAufbauStart.
            DTPSaldoaOAlleBis.CustomFormat = "MM.yyyy" : DTPSaldoaONurVortraegeBis.CustomFormat = "MM.yyyy" : DTPSaldoaONurMonat.CustomFormat = "MM.yyyy"
            ' The balance list fills the window below the options.
            ListViewAnzeige.Width = ClientSize.Width - 2 * ListViewAnzeige.Left : ListViewAnzeige.Height = ClientSize.Height - ListViewAnzeige.Top - HH30
            ' The help label sits in the list's top right corner, HW45 in from the right edge.
            ' BringToFront keeps the list from covering it.
            LblListViewAnzeigeHilfe.Left = ListViewAnzeige.Left + ListViewAnzeige.Width - HW45 : LblListViewAnzeigeHilfe.Top = ListViewAnzeige.Top : LblListViewAnzeigeHilfe.BringToFront()
            ListViewEhtNr.Visible = False
            ' Setting the picker values can fire their TextChanged handlers, which empty the list.
            ' That is harmless here because the list is only built by the radio buttons below.
            DTPSaldoaOAlleBis.Value = Today
            DTPSaldoaONurVortraegeBis.Value = DTPSaldoaOAlleBis.Value
            DTPSaldoaONurMonat.Value = DTPSaldoaOAlleBis.Value
            ' The period check is set second. SubListViewAnzeigeAufbauStart leaves until one
            ' period option and one flat option are both checked, so the list is built when the
            ' later of the two is set.
            RadioSaldoaOAlleEht.Checked = True
            RadioSaldoaOAlleBis.Checked = True
        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed inside the routine, so the message names
            ' the step that failed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    Private Sub H5PSaldoaO_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Character 27 is Escape. All FileOpen files are closed and this form closes without
        ' opening another one.
        If Asc(eventArgs.KeyChar) = 27 Then FileClose() : Close()
    End Sub

    ''' <summary>
    ''' Only the form's direct controls are set. Controls inside containers take their container's
    ''' font unless their own font was set.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        Try
55:         For Each MControl As Control In Controls
                ' Menu bars are skipped because their font comes from the separate menu font
                ' option.
                If Not TypeOf MControl Is MenuStrip Then MControl.Font = Haus6Start.LblBsFontFelder.Font
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all five radio buttons. Switching fires CheckedChanged for the button
    ''' turned off and the one turned on, but only the checked sender rebuilds, so each switch
    ''' rebuilds once.
    ''' </summary>
    Private Sub RadioSaldoaO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSaldoaOAlleBis.CheckedChanged, RadioSaldoaONurMonat.CheckedChanged, RadioSaldoaONurVortraegeBis.CheckedChanged, RadioSaldoaOAlleEht.CheckedChanged, RadioSaldoaONurMinEht.CheckedChanged
        If sender.Checked Then SubListViewAnzeigeAufbauStart()
    End Sub

    ''' <summary>
    ''' One row per flat of every house in Haus6Start's list (or only those in debit): house, flat,
    ''' name, the balance of rent or reserves, of the running costs and the whole balance, from the
    ''' month after each house's last statement (HObjlNKAbr) to the chosen month, or of one month,
    ''' or of the carry-forward only; then a total row. The last column holds the flat's record
    ''' number and column 9 the descending key for ListViewAnzeige_ColumnClick.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauStart()
        Try
10:         If Not RadioSaldoaOAlleBis.Checked And Not RadioSaldoaONurMonat.Checked And Not RadioSaldoaONurVortraegeBis.Checked Then Exit Sub
            If Not RadioSaldoaOAlleEht.Checked And Not RadioSaldoaONurMinEht.Checked Then Exit Sub
            ' The sorter is removed first, so CompareByColumnA does not run while rows are added;
            ' it is set again once all rows exist.
            ListViewAnzeige.ListViewItemSorter = Nothing
            ListViewAnzeige.Items.Clear() : ListViewAnzeige.Columns.Clear()
            ' Column 0 has width 0. Its item text holds the ascending sort key.
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Haus", HW57, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Woh.", HW75, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Name", HW300, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Rückl./Miete EUR ", HW111, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("NK/BK EUR ", HW111, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Saldo EUR ", HW111, HorizontalAlignment.Right)
            ' Columns 7 to 10 are hidden. Columns 7 and 8 stay empty, 9 takes the descending key
            ' and 10 the flat's record number, which is Columns.Count - 1 for the menu handlers.
            For Z1 = 7 To 10 : ListViewAnzeige.Columns.Add(vbNullString, 0) : Next
            ' The totals cover all houses and feed the final "Summe aller Häuser" row.
            HEhtSuaOSaldo1 = 0 : HEhtSuaOSaldo2 = 0 : HEhtSuaOSaldo3 = 0
            ' The wait cursor is reset only on success. On an error the program ends anyway.
            Me.Cursor = Cursors.WaitCursor
20:         For Each MObjItem As ListViewItem In Haus6Start.ListViewObjNr.Items
                ' Rows of the start window's house list without a numeric number in column 1 are
                ' skipped.
                If Not IsNumeric(MObjItem.SubItems(1).Text) Then Continue For
                H6ObjNr = CShort(MObjItem.SubItems(1).Text)
                ' Each house record is read and its file is closed at once. Every record read in
                ' this routine follows the same open, read, close pattern.
                SubObj6Open() : SubObj6GetH() : FileClose(DNr6Obj)
                SubVKtoTLaden()
                ' Houses whose account types could not be loaded get no rows.
                If Not HTVKtoGeladen Then Continue For
                ' The period starts the day after the house's last statement. For example,
                ' 31.12.2023 gives 01.01.2024.
                HEingabeAbMoVonDate = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))
                ' Mid converts the Date to text, and with a dd.MM.yyyy text it takes month and
                ' year. For example, 15.03.2024 gives "03.2024", which CDate reads as 01.03.2024.
                HEingabeAbMoBisDate = CDate(Mid(If(RadioSaldoaONurVortraegeBis.Checked, DTPSaldoaONurVortraegeBis.Value, DTPSaldoaOAlleBis.Value), 4, 7))
                HEingabeAbMoDate = CDate(Mid(DTPSaldoaONurMonat.Value, 4, 7))
30:             ReDim TWohZalSatzNr(500, 1002)
                ' The record count is the file length divided by the record length. Int drops any
                ' partial record at the end.
                SubEht6Open() : HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen) : FileClose(DNr6Eht)
                ' TWohZalSatzNr is rebuilt for each house. Each row is one flat: columns 1001 and
                ' 1002 hold its two numbers, and columns 1 to 1000 hold its payment record
                ' numbers, with 0 as the end marker. Only EHT61 records count, and at most 500
                ' flats are entered.
                Z2 = 0
                For IndEhtAnf = 1 To HEhtSatzAnz
                    HEhtSatzNr = IndEhtAnf : SubEht6Open() : SubEht6GetH() : FileClose(DNr6Eht)
                    If HEhtSKZ <> "EHT61" Or Z2 >= 500 Then Continue For
                    Z2 += 1 : TWohZalSatzNr(Z2, 1001) = HEhtNr1 : TWohZalSatzNr(Z2, 1002) = HEhtNr2
                Next
40:             SubZal6Open() : IndZalEnd = CInt(Int(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen)) : FileClose(DNr6Zal)
                ' Only ZAL62 and ZAL63 records are assigned. A record goes into the first free
                ' slot of the first flat row with both numbers equal, so a flat keeps at most 1000
                ' records. Records matching no flat are ignored.
                For IndZalAnf = 1 To IndZalEnd
                    HZalSatzNr = IndZalAnf : SubZal6Open() : SubZal6GetH() : FileClose(DNr6Zal)
                    If HZalSKZ <> "ZAL62" And HZalSKZ <> "ZAL63" Then Continue For
                    For Z1 = 1 To 500
                        If TWohZalSatzNr(Z1, 1001) <> HZalEhtNr1 Or TWohZalSatzNr(Z1, 1002) <> HZalEhtNr2 Then Continue For
                        For IndZal = 1 To 1000
                            If TWohZalSatzNr(Z1, IndZal) = 0 Then TWohZalSatzNr(Z1, IndZal) = HZalSatzNr : Exit For
                        Next
                        Exit For
                    Next
                Next
50:             For IndEhtAnf = 1 To HEhtSatzAnz
                    ' A second pass over the same EHT61 records computes each flat's balances from
                    ' the table just filled.
                    HEhtSatzNr = IndEhtAnf : SubEht6Open() : SubEht6GetH() : FileClose(DNr6Eht)
                    If HEhtSKZ <> "EHT61" Then Continue For
                    SubSaldenRechnen()
                    ' SubSaldenAddieren keeps debits in the odd sums and credits in the even sums.
                    ' For example, amounts -300 and +250 give HEhtSu1 300 and HEhtSu2 250, so
                    ' HEhtSaldo1 is -50.
                    HEhtSaldo1 = HEhtSu2 - HEhtSu1 : HEhtSaldo2 = HEhtSu4 - HEhtSu3 : HEhtSaldo3 = HEhtSaldo1 + HEhtSaldo2
                    ' With "only in debit", flats with a total of zero or more get no row and are
                    ' left out of the totals.
                    If RadioSaldoaONurMinEht.Checked And HEhtSaldo3 >= 0 Then Continue For
                    HEhtSuaOSaldo1 += HEhtSaldo1 : HEhtSuaOSaldo2 += HEhtSaldo2 : HEhtSuaOSaldo3 += HEhtSaldo3
                    HFunAnz1 = HEhtNr1 : HFunAnz2 = HEhtNr2
                    ' The ascending key is the house number with three digits, followed by the
                    ' flat number padded to 12 characters. For example, house 7 starts with "007".
                    HSortAufObjNrEhtNr1 = Format(H6ObjNr, "000") & FunAnzEhtNr12(HFunAnz1, HFunAnz2).PadLeft(12)
                    HFunAnz1 = 1000 - HEhtNr1 : HFunAnz2 = 100 - HEhtNr2
                    ' The descending key complements each number: 999 minus the house, and 1000
                    ' and 100 minus the flat numbers. House 7 gives "992", so the keys sort in
                    ' reverse order as text.
                    HSortAbObjNr = Format(999 - H6ObjNr, "000") & FunAnzEhtNr12(HFunAnz1, HFunAnz2).PadLeft(12)
                    ' The real flat numbers are restored for the visible flat column.
                    HFunAnz1 = HEhtNr1 : HFunAnz2 = HEhtNr2
                    SubListViewAnzeigeZeile(HSortAufObjNrEhtNr1, CStr(H6ObjNr), FunAnzEhtNr12(HFunAnz1, HFunAnz2), Trim$(HEhtName1) & Space(1) & Trim$(HEhtName2), HEhtSaldo1, HEhtSaldo2, HEhtSaldo3, HSortAbObjNr, HEhtSatzNr.ToString)
                Next
            Next
60:         SubListViewAnzeigeZeile(HZwSortEndeString, vbNullString, vbNullString, "Summe aller Häuser", HEhtSuaOSaldo1, HEhtSuaOSaldo2, HEhtSuaOSaldo3, HZwSortEndeString, vbNullString)
            ' LVItemAnzeige still refers to the last row added, which is the total row.
            LVItemAnzeige.BackColor = Color.WhiteSmoke
            ' HSortSpalte 0 sorts on the hidden ascending key. Assigning the sorter sorts the list
            ' at once.
            HSortSpalte = 0 : ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbauStart !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' It adds exactly 11 cells, one per column created in SubListViewAnzeigeAufbauStart, in the
    ''' same order. The amounts are formatted by FunNumDru72.
    ''' </summary>
    Private Sub SubListViewAnzeigeZeile(ByVal Schluessel As String, ByVal ObjNr As String, ByVal EhtNr As String, ByVal Name As String, ByVal Saldo1 As Decimal, ByVal Saldo2 As Decimal, ByVal Saldo3 As Decimal, ByVal SchluesselAb As String, ByVal SatzNr As String)
        LVItemAnzeige = ListViewAnzeige.Items.Add(Schluessel)
        LVItemAnzeige.SubItems.Add(ObjNr) : LVItemAnzeige.SubItems.Add(EhtNr) : LVItemAnzeige.SubItems.Add(Name)
        LVItemAnzeige.SubItems.Add(FunNumDru72(Saldo1)) : LVItemAnzeige.SubItems.Add(FunNumDru72(Saldo2)) : LVItemAnzeige.SubItems.Add(FunNumDru72(Saldo3))
        LVItemAnzeige.SubItems.Add(vbNullString) : LVItemAnzeige.SubItems.Add(vbNullString) : LVItemAnzeige.SubItems.Add(SchluesselAb) : LVItemAnzeige.SubItems.Add(SatzNr)
    End Sub

    ''' <summary>
    ''' HEhtSu1 to HEhtSu4 of the current flat: the carry-forward and all bookings from
    ''' HEingabeAbMoVonDate to HEingabeAbMoBisDate (with "nur Vorträge" only those against the
    ''' carry-forward, account type 31), or the bookings of the month HEingabeAbMoDate without them.
    ''' </summary>
    Private Sub SubSaldenRechnen()
        ' Both amounts start at 0, so with "one month" no carry-forward is added.
        Dim MBetrag1, MBetrag2 As Decimal
        HEhtSu1 = 0 : HEhtSu2 = 0 : HEhtSu3 = 0 : HEhtSu4 = 0
        ' HEhtEM selects the carry-forward fields: "E" uses the four reserve fields plus NK and
        ' Hz, and "M" uses rent plus NK and Hz.
        If Not RadioSaldoaONurMonat.Checked And HEhtEM = "E" Then MBetrag1 = HEhtEVRueck1 + HEhtEVRueck2 + HEhtEVRueck3 + HEhtEVRueck4 : MBetrag2 = HEhtEVNK + HEhtEVHz
        If Not RadioSaldoaONurMonat.Checked And HEhtEM = "M" Then MBetrag1 = HEhtMVKGSMiete : MBetrag2 = HEhtMVNK + HEhtMVHz
        SubSaldenAddieren(MBetrag1, MBetrag2)
        For IndWoh1 = 1 To 500
            If TWohZalSatzNr(IndWoh1, 1001) <> HEhtNr1 Or TWohZalSatzNr(IndWoh1, 1002) <> HEhtNr2 Then Continue For
            For IndZal = 1 To 1000
                ' A 0 ends this flat's list of payment records.
                If TWohZalSatzNr(IndWoh1, IndZal) = 0 Then Exit For
                HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                SubZal6Open() : SubZal6GetH() : FileClose(DNr6Zal)
                HZalAbMoDate = CDate(HZalAbMo)
                ' TVKtoVer maps the booking's account number to its account type, and type 31
                ' marks carry-forward bookings.
                HVKtoVer = TVKtoVer(HZalVKtoNr)
                If RadioSaldoaONurMonat.Checked Then
                    ' For one month, carry-forward bookings are left out and only bookings of
                    ' exactly that month count.
                    If HVKtoVer = 31 Or HZalAbMoDate <> HEingabeAbMoDate Then Continue For
                Else
                    ' The range includes both its start and its end month.
                    If HZalAbMoDate < HEingabeAbMoVonDate Or HZalAbMoDate > HEingabeAbMoBisDate Then Continue For
                    If RadioSaldoaONurVortraegeBis.Checked And HVKtoVer <> 31 Then Continue For
                End If
                If HEhtEM = "E" Then MBetrag1 = HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4 : MBetrag2 = HZalENK + HZalEHz + HZalAusl
                If HEhtEM = "M" Then MBetrag1 = HZalMKMiete + HZalMGSMiete : MBetrag2 = HZalMNK + HZalMHz + HZalAusl
                ' ZAL63 bookings count with reversed sign.
                If HZalSKZ = "ZAL63" Then MBetrag1 = -MBetrag1 : MBetrag2 = -MBetrag2
                SubSaldenAddieren(MBetrag1, MBetrag2)
            Next
            ' Only the first table row with this flat's numbers is used.
            Exit For
        Next
    End Sub

    Private Sub SubSaldenAddieren(ByVal Betrag1 As Decimal, ByVal Betrag2 As Decimal)
        ' Each amount is split by its sign. A negative amount adds its magnitude to the debit sum,
        ' and zero or positive amounts go to the credit sum.
        If Betrag1 < 0 Then HEhtSu1 -= Betrag1 Else HEhtSu2 += Betrag1
        If Betrag2 < 0 Then HEhtSu3 -= Betrag2 Else HEhtSu4 += Betrag2
    End Sub

#Region "Drucken"
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Each job, whether preview or print, starts again at the first row.
        HDruZeileSaldoaO = 0
    End Sub

    ''' <summary>
    ''' Prints the title and the visible columns 1 to 6 of ListViewAnzeige, page by page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
10:         Dim MFont As New Font("Arial", 9), MFontUeb As New Font("Arial", 11, FontStyle.Bold)
            ' Each line is the font height plus 2 units of spacing.
            Dim MZeilenhoehe As Single = MFont.GetHeight(e.Graphics) + 2
            Dim YPos As Single = e.MarginBounds.Top
            ' The six printed columns share the margin width equally.
            Dim MBreite As Single = e.MarginBounds.Width / 6
            e.Graphics.DrawString(LblSaldoaOUeb1.Text & "   " & HTagesDatumTTMMJJJJ, MFontUeb, Brushes.Black, e.MarginBounds.Left, YPos)
            YPos += MZeilenhoehe * 2
20:         For HDruZ1 = -1 To ListViewAnzeige.Items.Count - 1
                ' Index -1 is the column header row. It is never skipped, so it repeats at the top
                ' of each page, while rows printed on earlier pages are skipped.
                If HDruZ1 >= 0 And HDruZ1 < HDruZeileSaldoaO Then Continue For
                ' The fonts are disposed here too, because Exit Sub skips the disposal at the end.
                If YPos > e.MarginBounds.Bottom Then e.HasMorePages = True : HDruZeileSaldoaO = HDruZ1 : MFont.Dispose() : MFontUeb.Dispose() : Exit Sub
                For Z1 = 1 To 6
                    ' Only columns 1 to 6 are printed; the hidden key columns are left out.
                    HText1 = If(HDruZ1 < 0, ListViewAnzeige.Columns(Z1).Text, ListViewAnzeige.Items(HDruZ1).SubItems(Z1).Text)
                    Dim SF As New StringFormat With {.Alignment = If(ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right, StringAlignment.Far, StringAlignment.Near)}
                    ' Right-aligned text is anchored at the cell's right edge. For example, with a
                    ' left margin of 50 and MBreite 100, column 4 is anchored at 450.
                    Dim MX As Single = e.MarginBounds.Left + (Z1 - 1) * MBreite + If(SF.Alignment = StringAlignment.Far, MBreite, 0)
                    e.Graphics.DrawString(HText1, MFont, Brushes.Black, MX, YPos, SF)
                    SF.Dispose()
                Next
                YPos += MZeilenhoehe
            Next
            e.HasMorePages = False
            MFont.Dispose() : MFontUeb.Dispose()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1_PrintPage !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
        If ListViewAnzeige.Items.Count = 0 Then MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez) : Exit Sub
        ' The preview runs BeginPrint and PrintPage just as printing does.
        PrintPreviewDialog1.Document = PrintDocument1 : PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub Drucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drucken.Click
        If ListViewAnzeige.Items.Count = 0 Then MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez) : Exit Sub
        PrintDialog1.Document = PrintDocument1
        ' Printing starts only if the dialog returns OK.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then PrintDocument1.Print()
    End Sub
#End Region

#Region "Menüeingaben"
    Private Sub MnuSaldoaOEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSaldoaOEnde.Click
        FileClose() : Close()
    End Sub
    ''' <summary>
    ''' The parent menu items and this form's own entry do nothing when clicked.
    ''' </summary>
    Private Sub MnuMenueLeer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAus.Click, MnuBuch.Click, MnuAusSaldoaO.Click
    End Sub
    ''' <summary>
    ''' Each menu item in Handles needs its own Case. Without one, MZiel stays Nothing and Show
    ''' fails.
    ''' </summary>
    Private Sub MnuFormWechsel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusAusl.Click, MnuAusEinUeb.Click, MnuAusEinzM.Click, MnuAusJour.Click, MnuAusKaut.Click, MnuAusKonto.Click, MnuAusMWSt.Click, MnuAusMahn.Click, MnuAusObjAu.Click, MnuAusSaldogO.Click, MnuAusVorSt.Click, MnuBuchLoe.Click, MnuBuchSollO.Click, MnuBuchSolla.Click, MnuBuchSollm.Click, MnuBuchZahl.Click, MnuStAnw.Click, MnuStAnz.Click, MnuStEht.Click, MnuStObj.Click, MnuStTermigO.Click, MnuStVKto.Click, MnuStWordgO.Click
        Dim MZiel As Form = Nothing
        Select Case True
            Case sender Is MnuAusAusl : MZiel = H5PAusl
            Case sender Is MnuAusEinUeb : MZiel = H5PEinUeb
            Case sender Is MnuAusEinzM : MZiel = H5PEinzM
            Case sender Is MnuAusJour : MZiel = H5PJour
            Case sender Is MnuAusKaut : MZiel = H5PKaut
            Case sender Is MnuAusKonto : MZiel = H5PKonto
            Case sender Is MnuAusMWSt : MZiel = H5PMwSt
            Case sender Is MnuAusMahn : MZiel = H5PMahn
            Case sender Is MnuAusObjAu : MZiel = H5PObjAu
            Case sender Is MnuAusSaldogO : MZiel = H5PSaldogO
            Case sender Is MnuAusVorSt : MZiel = H5PVorSt
            Case sender Is MnuBuchLoe : MZiel = H5PBuLoe
            Case sender Is MnuBuchSollO : MZiel = H5PSollO
            Case sender Is MnuBuchSolla : MZiel = H5PSolla
            Case sender Is MnuBuchSollm : MZiel = H5PSollm
            Case sender Is MnuBuchZahl : MZiel = H5PZahl
            Case sender Is MnuStAnw : MZiel = H5PAnw
            Case sender Is MnuStAnz : MZiel = H5PAnzSt
            Case sender Is MnuStEht : MZiel = H5PEht1
            Case sender Is MnuStObj : MZiel = H5PObj1
            Case sender Is MnuStTermigO : MZiel = H5PTermigO
            Case sender Is MnuStVKto : MZiel = H5PVKto1
            Case sender Is MnuStWordgO : MZiel = H5PWordgO
        End Select
        ' All FileOpen files are closed and this form closes before the target form is shown.
        FileClose() : Close() : MZiel.Show()
    End Sub
#End Region

End Class
