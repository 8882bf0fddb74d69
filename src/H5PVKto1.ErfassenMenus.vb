Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PVKto1
    Inherits System.Windows.Forms.Form

    '+**************************************************************************************************
    ' Unterroutinen: Bildschirmschrift, Listviews, Konto lesen / erfassen / speichern / löschen, Muster
    '+**************************************************************************************************

    Private Sub SubBsFelderAkt()
        Try
55:         LblVKto1Ueb1.Font = Haus6Start.LblBsFontFelder.Font
            ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
            TxtVKto1Nr.Font = Haus6Start.LblBsFontFelder.Font
            TxtVKto1Kurz.Font = Haus6Start.LblBsFontFelder.Font
            CboVKto1Ver.Font = Haus6Start.LblBsFontFelder.Font
            TxtVKto1MwStProz.Font = Haus6Start.LblBsFontFelder.Font
            RadioVKto1E.Font = Haus6Start.LblBsFontFelder.Font
            RadioVKto1M.Font = Haus6Start.LblBsFontFelder.Font
            TxtVKto1Bem.Font = Haus6Start.LblBsFontFelder.Font
            ListViewVKtoNr.Font = Haus6Start.LblBsFontFelder.Font
            GroupBoxKeinKonto.Font = Haus6Start.LblBsFontFelder.Font
            LblVKto1SpEnde.Font = Haus6Start.LblBsFontFelder.Font
        Catch ex As Exception
            ' Err.Erl gives the number of the last numeric line label passed before the failure
            ' (here 55), so the message points to the step that broke; after SubFehlermeldung
            ' shows it, FileClose() closes every file opened with FileOpen and End stops the whole
            ' application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Copies the house list from the start form into this form's ListViewObjNr, first the column
    ''' headers with their width and alignment, then each row cell by cell, so both lists have the
    ''' same layout and the same row order.
    ''' </summary>
    Private Sub SubListViewObjNrFuellen()
        Try
56:         ListViewObjNr.Columns.Clear()
            ' The sorter is cleared before rows are added so they stay in insertion order, which
            ' keeps row Z1 here equal to row Z1 on the start form; the selection sync in
            ' FormClosing relies on this.
            ListViewObjNr.Items.Clear()
            ListViewObjNr.ListViewItemSorter = Nothing
            For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next Z1
180:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' Haus6Start.LVItemObjNr is a field of the start form reused here as a cursor;
                ' each source row needs one subitem per column, since cells 1 to Columns.Count - 1
                ' are read by index.
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Item(Z1)
                LVItemObjNr = ListViewObjNr.Items.Add(Haus6Start.LVItemObjNr.SubItems.Item(0).Text)
                For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                    LVItemObjNr.SubItems.Add(Haus6Start.LVItemObjNr.SubItems.Item(Z2).Text)
                Next Z2
            Next Z1
            ' Das im Startbildschirm markierte Haus wird übernommen, sonst das erste.
190:        HListViewObjNrIndex = 0
            ' The first selected row of the start form is taken; if none is selected the index
            ' stays 0 and the first house is preselected.
            For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                If Haus6Start.ListViewObjNr.Items.Item(Z1).Selected Then
                    HListViewObjNrIndex = Z1
                    Exit For
                End If
            Next Z1
            ' EnsureVisible scrolls the list so the preselected house is in view even when it lies
            ' far down.
            ListViewObjNr.Items.Item(HListViewObjNrIndex).Selected = True
            ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ' Für die Listview "ListViewVKtoNr" die Überschriften und alle Konten des Hauses; die Spalten 7-15 sind Sortierhilfsspalten
    Private Sub SubListViewVKtoNrFuellen()
        Try
140:        ListViewVKtoNr.Columns.Clear()
            ListViewVKtoNr.Items.Clear()
            ListViewVKtoNr.ListViewItemSorter = Nothing
            ListViewVKtoNr.Columns.Add(vbNullString, HW18) '0
            ' The number header carries HPfeilSortAuf because the loop below adds the rows in
            ' ascending account number.
            ListViewVKtoNr.Columns.Add("Nr." & HPfeilSortAuf, HW45, HorizontalAlignment.Right) '1
            ListViewVKtoNr.Columns.Add("Kurzbezeichnung", HW150, HorizontalAlignment.Left) '2
            ListViewVKtoNr.Columns.Add("Verarbeitungsart", HW250, HorizontalAlignment.Left) '3
            ListViewVKtoNr.Columns.Add("MwSt. %", HW90 - HW6, HorizontalAlignment.Right) '4
            ' Column 5 gets a header only when HObjEM is "E"; for other houses it stays unnamed,
            ' which matches the save routine storing the cost bearer only for "E" houses.
            If HObjEM = "E" Then
                ListViewVKtoNr.Columns.Add("Ausgaben tragen ", HW150, HorizontalAlignment.Left) '5
            Else
                ListViewVKtoNr.Columns.Add(vbNullString, HW165, HorizontalAlignment.Left) '5
            End If
            ListViewVKtoNr.Columns.Add("Bemerkung", HW240, HorizontalAlignment.Left) '6
            ' Nine zero-width, invisible columns hold sort values derived from the visible
            ' columns, one or two per column, so sorting can work on prepared text rather than on
            ' the displayed text.
            For Z1 = 7 To 15
                ListViewVKtoNr.Columns.Add(vbNullString, 0) '(7-15) Sortierhilfsspalten
            Next Z1
            ' Ohne gespeicherte Konten bleibt die Liste leer; der Bildschirm bietet dann Erfassen oder Muster an
            SubVKtoTLaden()
160:        For IndVKtoAnf = 1 To 99
                If TVKto51(IndVKtoAnf) Then
                    LVItemVKtoNr = ListViewVKtoNr.Items.Add(vbNullString)
                    ' HFunAnz1 is the shared input of FunAnz2N and must be set before each call.
                    HFunAnz1 = IndVKtoAnf
                    LVItemVKtoNr.SubItems.Add(FunAnz2N(HFunAnz1)) '1
                    LVItemVKtoNr.SubItems.Add(TVKtoKurz(IndVKtoAnf)) '2
                    ' The Verarbeitungsart is stored as an index; its display text is looked up in
                    ' TVerText.
                    HVKtoVer = TVKtoVer(IndVKtoAnf)
                    LVItemVKtoNr.SubItems.Add(TVerText(HVKtoVer)) '3
                    HNumD = TVKtoMwStProz(IndVKtoAnf)
                    LVItemVKtoNr.SubItems.Add(FunNumDru22(HNumD)) '4
                    Select Case TVKtoE1M2(IndVKtoAnf)
                        Case 1
                            HText1 = "Woh.-Eigentümer"
                        Case 2
                            HText1 = "Mieter"
                        Case Else
                            HText1 = Space(1)
                    End Select
                    LVItemVKtoNr.SubItems.Add(HText1) '5
                    LVItemVKtoNr.SubItems.Add(Trim(TVKtoBem(IndVKtoAnf))) '6
                    ' Column 7 holds 100 minus the account number, e.g. account 3 gives 97 and
                    ' account 40 gives 60, so ascending on this value means descending by account
                    ' number.
                    HFunAnz1 = 100 - IndVKtoAnf
                    LVItemVKtoNr.SubItems.Add(FunAnz2N(HFunAnz1)) '7
                    ' SubSortAlphaFeldAb reads HSortAlphaFeldAbVorgabe and leaves its result in
                    ' HSortAlphaFeldAbAusgabe, so setting the input, calling and adding the result
                    ' must stay in this order.
                    HSortAlphaFeldAbVorgabe = TVKtoKurz(IndVKtoAnf)
                    SubSortAlphaFeldAb()
                    LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe) '8
                    HSortAlphaFeldAbVorgabe = TVerText(HVKtoVer)
                    SubSortAlphaFeldAb()
                    LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe) '9
                    ' SubSortBetrAuf and SubSortBetrAb both return in HSortBetrAusgabeStr, giving
                    ' columns 10 and 11 one key each for the MwSt percentage.
                    HSortBetrAuf = TVKtoMwStProz(IndVKtoAnf)
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemVKtoNr.SubItems.Add(HSortBetrAusgabeStr) '10
                    HSortBetrAb = TVKtoMwStProz(IndVKtoAnf)
                    SubSortBetrAb(HSortBetrAb)
                    LVItemVKtoNr.SubItems.Add(HSortBetrAusgabeStr) '11
                    ' Accounts without a cost bearer get HZwSortEndeString in both sort columns 12
                    ' and 13 instead of a blank.
                    If HText1 = Space(1) Then
                        LVItemVKtoNr.SubItems.Add(HZwSortEndeString) '12
                        LVItemVKtoNr.SubItems.Add(HZwSortEndeString) '13
                    Else
                        LVItemVKtoNr.SubItems.Add(HText1) '12
                        HSortAlphaFeldAbVorgabe = HText1
                        SubSortAlphaFeldAb()
                        LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe) '13
                    End If
                    LVItemVKtoNr.SubItems.Add(Trim(TVKtoBem(IndVKtoAnf))) '14
                    HSortAlphaFeldAbVorgabe = Trim(TVKtoBem(IndVKtoAnf))
                    SubSortAlphaFeldAb()
                    LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe) '15
                End If
            Next IndVKtoAnf
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewVKtoNrFuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Returns the entry fields to an empty, editable state and zeroes HVKto1EinVer, HVKto1AltVer
    ''' and the change counter ZKeyPress, so closing the form right afterwards asks no save
    ''' question.
    ''' </summary>
    Private Sub SubVKto1BildschirmLoe()
        TxtVKto1Nr.Text = vbNullString
        TxtVKto1Nr.Enabled = True
        TxtVKto1Kurz.Text = vbNullString
        CboVKto1Ver.SelectedIndex = -1
        TxtVKto1MwStProz.Text = vbNullString
        RadioVKto1E.Checked = False
        RadioVKto1M.Checked = False
        TxtVKto1Bem.Text = vbNullString
        LblVKto1SpEnde.Visible = False
        HVKto1EinVer = 0
        HVKto1AltVer = 0
        ZKeyPress = 0
    End Sub

    ' Liest das Konto HVKtoNr des Hauses H6ObjNr; HSatzGefunden sagt, ob es gespeichert ist (KTO61)
    Private Sub SubVKto1LesenAnzeigen()
        Try
