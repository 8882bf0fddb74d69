Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PVorSt
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Builds the input-tax list for the chosen date range: one row per ZAL61 record with input
	''' tax, then a total row, sorted ascending by date.
	''' </summary>
	Private Sub SubListViewAnzeigeAufbau()
		
120:	Try 
			
            ' Only the first ten characters of the picker value's text are kept. This drops the
            ' time of day, so both bounds compare as whole days.
            HEingabeDatumVonDate = CDate(Strings.Left(DTPVorStDatumVon.Value, 10))
            HEingabeDatumBisDate = CDate(Strings.Left(DTPVorStDatumBis.Value, 10))
            ' A reversed range stops here, before the list is cleared, so the previous result
            ' stays on screen.
            If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                MsgBox("Buchungsdatum von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
		' Columns are removed and rebuilt on every call. A repeated build therefore neither stacks
		' columns nor keeps an earlier arrow in the Datum header.
		ListViewAnzeige.Columns.Clear()
			' The zero-width columns hold sort keys only. Cells are added below in exactly this
			' column order, so adding or dropping one column or cell moves every later key out of
			' place. The hidden cell left of Datum, Ab-Mo, Betrag, VorSt, IBAN, Kto and Kontobez
			' holds a sortable copy of that value. Columns 19 to 30 hold Text1, the reversed keys
			' and the record number.
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add("Datum ", HW105, HorizontalAlignment.Left)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add("Ab-Mo ", HW75, HorizontalAlignment.Left)
			
			ListViewAnzeige.Columns.Add("Text ", HW165, HorizontalAlignment.Left)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add("Betrag EUR ", HW105, HorizontalAlignment.Right)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add("VorSt. ", HW90, HorizontalAlignment.Right)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add("IBAN", HW200, HorizontalAlignment.Left)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add("Kto. ", HW45 + HW6, HorizontalAlignment.Right)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add("Kontobez. ", HW126, HorizontalAlignment.Left)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Columns.Add(Nothing, 0)
			
			ListViewAnzeige.Items.Clear()
			
			' While a sorter is set, the ListView re-sorts as items are added. It is cleared for
			' the fill and assigned again at the end, where the assignment sorts the list once.
			ListViewAnzeige.ListViewItemSorter = Nothing
			
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			
			'Einlesen der Zalsätze in die Listview
			'Erst alle ZAL-Sätze als Listview reinkopieren
			
			Hilf1 = 0
			' Hilf1 to Hilf3 are not local to this routine. Without the reset, a second build
			' would add onto the totals of the previous one.
			Hilf2 = 0
			Hilf3 = 0
			
			SubZal6Open()
			
            ' This is the record count of the ZAL file at 500 bytes per record. A trailing partial
            ' record is dropped: 250,300 bytes give Int(500.6) = 500 records. An empty file gives
            ' 0, the loop is skipped, and only the total row with zero sums appears.
            IndZalEnd = Int(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen)
			'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
			FileClose(DNr6Zal)
			
			' Records are numbered from 1. The file is opened and closed around each single read,
			' so it is already closed whenever a filter below jumps to WEITER8.
			For IndZalAnf = 1 To IndZalEnd
				HZalSatzNr = IndZalAnf
				SubZal6Open()
				SubZal6GetH()
				'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
				FileClose(DNr6Zal)
                ' Only records of kind ZAL61 are listed. The date range includes both the from day
                ' and the to day.
                If HZalSKZ <> "ZAL61" Then GoTo WEITER8
                ' An unreadable record date makes CDate throw, which reaches the Catch and ends
                ' the program.
                HZalDatumDate = CDate(HZalDat)
                If HZalDatumDate < HEingabeDatumVonDate Then GoTo WEITER8
                If HZalDatumDate > HEingabeDatumBisDate Then GoTo WEITER8
                ' Records without input tax are skipped entirely, so their amounts stay out of the
                ' Betrag sum as well.
                If HZalAusVSt = 0 Then GoTo WEITER8
                ' The row amount is the sum of seven payment fields: 119.00 + 0 + 0 + 0 + 0 + 0 +
                ' 0 = 119.00. Hilf1 adds up these row amounts and Hilf3 the input tax, both for
                ' the total row.
                Hilf2 = HZalAus + HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz + HZalAusl + HZalKaut
                Hilf1 = Hilf1 + Hilf2
                Hilf3 = Hilf3 + HZalAusVSt
                ' HBK must be set from this record before SubBkAkt16Teil4, since HGewBkIBAN is
                ' read right after that call.
                HBK = HZalBk
26:				SubBkAkt16Teil4()
				' The reversed IBAN key is kept in HZwIBANSortAb because HSortAlphaFeldAbAusgabe
				' is overwritten by the Text1 and Kontobez keys before the IBAN key cell is added.
				HSortAlphaFeldAbVorgabe = HGewBkIBAN
				SubSortAlphaFeldAb()
				HZwIBANSortAb = HSortAlphaFeldAbAusgabe
				' A day number since HDate1900 is stored instead of the date text, so the key
				' follows calendar order rather than character order.
				HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
170:			HZwZalDatSortAuf = FunNumDru60(HNumI)
				LVItemAnzeige = ListViewAnzeige.Items.Add(HZwZalDatSortAuf)
				LVItemAnzeige.SubItems.Add(HZalDat)
				
				' The months since HDate1900 give Ab-Mo a key in calendar order. An unreadable
				' HZalAbMo makes CDate throw, which reaches the Catch.
				HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HZalAbMo))
				HZwZalAbMoSortAuf = FunNumDru60(HNumI)
				LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAuf)
				
				LVItemAnzeige.SubItems.Add(HZalAbMo)
				LVItemAnzeige.SubItems.Add(HZalText1)
				' SubSortBetrAuf and SubSortBetrAb both return in HSortBetrAusgabeStr. Each result
				' must be added before the next call overwrites it.
				HSortBetrAuf = Hilf2
				SubSortBetrAuf(HSortBetrAuf)
				LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
				HNumD = Hilf2
				LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
				' Empty cells keep every following value in its column.
				LVItemAnzeige.SubItems.Add(CStr(Nothing))
				LVItemAnzeige.SubItems.Add(CStr(Nothing))
				HSortBetrAuf = HZalAusVSt
				SubSortBetrAuf(HSortBetrAuf)
				LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
				HNumD = HZalAusVSt
				LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
				LVItemAnzeige.SubItems.Add(CStr(Nothing))
				LVItemAnzeige.SubItems.Add(CStr(Nothing))
				' The IBAN is added twice: the first copy is the hidden sort cell, the second the
				' visible IBAN column. The account number and the short name below follow the same
				' pattern.
				LVItemAnzeige.SubItems.Add(HGewBkIBAN)
