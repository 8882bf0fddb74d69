' Handles the form's keys, fills the account list view, sets fonts, and copies the object-number
' list back to Haus6Start on closing. Enter becomes a Tab, and Escape shrinks whichever list view
' is at its full height. SubListViewVKtoNrFuellen loads the account master data into shared tables
' and turns qualifying accounts 1 to 99 into rows with hidden sort-key columns. On closing, the
' object-number list's headers, rows and selection are mirrored into Haus6Start's list. Every
' routine's error handler reports the last line label, closes all files and ends the program.
Option Strict Off
Option Explicit On

Partial Public Class H5PObjAu
	Inherits System.Windows.Forms.Form

	Private Sub H5PObjAu_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		With Me
			' 13 is Enter and 27 is Escape.
			Select Case Asc(eventArgs.KeyChar)
				Case 13
					' Clearing the key and marking it handled swallows the Enter, so only the sent
					' Tab moves focus.
					eventArgs.KeyChar = Chr(0)
					eventArgs.Handled = True
					SendKeys.Send("{TAB}")
				Case 27
					' A full height marks an expanded list. Only one list collapses per Escape,
					' and the object-number list is checked first.
					If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
						ListViewObjNr.Height = HListViewObjNrHoeheKlein
						ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
						If ListViewObjNr.SelectedItems.Count > 0 Then
							' The first selected row is remembered and scrolled into view after
							' the list shrinks.
							HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
							If HListViewObjNrIndex >= 0 Then ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
						End If
					ElseIf ListViewVKtoNr.Height = HListViewVKtoNrHoeheVoll Then 
						ListViewVKtoNr.Height = HListViewVKtoNrHoeheKlein
						ListViewVKtoNr.BackColor = Haus6Start.LblColorLeave.BackColor
						If ListViewVKtoNr.SelectedItems.Count > 0 Then
							HListViewVKtoNrIndex = ListViewVKtoNr.SelectedIndices(0)
							If HListViewVKtoNrIndex >= 0 Then ListViewVKtoNr.Items.Item(HListViewVKtoNrIndex).EnsureVisible()
						End If
					End If
			End Select
		End With
	End Sub
#Region "Sub SubListViewVKtoNrFuellen"
	Private Sub SubListViewVKtoNrFuellen()
		On Error GoTo FehlerSub
140:	ListViewVKtoNr.Columns.Clear()
		' There are ten columns: a narrow blank one, four visible ones, and five zero-width
		' sort-key columns, in the same order as the sub-items added per row below.
		ListViewVKtoNr.Columns.Add((Nothing), HW18)
		ListViewVKtoNr.Columns.Add("Nr.", HW57, HorizontalAlignment.Right)
		ListViewVKtoNr.Columns.Add("Kurzbezeichnung", HW165, HorizontalAlignment.Left)
		ListViewVKtoNr.Columns.Add("Verarbeitungsart", HW250 + HW18, HorizontalAlignment.Left)
		ListViewVKtoNr.Columns.Add("MwSt. %", HW75, HorizontalAlignment.Right)
		ListViewVKtoNr.Columns.Add((Nothing), 0)
		ListViewVKtoNr.Columns.Add((Nothing), 0)
		ListViewVKtoNr.Columns.Add((Nothing), 0)
		ListViewVKtoNr.Columns.Add((Nothing), 0)
		ListViewVKtoNr.Columns.Add((Nothing), 0)
		' SubVKtoTLaden sets HTVKtoGeladen. If it is false, the routine leaves with new headers
		' but the old rows.
		Call SubVKtoTLaden()
		If Not HTVKtoGeladen Then
			MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, HProgBez)
			Exit Sub
		End If
		ListViewVKtoNr.Items.Clear()
		' The sorter is removed while rows are added, so the list is not re-sorted on each insert.
		ListViewVKtoNr.ListViewItemSorter = Nothing
		IndVKtoAnf = 1
		Do 
			' Only indexes whose TVKto51 entry is true are listed. Processing types 29 to 39 are
			' skipped, so type 28 or 40 is kept and type 30 is not.
			If TVKto51(IndVKtoAnf) Then
				HVKtoVer = TVKtoVer(IndVKtoAnf)
				If HVKtoVer <= 28 Or HVKtoVer >= 40 Then
					LVItemVKtoNr = ListViewVKtoNr.Items.Add(CType(Nothing, String))
					HFunAnz1 = IndVKtoAnf
					LVItemVKtoNr.SubItems.Add(FunAnz3N(HFunAnz1))
					LVItemVKtoNr.SubItems.Add(TVKtoKurz(IndVKtoAnf))
					HVKtoVer = TVKtoVer(IndVKtoAnf)
					LVItemVKtoNr.SubItems.Add(TVerText(HVKtoVer))
					HNumD = TVKtoMwStProz(IndVKtoAnf)
					LVItemVKtoNr.SubItems.Add(FunNumDru22(HNumD))
					' This is a reversed number key: account 7 gives 93 and account 12 gives 88.
					HFunAnz1 = 100 - IndVKtoAnf
					LVItemVKtoNr.SubItems.Add(FunAnz3N(HFunAnz1))
					HSortAlphaFeldAbVorgabe = TVKtoKurz(IndVKtoAnf)
					' SubSortAlphaFeldAb reads HSortAlphaFeldAbVorgabe and writes
					' HSortAlphaFeldAbAusgabe, so the input must be set just before each call.
					Call SubSortAlphaFeldAb()
					LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
					HSortAlphaFeldAbVorgabe = TVerText(HVKtoVer)
					Call SubSortAlphaFeldAb()
					LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
					HSortBetrAuf = TVKtoMwStProz(IndVKtoAnf)
					' Both amount routines write HSortBetrAusgabeStr, so each result is added
					' right after its call.
					Call SubSortBetrAuf(HSortBetrAuf)
					LVItemVKtoNr.SubItems.Add(HSortBetrAusgabeStr)
					HSortBetrAb = TVKtoMwStProz(IndVKtoAnf)
					Call SubSortBetrAb(HSortBetrAb)
					LVItemVKtoNr.SubItems.Add(HSortBetrAusgabeStr)
				End If
			End If
			IndVKtoAnf = IndVKtoAnf + 1
		Loop Until IndVKtoAnf > 99
		' The list starts sorted by the number column, whose header gets the arrow. The loop
		' removes a leftover arrow from every later header.
		HSortSpalte = 1
		ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
		ListViewVKtoNr.Columns.Item(1).Text = ListViewVKtoNr.Columns.Item(1).Text & HPfeilSortAuf
