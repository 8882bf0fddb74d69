' Builds the list of flats for splitting one building account's expenses by hand over a chosen
' month range, and holds the menu handlers that leave this form for another. The fill routine
' checks the selections and number ranges, then reads the payment file one record at a time to
' total expenses and input tax for the account. It then reads the flat file, adds one row per flat
' of the current object with visible amounts and hidden sort keys, and ends with a grey totals
' row. The totals feed three labels for the full sum, the share already split and the rest. Data
' moves between steps through form-level fields such as HSu1, HSu2 and the record-number fields
' set before each read.
Option Strict Off
Option Explicit On
Partial Friend Class H5PManA
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Every early Exit Sub leaves the list and labels as they were, except where
	''' SubManAEingabefelderLoeschen clears the input fields first. The numeric labels (40, 110,
	''' 130, 170, 300, 330) mark stages whose number the error handler reports.
	''' </summary>
	Private Sub SubListViewEhtNrFuellen()
		
40:
		Try
			If ListViewObjNr.Items.Count = 0 Then
				Exit Sub
			End If
			If ListViewObjNr.SelectedItems.Count = 0 Then
				Exit Sub
			End If
			' Hausnummern-Liste ist da, HausNr ist selektiert.
			
			If ListViewVKtoNr.Items.Count = 0 Then
				' The object has no accounts, so the input fields are cleared rather than left
				' showing values from an earlier selection.
				SubManAEingabefelderLoeschen()
				Exit Sub
			End If
			If ListViewVKtoNr.SelectedItems.Count = 0 Then
				Exit Sub
			End If
			' Hauskonten-Liste ist da, mindestens 1 Wohnung ist dem Objekt zugeordnet
			If HVKtoNr < 1 Or HVKtoNr > 99 Then
				Exit Sub
			End If
			' Konto-Nr. liegt zwischen 1-99

			If H6ObjNr < 1 Or H6ObjNr > 999 Then
				Exit Sub
			End If
			' Objekt-Nr. liegt zwischen 1-999

			HEingabeAbMoVonDate = CDate(Mid(CStr(DTPManAVon.Value), 4, 7))
			HEingabeAbMoBisDate = CDate(Mid(CStr(DTPManABis.Value), 4, 7))
			If HEingabeAbMoBisDate < HEingabeAbMoVonDate Then
				MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Question, HProgBez)
				Exit Sub
			End If
			SubManAGrundst()

			HSu1 = 0
			HSu11 = 0
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			SubZal6Open()
110:
			' The record count is file length divided by record length; the file is closed at once
			' because each record is read below with its own open and close.
			IndZalEnd = FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen
			FileClose(DNr6Zal)
			For IndZalAnf = 1 To IndZalEnd
				' The record number is put in the shared field before the open and read calls,
				' which take their position from it.
				HZalSatzNr = IndZalAnf
				SubZal6Open()
				SubZal6GetH()
				FileClose(DNr6Zal)
				' Only records marked ZAL61 whose month lies inside the range and whose account
				' matches add to the two sums.
				If HZalSKZ <> "ZAL61" Then GoTo NaechsterZal
				HZalAbMoDate = CDate(HZalAbMo)
				If HZalAbMoDate < HEingabeAbMoVonDate Then GoTo NaechsterZal
				If HZalAbMoDate > HEingabeAbMoBisDate Then GoTo NaechsterZal
				If HZalVKtoNr = HVKtoNr Then
					HSu1 = HSu1 + HZalAus
					HSu11 = HSu11 + HZalAusVSt
				End If
NaechsterZal:
			Next IndZalAnf
			Me.Cursor = System.Windows.Forms.Cursors.Default
			' A zero expense sum shows the warning, but the list is still built so the flats can
			' be seen.
			If HSu1 = 0 Then
				SubManAEingabefelderLoeschen()
				Me.Cursor = System.Windows.Forms.Cursors.Default
				HText1 = "Die Ausgaben-Summe für das Haus6-Konto-Nr. " & HVKtoNr & Space(1)
				HText1 = HText1 & TVKtoKurz(HVKtoNr) & " fehlt !" & vbNewLine
				HText1 = HText1 & vbNewLine & "Die Ausgabenbeträge können Sie nachbuchen über das Programm " & vbNewLine
				HText1 = HText1 & MnuBuch.Text & "/" & MnuBuchZahl.Text & "."
				MsgBox(HText1, MsgBoxStyle.Critical, HProgBez)
			End If
			
			' Seventeen columns are made: six visible ones and eleven of width zero (indexes 6 to
			' 16) that hold sort keys and the record number, so each row below needs exactly
			' seventeen entries.
			ListViewEhtNr.Columns.Clear()
			ListViewEhtNr.Columns.Add(Nothing, HW18)
			ListViewEhtNr.Columns.Add("Woh.", HW75, HorizontalAlignment.Center)
			ListViewEhtNr.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
			ListViewEhtNr.Columns.Add("Lage", HW126, HorizontalAlignment.Left)
			ListViewEhtNr.Columns.Add("Anteil EUR", HW111, HorizontalAlignment.Right)
			ListViewEhtNr.Columns.Add("Vorsteuer EUR", HW111 + HW6, HorizontalAlignment.Right)
			ListViewEhtNr.Columns.Add(Nothing, 0)
			ListViewEhtNr.Columns.Add(Nothing, 0)
			ListViewEhtNr.Columns.Add(Nothing, 0)
			ListViewEhtNr.Columns.Add(Nothing, 0)
			ListViewEhtNr.Columns.Add(Nothing, 0)
			ListViewEhtNr.Columns.Add(Nothing, 0)
			ListViewEhtNr.Columns.Add(Nothing, 0)
			ListViewEhtNr.Columns.Add(Nothing, 0)
			ListViewEhtNr.Columns.Add(Nothing, 0)
			ListViewEhtNr.Columns.Add(Nothing, 0)
			ListViewEhtNr.Columns.Add(Nothing, 0)
			ListViewEhtNr.Items.Clear()
			' The sorter is removed so the many Add calls below do not sort the list each time; it
			' is set again once all rows exist.
			ListViewEhtNr.ListViewItemSorter = Nothing
			
			Me.Cursor = System.Windows.Forms.Cursors.Default
			
			HSu2 = 0
			HSu21 = 0
			SubEht6Open()
			' Int drops any partial record left at the end of the file.
			HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)
			FileClose(DNr6Eht)
			
			For IndEhtAnf = 1 To HEhtSatzAnz
				HEhtSatzNr = IndEhtAnf
				
130:
				SubEht6Open()
				SubEht6GetH()
				FileClose(DNr6Eht)
				If HEhtSKZ <> "EHT61" Then GoTo NaechsterEht
				' Only flats marked EHT61 whose owner field matches the current object are listed.
				If HEhtEM <> HObjEM Then GoTo NaechsterEht
				
				HFunAnz1 = HEhtNr1
				HFunAnz2 = HEhtNr2
				HZwStaEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
				' Subtracting from 1000 and 100 reverses the order of the key: flat 3/5 gives
				' 997/95 and flat 4/1 gives 996/99, so an ascending sort on this key lists flats
				' from high to low.
				HFunAnz1 = 1000 - HEhtNr1
				HFunAnz2 = 100 - HEhtNr2
				HZwStaEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
				
170:
				LVItemEhtNr = ListViewEhtNr.Items.Add(CType(Nothing, String))

				LVItemEhtNr.SubItems.Add(HZwStaEhtNr12SortAuf)
				LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
				LVItemEhtNr.SubItems.Add(Trim(HEhtLage))

				' Vorbelegung mit den Stammdaten aus EHT61
				SubManAEhtVKtoNrSuchen()
				' im Pool dann angepasster Inhalt aus ZAL61

				HNumD = HManABruBetr
				LVItemEhtNr.SubItems.Add(FunNumDru72(HNumD))
				' HSu2 and HSu21 add up what has already been given to flats, for the totals row
				' and the rest label.
				HSu2 = HSu2 + HNumD
				HNumD = HManAVStBetr
				LVItemEhtNr.SubItems.Add(FunNumDru72(HNumD))
				HSu21 = HSu21 + HNumD

				' Hidden columns 6 and 7 repeat the alpha code and location; 8 to 15 hold the
				' ascending and descending sort forms of the number, texts and amounts.
				LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
				LVItemEhtNr.SubItems.Add(Trim(HEhtLage))

				HSortBetrAuf = HManABruBetr
				Call SubSortBetrAuf(HSortBetrAuf)
				LVItemEhtNr.SubItems.Add(HSortBetrAusgabeStr)
				HSortBetrAuf = HManAVStBetr
				Call SubSortBetrAuf(HSortBetrAuf)
				LVItemEhtNr.SubItems.Add(HSortBetrAusgabeStr)

				' AlphaFeldAb wie Auf (nur nach Optimierung der Sortier-Routine)
				LVItemEhtNr.SubItems.Add(HZwStaEhtNr12SortAuf)
				LVItemEhtNr.SubItems.Add(HZwStaEhtNr12SortAb)
				
				' (nur nach Optimierung der Sortier-Routine)
				' Alpha-Code
				HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
				Call SubSortAlphaFeldAb()
				LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
				HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
				Call SubSortAlphaFeldAb()
				LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

				HSortBetrAb = HManABruBetr
				Call SubSortBetrAb(HSortBetrAb)
				LVItemEhtNr.SubItems.Add(HSortBetrAusgabeStr)
				HSortBetrAb = HManAVStBetr
				Call SubSortBetrAb(HSortBetrAb)
				LVItemEhtNr.SubItems.Add(HSortBetrAusgabeStr)

				' Column 16 keeps the flat's record number in the file, so the row can be matched
				' to its record without searching.
				LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString())

NaechsterEht:
			Next IndEhtAnf
			Me.Cursor = System.Windows.Forms.Cursors.Default
300:
			' The totals row is added after all flats and fills columns 0 to 5 as the flats do.
			LVItemEhtNr = ListViewEhtNr.Items.Add(CType(Nothing, String))
			LVItemEhtNr.BackColor = System.Drawing.Color.Gainsboro
			LVItemEhtNr.SubItems.Add(CType(Nothing, String))
			LVItemEhtNr.SubItems.Add(CType(Nothing, String))
			LVItemEhtNr.SubItems.Add("aufgeteilt EUR")
			HNumD = HSu2
			LVItemEhtNr.SubItems.Add(FunNumDru72(HNumD))
			HNumD = HSu21
			LVItemEhtNr.SubItems.Add(FunNumDru72(HNumD))
			' The loop fills the hidden columns 6 to 16 with one fixed string, so the totals row
			' has as many entries as the flat rows.
			For Z4 = 6 To ListViewEhtNr.Columns.Count - 1
				LVItemEhtNr.SubItems.Add(HZwSortEndeString)
			Next Z4
			
			HNumD = HSu1
			LblManASu.Text = " Ausgaben-Summe EUR " & FunNumDru72(HNumD)
			HNumD = HSu2
			LblManABereits.Text = " bereits aufgeteilt EUR " & FunNumDru72(HNumD)
			' The rest is total minus what is already split: 1200.00 in expenses with 900.00 split
			' shows a rest of 300.00.
			HNumD = HSu1 - HSu2
			LblManARest.Text = " Rest EUR " & FunNumDru72(HNumD)
			
			MouseHoeheY = HH15
			
330:
			' Column 10 holds the ascending flat-number key, so setting the sorter orders the list
			' by flat number; the arrow is added to the visible Woh. header instead.
			HSortSpalte = 10
			ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
			ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & HPfeilSortAuf
			Me.Cursor = System.Windows.Forms.Cursors.Default
			' The totals row is always there, so fewer than two rows means no flat matched the
			' object.
			If ListViewEhtNr.Items.Count < 2 Then
				MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbNewLine & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Information, HProgBez)
				Me.Cursor = System.Windows.Forms.Cursors.Default
				SubManAEingabefelderLoeschen()
				Exit Sub
			End If
			' Selecting the first row after sorting starts editing with the first flat in the
			' list.
			ListViewEhtNr.Items.Item(0).Selected = True
			
		Catch ex As Exception
			' Any error is reported with Err.Erl as the line, all open files are closed, and End
			' stops the whole program.
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
	
	''' <summary>
	''' Leaving the field restores its normal colour. Only text that is numeric and passes FunDecOk
	''' is reformatted and stored in HManAVStBetr. Other text stays in the box as typed and leaves
	''' the stored amount unchanged.
	''' </summary>
	Private Sub TxtManAEhtVStBetr_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtManAEhtVStBetr.Leave
		
		TxtManAEhtVStBetr.BackColor = Haus6Start.LblColorLeave.BackColor
		If IsNumeric(TxtManAEhtVStBetr.Text) AndAlso FunDecOk(TxtManAEhtVStBetr.Text) Then
			HNumD = CDec(TxtManAEhtVStBetr.Text)
			TxtManAEhtVStBetr.Text = FunNumDru72(HNumD)
			HManAVStBetr = HNumD
		End If
	End Sub
	
	' StammdatenObjekt
	Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
		
		' Each menu handler follows the same order: close every open file, close this form, then
		' show the target form, so that no file stays open while another form uses it.
		FileClose()
		Me.Close()
		H5PObj1.Show()
	End Sub
	' StammdatenVermieterkonto
	Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
		
		FileClose()
		Me.Close()
		H5PVKto1.Show()
	End Sub
	' StammdatenWohnung
	Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click
		
		FileClose()
		Me.Close()
		H5PEht1.Show()
	End Sub
	' StammdatenAnwender
	Private Sub MnuStAnw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStAnw.Click
		
		FileClose()
		Me.Close()
		H5PAnw.Show()
	End Sub
	' StammdatenAnzeige
	Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
		
		FileClose()
		Me.Close()
		H5PAnzSt.Show()
	End Sub
	' StammdatenTermin offene Posten
	Public Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
		
		FileClose()
		Me.Close()
		H5PTermigO.Show()
	End Sub
	Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
		
		FileClose()
		Me.Close()
		H5PWordgO.Show()
	End Sub
	' BuchenSoll laufende Ausgaben
	Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click
		
		FileClose()
		Me.Close()
		H5PSolla.Show()
	End Sub
	' BuchenSoll offene Posten
	Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click
		
		FileClose()
		Me.Close()
		H5PSollO.Show()
	End Sub
	' BuchenSoll manuell
	Public Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
		
		' Same close-then-show order as the other menu handlers, leading to the manual booking
		' form.
		FileClose()
		Me.Close()
		H5PSollm.Show()
	End Sub
	' BuchenZahlung
	Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
		
		FileClose()
		Me.Close()
		H5PZahl.Show()
	End Sub
	' BuchenLoeschenSuchen
	Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
		
		FileClose()
		Me.Close()
		H5PBuLoe.Show()
	End Sub
	
	' AnzeigenJournal
	Public Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
		
		FileClose()
		Me.Close()
		H5PJour.Show()
	End Sub
	' AnzeigenEinzelM
	Public Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click
		
		FileClose()
		Me.Close()
		H5PEinzM.Show()
	End Sub
	' AnzeigenAuszug
	Public Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click
		
		FileClose()
		Me.Close()
		H5PAusl.Show()
	End Sub
	' AnzeigenKaution
	Public Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click
		
		FileClose()
		Me.Close()
		H5PKaut.Show()
	End Sub
	' AnzeigenObjektauszug
	Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
		
		FileClose()
		Me.Close()
		H5PObjAu.Show()
	End Sub
	' AnzeigenEinUebO
	Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
		
		FileClose()
		Me.Close()
		H5PEinUeb.Show()
	End Sub
	' AnzeigenVorSt
	Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
		
		FileClose()
		Me.Close()
		H5PVorSt.Show()
	End Sub
	' AnzeigenMwSt
	Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click
		
		FileClose()
		Me.Close()
		H5PMwSt.Show()
	End Sub
	' AnzeigenKonto
	Public Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
		
		FileClose()
		Me.Close()
		H5PKonto.Show()
	End Sub
	' AnzeigenSaldogO
	Public Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click
		
		FileClose()
		Me.Close()
		H5PSaldogO.Show()
	End Sub
	' AnzeigenSaldoaO
	Public Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click
		
		FileClose()
		Me.Close()
		H5PSaldoaO.Show()
	End Sub
	' AnzeigenMahn
	Public Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
		
		FileClose()
		Me.Close()
		H5PMahn.Show()
	End Sub
	
	' Menü Sicherung
	Private Sub MnuSich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSich.Click
	End Sub
	' Sicherung1
	Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
		
		' As with the other menu items, files and this form are closed before the first backup
		' form is shown.
		FileClose()
		Me.Close()
		H5PSich1.Show()
	End Sub
	' Sicherung2
	Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
		
		FileClose()
		Me.Close()
		H5PSich2.Show()
	End Sub
	
End Class