70:         SubVKto6Open()
            ' The record number equals the account number, so account n is read from record n; the
            ' file is closed right after reading, before the screen is filled.
            HVKtoSatzNr = HVKtoNr
            SubVKto6GetH()
            FileClose(DNr6VKto)
            ' A record counts as stored only when its key field reads "KTO61"; otherwise the
            ' screen is left untouched and the caller decides by HSatzGefunden.
            HSatzGefunden = (HVKtoSKZ = "KTO61")
            If Not HSatzGefunden Then Exit Try
80:         SubVKto1BildschirmLoe()
            ' "A" marks edit mode, in which the save handler overwrites the stored record instead
            ' of rejecting an existing number.
            HVKto1ErfAend = "A"
            TxtVKto1Nr.Text = CStr(HVKtoNr)
            TxtVKto1Kurz.Text = Trim(HVKtoKurz)
            HVKto1AltVer = HVKtoVer
            HVKto1EinVer = HVKtoVer
            ' The combo entry is found by its text; if TVerText(HVKtoVer) is not in the list,
            ' IndexOf returns -1 and nothing is selected.
            CboVKto1Ver.SelectedIndex = CboVKto1Ver.Items.IndexOf(TVerText(HVKtoVer))
            HNumD = HVKtoMwStProz
            TxtVKto1MwStProz.Text = FunNumDru22(HNumD)
            RadioVKto1E.Checked = (HVKtoE1M2 = 1)
            RadioVKto1M.Checked = (HVKtoE1M2 = 2)
            TxtVKto1Bem.Text = Trim(HVKtoBem)
            ' Reset last, because setting the controls above may already have raised the change
            ' counter.
            ZKeyPress = 0
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubVKto1LesenAnzeigen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub SubVKto1Erfassen()
        ' All account rows are deselected and their first cell blanked, so no list row looks tied
        ' to the new entry; mode "E" then makes the save handler reject a number that already
        ' exists.
        For Each LVItemVKtoNr In ListViewVKtoNr.Items
            LVItemVKtoNr.Selected = False
            LVItemVKtoNr.SubItems.Item(0).Text = vbNullString
        Next
        SubVKto1BildschirmLoe()
        HVKto1ErfAend = "E"
        TxtVKto1Nr.Focus()
    End Sub

    ' Muster-Kontenplan: nur wenn das Haus noch keine HAUS6-Konten hat
    Private Sub SubVKto1MusterHAUS6()
        Try
