Imports VB = Microsoft.VisualBasic
Imports System.IO
Partial Friend Class H5PObj1
    Inherits System.Windows.Forms.Form

#Region "Bildschirmschrift, Sortierung"
    ''' <summary>
    ''' Gives the list, tab control, save and cancel buttons and the save message the same font as
    ''' the field-font label on the start screen (Haus6Start.LblBsFontFelder), so font changes made
    ''' there carry over to this screen.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        Try
55:         ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
            TabControl.Font = Haus6Start.LblBsFontFelder.Font
            ButtonObj1Abbruch.Font = Haus6Start.LblBsFontFelder.Font
            ButtonObj1Sp.Font = Haus6Start.LblBsFontFelder.Font
            LblObj1SpEnde.Font = Haus6Start.LblBsFontFelder.Font
        Catch ex As Exception
            ' Any exception in this routine is fatal: the message names the routine and Err.Erl,
            ' then all open files are closed and End stops the whole program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ' Sortiert nach der Spalte HMarkierteSpalte; die Sortierhilfsspalten sind die des Startbildschirms
    Private Sub SubListViewObjNrSort()
        ' HSortSpalte is the hidden helper column for an ascending sort and HSortSpalte1 the one
        ' for a descending sort. The numbers match the sub-item layout built in
        ' SubObj1ListViewZeile. For example, the street column (2) sorts ascending by sub-item 19
        ' and descending by sub-item 11.
        Try
            ' Column 6 (1000 minus the house number), column 0 and any column from 9 up leave the
            ' sort and the header arrows unchanged.
            Select Case HMarkierteSpalte
                Case 1 : HSortSpalte = 1 : HSortSpalte1 = 6
                Case 2 : HSortSpalte = 19 : HSortSpalte1 = 11
                Case 3 : HSortSpalte = 3 : HSortSpalte1 = 14
                Case 4 : HSortSpalte = 9 : HSortSpalte1 = 15
                Case 5 : HSortSpalte = 10 : HSortSpalte1 = 16
                Case 7 : HSortSpalte = 12 : HSortSpalte1 = 17
                Case 8 : HSortSpalte = 13 : HSortSpalte1 = 18
                Case Else
                    Exit Sub
            End Select
10:         HColTextGes = ListViewObjNr.Columns(HMarkierteSpalte).Text
            ' The last character of the header shows the current direction. It is removed only
            ' when it is one of the two arrows, so a header without an arrow keeps all its text.
            HColZeichenRechts = VB.Right(HColTextGes, 1)
            If HColZeichenRechts = HPfeilSortAuf Or HColZeichenRechts = HPfeilSortAb Then
                HColTextGes = VB.Left(HColTextGes, Len(HColTextGes) - 1)
            End If
            ' Ein aufwärts sortierter Kopf wird abwärts sortiert, sonst aufwärts
            If HColZeichenRechts = HPfeilSortAuf Then
                ' Descending uses the second helper column. For house numbers this is sub-item 6,
                ' which holds 1000 minus the number: house 5 gives 995 and house 7 gives 993, so
                ' an ascending text sort of that column lists 7 before 5.
                HSortSpalte = HSortSpalte1
                HColTextGes = HColTextGes & HPfeilSortAb
            Else
                HColTextGes = HColTextGes & HPfeilSortAuf
            End If
            ' HSortSpalte must already be set here, because assigning a sorter makes the ListView
            ' sort its items at once.
            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