120:	For Z1 = 2 To ListViewVKtoNr.Columns.Count - 1
			HText1 = ListViewVKtoNr.Columns.Item(Z1).Text
			If Strings.Right(HText1, 1) = HPfeilSortAuf Then
				HText1 = Strings.Left(HText1, Len(HText1) - 1)
				ListViewVKtoNr.Columns.Item(Z1).Text = HText1
			End If
		Next Z1

		Me.Cursor = System.Windows.Forms.Cursors.Default
		Exit Sub
FehlerSub: 
		' Err.Erl holds the last numeric label passed (140 or 120), which places the failure.
		HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewVKtoNrFuellen" & " !" & vbCrLf & _
		 "Fehlerzeile = " & CStr(Err.Erl)
		Call SubFehlermeldung()
		FileClose()
		End
	End Sub
#End Region
#Region "Sub SubBsFelderAkt"
	Private Sub SubBsFelderAkt()
		On Error GoTo FehlerSubBsFelderAkt
55:		LblObjAuUeb1.Font = Haus6Start.LblBsFontFelder.Font
		ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
		ListViewVKtoNr.Font = Haus6Start.LblBsFontFelder.Font
		GroupObjAuAnzeige.Font = Haus6Start.LblBsFontFelder.Font
		RadioObjAuEinKonto.Font = Haus6Start.LblBsFontFelder.Font
		RadioObjAuAlleKonten.Font = Haus6Start.LblBsFontFelder.Font
		GroupObjAuDatumAbMo.Font = Haus6Start.LblBsFontFelder.Font
		RadioObjAuDatum.Font = Haus6Start.LblBsFontFelder.Font
		DTPObjAuDatumVon.Font = Haus6Start.LblBsFontFelder.Font
		LblObjAuDatumBis.Font = Haus6Start.LblBsFontFelder.Font
		DTPObjAuDatumBis.Font = Haus6Start.LblBsFontFelder.Font
		RadioObjAuAbMo.Font = Haus6Start.LblBsFontFelder.Font
		DTPObjAuAbMoVon.Font = Haus6Start.LblBsFontFelder.Font
		LblObjAuAbMoBis.Font = Haus6Start.LblBsFontFelder.Font
		DTPObjAuAbMoBis.Font = Haus6Start.LblBsFontFelder.Font
		ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font
		GroupWarnung.Font = Haus6Start.LblBsFontFelder.Font
		Exit Sub
FehlerSubBsFelderAkt: 
		HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubBsFelderAkt()" & " !" & vbCrLf & _
		 "Fehlerzeile = " & CStr(Err.Erl)
		Call SubFehlermeldung()
		FileClose()
		End
	End Sub
#End Region
	
	Private Sub H5PObjAu_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		With Me
			On Error GoTo FehlerFormClosing
			' FileClose without arguments closes every file opened with FileOpen.
			FileClose()
200:		Haus6Start.ListViewObjNr.Items.Clear()
			Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing
			' Haus6Start's list needs at least as many columns as this list.
			For Z1 = 0 To ListViewObjNr.Columns.Count - 1
				Haus6Start.ListViewObjNr.Columns.Item(Z1).Text = ListViewObjNr.Columns.Item(Z1).Text
			Next Z1
222:		For Z1 = 0 To ListViewObjNr.Items.Count - 1
				LVItemObjNr = ListViewObjNr.Items.Item(Z1)
				HText1 = LVItemObjNr.SubItems(0).Text
224:			Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)
				For Z2 = 1 To ListViewObjNr.Columns.Count - 1
					LVItemObjNr = ListViewObjNr.Items.Item(Z1)
226:				HText1 = LVItemObjNr.SubItems(Z2).Text
228:				Haus6Start.LVItemObjNr.SubItems.Add(HText1)
				Next Z2
			Next Z1

230:		For Each LVItemObjNr In ListViewObjNr.SelectedItems
				' Selection is mapped by index, which matches only because the rows were copied in
				' the same order.
				Haus6Start.ListViewObjNr.Items.Item(LVItemObjNr.Index).Selected = True
			Next LVItemObjNr
			Exit Sub
FehlerFormClosing: 
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".FormClosing" & " !" & vbCrLf & _
			 "Fehlerzeile = " & CStr(Err.Erl)
			Call SubFehlermeldung()
			FileClose()
			End
		End With
	End Sub

End Class