90:         If ListViewVKtoNr.Items.Count > 0 Then
                MsgBox("Das Muster kann nur übernommen werden, wenn noch keine HAUS6-Konten erfasst wurden !", MsgBoxStyle.Information, HProgBez)
                Exit Try
            End If
            ' Each row is account number, short name and Verarbeitungsart index; the number is
            ' also the record number.
            Dim Muster(,) As Object = {{1, "Mieten", 32}, {2, "Abrechnung Vorj", 31}, {3, "Kautionen", 33},
                {10, "Grundsteuer", 3}, {11, "Wasser/Abwasser", 5}, {12, "Müllabfuhr", 5}, {13, "Versicherungen", 3},
                {14, "Allgemeinstrom", 1}, {15, "Heizkosten", 27}, {16, "Hausmeister", 3}, {17, "Gartenpflege", 3},
                {20, "Reparaturen", 40}, {21, "Verwaltung", 40}, {30, "Auslagen", 30}, {40, "Umbuchung Bank", 48}}
            SubVKto6Open()
100:        For Z1 = 0 To Muster.GetUpperBound(0)
                ' Each record starts from SubVKto6Form and then gets number, key "KTO61", name and
                ' type; MwSt and remark keep what SubVKto6Form set.
                SubVKto6Form()
                HVKtoSatzNr = Muster(Z1, 0)
                HVKtoSKZ = "KTO61"
                ' The name is padded with spaces and cut to exactly 15 characters, e.g. "Mieten"
                ' (6 characters) gets 9 trailing spaces.
                HVKtoKurz = VB.Left(Muster(Z1, 1) & Space(15), 15)
                HVKtoVer = Muster(Z1, 2)
                ' For "E" houses each template account except type 30 gets cost bearer 1, e.g. 14
                ' Allgemeinstrom with type 1; 30 Auslagen does not get it here.
                If HObjEM = "E" And HVKtoVer <> 30 Then HVKtoE1M2 = 1
                SubVKto6PutH()
            Next Z1
            FileClose(DNr6VKto)
            ' The list is rebuilt from the file so it shows exactly what was written.
            SubListViewVKtoNrFuellen()
            If ListViewVKtoNr.Items.Count > 0 Then ListViewVKtoNr.Items.Item(0).Selected = True
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubVKto1MusterHAUS6 !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ButtonVKto1Sp_Click(sender As Object, e As EventArgs) Handles ButtonVKto1Sp.Click
        Try