188:			LVItemAnzeige.SubItems.Add(HGewBkIBAN)
				
				HFunAnz1 = HZalVKtoNr
				LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
				HFunAnz1 = HZalVKtoNr
				LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
				LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))
				LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))
				
				LVItemAnzeige.SubItems.Add(HZalText1)
				
				
				' This is the reversed day key, counting the days up to HDate2100. A later date
				' gives a smaller number, so an ascending sort on this cell lists the newest
				' first. Two dates one day apart differ by one, in the opposite direction.
				HNumI = DateDiff(DateInterval.Day, CDate(HZalDat), HDate2100)
				HZwZalDatSortAb = FunNumDru60(HNumI)
				LVItemAnzeige.SubItems.Add(HZwZalDatSortAb)
				
				' This applies the same reversal by months to Ab-Mo, so later months give smaller
				' numbers.
				HNumI = DateDiff(DateInterval.Month, CDate(HZalAbMo), HDate2100)
				HZwZalAbMoSortAb = FunNumDru60(HNumI)
				LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAb)
				
				HSortAlphaFeldAbVorgabe = HZalText1
				SubSortAlphaFeldAb()
				LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
				HSortBetrAb = Hilf2
				SubSortBetrAb(HSortBetrAb)
				LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
				LVItemAnzeige.SubItems.Add(CStr(Nothing))
				HSortBetrAb = HZalAusVSt
				SubSortBetrAb(HSortBetrAb)
				LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
				LVItemAnzeige.SubItems.Add(CStr(Nothing))
				LVItemAnzeige.SubItems.Add(HZwIBANSortAb)
				' This is the reversed account key, 100 minus the account number: 5 gives 95 and
				' 12 gives 88. The order only holds for account numbers up to 100.
				HFunAnz1 = 100 - HZalVKtoNr
				LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
				HSortAlphaFeldAbVorgabe = TVKtoKurz(HZalVKtoNr)
				SubSortAlphaFeldAb()
				LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
				' The record number goes into the last cell, so each row keeps the number of the
				' ZAL record it came from.
				LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)
				
				'Nun die noch freien Stellen auffüllen mit den fortlaufenden Text2 und ev. 3
				HZwAlphaFeld = HZalText2
				' Text2 and Text3 are each handled only when FunAlphaFeldPruefen returns True for
				' them, Text2 before Text3.
				If FunAlphaFeldPruefen(HZwAlphaFeld) Then
					HZalText2oder3 = HZalText2
					SubListViewAnzeigeAufbauText23()
				End If 
				HZwAlphaFeld = HZalText3
				If FunAlphaFeldPruefen(HZwAlphaFeld) Then
					HZalText2oder3 = HZalText3
					SubListViewAnzeigeAufbauText23()
				End If 