20:         For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                HSortSpalte2 = VB.Right(ListViewObjNr.Columns(Z1).Text, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    ListViewObjNr.Columns(Z1).Text = VB.Left(ListViewObjNr.Columns(Z1).Text, Len(ListViewObjNr.Columns(Z1).Text) - 1)
                End If
            Next
            ListViewObjNr.Columns(HMarkierteSpalte).Text = HColTextGes
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrSort !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region

#Region "Register füllen und aufbauen"
    ''' <summary>
    ''' Copies the shared HObj fields into the controls of tab 0. The number box is disabled because
    ''' an existing house keeps its number; SubObj1Erf enables it again for a new house.
    ''' </summary>
    Private Sub SubObj1Tab0Fuellen()
        TxtObj1Tab0ObjNr.Text = CStr(H6ObjNr)
        TxtObj1Tab0ObjNr.Enabled = False
        ' If HObjEM is neither "E" nor "M", both radio buttons end up unchecked, and the save
        ' routine then refuses to save until one is marked.
        RadioObj1Tab0E.Checked = (HObjEM = "E")
        RadioObj1Tab0M.Checked = (HObjEM = "M")
        TxtObj1Tab0Str.Text = Trim(HObjStr)
        TxtObj1Tab0PLZ.Text = Trim(HObjPLZ)
        TxtObj1Tab0Ort.Text = Trim(HObjOrt)
        TxtObj1Tab0Eigen1.Text = Trim(HObjEigen1)
        TxtObj1Tab0Eigen2.Text = Trim(HObjEigen2)
        TxtObj1Tab0EigenStr.Text = Trim(HObjEigenStr)
        TxtObj1Tab0EigenLand.Text = Trim(HObjEigenLand)
        TxtObj1Tab0EigenPLZ.Text = Trim(HObjEigenPLZ)
        TxtObj1Tab0EigenOrt.Text = Trim(HObjEigenOrt)
        TxtObj1Tab0EigenTele1.Text = Trim(HObjEigenTele1)
        TxtObj1Tab0EigenTele2.Text = Trim(HObjEigenTele2)
        TxtObj1Tab0EigenHandy1.Text = Trim(HObjEigenHandy1)
        TxtObj1Tab0EigenHandy2.Text = Trim(HObjEigenHandy2)
        TxtObj1Tab0UStIdNr.Text = Trim(HObjUstIdNr)
        ' The date picker is set only when the stored text is a valid date. Otherwise it keeps
        ' whatever value it had before.
        If IsDate(HObjlNKAbr) Then DTPObj1Tab0lNKAbr.Value = CDate(HObjlNKAbr)
        TxtObj1Tab0RueckBez1.Text = Trim(HObjRueckBez1)
        TxtObj1Tab0RueckBez2.Text = Trim(HObjRueckBez2)
        TxtObj1Tab0RueckBez3.Text = Trim(HObjRueckBez3)
        TxtObj1Tab0RueckBez4.Text = Trim(HObjRueckBez4)
        ' HNumD is the shared parameter of FunNumDru72, so it must be assigned directly before
        ' each call.
        HNumD = HObjRueckAnf1 : TxtObj1Tab0RueckAnf1.Text = FunNumDru72(HNumD)
        HNumD = HObjRueckAnf2 : TxtObj1Tab0RueckAnf2.Text = FunNumDru72(HNumD)
        HNumD = HObjRueckAnf3 : TxtObj1Tab0RueckAnf3.Text = FunNumDru72(HNumD)
        HNumD = HObjRueckAnf4 : TxtObj1Tab0RueckAnf4.Text = FunNumDru72(HNumD)
    End Sub

    Private Sub SubObj1Tab2Fuellen()
        ' Every figure on tab 2 goes through FunNumDru73, with HNumD as the shared input, and the
        ' save routine reads it back through FunObj1Zahl.
        HNumD = HObjEhtAnz : TxtObj1Tab2EhtAnz.Text = FunNumDru73(HNumD)
        HNumD = HObjGarAnz : TxtObj1Tab2GarAnz.Text = FunNumDru73(HNumD)
        HNumD = HObjQM : TxtObj1Tab2QM.Text = FunNumDru73(HNumD)
        HNumD = HObjNFl : TxtObj1Tab2NFl.Text = FunNumDru73(HNumD)
        HNumD = HObjStpAnz : TxtObj1Tab2StpAnz.Text = FunNumDru73(HNumD)
        HNumD = HObjGA1 : TxtObj1Tab2GA1.Text = FunNumDru73(HNumD)
        HNumD = HObjGA2 : TxtObj1Tab2GA2.Text = FunNumDru73(HNumD)
        HNumD = HObjGA3 : TxtObj1Tab2GA3.Text = FunNumDru73(HNumD)
        HNumD = HObjGA4 : TxtObj1Tab2GA4.Text = FunNumDru73(HNumD)
        HNumD = HObjGA5 : TxtObj1Tab2GA5.Text = FunNumDru73(HNumD)
        TxtObj1Tab2GA1Name.Text = Trim(HObjGA1Name) : TxtObj1Tab2GA1Kurz.Text = Trim(HObjGA1Kurz)
        TxtObj1Tab2GA2Name.Text = Trim(HObjGA2Name) : TxtObj1Tab2GA2Kurz.Text = Trim(HObjGA2Kurz)
        TxtObj1Tab2GA3Name.Text = Trim(HObjGA3Name) : TxtObj1Tab2GA3Kurz.Text = Trim(HObjGA3Kurz)
        TxtObj1Tab2GA4Name.Text = Trim(HObjGA4Name) : TxtObj1Tab2GA4Kurz.Text = Trim(HObjGA4Kurz)
        TxtObj1Tab2GA5Name.Text = Trim(HObjGA5Name) : TxtObj1Tab2GA5Kurz.Text = Trim(HObjGA5Kurz)
        TxtObj1Tab2KBezZ1.Text = Trim(HObjKBezZ1)
        TxtObj1Tab2KBezZ2.Text = Trim(HObjKBezZ2)
        TxtObj1Tab2KBezZ3.Text = Trim(HObjKBezZ3)
        TxtObj1Tab2KBezZ4.Text = Trim(HObjKBezZ4)
        TxtObj1Tab2KBezZ5.Text = Trim(HObjKBezZ5)
        TxtObj1Tab2KBezZ123.Text = Trim(HObjKBezZ123)
        TxtObj1Tab2KBezZ234.Text = Trim(HObjKBezZ234)
        TxtObj1Tab2KBezZ345.Text = Trim(HObjKBezZ345)
    End Sub

    ''' <summary>
    ''' The four arrays are parallel: index 0 to 6 stands for additional key 1 to 7, pairing each
    ''' amount box and name box with its stored values.
    ''' </summary>
    Private Sub SubObj1Tab3Fuellen()
        Dim TxtZus() As TextBox = {TxtObj1Tab3Zus1, TxtObj1Tab3Zus2, TxtObj1Tab3Zus3, TxtObj1Tab3Zus4, TxtObj1Tab3Zus5, TxtObj1Tab3Zus6, TxtObj1Tab3Zus7}
        Dim TxtBez() As TextBox = {TxtObj1Tab3KBezZus1, TxtObj1Tab3KBezZus2, TxtObj1Tab3KBezZus3, TxtObj1Tab3KBezZus4, TxtObj1Tab3KBezZus5, TxtObj1Tab3KBezZus6, TxtObj1Tab3KBezZus7}
        Dim Zus() As Decimal = {HObjZus1, HObjZus2, HObjZus3, HObjZus4, HObjZus5, HObjZus6, HObjZus7}
        Dim Bez() As String = {HObjKBezZus1, HObjKBezZus2, HObjKBezZus3, HObjKBezZus4, HObjKBezZus5, HObjKBezZus6, HObjKBezZus7}
        ' The value arrays were filled when the method started, so they hold the HObj values as
        ' they were at that moment.
        For Z1 = 0 To 6
            HNumD = Zus(Z1)
            TxtZus(Z1).Text = FunNumDru73(HNumD)
            TxtBez(Z1).Text = Trim(Bez(Z1))
        Next Z1
    End Sub

    Private Sub SubObj1Tab4Fuellen()
        Dim Bem() As String = {HObjBem01, HObjBem02, HObjBem03, HObjBem04, HObjBem05, HObjBem06, HObjBem07, HObjBem08, HObjBem09, HObjBem10, HObjBem11, HObjBem12, HObjBem13, HObjBem14, HObjBem15, HObjBem16}
        Dim Termi() As String = {HObjTermi01, HObjTermi02, HObjTermi03, HObjTermi04, HObjTermi05, HObjTermi06, HObjTermi07, HObjTermi08, HObjTermi09, HObjTermi10, HObjTermi11, HObjTermi12, HObjTermi13, HObjTermi14, HObjTermi15, HObjTermi16}
        ' Fills the 16 remark rows of tab 4. Index 0 holds row 01 and index 15 holds row 16, in
        ' the same order as Tab4Bem and Tab4Termi.
        For Z1 = 0 To 15
            Tab4Bem(Z1).Text = Trim(Bem(Z1))
            ' A date picker is checked only when a valid date is stored. An empty or invalid entry
            ' leaves the picker unchecked with its old value, and the save routine then stores an
            ' empty string for that row.
            Tab4Termi(Z1).Checked = IsDate(Termi(Z1))
            If IsDate(Termi(Z1)) Then Tab4Termi(Z1).Value = CDate(Termi(Z1))
        Next Z1
    End Sub

    ''' <summary>
    ''' Builds a new array on each call. Its order must stay the same as HObjBem01 to 16 in
    ''' SubObj1Tab4Fuellen and ButtonObj1Sp_Click.
    ''' </summary>
    Private Function Tab4Bem() As TextBox()
        Return {TxtObj1Tab4Bem01, TxtObj1Tab4Bem02, TxtObj1Tab4Bem03, TxtObj1Tab4Bem04, TxtObj1Tab4Bem05, TxtObj1Tab4Bem06, TxtObj1Tab4Bem07, TxtObj1Tab4Bem08, TxtObj1Tab4Bem09, TxtObj1Tab4Bem10, TxtObj1Tab4Bem11, TxtObj1Tab4Bem12, TxtObj1Tab4Bem13, TxtObj1Tab4Bem14, TxtObj1Tab4Bem15, TxtObj1Tab4Bem16}
    End Function

    ''' <summary>
    ''' Same order rule as Tab4Bem, here for the appointment date pickers.
    ''' </summary>
    Private Function Tab4Termi() As DateTimePicker()
        Return {DTPObj1Tab4Termi01, DTPObj1Tab4Termi02, DTPObj1Tab4Termi03, DTPObj1Tab4Termi04, DTPObj1Tab4Termi05, DTPObj1Tab4Termi06, DTPObj1Tab4Termi07, DTPObj1Tab4Termi08, DTPObj1Tab4Termi09, DTPObj1Tab4Termi10, DTPObj1Tab4Termi11, DTPObj1Tab4Termi12, DTPObj1Tab4Termi13, DTPObj1Tab4Termi14, DTPObj1Tab4Termi15, DTPObj1Tab4Termi16}
    End Function

    ' Register 1 Banken: Überschriften, dann je Bank eine Zeile: bevorzugt, Bezeichnung, IBAN, BIC, Inhaber, Anfangsstand, Datum, Journal
    Private Sub SubObj1Tab1Aufbau()
        ' Lays out tab 1 in code. Two full-width heading lines come first, then six column headers
        ' side by side, then six rows of eight controls whose first six columns use the header
        ' widths.
        Try
120:        LblObj1Tab1Ueb1.Left = 0 : LblObj1Tab1Ueb1.Top = 0 : LblObj1Tab1Ueb1.Height = HH24
            ' The width is taken from TabPage0, presumably because all tab pages share the same
            ' size; HW18 is kept free on the right.
            LblObj1Tab1Ueb1.Width = TabPage0.Width - HW18
            LblObj1Tab1Ueb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor : LblObj1Tab1Ueb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblObj1Tab1Ueb1.Text = "Hier erfassen Sie die Bankverbindungen für das Haus (bis zu 6 Bankkonten)."
            LblObj1Tab1Ueb2.Left = 0 : LblObj1Tab1Ueb2.Top = LblObj1Tab1Ueb1.Top + LblObj1Tab1Ueb1.Height : LblObj1Tab1Ueb2.Height = HH24
            LblObj1Tab1Ueb2.Width = LblObj1Tab1Ueb1.Width
            LblObj1Tab1Ueb2.BackColor = LblObj1Tab1Ueb1.BackColor : LblObj1Tab1Ueb2.ForeColor = LblObj1Tab1Ueb1.ForeColor
            LblObj1Tab1Ueb2.Text = "Ein Bankkonto muss als bevorzugtes Bankkonto markiert sein."
            ' Kopf and Breite are parallel arrays: each header gets the width at the same index,
            ' and the row controls in those columns reuse those widths.
            Dim Kopf() As Control = {LblObj1Tab1Ueb3BevBk, LblObj1Tab1Ueb3BkBez, LblObj1Tab1Ueb3BkIBAN, LblObj1Tab1Ueb3BkBIC, LblObj1Tab1Ueb3KtoInh, LblObj1Tab1Ueb3KtoAnf}
            Dim Breite() As Integer = {HW57, HW165, HW250, HW111, HW165, HW111}
            Dim Zeilen()() As Control = {
                New Control() {CheckObj1Tab1BevBk1, TxtObj1Tab1BkBez1, TxtObj1Tab1BkIBAN1, TxtObj1Tab1BkBIC1, TxtObj1Tab1BkKtoInh1, TxtObj1Tab1BkAnf1, LblObj1Tab1BkAnfDat1, ButtonObj1Tab1Journal1},
                New Control() {CheckObj1Tab1BevBk2, TxtObj1Tab1BkBez2, TxtObj1Tab1BkIBAN2, TxtObj1Tab1BkBIC2, TxtObj1Tab1BkKtoInh2, TxtObj1Tab1BkAnf2, LblObj1Tab1BkAnfDat2, ButtonObj1Tab1Journal2},
                New Control() {CheckObj1Tab1BevBk3, TxtObj1Tab1BkBez3, TxtObj1Tab1BkIBAN3, TxtObj1Tab1BkBIC3, TxtObj1Tab1BkKtoInh3, TxtObj1Tab1BkAnf3, LblObj1Tab1BkAnfDat3, ButtonObj1Tab1Journal3},
                New Control() {CheckObj1Tab1BevBk4, TxtObj1Tab1BkBez4, TxtObj1Tab1BkIBAN4, TxtObj1Tab1BkBIC4, TxtObj1Tab1BkKtoInh4, TxtObj1Tab1BkAnf4, LblObj1Tab1BkAnfDat4, ButtonObj1Tab1Journal4},
                New Control() {CheckObj1Tab1BevBk5, TxtObj1Tab1BkBez5, TxtObj1Tab1BkIBAN5, TxtObj1Tab1BkBIC5, TxtObj1Tab1BkKtoInh5, TxtObj1Tab1BkAnf5, LblObj1Tab1BkAnfDat5, ButtonObj1Tab1Journal5},
                New Control() {CheckObj1Tab1BevBk6, TxtObj1Tab1BkBez6, TxtObj1Tab1BkIBAN6, TxtObj1Tab1BkBIC6, TxtObj1Tab1BkKtoInh6, TxtObj1Tab1BkAnf6, LblObj1Tab1BkAnfDat6, ButtonObj1Tab1Journal6}}
            ' HNumI is the running left edge. Each header starts where the previous one ended, so
            ' the headers sit edge to edge from x = 0.
            HNumI = 0
            For Z1 = 0 To 5
                Kopf(Z1).Left = HNumI : Kopf(Z1).Top = LblObj1Tab1Ueb2.Top + LblObj1Tab1Ueb2.Height + HH9
                Kopf(Z1).Height = HH24 : Kopf(Z1).Width = Breite(Z1)
                HNumI = HNumI + Breite(Z1)
            Next Z1
            ' The help label is placed HW18 inside the right edge of the preferred-bank header, so
            ' it overlaps that header. BringToFront keeps it drawn on top.
            LblObj1Tab1Ueb3BevBkHilfe.Left = LblObj1Tab1Ueb3BevBk.Left + LblObj1Tab1Ueb3BevBk.Width - HW18 : LblObj1Tab1Ueb3BevBkHilfe.Top = LblObj1Tab1Ueb3BevBk.Top
            LblObj1Tab1Ueb3BevBkHilfe.BringToFront()
            ' The opening-balance help label sits right after the last header, over the column
            ' that the date labels use below.
            LblObj1Tab1Ueb3KtoAnfHilfe.Left = LblObj1Tab1Ueb3KtoAnf.Left + LblObj1Tab1Ueb3KtoAnf.Width : LblObj1Tab1Ueb3KtoAnfHilfe.Top = LblObj1Tab1Ueb3KtoAnf.Top
130:        For Z1 = 0 To 5
                ' Each row starts again at x = 0, so its first six controls line up exactly under
                ' the headers.
                HNumI = 0
                For Z2 = 0 To 7
                    Zeilen(Z1)(Z2).Left = HNumI
                    ' Row Z1 starts below the header line, with a step of HH24 + HH3 per row. For
                    ' example, the third bank (Z1 = 2) sits 2 × (HH24 + HH3) below the first.
                    Zeilen(Z1)(Z2).Top = LblObj1Tab1Ueb3BevBk.Top + LblObj1Tab1Ueb3BevBk.Height + Z1 * (HH24 + HH3)
                    Zeilen(Z1)(Z2).Height = HH24
                    ' Columns 0 to 5 take the header widths. The opening-balance date label (6)
                    ' and the journal button (7) both get HW111 and have no header above them.
                    Zeilen(Z1)(Z2).Width = If(Z2 < 6, Breite(Math.Min(Z2, 5)), HW111)
                    HNumI = HNumI + Zeilen(Z1)(Z2).Width
                Next Z2
            Next Z1
        Catch ex As Exception
            ' As in every routine here, an exception reports the routine name and Err.Erl, closes
            ' all files and ends the program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubObj1Tab1Aufbau !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ' Register 3 Zusatzschlüssel: Überschriften, dann je Schlüssel Nr., Bezeichnung und Summe für das Haus
    Private Sub SubObj1Tab3Aufbau()
        ' Lays out tab 3. Two heading lines come first, then the headers for name and house total,
        ' then seven rows of label, name box and amount box placed under those headers.
        Try
140:        LblObj1Tab3Ueb1.Left = 0 : LblObj1Tab3Ueb1.Top = 0 : LblObj1Tab3Ueb1.Height = HH24
            LblObj1Tab3Ueb1.Width = TabPage0.Width - HW18
            LblObj1Tab3Ueb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor : LblObj1Tab3Ueb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblObj1Tab3Ueb1.Text = "Hier erfassen Sie bis zu 7 Zusatzschlüssel mit eigener Bezeichnung für die Aufteilung der Ausgaben."
            LblObj1Tab3Ueb2.Left = 0 : LblObj1Tab3Ueb2.Top = LblObj1Tab3Ueb1.Top + LblObj1Tab3Ueb1.Height : LblObj1Tab3Ueb2.Height = HH24
            LblObj1Tab3Ueb2.Width = LblObj1Tab3Ueb1.Width
            LblObj1Tab3Ueb2.BackColor = LblObj1Tab3Ueb1.BackColor : LblObj1Tab3Ueb2.ForeColor = LblObj1Tab3Ueb1.ForeColor
            LblObj1Tab3Ueb2.Text = "Die Werte je Wohnung erfassen Sie in den Stammdaten der Wohnungen."
            ' The name header starts at HW111, which is also the width of the row labels, so the
            ' name boxes begin right after the "Zusatzschl. n" labels.
            LblObj1Tab3Ueb3Zus17Bez.Left = HW111 : LblObj1Tab3Ueb3Zus17Bez.Top = LblObj1Tab3Ueb2.Top + LblObj1Tab3Ueb2.Height + HH9
            LblObj1Tab3Ueb3Zus17Bez.Height = HH24 : LblObj1Tab3Ueb3Zus17Bez.Width = HW250
            LblObj1Tab3Ueb3Zus17ObjSu.Left = LblObj1Tab3Ueb3Zus17Bez.Left + LblObj1Tab3Ueb3Zus17Bez.Width : LblObj1Tab3Ueb3Zus17ObjSu.Top = LblObj1Tab3Ueb3Zus17Bez.Top
            LblObj1Tab3Ueb3Zus17ObjSu.Height = HH24 : LblObj1Tab3Ueb3Zus17ObjSu.Width = HW140
            LblObj1Tab3ZusAllgHilfe.Left = LblObj1Tab3Ueb3Zus17ObjSu.Left + LblObj1Tab3Ueb3Zus17ObjSu.Width : LblObj1Tab3ZusAllgHilfe.Top = LblObj1Tab3Ueb3Zus17Bez.Top
            Dim Lbl() As Label = {LblObj1Tab3KBezZus1, LblObj1Tab3KBezZus2, LblObj1Tab3KBezZus3, LblObj1Tab3KBezZus4, LblObj1Tab3KBezZus5, LblObj1Tab3KBezZus6, LblObj1Tab3KBezZus7}
            Dim TxtBez() As TextBox = {TxtObj1Tab3KBezZus1, TxtObj1Tab3KBezZus2, TxtObj1Tab3KBezZus3, TxtObj1Tab3KBezZus4, TxtObj1Tab3KBezZus5, TxtObj1Tab3KBezZus6, TxtObj1Tab3KBezZus7}
            Dim TxtZus() As TextBox = {TxtObj1Tab3Zus1, TxtObj1Tab3Zus2, TxtObj1Tab3Zus3, TxtObj1Tab3Zus4, TxtObj1Tab3Zus5, TxtObj1Tab3Zus6, TxtObj1Tab3Zus7}
150:        For Z1 = 0 To 6
                ' Rows follow the same spacing as on tab 1: row Z1 starts at the header bottom
                ' plus Z1 × (HH24 + HH3).
                Lbl(Z1).Left = 0 : Lbl(Z1).Top = LblObj1Tab3Ueb3Zus17Bez.Top + LblObj1Tab3Ueb3Zus17Bez.Height + Z1 * (HH24 + HH3)
                Lbl(Z1).Height = HH24 : Lbl(Z1).Width = HW111
                ' Labels are numbered from 1, so index 0 shows "Zusatzschl. 1".
                Lbl(Z1).Text = "Zusatzschl. " & CStr(Z1 + 1)
                TxtBez(Z1).Left = LblObj1Tab3Ueb3Zus17Bez.Left : TxtBez(Z1).Top = Lbl(Z1).Top
                TxtBez(Z1).Height = HH24 : TxtBez(Z1).Width = LblObj1Tab3Ueb3Zus17Bez.Width
                TxtZus(Z1).Left = LblObj1Tab3Ueb3Zus17ObjSu.Left : TxtZus(Z1).Top = Lbl(Z1).Top
                TxtZus(Z1).Height = HH24 : TxtZus(Z1).Width = LblObj1Tab3Ueb3Zus17ObjSu.Width
            Next Z1
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubObj1Tab3Aufbau !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ' Journal der Bank HUebergabeBk anzeigen; H5PJourAnz gibt diesen Bildschirm beim Schließen wieder frei
    Private Sub SubObj1Tab1Journal16()
        ' The journal needs a house that is already stored, so this works only in change mode
        ' ("A"). After a new house is saved, the save routine sets "A".
        If HObjErfAend <> "A" Then
            MsgBox("Das Haus ist noch nicht gespeichert !", MsgBoxStyle.Information, HProgBez)
            Exit Sub
        End If
        ' HUebergabeObjNr and HAufrufJourAnz are set before the journal form opens, so it can tell
        ' which house to show and which screen called it.
        HUebergabeObjNr = H6ObjNr
        HAufrufJourAnz = "Obj1"
        ' Disabling this form before showing the journal lets the journal be used while no further
        ' input reaches this screen.
        Me.Enabled = False
        H5PJourAnz.Show()
    End Sub
#End Region

#Region "Erfassen und Speichern"
    ' Leerer Bildschirm für ein neues Haus mit der nächsten freien Haus-Nr.
    Private Sub SubObj1Erf()
        ' Prepares new-entry mode. It clears the list selection, resets every HObj field, picks
        ' the first free house number, sets defaults, fills all tabs, and then sets mode "E" so
        ' that saving checks the number for duplicates.
        Try
200:        For Each LVItemObjNr In ListViewObjNr.Items
                ' Deselects every row and blanks sub-item 0, the "►" marker that
                ' SubObj1ListViewZeile puts on the row it saved.
                LVItemObjNr.Selected = False
                LVItemObjNr.SubItems(0).Text = vbNullString
            Next
            ' Resets all HObj fields, so the tabs are filled with empty values below.
            SubObj1FelderLeer()
            ' Searches numbers 1 to 999 for the first one without a data file. For example, if the
            ' files for 1 and 2 exist and 3 does not, the new house gets 3. If all 999 exist, the
            ' number stays 0, which the save routine rejects as out of range.
            H6ObjNr = 0
            For Z1 = 1 To 999
                HDatei1 = Z1
                If Not File.Exists(Haus6DatenLw & FunDatei6Name(HDatei1) & "OBT") Then
                    H6ObjNr = Z1
                    Exit For
                End If
            Next Z1
210:        HObjEM = "M"
            ' The default last utility statement is 31 December of the previous year. It is stored
            ' as dd.MM.yyyy text, the same form the save routine writes.
            HObjlNKAbr = "31.12." & CStr(Year(Today) - 1)
            ' Marks the first bank as preferred, since tab 1 states that one bank account must be
            ' marked as preferred.
            HObjBevBank1JN = True
            ' The tabs are filled only after the defaults above are set, so the new screen shows
            ' them.
            SubObj1Tab4Fuellen()
            SubObj1Tab3Fuellen()
            SubObj1Tab2Fuellen()
            SubObj1Tab1Fuellen()
            SubObj1Tab0Fuellen()
            ' The number box must be enabled after SubObj1Tab0Fuellen, which disables it, so the
            ' user can change the proposed number.
            TxtObj1Tab0ObjNr.Enabled = True
            HObjErfAend = "E"
            TabControl.SelectedIndex = 0
            SubObj1Tab0Aufbau()
            ' ZKeyPress is set to 0 here and again after a successful save.
            ZKeyPress = 0
            ' Hides the message left from an earlier save.
            LblObj1SpEnde.Visible = False
            TxtObj1Tab0Str.Focus()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubObj1Erf !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ' Setzt alle Haus-Felder HObj... zurück (Texte leer, Zahlen 0, Ja/Nein falsch)
    Private Sub SubObj1FelderLeer()
        ' Uses reflection over the fields of H5PKonst that start with "HObj". SetValue is called
        ' with a null target, so only shared fields can be set this way. Constants are skipped
        ' because they cannot be assigned.
        For Each Feld In GetType(H5PKonst).GetFields()
            If Feld.Name.StartsWith("HObj") And Not Feld.IsLiteral Then
                ' Strings get vbNullString. Value types get their default from
                ' Activator.CreateInstance: 0 for numbers, False for Boolean, and Date's minimum
                ' value for dates. Fields of other reference types keep their value.
                If Feld.FieldType Is GetType(String) Then
                    Feld.SetValue(Nothing, vbNullString)
                ElseIf Feld.FieldType.IsValueType Then
                    Feld.SetValue(Nothing, Activator.CreateInstance(Feld.FieldType))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks one numeric text box. A blank box counts as "0". On success the value is returned in
    ''' the shared HNumD and the result is True, so the caller must copy HNumD before the next call.
    ''' On failure it shows a message, focuses the box, leaves HNumD unchanged and returns False.
    ''' </summary>
    Private Function FunObj1Zahl(ByVal Feld As TextBox, ByVal Bez As String) As Boolean
        HText1 = Trim(Feld.Text)
        If HText1 = vbNullString Then HText1 = "0"
        If Not IsNumeric(HText1) OrElse Not FunDecOk(HText1) Then
            MsgBox(Bez & " ist nicht numerisch !", MsgBoxStyle.Critical, HProgBez)
            Feld.Focus()
            Return False
        End If
        HNumD = CDec(HText1)
        Return True
    End Function

    Private Sub ButtonObj1Sp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonObj1Sp.Click
        ' Works only in new ("E") or change ("A") mode. It checks the house number, street and
        ' type, copies the whole screen into the HObj fields tab by tab, writes the record and
        ' updates the list. The first failed check stops it before anything is written.
        Try
300:        If HObjErfAend <> "E" And HObjErfAend <> "A" Then Exit Try
            ' The house number must be numeric and pass FunDecOk before CDec is used below.
            HText1 = Trim(TxtObj1Tab0ObjNr.Text)
            If Not IsNumeric(HText1) OrElse Not FunDecOk(HText1) Then
                MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                TabControl.SelectedIndex = 0
                TxtObj1Tab0ObjNr.Focus()
                Exit Try
            End If
            ' Rejects numbers below 1, above 999, or with a fractional part (a value that differs
            ' from Int of itself). This also rejects the 0 that SubObj1Erf leaves when no number
            ' is free.
            If CDec(HText1) < 1 Or CDec(HText1) > 999 Or CDec(HText1) <> Int(CDec(HText1)) Then
                MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                TabControl.SelectedIndex = 0
                TxtObj1Tab0ObjNr.Focus()
                Exit Try
            End If
            ' After the range check, the value fits in CShort.
            H6ObjNr = CShort(HText1)
            HDatei1 = H6ObjNr
            ' The duplicate check runs only in new mode. In change mode the number box is
            ' disabled, so the number is the one already stored.
            If HObjErfAend = "E" And File.Exists(Haus6DatenLw & FunDatei6Name(HDatei1) & "OBT") Then
                MsgBox("Haus Nr. " & CStr(H6ObjNr) & " ist bereits gespeichert !", MsgBoxStyle.Critical, HProgBez)
                TxtObj1Tab0ObjNr.Focus()
                Exit Try
            End If
            If Trim(TxtObj1Tab0Str.Text) = vbNullString Then
                MsgBox("Bitte die Straße des Hauses eingeben !", MsgBoxStyle.Critical, HProgBez)
                TabControl.SelectedIndex = 0
                TxtObj1Tab0Str.Focus()
                Exit Try
            End If
            ' Both radios can be unchecked only when the stored type was neither "E" nor "M".
            If Not RadioObj1Tab0E.Checked And Not RadioObj1Tab0M.Checked Then
                MsgBox("Bitte Eigentumswohnungen oder Mietshaus markieren !", MsgBoxStyle.Critical, HProgBez)
                TabControl.SelectedIndex = 0
                Exit Try
            End If
            ' Die Felder, die nicht auf dem Bildschirm stehen, bleiben beim Ändern erhalten
310:        If HObjErfAend = "A" Then
                ' In change mode the stored record is read back into the HObj fields first, and
                ' the screen values then overwrite only the fields shown. A new house starts from
                ' reset fields.
                SubObj6Open()
                SubObj6GetH()
                FileClose(DNr6Obj)
            Else
                SubObj1FelderLeer()
            End If
            ' The HObj fields are overwritten step by step. If a later check fails, nothing has
            ' been written to the file, and the next click reloads or resets the fields before
            ' copying again.
            HObjEM = If(RadioObj1Tab0E.Checked, "E", "M")
            HObjStr = Trim(TxtObj1Tab0Str.Text)
            HObjPLZ = Trim(TxtObj1Tab0PLZ.Text)
            HObjOrt = Trim(TxtObj1Tab0Ort.Text)
            HObjEigen1 = Trim(TxtObj1Tab0Eigen1.Text)
            HObjEigen2 = Trim(TxtObj1Tab0Eigen2.Text)
            HObjEigenStr = Trim(TxtObj1Tab0EigenStr.Text)
            HObjEigenLand = Trim(TxtObj1Tab0EigenLand.Text)
            HObjEigenPLZ = Trim(TxtObj1Tab0EigenPLZ.Text)
            HObjEigenOrt = Trim(TxtObj1Tab0EigenOrt.Text)
            HObjEigenTele1 = Trim(TxtObj1Tab0EigenTele1.Text)
            HObjEigenTele2 = Trim(TxtObj1Tab0EigenTele2.Text)
            HObjEigenHandy1 = Trim(TxtObj1Tab0EigenHandy1.Text)
            HObjEigenHandy2 = Trim(TxtObj1Tab0EigenHandy2.Text)
            HObjUstIdNr = Trim(TxtObj1Tab0UStIdNr.Text)
            ' The date is stored as dd.MM.yyyy text, which SubObj1Tab0Fuellen turns back into a
            ' date with IsDate and CDate.
            HObjlNKAbr = Format(DTPObj1Tab0lNKAbr.Value, "dd.MM.yyyy")
            HObjRueckBez1 = Trim(TxtObj1Tab0RueckBez1.Text)
            HObjRueckBez2 = Trim(TxtObj1Tab0RueckBez2.Text)
            HObjRueckBez3 = Trim(TxtObj1Tab0RueckBez3.Text)
            HObjRueckBez4 = Trim(TxtObj1Tab0RueckBez4.Text)
            ' Each numeric field follows the same pattern: check, then copy HNumD at once, because
            ' the next check overwrites it.
            If Not FunObj1Zahl(TxtObj1Tab0RueckAnf1, "Rücklage 1") Then Exit Try
            HObjRueckAnf1 = HNumD
            If Not FunObj1Zahl(TxtObj1Tab0RueckAnf2, "Rücklage 2") Then Exit Try
            HObjRueckAnf2 = HNumD
            If Not FunObj1Zahl(TxtObj1Tab0RueckAnf3, "Rücklage 3") Then Exit Try
            HObjRueckAnf3 = HNumD
            If Not FunObj1Zahl(TxtObj1Tab0RueckAnf4, "Rücklage 4") Then Exit Try
            HObjRueckAnf4 = HNumD
320:        SubObj1Tab1Pruefen()
            If HFehlKz = False Then
                TabControl.SelectedIndex = 1
                Exit Try
            End If
330:        If Not FunObj1Zahl(TxtObj1Tab2EhtAnz, "Wohnungsanzahl") Then Exit Try
            HObjEhtAnz = HNumD
            If Not FunObj1Zahl(TxtObj1Tab2GarAnz, "Garagenanzahl") Then Exit Try
            HObjGarAnz = HNumD
            If Not FunObj1Zahl(TxtObj1Tab2QM, "QM-Fläche") Then Exit Try
            HObjQM = HNumD
            If Not FunObj1Zahl(TxtObj1Tab2NFl, "Nutzfläche") Then Exit Try
            HObjNFl = HNumD
            If Not FunObj1Zahl(TxtObj1Tab2StpAnz, "Stellplätze") Then Exit Try
            HObjStpAnz = HNumD
            If Not FunObj1Zahl(TxtObj1Tab2GA1, "Miteigentumsanteil 1") Then Exit Try
            HObjGA1 = HNumD
            If Not FunObj1Zahl(TxtObj1Tab2GA2, "Miteigentumsanteil 2") Then Exit Try
            HObjGA2 = HNumD
            If Not FunObj1Zahl(TxtObj1Tab2GA3, "Miteigentumsanteil 3") Then Exit Try
            HObjGA3 = HNumD
            If Not FunObj1Zahl(TxtObj1Tab2GA4, "Miteigentumsanteil 4") Then Exit Try
            HObjGA4 = HNumD
            If Not FunObj1Zahl(TxtObj1Tab2GA5, "Miteigentumsanteil 5") Then Exit Try
            HObjGA5 = HNumD
            HObjGA1Name = Trim(TxtObj1Tab2GA1Name.Text) : HObjGA1Kurz = Trim(TxtObj1Tab2GA1Kurz.Text)
            HObjGA2Name = Trim(TxtObj1Tab2GA2Name.Text) : HObjGA2Kurz = Trim(TxtObj1Tab2GA2Kurz.Text)
            HObjGA3Name = Trim(TxtObj1Tab2GA3Name.Text) : HObjGA3Kurz = Trim(TxtObj1Tab2GA3Kurz.Text)
            HObjGA4Name = Trim(TxtObj1Tab2GA4Name.Text) : HObjGA4Kurz = Trim(TxtObj1Tab2GA4Kurz.Text)
            HObjGA5Name = Trim(TxtObj1Tab2GA5Name.Text) : HObjGA5Kurz = Trim(TxtObj1Tab2GA5Kurz.Text)
            HObjKBezZ1 = Trim(TxtObj1Tab2KBezZ1.Text)
            HObjKBezZ2 = Trim(TxtObj1Tab2KBezZ2.Text)
            HObjKBezZ3 = Trim(TxtObj1Tab2KBezZ3.Text)
            HObjKBezZ4 = Trim(TxtObj1Tab2KBezZ4.Text)
            HObjKBezZ5 = Trim(TxtObj1Tab2KBezZ5.Text)
            HObjKBezZ123 = Trim(TxtObj1Tab2KBezZ123.Text)
            HObjKBezZ234 = Trim(TxtObj1Tab2KBezZ234.Text)
            HObjKBezZ345 = Trim(TxtObj1Tab2KBezZ345.Text)
340:        If Not FunObj1Zahl(TxtObj1Tab3Zus1, "Zusatzschlüssel 1") Then Exit Try
            HObjZus1 = HNumD
            If Not FunObj1Zahl(TxtObj1Tab3Zus2, "Zusatzschlüssel 2") Then Exit Try
            HObjZus2 = HNumD
            If Not FunObj1Zahl(TxtObj1Tab3Zus3, "Zusatzschlüssel 3") Then Exit Try
            HObjZus3 = HNumD
            If Not FunObj1Zahl(TxtObj1Tab3Zus4, "Zusatzschlüssel 4") Then Exit Try
            HObjZus4 = HNumD
            If Not FunObj1Zahl(TxtObj1Tab3Zus5, "Zusatzschlüssel 5") Then Exit Try
            HObjZus5 = HNumD
            If Not FunObj1Zahl(TxtObj1Tab3Zus6, "Zusatzschlüssel 6") Then Exit Try
            HObjZus6 = HNumD
            If Not FunObj1Zahl(TxtObj1Tab3Zus7, "Zusatzschlüssel 7") Then Exit Try
            HObjZus7 = HNumD
            HObjKBezZus1 = Trim(TxtObj1Tab3KBezZus1.Text)
            HObjKBezZus2 = Trim(TxtObj1Tab3KBezZus2.Text)
            HObjKBezZus3 = Trim(TxtObj1Tab3KBezZus3.Text)
            HObjKBezZus4 = Trim(TxtObj1Tab3KBezZus4.Text)
            HObjKBezZus5 = Trim(TxtObj1Tab3KBezZus5.Text)
            HObjKBezZus6 = Trim(TxtObj1Tab3KBezZus6.Text)
            HObjKBezZus7 = Trim(TxtObj1Tab3KBezZus7.Text)
350:        Dim Bem() As String = Array.ConvertAll(Tab4Bem(), Function(T) Trim(T.Text))
            Dim Termi() As String = Array.ConvertAll(Tab4Termi(), Function(D) If(D.Checked, Format(D.Value, "dd.MM.yyyy"), vbNullString))
            HObjBem01 = Bem(0) : HObjBem02 = Bem(1) : HObjBem03 = Bem(2) : HObjBem04 = Bem(3)
            HObjBem05 = Bem(4) : HObjBem06 = Bem(5) : HObjBem07 = Bem(6) : HObjBem08 = Bem(7)
            HObjBem09 = Bem(8) : HObjBem10 = Bem(9) : HObjBem11 = Bem(10) : HObjBem12 = Bem(11)
            HObjBem13 = Bem(12) : HObjBem14 = Bem(13) : HObjBem15 = Bem(14) : HObjBem16 = Bem(15)
            HObjTermi01 = Termi(0) : HObjTermi02 = Termi(1) : HObjTermi03 = Termi(2) : HObjTermi04 = Termi(3)
            HObjTermi05 = Termi(4) : HObjTermi06 = Termi(5) : HObjTermi07 = Termi(6) : HObjTermi08 = Termi(7)
            HObjTermi09 = Termi(8) : HObjTermi10 = Termi(9) : HObjTermi11 = Termi(10) : HObjTermi12 = Termi(11)
            HObjTermi13 = Termi(12) : HObjTermi14 = Termi(13) : HObjTermi15 = Termi(14) : HObjTermi16 = Termi(15)
            ' Speichern; ein neues Haus erhält die leeren HAUS6-Konten, ohne die der Startbildschirm es nicht übernimmt
360:        SubObj6Open()
            SubObj6PutH()
            FileClose(DNr6Obj)
            If HObjErfAend = "E" Then SubVKto6Leersaetze()
370:        SubObj1ListViewZeile()
            ' Switching to change mode makes a second save overwrite the same file without the
            ' duplicate check or the extra setup for new houses, and it enables the journal
            ' buttons.
            HObjErfAend = "A"
            TxtObj1Tab0ObjNr.Enabled = False
            ZKeyPress = 0
            LblObj1SpEnde.Text = "Haus " & CStr(H6ObjNr) & " gespeichert"
            LblObj1SpEnde.Visible = True
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonObj1Sp.Click !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ' Zeile des gespeicherten Hauses in der Hausliste, Spalten wie im Startbildschirm
    Private Sub SubObj1ListViewZeile()
        ' Builds one list row with 20 entries. Index 0 is the "►" marker; 1 to 8 are the visible
        ' house number, street, type, three dates, reversed number and statement date; 9 to 19 are
        ' hidden sort helpers used by SubListViewObjNrSort.
        Dim Zeile As New ListViewItem("►")
        HFunAnz1 = H6ObjNr
        Zeile.SubItems.Add(FunAnz3N(HFunAnz1))
        Zeile.SubItems.Add(Trim(HObjStr))
        Zeile.SubItems.Add(HObjEM)
        Zeile.SubItems.Add(HObjlSoll)
        Zeile.SubItems.Add(HObjlZahl)
        ' Sub-item 6 holds 1000 minus the number, so an ascending sort of it runs from high house
        ' numbers to low ones.
        HFunAnz1 = 1000 - H6ObjNr
        Zeile.SubItems.Add(FunAnz3N(HFunAnz1))
        Zeile.SubItems.Add(HObjlSich)
        Zeile.SubItems.Add(HObjlNKAbr)
        ' Sub-items 9 and 10 hold the number of days since HDate1900, so the later date gives the
        ' larger number. A missing or invalid date gets HZwSortEndeString instead.
        For Each Datum In {HObjlSoll, HObjlZahl}
            Zeile.SubItems.Add(If(IsDate(Datum), FunNumDru60(DateDiff(DateInterval.Day, HDate1900, CDate(Datum))), HZwSortEndeString))
        Next
        HSortAlphaFeldAbVorgabe = Trim(HObjStr)
        ' Sub-item 11 is the street passed through SubSortAlphaFeldAb, the descending helper for
        ' column 2.
        SubSortAlphaFeldAb()
        Zeile.SubItems.Add(HSortAlphaFeldAbAusgabe)
        ' Sub-items 12 and 13 are the ascending day counts for the dates in columns 7 and 8.
        For Each Datum In {HObjlSich, HObjlNKAbr}
            Zeile.SubItems.Add(If(IsDate(Datum), FunNumDru60(DateDiff(DateInterval.Day, HDate1900, CDate(Datum))), HZwSortEndeString))
        Next
        ' Sub-item 14 is the type passed through SubSortAlphaFeldAb, the descending helper for
        ' column 3.
        HSortAlphaFeldAbVorgabe = Trim(HObjEM)
        SubSortAlphaFeldAb()
        Zeile.SubItems.Add(HSortAlphaFeldAbAusgabe)
        ' Sub-items 15 to 18 count the days from each date up to HDate2100, so a later date gives
        ' a smaller number. Sorting these ascending lists the dates newest first.
        For Each Datum In {HObjlSoll, HObjlZahl, HObjlSich, HObjlNKAbr}
            Zeile.SubItems.Add(If(IsDate(Datum), FunNumDru60(DateDiff(DateInterval.Day, CDate(Datum), HDate2100)), HZwSortEndeString))
        Next
        HZwAlphaFeld = Trim(HObjStr)
        ' Sub-item 19, the ascending street helper, holds the street only when FunAlphaFeldPruefen
        ' accepts it; otherwise it holds HZwSortEndeString.
        Zeile.SubItems.Add(If(FunAlphaFeldPruefen(HZwAlphaFeld), Trim(HObjStr), HZwSortEndeString))
        ' The columns are copied from the start screen's list only once, while this list has none,
        ' so both lists share headers, widths and alignment.
        If ListViewObjNr.Columns.Count = 0 Then
            For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next
        End If
        ' Removes the old row for this house number, compared with Val on sub-item 1, so saving an
        ' existing house replaces its row instead of adding a second one.
        For Each LVItemObjNr In ListViewObjNr.Items
            If Val(LVItemObjNr.SubItems(1).Text) = H6ObjNr Then
                LVItemObjNr.Remove()
                Exit For
            End If
        Next
        ' The new row is added at the end, then selected and scrolled into view.
        ListViewObjNr.Items.Add(Zeile)
        Zeile.Selected = True
        Zeile.EnsureVisible()
    End Sub
#End Region
End Class