200:        If ListViewObjNr.SelectedItems.Count = 0 Then
                MsgBox("Bitte zuerst ein Haus markieren !", MsgBoxStyle.Critical, HProgBez)
                Exit Try
            End If
            HText1 = Trim(TxtVKto1Nr.Text)
            ' OrElse skips FunDecOk when the text is not numeric at all.
            If Not IsNumeric(HText1) OrElse Not FunDecOk(HText1) Then
                MsgBox("falsche HAUS6-KontoNr. ", MsgBoxStyle.Critical, HProgBez)
                TxtVKto1Nr.Focus()
                Exit Try
            End If
            ' "12.5" passes IsNumeric but fails the Int comparison; "0" and "100" fail the range,
            ' so CShort below always receives an integer from 1 to 99.
            If CDec(HText1) < 1 Or CDec(HText1) > 99 Or CDec(HText1) <> Int(CDec(HText1)) Then
                MsgBox("HAUS6-Konto-Nr. von 1 - 99 !", MsgBoxStyle.Critical, HProgBez)
                TxtVKto1Nr.Focus()
                Exit Try
            End If
            HVKtoNr = CShort(HText1)
            If Trim(TxtVKto1Kurz.Text) = vbNullString Then
                MsgBox("Bitte die Kurzbezeichnung eingeben !", MsgBoxStyle.Critical, HProgBez)
                TxtVKto1Kurz.Focus()
                Exit Try
            End If
            ' Both tests are needed: a selected entry whose text matches no TVerText slot leaves
            ' HVKto1EinVer at 0 and is rejected too.
            If CboVKto1Ver.SelectedIndex < 0 Or HVKto1EinVer < 1 Then
                MsgBox("Bitte die Verarbeitungsart auswählen !", MsgBoxStyle.Critical, HProgBez)
                CboVKto1Ver.Focus()
                Exit Try
            End If
            HText2 = Trim(TxtVKto1MwStProz.Text)
            ' An empty MwSt field counts as 0; the accepted range is 0 to 100 inclusive, e.g. 19
            ' passes and 100.5 fails.
            If HText2 = vbNullString Then HText2 = "0"
            If Not IsNumeric(HText2) OrElse Not FunDecOk(HText2) Then
                MsgBox("MwSt. % nicht numerisch !", MsgBoxStyle.Critical, HProgBez)
                TxtVKto1MwStProz.Focus()
                Exit Try
            End If
            If CDec(HText2) < 0 Or CDec(HText2) > 100 Then
                MsgBox("MwSt. % von 0 - 100 !", MsgBoxStyle.Critical, HProgBez)
                TxtVKto1MwStProz.Focus()
                Exit Try
            End If
