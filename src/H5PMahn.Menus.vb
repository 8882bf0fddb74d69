' Handles this form's menus, buttons and text boxes, and prints one letter per chosen row of
' ListViewAnzeige. SubListViewObjNrFuellen copies the house list and its selection from
' Haus6Start. For each printed row, the record number in the last column is read into shared H…
' variables, the address and account statement are built from it, and PrintDocument1.Print is
' called. Most menu items close all open files and this form, then show another form. Every Try
' block reports the failing routine and the last line label reached, closes all files and ends the
' program with End.
Option Strict Off
Option Explicit On
Partial Friend Class H5PMahn
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Rebuilds ListViewObjNr as a copy of Haus6Start.ListViewObjNr: same columns (text, width,
	''' alignment), same rows and subitems, and the first selected row of the source selected here
	''' too.
	''' </summary>
	Private Sub SubListViewObjNrFuellen()
		
		Try 
			' Clears columns and items first, so calling this again replaces the list instead of
			' appending a second copy.
			ListViewObjNr.Columns.Clear()
			ListViewObjNr.Items.Clear()
			' With no sorter, items stay in the order they are added, so index Z1 names the same
			' row in both lists; the selection copy below depends on that.
			ListViewObjNr.ListViewItemSorter = Nothing
			
115:
			For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
				ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
			Next Z1
			
			' With no source rows, the columns stay built but the list is left empty, and the user
			' is told how to create a house.
			If Haus6Start.ListViewObjNr.Items.Count = 0 Then
				MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, HProgBez)
				Exit Sub
			End If
			
180:
			' Subitem 0 holds the item's own text, so each row is added with it and the inner loop
			' starts at 1 to copy one more subitem per remaining column.
			For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
				Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Item(Z1)
				HText1 = Haus6Start.LVItemObjNr.SubItems.Item(0).Text
				LVItemObjNr = ListViewObjNr.Items.Add(HText1)
				For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
					HText1 = Haus6Start.LVItemObjNr.SubItems.Item(Z2).Text
					LVItemObjNr.SubItems.Add(HText1)
				Next Z2
			Next Z1
			
190:
			' Only the first selected source row is mirrored; Exit For stops after it, even if the
			' source has several rows selected.
			For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
				If Haus6Start.ListViewObjNr.Items(Z1).Selected = True Then
					ListViewObjNr.Items.Item(Z1).Selected = True
					Exit For
				End If
			Next Z1
			
			' -1 marks "nothing selected"; when a row was selected, EnsureVisible scrolls the list
			' so it can be seen.
			HListViewObjNrIndex = -1
			If ListViewObjNr.SelectedIndices.Count > 0 Then HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
			If HListViewObjNrIndex >= 0 Then
				ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
			End If
			
		Catch excep As System.Exception
			
			' Err.Erl gives the most recent numeric line label passed, so a failure in the
			' row-copy loop reports 180 and one in the selection loop reports 190.
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			' FileClose with no argument closes every file opened with FileOpen; End then stops
			' the whole application, not just this form.
			FileClose()
			End
			
		End Try 
	End Sub
	
	''' <summary>
	''' Prints one document per selected row of ListViewAnzeige after the user confirms the print
	''' dialog; called by both print menu items.
	''' </summary>
	Private Sub SubDrucken1A()
		
		Try 
130:
			' The three contact lines are copied only when the "print" radio is checked; otherwise
			' they are set to Nothing so text from an earlier print run does not carry over.
			If RadioMahnIhrAnsprechDruJ.Checked = True Then
				HDruIhrAnsprechJN = True
				HDruIhrAnsprechZ1 = TxtMahnIhrAnsprechZ1.Text
				HDruIhrAnsprechZ2 = TxtMahnIhrAnsprechZ2.Text
				HDruIhrAnsprechZ3 = TxtMahnIhrAnsprechZ3.Text
			Else
				HDruIhrAnsprechJN = False
				HDruIhrAnsprechZ1 = Nothing
				HDruIhrAnsprechZ2 = Nothing
				HDruIhrAnsprechZ3 = Nothing
			End If
			
			' 06.05.2013 Set the Document property to the PrintDocument for 
			' which the PrintPage Event has been handled. To display the
			' dialog, either this property or the PrinterSettings property 
			' must be set
			PrintDialog1.Document = PrintDocument1
			
			' Lets the user choose selection, page ranges and print-to-file in the dialog shown
			' next.
			PrintDialog1.AllowSelection = True
			PrintDialog1.AllowPrintToFile = True
			PrintDialog1.AllowSomePages = True
			
			' On Cancel no row is printed, but the cursor reset and SubMahnObjSp below still run.
			If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
				
150:
				' Each selected row becomes its own print job; rows are processed in the order of
				' the SelectedItems collection.
				For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
					
170:
					' The last column holds the record number; a row whose last column is not
					' numeric is skipped without a message and produces no print.
					HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
					If IsNumeric(HText1) = True Then
						' CInt turns "12" into 12; a numeric text beyond the Integer range throws
						' and lands in the error handler.
						HEhtSatzNr = CInt(HText1)
						' Opens the file, reads record HEhtSatzNr into shared fields and closes
						' file DNr6Eht again before the address and statement are built, so those
						' steps work on this row's record.
						Call SubEht6Open()
						Call SubEht6GetH()
						FileClose(DNr6Eht)
						
						Call SubDruAnschriftWohBilden()
						Call SubListViewKontoauszugAufbauStart()
						
						' HDruZ2 is set back to 1 before every document, so a value left by the
						' previous print job does not reach this one.
						HDruZ2 = 1
						
						' 06.05.2013
						' ---> statt Druck1
						PrintDocument1.Print()
					End If
					
				Next LVItemAnzeige
				
			End If
			
			' Runs after the loop whether or not anything was printed.
			Cursor = System.Windows.Forms.Cursors.Default
			Call SubMahnObjSp()
			
		Catch excep As System.Exception
			
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubDrucken1A !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			End
			
		End Try 
	End Sub
	
	''' <summary>
	''' Prints only the rows the user has selected.
	''' </summary>
	Sub Drucken1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Drucken1.Click
		
11:
		Try 
			
			' Fewer than two rows means nothing to print; the last row is never part of a
			' print-all run (see DruckenA), so at least one more row is needed.
			If ListViewAnzeige.Items.Count < 2 Then
				MsgBox(HMsgKeineEhtMahnung, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, HProgBez)
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			
			' Checked here so that SubDrucken1A never shows the print dialog with nothing
			' selected.
			If ListViewAnzeige.SelectedItems.Count = 0 Then
				MsgBox("Keine Mahnung markiert !" & vbCrLf & " Eine Mahnung anklicken !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, HProgBez)
				Exit Sub
			End If
			
			Call SubDrucken1A()
			
		Catch excep As System.Exception
			
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken1 !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			End
			
		End Try 
	End Sub
	
	''' <summary>
	''' Prints every row except the last one by selecting them all and then running the same print
	''' routine as Drucken1.
	''' </summary>
	Sub DruckenA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DruckenA.Click
		
11:
		Try 
			
100:
			' Same guard as in Drucken1_Click: at least two rows are needed.
			If ListViewAnzeige.Items.Count < 2 Then
				MsgBox(HMsgKeineEhtMahnung, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, HProgBez)
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			
			' alle Items selektieren
			For Z1 = 0 To ListViewAnzeige.Items.Count - 2
				' The loop ends at Count - 2, so with 5 rows indices 0 to 3 are selected and row 4
				' is not touched.
				ListViewAnzeige.Items(Z1).Selected = True
			Next Z1
			
			Call SubDrucken1A()
			
		Catch excep As System.Exception
			
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".DruckenA !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			End
			
		End Try 
	End Sub
	
	''' <summary>
	''' Closes all open files before closing the form.
	''' </summary>
	Sub MnuMahnEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuMahnEnde.Click
		
		FileClose()
		Me.Close()
		
	End Sub
	
	
	
	''' <summary>
	''' CheckedChanged fires for the radio that loses its check as well as for the one that gains
	''' it; testing Checked rebuilds the list only once, for the new choice.
	''' </summary>
	Private Sub RadioMahnAlleVon_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioMahnAlleVon.CheckedChanged
		If RadioMahnAlleVon.Checked Then SubListViewAnzeigeAufbauStart()
	End Sub
	
	Private Sub RadioMahnMonat_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioMahnNurMonat.CheckedChanged
		' Reads Checked through the untyped eventSender by late binding, which Option Strict Off
		' permits.
		If eventSender.Checked = True Then SubListViewAnzeigeAufbauStart()
	End Sub
	
	Private Sub RadioMahnNurVortraegeVon_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioMahnNurVortraegeVon.CheckedChanged
		If RadioMahnNurVortraegeVon.Checked Then SubListViewAnzeigeAufbauStart()
	End Sub
	
	''' <summary>
	''' On entry each contact line is trimmed and gets the "active field" colour taken from
	''' Haus6Start.LblColorEnter.
	''' </summary>
	Private Sub TxtMahnIhrAnsprechZ1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtMahnIhrAnsprechZ1.Enter
		
		TxtMahnIhrAnsprechZ1.Text = Trim(TxtMahnIhrAnsprechZ1.Text)
		TxtMahnIhrAnsprechZ1.BackColor = Haus6Start.LblColorEnter.BackColor
		
	End Sub
	
	Private Sub TxtMahnIhrAnsprechZ2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtMahnIhrAnsprechZ2.Enter
		
		TxtMahnIhrAnsprechZ2.Text = Trim(TxtMahnIhrAnsprechZ2.Text)
		TxtMahnIhrAnsprechZ2.BackColor = Haus6Start.LblColorEnter.BackColor
		
	End Sub
	
	Private Sub TxtMahnIhrAnsprechZ3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtMahnIhrAnsprechZ3.Enter
		
		TxtMahnIhrAnsprechZ3.Text = Trim(TxtMahnIhrAnsprechZ3.Text)
		TxtMahnIhrAnsprechZ3.BackColor = Haus6Start.LblColorEnter.BackColor
		
	End Sub
	
	''' <summary>
	''' This field is only trimmed; its background colour is left as it is.
	''' </summary>
	Private Sub TxtMahnMahnUeb_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtMahnMahnUeb.Enter
		TxtMahnMahnUeb.Text = Trim(TxtMahnMahnUeb.Text)
	End Sub
	
	Private Sub TxtMahnZ1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtMahnZ1.Enter
		
		TxtMahnZ1.Text = Trim(TxtMahnZ1.Text)
		TxtMahnZ1.BackColor = Haus6Start.LblColorEnter.BackColor
		
	End Sub
	
	Private Sub TxtMahnZ2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtMahnZ2.Enter
		
		TxtMahnZ2.Text = Trim(TxtMahnZ2.Text)
		TxtMahnZ2.BackColor = Haus6Start.LblColorEnter.BackColor
		
	End Sub
	
	Private Sub TxtMahnZ3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtMahnZ3.Enter
		
		TxtMahnZ3.Text = Trim(TxtMahnZ3.Text)
		TxtMahnZ3.BackColor = Haus6Start.LblColorEnter.BackColor
		
	End Sub
	
	Private Sub TxtMahnZ4_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtMahnZ4.Enter
		
		TxtMahnZ4.Text = Trim(TxtMahnZ4.Text)
		TxtMahnZ4.BackColor = Haus6Start.LblColorEnter.BackColor
		
	End Sub
	
	Private Sub TxtMahnZ5_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtMahnZ5.Enter
		
		TxtMahnZ5.Text = Trim(TxtMahnZ5.Text)
		TxtMahnZ5.BackColor = Haus6Start.LblColorEnter.BackColor
		
	End Sub
	
	''' <summary>
	''' Menu navigation follows one order: close all files, close this form, then show the target
	''' form.
	''' </summary>
	Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
		
		FileClose()
		Me.Close()
		H5PObj1.Show()
		
	End Sub
	
	Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
		
		FileClose()
		Me.Close()
		H5PVKto1.Show()
	End Sub
	
	''' <summary>
	''' The form is opened only when at least one house exists; otherwise the user gets the same
	''' hint as in SubListViewObjNrFuellen, here with a critical icon, and this form stays open.
	''' </summary>
	Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click
		
		If Haus6Start.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
		Else
			
			FileClose()
			Me.Close()
			H5PEht1.Show()
		End If
		
	End Sub
	
	Private Sub MnuStAnw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStAnw.Click
		
		FileClose()
		Me.Close()
		H5PAnw.Show()
		
	End Sub
	
	Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
		
		If Haus6Start.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
		Else
			FileClose()
			Me.Close()
			H5PAnzSt.Show()
		End If
		
	End Sub
	
	
	
	Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
		
		If Haus6Start.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
		Else
			FileClose()
			Me.Close()
			H5PTermigO.Show()
		End If
		
	End Sub
	
	Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click
		
		FileClose()
		Me.Close()
		H5PSolla.Show()
		
	End Sub
	
	Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click
		
		FileClose()
		Me.Close()
		H5PSollO.Show()
		
	End Sub
	
	Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
		
		FileClose()
		Me.Close()
		H5PSollm.Show()
		
	End Sub
	
	Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
		
		FileClose()
		Me.Close()
		H5PZahl.Show()
		
	End Sub
	
	
	
	
	Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
		
		FileClose()
		Me.Close()
		H5PBuLoe.Show()
		
	End Sub
	
	Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
		
		FileClose()
		Me.Close()
		H5PJour.Show()
		
	End Sub
	
	Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click
		
		FileClose()
		Me.Close()
		H5PEinzM.Show()

	End Sub
	
	Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click
		
		FileClose()
		Me.Close()
		H5PAusl.Show()
	End Sub
	
	Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click
		
		FileClose()
		Me.Close()
		H5PKaut.Show()
		
	End Sub
	
	Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
		
		FileClose()
		Me.Close()
		H5PObjAu.Show()
		
	End Sub
	
	Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
		
		FileClose()
		Me.Close()
		H5PEinUeb.Show()
		
	End Sub
	
	Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
		
		FileClose()
		Me.Close()
		H5PVorSt.Show()
		
	End Sub
	
	Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click
		
		FileClose()
		Me.Close()
		H5PMwSt.Show()
		
	End Sub
	
	Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
		
		FileClose()
		Me.Close()
		H5PKonto.Show()
		
	End Sub
	
	Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click
		
		FileClose()
		Me.Close()
		H5PSaldogO.Show()
		
	End Sub
	
	Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click
		
		FileClose()
		Me.Close()
		H5PSaldoaO.Show()
		
	End Sub
	
	''' <summary>
	''' This menu item points to the current program, so it only shows an information message.
	''' </summary>
	Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
		MsgBox("Sie befinden sich bereits im Programm :" & vbCrLf & HProgBez, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, HProgBez)
	End Sub
	
	Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
		
		FileClose()
		Me.Close()
		H5PManA.Show()
		
	End Sub
	
	''' <summary>
	''' Guarded like MnuStEht_Click: without a stored house the target form is not opened.
	''' </summary>
	Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
		
		If Haus6Start.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
		Else
			FileClose()
			Me.Close()
			H5PAbr1.Show()
		End If
		
	End Sub
	
	Private Sub MnuSich_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSich.Click
		
	End Sub
	
	Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
		
		FileClose()
		Me.Close()
		H5PSich1.Show()
		
	End Sub
	
	Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
		
		FileClose()
		Me.Close()
		H5PSich2.Show()
		
	End Sub
	
	''' <summary>
	''' Sets the shared value HComDia1 before showing H5PComDia1, so it is in place when that form
	''' loads; unlike the other menu items, this form and its files stay open.
	''' </summary>
	Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
		
		HComDia1 = "DS"
		H5PComDia1.Show()
		
	End Sub
	
End Class