WEITER8: 
			Next IndZalAnf
			
200:        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString)
			' This is the total row. Every cell that a data row uses as a sort key (0, 2, 5, 9,
			' 13, 15, 17 and 19 to 30) gets HZwSortEndeString. Whichever key column is sorted,
			' this row therefore compares by that one value. Only Text, Betrag and VorSt show
			' anything.
			LVItemAnzeige.BackColor = System.Drawing.Color.WhiteSmoke
			LVItemAnzeige.ForeColor = System.Drawing.Color.Black
			LVItemAnzeige.SubItems.Add(CStr(Nothing))
			LVItemAnzeige.SubItems.Add(HZwSortEndeString)
			LVItemAnzeige.SubItems.Add(CStr(Nothing))
			LVItemAnzeige.SubItems.Add("Summe EUR")
			LVItemAnzeige.SubItems.Add(HZwSortEndeString)
			HNumD = Hilf1
			LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
			LVItemAnzeige.SubItems.Add(CStr(Nothing))
			LVItemAnzeige.SubItems.Add(CStr(Nothing))
			LVItemAnzeige.SubItems.Add(HZwSortEndeString)
			HNumD = Hilf3
			LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
			LVItemAnzeige.SubItems.Add(CStr(Nothing))
			LVItemAnzeige.SubItems.Add(CStr(Nothing))
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            LVItemAnzeige.SubItems.Add(CStr(Nothing))
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            LVItemAnzeige.SubItems.Add(CStr(Nothing))
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            LVItemAnzeige.SubItems.Add(CStr(Nothing))
			' Z4 runs over the column indexes 19 to 30, matching the cells of a data row.
			For Z4 = 19 To 30
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
			Next Z4
			
			' HSortSpalte is set before the sorter is assigned, because assigning it sorts at
			' once. Column 0 is the ascending day key behind Datum.
			HSortSpalte = 0 ' 1.Spalte sortieren nach Datum
			ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
			' Den Kopftext in der Spalte Datum mit einem Pfeil versehen
			ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text & HPfeilSortAuf
			
			Cursor = System.Windows.Forms.Cursors.Default
		Catch excep As Exception
			' Err.Erl reports the last numbered label passed (120, 26, 170 or 200). The message
			' therefore only locates the failure to the section after that label.
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbau !" & vbCrLf &  "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			
			' All open files are closed, and then End stops the whole program. The wait cursor is
			' never reset on this path.
			FileClose()
			
			End 
		End Try
	End Sub
	
    '************************************************************************************************
    'Quit: MnuVorStEnde
    '************************************************************************************************
    'UPGRADE_WARNING: Ereignis MnuVorStEnde.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
    Public Sub MnuVorStEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuVorStEnde.Click

        'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        FileClose()

        ' All files are closed before the form, so nothing opened here stays open after this
        ' screen is left.
        Me.Close()

    End Sub


    '**************************************************************************************************************************************
    'Quick: MnuVorStLoe
    '**************************************************************************************************************************************
    'UPGRADE_WARNING: Ereignis MnuVorStLoe.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
    Public Sub MnuVorStLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuVorStLoe.Click
        SubVorStLoe()
    End Sub


    '****************************************************************************************************************************************************************************************
    'Stammdaten-Erfassen
    '****************************************************************************************************************************************************************************************
    'Quick: MnuStObj
    '******************************
    'UPGRADE_WARNING: Ereignis MnuStObj.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
		'Haupstammdaten Objekt
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Returnprogramm
        Me.Close()
        ' The next screen is shown only after this form has been closed.
        H5PObj1.Show()
	End Sub
	'****************************************************************************************************************************************************************************************
	'Stammdaten-Erfassen
	'****************************************************************************************************************************************************************************************
	'Quick: MnuStVKto
	'******************************
    'UPGRADE_WARNING: Ereignis MnuStVKto.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Returnprogramm
        Me.Close()
        H5PVKto1.Show()
	End Sub

    ''*************************************************************************************************
    ''************************************************************
    'Einheit bzw. Wohnung eingeben
    ''************************************************************
    'Quick: MnuStEht
    'UPGRADE_WARNING: Ereignis MnuStEht.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
    Private Sub MnuStEht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStEht.Click
        ' These screens need at least one saved house. With an empty house list, only the message
        ' is shown and this screen stays open.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If

        'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        FileClose()
        'Setzen Startprogramm und Datum
        Me.Close()
        H5PEht1.Show()
    End Sub
	'****************************************************************************************************************************************************************************************
	'Stammdaten-Erfassen
	'****************************************************************************************************************************************************************************************
	'Quick: MnuStAnw
	'******************************
    'UPGRADE_WARNING: Ereignis MnuStAnw.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Returnprogramm
        Me.Close()
        H5PAnw.Show()
	End Sub
	'****************************************************************************************************************************************************************************************
	'Stammdaten-Erfassen
	'****************************************************************************************************************************************************************************************
	'Quick: MnuStAnz
	'******************************
    'UPGRADE_WARNING: Ereignis MnuStAnz.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
		' This is the same house check as for the unit screen; nothing is closed when it fails.
		If Haus6Start.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbCrLf &  "Nur Aufruf" & vbCrLf &  ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf &  ">Häuser bearbeiten<" & vbCrLf &  ">Haus erfassen< " & vbCrLf &  "möglich !", MsgBoxStyle.Critical, HProgBez)
			Exit Sub
		End If
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Startprogramm und Datum
        Me.Close()
        H5PAnzSt.Show()
	End Sub
	'**************************************************************************************************
	'Journal-Anfang
	'**************************************************************************************************
	'Quick: MnuStTermigO
    'UPGRADE_WARNING: Ereignis MnuStTermigO.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
		' This is the same house check; nothing is closed when it fails.
		If Haus6Start.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbCrLf &  "Nur Aufruf" & vbCrLf &  ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf &  ">Häuser bearbeiten<" & vbCrLf &  ">Haus erfassen< " & vbCrLf &  "möglich !", MsgBoxStyle.Critical, HProgBez)
			Exit Sub
		End If
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Returnprogramm
        Me.Close()
        H5PTermigO.Show()
	End Sub
	'**************************************************************************************************
	'Journal-Anfang
	'**************************************************************************************************
	'Quick: MnuStWordgO
    'UPGRADE_WARNING: Ereignis MnuStWordgO.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
		' This is the same house check; nothing is closed when it fails.
		If Haus6Start.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbCrLf &  "Nur Aufruf" & vbCrLf &  ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf &  ">Häuser bearbeiten<" & vbCrLf &  ">Haus erfassen< " & vbCrLf &  "möglich !", MsgBoxStyle.Critical, HProgBez)
			Exit Sub
		End If
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Returnprogramm
        Me.Close()
        H5PWordgO.Show()
	End Sub
	'****************************************************************************************************************************************************************************************
	'Buchen-Sollauflauf
	'****************************************************************************************************************************************************************************************
	'Quick: MnuBuchSolla
	'******************************
    'UPGRADE_WARNING: Ereignis MnuBuchSolla.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
    Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click

        'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        FileClose()
        'Setzen Returnprogramm
        Me.Close()
        H5PSolla.Show()
    End Sub
	'****************************************************************************************************************************************************************************************
	'Quick: Solla-Ohne Zahlung
	'****************************************************************************************************************************************************************************************
	'Quick: MnuBuchSollO
    'UPGRADE_WARNING: Ereignis MnuBuchSollO.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
    Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click

        'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        FileClose()
        'Setzen Returnprogramm
        Me.Close()
        H5PSollO.Show()
    End Sub
	'****************************************************************************************************************************************************************************************
	'Buchen-Sollauflauf manuell
	'****************************************************************************************************************************************************************************************
	'Quick: MnuBuchSollm
    'UPGRADE_WARNING: Ereignis MnuBuchSollm.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Returnprogramm
        Me.Close()
        H5PSollm.Show()
	End Sub
	'****************************************************************************************************************************************************************************************
	'Buchen-Zahlungen
	'****************************************************************************************************************************************************************************************
	'Quick: MnuBuchZahl
    'UPGRADE_WARNING: Ereignis MnuBuchZahl.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Returnprogramm
        Me.Close()
        H5PZahl.Show()
	End Sub
	'*********************************************************************************************************************
	'Buchungen-Löschen
	'*********************************************************************************************************************
	'Quick: MnuBuchLoe
    'UPGRADE_WARNING: Ereignis MnuBuchLoe.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Returnprogramm
        Me.Close()
        H5PBuLoe.Show()
	End Sub
	
	'****************************************************************************************************************************************************************************************
	'Ausgeben-Journal
	'****************************************************************************************************************************************************************************************
	'Quick: MnuAusJour
    'UPGRADE_WARNING: Ereignis MnuAusJour.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Returnprogramm
        Me.Close()
        H5PJour.Show()
	End Sub
	'****************************************************************************************************************************************************************************************
	'Ausgeben-Einzelbuchungen Mieter
	'****************************************************************************************************************************************************************************************
	'Quick: MnuAusEinzM
    'UPGRADE_WARNING: Ereignis MnuAusEinzM.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Returnprogramm
        Me.Close()
        H5PEinzM.Show()
	End Sub
	'****************************************************************************************************************************************************************************************
	'Ausgeben-Einzelbuchungen Auslagen
	'****************************************************************************************************************************************************************************************
	'Quick: MnuAusAusl
    'UPGRADE_WARNING: Ereignis MnuAusAusl.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Startprogramm und Datum
        Me.Close()
        H5PAusl.Show()
	End Sub
	'****************************************************************************************************************************************************************************************
	'Ausgeben-Einzelbuchungen Kaution
	'****************************************************************************************************************************************************************************************
	'Quick: MnuAusKaut
    'UPGRADE_WARNING: Ereignis MnuAusKaut.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Startprogramm und Datum
        Me.Close()
        H5PKaut.Show()
	End Sub
	'****************************************************************************************************************************************************************************************
	'Ausgeben-ObjAuslagen
	'****************************************************************************************************************************************************************************************
	'Quick: MnuAusObjAu
    'UPGRADE_WARNING: Ereignis MnuAusObjAu.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Returnprogramm
        Me.Close()
        H5PObjAu.Show()
	End Sub
	'****************************************************************************************************************************************************************************************
	'Ausgeben-Einnahmen-Überschuß-Rechnung
	'****************************************************************************************************************************************************************************************
    'UPGRADE_WARNING: Ereignis MnuAusEinUeb.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        FileClose()
        'Setzen Returnprogramm
        Me.Close()
        H5PEinUeb.Show()
    End Sub
	
	'****************************************************************************************************************************************************************************************
	'Ausgeben-Vorsteuerliste-Start bereits angezeigt
	'****************************************************************************************************************************************************************************************
    'UPGRADE_WARNING: Ereignis MnuAusVorSt.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
		' This screen is already open, so nothing is closed or opened.
		MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf &  HProgBez, MsgBoxStyle.Information, HProgBez)
	End Sub
	
	'****************************************************************************************************************************************************************************************
	'Ausgeben-MWSt-Auflistung
	'****************************************************************************************************************************************************************************************
	'Quick: MnuAusMWSt
    'UPGRADE_WARNING: Ereignis MnuAusMWSt.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Returnprogramm
        Me.Close()
        H5PMwSt.Show()
	End Sub
	'****************************************************************************************************************************************************************************************
	'Ausgeben-Kontoauszug
	'****************************************************************************************************************************************************************************************
	'Quick: MnuAusKonto
    'UPGRADE_WARNING: Ereignis MnuAusKonto.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Returnprogramm
        Me.Close()
        H5PKonto.Show()
	End Sub
	'****************************************************************************************************************************************************************************************
	'Ausgeben-Saldenliste Start
	'****************************************************************************************************************************************************************************************
	'Quick: MnuAusSaldogO
    'UPGRADE_WARNING: Ereignis MnuAusSaldogO.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Returnprogramm
        Me.Close()
        H5PSaldogO.Show()
	End Sub
	'****************************************************************************************************************************************************************************************
	'Ausgeben-Saldenliste Ainderung
	'****************************************************************************************************************************************************************************************
	'Quick: MnuAusSaldoaO
    'UPGRADE_WARNING: Ereignis MnuAusSaldoaO.Click wendet einen Handles-Block an Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B38D3B89-C9A2-4EDF-A5F4-FEA97752854D"'
	Public Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click
		'UPGRADE_WARNING: Das Schließen von Datei wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		FileClose()
		'Setzen Returnprogramm
        Me.Close()
        H5PSaldoaO.Show()
	End Sub
End Class