210:        SubVKto6Open()
            HVKtoSatzNr = HVKtoNr
            SubVKto6GetH()
            ' In any mode other than "A" an existing KTO61 record blocks the save; in edit mode it
            ' is overwritten. The file is closed before the message is shown.
            If HVKto1ErfAend <> "A" And HVKtoSKZ = "KTO61" Then
                FileClose(DNr6VKto)
                MsgBox("HAUS6-Konto-Nr. " & CStr(HVKtoNr) & " ist bereits gespeichert !", MsgBoxStyle.Critical, HProgBez)
                TxtVKto1Nr.Focus()
                Exit Try
            End If
            ' An unused slot is first reset with SubVKto6Form, while an existing record keeps any
            ' fields not set below.
            If HVKtoSKZ <> "KTO61" Then SubVKto6Form()
220:        HVKtoSKZ = "KTO61"
            ' Short name and remark are padded and cut to the fixed widths 15 and 28 characters.
            HVKtoKurz = VB.Left(Trim(TxtVKto1Kurz.Text) & Space(15), 15)
            HVKtoVer = HVKto1EinVer
            HVKtoMwStProz = CDec(HText2)
            ' The cost bearer is stored only for "E" houses; for others it is written as 0
            ' whatever the radio buttons show.
            HVKtoE1M2 = 0
            If HObjEM = "E" And RadioVKto1E.Checked Then HVKtoE1M2 = 1
            If HObjEM = "E" And RadioVKto1M.Checked Then HVKtoE1M2 = 2
            HVKtoBem = VB.Left(Trim(TxtVKto1Bem.Text) & Space(28), 28)
            SubVKto6PutH()
            FileClose(DNr6VKto)
230:        SubListViewVKtoNrFuellen()
            GroupBoxKeinKonto.Visible = False
            For Each LVItemVKtoNr In ListViewVKtoNr.Items
                If Val(LVItemVKtoNr.SubItems.Item(1).Text) = HVKtoNr Then
                    LVItemVKtoNr.Selected = True
                    LVItemVKtoNr.EnsureVisible()
                End If
            Next
            ' The change counter is cleared so closing asks nothing; the confirmation label stays
            ' until the mouse moves over the form.
            ZKeyPress = 0
            LblVKto1SpEnde.Text = "HAUS6-Konto " & CStr(HVKtoNr) & " gespeichert"
            LblVKto1SpEnde.Visible = True
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonVKto1Sp.Click !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuVKto1Erf_Click(sender As Object, e As EventArgs) Handles MnuVKto1Erf.Click
        GroupBoxKeinKonto.Visible = False
        SubVKto1Erfassen()
    End Sub

    ' Löschen nur, wenn keine Zahlung des Hauses auf das Konto gebucht ist
    Private Sub MnuVKto1Loe_Click(sender As Object, e As EventArgs) Handles MnuVKto1Loe.Click
        Try
300:        If ListViewVKtoNr.SelectedItems.Count = 0 Then
                MsgBox("Bitte zuerst ein HAUS6-Konto markieren !", MsgBoxStyle.Critical, HProgBez)
                Exit Try
            End If
            ' The account number is taken from column 1 of the first selected row.
            HVKtoNr = CShort(ListViewVKtoNr.SelectedItems.Item(0).SubItems.Item(1).Text)
            HVKto1BuAnz = 0
310:        SubZal6Open()
            ' The record count is the file length divided by the record length, truncated by Int,
            ' e.g. 1050 bytes with length 100 give records 1 to 10; each record with this account
            ' and a key starting "ZAL" counts as a booking.
            For HZalSatzNr = 1 To Int(LOF(DNr6Zal) / HZal6SatzLen)
                SubZal6GetH()
                If HZalVKtoNr = HVKtoNr And VB.Left(HZalSKZ, 3) = "ZAL" Then HVKto1BuAnz = HVKto1BuAnz + 1
            Next
            FileClose(DNr6Zal)
            If HVKto1BuAnz > 0 Then
                MsgBox("HAUS6-Konto " & CStr(HVKtoNr) & " hat " & CStr(HVKto1BuAnz) & " Buchungen und kann nicht gelöscht werden !", MsgBoxStyle.Critical, HProgBez)
                Exit Try
            End If
            ' Only an explicit Yes continues to the delete.
            If MsgBox("Soll das HAUS6-Konto " & CStr(HVKtoNr) & " gelöscht werden ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, HProgBez) <> MsgBoxResult.Yes Then Exit Try
320:        SubVKto6Open()
            ' The account's slot is overwritten with a record built by SubVKto6Form; unlike
            ' saving, no "KTO61" key is set here.
            SubVKto6Form()
            HVKtoSatzNr = HVKtoNr
            SubVKto6PutH()
            FileClose(DNr6VKto)
            SubVKto1BildschirmLoe()
            SubListViewVKtoNrFuellen()
            ' After deleting, the first remaining row is selected; with no rows left,
            ' GroupBoxKeinKonto is shown.
            If ListViewVKtoNr.Items.Count > 0 Then
                ListViewVKtoNr.Items.Item(0).Selected = True
            Else
                GroupBoxKeinKonto.Visible = True
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuVKto1Loe !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuVKto1Ende_Click(sender As Object, e As EventArgs) Handles MnuVKto1Ende.Click
        ' Me.Close() runs FormClosing, which may still ask to save and copies the house list back
        ' to the start form.
        FileClose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The selected text is mapped back to its TVerText index by scanning 1 to KVerMax; with no
    ''' selection it stays 0, and a value differing from HVKto1AltVer counts as a change.
    ''' </summary>
    Private Sub CboVKto1Ver_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboVKto1Ver.SelectedIndexChanged
        HVKto1EinVer = 0
        If CboVKto1Ver.SelectedIndex < 0 Then Exit Sub
        For Z1 = 1 To KVerMax
            If CboVKto1Ver.Items.Item(CboVKto1Ver.SelectedIndex) = TVerText(Z1) Then HVKto1EinVer = Z1
        Next Z1
        If HVKto1EinVer <> HVKto1AltVer Then ZKeyPress = ZKeyPress + 1
    End Sub

    Private Sub TxtVKto1Nr_Enter(sender As Object, e As EventArgs) Handles TxtVKto1Nr.Enter
        ' Trimming on entry removes the padding from values shown by the read routine.
        TxtVKto1Nr.Text = Trim(TxtVKto1Nr.Text)
    End Sub

    Private Sub TxtVKto1Nr_Leave(sender As Object, e As EventArgs) Handles TxtVKto1Nr.Leave
        ' Leaving only warns; the field is neither cleared nor refocused, and the binding check
        ' happens on save.
        HText1 = Trim(TxtVKto1Nr.Text)
        If HText1 <> vbNullString And Not IsNumeric(HText1) Then
            MsgBox("falsche HAUS6-KontoNr. ", MsgBoxStyle.Critical, HProgBez)
        End If
    End Sub

    Private Sub TxtVKto1Kurz_Enter(sender As Object, e As EventArgs) Handles TxtVKto1Kurz.Enter
        TxtVKto1Kurz.Text = Trim(TxtVKto1Kurz.Text)
    End Sub

    Private Sub TxtVKto1MwStProz_Enter(sender As Object, e As EventArgs) Handles TxtVKto1MwStProz.Enter
        ' The text from before editing is kept so that Leave can restore it after invalid input.
        HZwMwStHilfe = TxtVKto1MwStProz.Text
        TxtVKto1MwStProz.Text = Trim(TxtVKto1MwStProz.Text)
    End Sub

    ' Bei falscher Eingabe wird der alte Wert wieder angezeigt
    Private Sub TxtVKto1MwStProz_Leave(sender As Object, e As EventArgs) Handles TxtVKto1MwStProz.Leave
        ' An empty field is left as is; valid input is reformatted through FunNumDru22.
        HText2 = Trim(TxtVKto1MwStProz.Text)
        If HText2 = vbNullString Then Exit Sub
        If Not IsNumeric(HText2) OrElse Not FunDecOk(HText2) Then
            MsgBox("MwSt. % nicht numerisch !", MsgBoxStyle.Critical, HProgBez)
            TxtVKto1MwStProz.Text = HZwMwStHilfe
            Exit Sub
        End If
        HNumD = CDec(HText2)
        TxtVKto1MwStProz.Text = FunNumDru22(HNumD)
    End Sub

    Private Sub H5PVKto1_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Any mouse movement over the form hides the "gespeichert" message.
        LblVKto1SpEnde.Visible = False
    End Sub

    Private Sub H5PVKto1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            FileClose()
            ' Yes cancels the close and runs the save handler, so the form stays open whether or
            ' not validation passes; No closes without saving; Cancel keeps the form open.
            If ZKeyPress > 0 Then
                result = MsgBox("Soll der Bildschirm noch gespeichert werden ?", MsgBoxStyle.YesNoCancel, HProgBez)
                If result = MsgBoxResult.Yes Then
                    e.Cancel = True
                    ButtonVKto1Sp_Click(Nothing, Nothing)
                End If
                If result = MsgBoxResult.Cancel Then e.Cancel = True
            End If
200:        Haus6Start.ListViewObjNr.Items.Clear()
            Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                Haus6Start.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next Z1
222:        For Z1 = 0 To ListViewObjNr.Items.Count - 1
                LVItemObjNr = ListViewObjNr.Items(Z1)
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(LVItemObjNr.SubItems.Item(0).Text)
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                    Haus6Start.LVItemObjNr.SubItems.Add(LVItemObjNr.SubItems.Item(Z2).Text)
                Next Z2
            Next Z1
230:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                Haus6Start.ListViewObjNr.Items.Item(LVItemObjNr.Index).Selected = True
            Next LVItemObjNr
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    '+**************************************************************************************************
    ' Kopplung zu anderen Bildschirmen
    '+**************************************************************************************************

    Private Sub MnuStObj_Click(sender As Object, e As EventArgs) Handles MnuStObj.Click
        ' Each menu jump closes files and this form first; if FormClosing cancelled the close, the
        ' form is still visible and the target screen is not opened.
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PObj1.Show()
    End Sub

    Private Sub MnuStEht_Click(sender As Object, e As EventArgs) Handles MnuStEht.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PEht1.Show()
    End Sub

    Private Sub MnuStAnw_Click(sender As Object, e As EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PAnw.Show()
    End Sub

    Private Sub MnuStAnz_Click(sender As Object, e As EventArgs) Handles MnuStAnz.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PAnzSt.Show()
    End Sub

    Private Sub MnuStWordgO_Click(sender As Object, e As EventArgs) Handles MnuStWordgO.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PWordgO.Show()
    End Sub

    ' Die Überschriften Buch, Aus und Abr öffnen nichts; sie melden nur, wenn kein Haus gespeichert ist
    Private Sub MnuBuch_Click(sender As Object, e As EventArgs) Handles MnuBuch.Click, MnuAus.Click, MnuAbr.Click
        ' Buch, Aus and Abr share this handler, which opens nothing and only warns while the house
        ' list is empty.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.Critical, HProgBez)
        End If
    End Sub

    Private Sub MnuBuchSolla_Click(sender As Object, e As EventArgs) Handles MnuBuchSolla.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        ' Same close-then-open sequence as above; H5PSolla opens only after this form has really
        ' closed.
        H5PSolla.Show()
    End Sub

    Private Sub MnuBuchSollO_Click(sender As Object, e As EventArgs) Handles MnuBuchSollO.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSollO.Show()
    End Sub

    Private Sub MnuBuchSollm_Click(sender As Object, e As EventArgs) Handles MnuBuchSollm.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSollm.Show()
    End Sub

    Private Sub MnuBuchZahl_Click(sender As Object, e As EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PZahl.Show()
    End Sub

    Private Sub MnuBuchLoe_Click(sender As Object, e As EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PBuLoe.Show()
    End Sub

    Private Sub MnuAusJour_Click(sender As Object, e As EventArgs) Handles MnuAusJour.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PJour.Show()
    End Sub

    Private Sub MnuAusEinzM_Click(sender As Object, e As EventArgs) Handles MnuAusEinzM.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PEinzM.Show()
    End Sub

    Private Sub MnuAusAusl_Click(sender As Object, e As EventArgs) Handles MnuAusAusl.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PAusl.Show()
    End Sub

    Private Sub MnuAusKaut_Click(sender As Object, e As EventArgs) Handles MnuAusKaut.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PKaut.Show()
    End Sub

    Private Sub MnuAusObjAu_Click(sender As Object, e As EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PObjAu.Show()
    End Sub

    Private Sub MnuAusEinUeb_Click(sender As Object, e As EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PEinUeb.Show()
    End Sub

    Private Sub MnuAusVorSt_Click(sender As Object, e As EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PVorSt.Show()
    End Sub

    Private Sub MnuAusMWSt_Click(sender As Object, e As EventArgs) Handles MnuAusMWSt.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PMwSt.Show()
    End Sub

    Private Sub MnuAusKonto_Click(sender As Object, e As EventArgs) Handles MnuAusKonto.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PKonto.Show()
    End Sub

    Private Sub MnuAusSaldogO_Click(sender As Object, e As EventArgs) Handles MnuAusSaldogO.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSaldogO.Show()
    End Sub

    Private Sub MnuAusSaldoaO_Click(sender As Object, e As EventArgs) Handles MnuAusSaldoaO.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSaldoaO.Show()
    End Sub

    Private Sub MnuAusMahn_Click(sender As Object, e As EventArgs) Handles MnuAusMahn.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PMahn.Show()
    End Sub

    Private Sub MnuAbrManA_Click(sender As Object, e As EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PManA.Show()
    End Sub

    Private Sub MnuAbrAbr_Click(sender As Object, e As EventArgs) Handles MnuAbrAbr.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        ' The Abr menu entries follow the same sequence, so a pending save question can stop the
        ' jump.
        H5PAbr1.Show()
    End Sub

    Private Sub MnuAbrWPla_Click(sender As Object, e As EventArgs) Handles MnuAbrWPla.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PWPla1.Show()
    End Sub

End Class
