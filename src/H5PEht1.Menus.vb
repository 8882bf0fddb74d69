' Handles part of the form's events: numeric text boxes are checked and reformatted when focus
' leaves them, print margins are edited and stored, preview and print are started, menu items
' switch to other forms, and help labels show popup texts. The Leave handlers share the scratch
' field HNumD, and the help handlers share the string Hilfe, which each handler builds in full
' before showing it. Each form switch closes all open files and then closes this form. The next
' form opens only if this form has actually gone away.
Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
Partial Friend Class H5PEht1
	Inherits System.Windows.Forms.Form

''' <summary>
''' Restores the leave colour and then normalises the entry. Text that IsNumeric rejects, or that
''' FunDecOk does not accept, becomes 0, so "abc" is shown again as FunNumDru73(0). The box always
''' ends up holding formatted text, never the raw input. HNumD is overwritten by every such handler
''' and holds only the value of the box left most recently.
''' </summary>
Private Sub TxtEht1Tab4Zus4_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus4.Leave
		TxtEht1Tab4Zus4.BackColor = Haus6Start.LblColorLeave.BackColor
		' IsNumeric runs first because CDec throws on non-numeric text. AndAlso short-circuits, so
		' FunDecOk only ever sees text that IsNumeric accepted.
		If IsNumeric(TxtEht1Tab4Zus4.Text) AndAlso FunDecOk(TxtEht1Tab4Zus4.Text) Then HNumD = CDec(TxtEht1Tab4Zus4.Text) Else HNumD = CDec(0)
		TxtEht1Tab4Zus4.Text = FunNumDru73(HNumD)
	End Sub
''' <summary>
''' Zus5 to Zus7 repeat the Zus4 handling exactly, including the FunNumDru73 formatter.
''' </summary>
Private Sub TxtEht1Tab4Zus5_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus5.Leave
		TxtEht1Tab4Zus5.BackColor = Haus6Start.LblColorLeave.BackColor
		If IsNumeric(TxtEht1Tab4Zus5.Text) AndAlso FunDecOk(TxtEht1Tab4Zus5.Text) Then HNumD = CDec(TxtEht1Tab4Zus5.Text) Else HNumD = CDec(0)
		TxtEht1Tab4Zus5.Text = FunNumDru73(HNumD)
	End Sub
Private Sub TxtEht1Tab4Zus6_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus6.Leave
		TxtEht1Tab4Zus6.BackColor = Haus6Start.LblColorLeave.BackColor
		If IsNumeric(TxtEht1Tab4Zus6.Text) AndAlso FunDecOk(TxtEht1Tab4Zus6.Text) Then HNumD = CDec(TxtEht1Tab4Zus6.Text) Else HNumD = CDec(0)
		TxtEht1Tab4Zus6.Text = FunNumDru73(HNumD)
	End Sub
Private Sub TxtEht1Tab4Zus7_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus7.Leave
		TxtEht1Tab4Zus7.BackColor = Haus6Start.LblColorLeave.BackColor
		If IsNumeric(TxtEht1Tab4Zus7.Text) AndAlso FunDecOk(TxtEht1Tab4Zus7.Text) Then HNumD = CDec(TxtEht1Tab4Zus7.Text) Else HNumD = CDec(0)
		TxtEht1Tab4Zus7.Text = FunNumDru73(HNumD)
	End Sub
	
''' <summary>
''' The mode code goes into the shared HComDia1 before Show, so it is already set when H5PComDia1
''' opens.
''' </summary>
Private Sub DruckerSchrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckerSchrift.Click
		HComDia1 = "DS"
		H5PComDia1.Show()
	End Sub
	
''' <summary>
''' Stored margins are read from the system file, shown in the page setup dialog, and written back
''' only on OK. The file is closed on both the OK and the Cancel path. Orientation and printer
''' choice are disabled here; only paper and margins can be changed.
''' </summary>
Private Sub SeiteEinrichten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
		Try
		' The system file must be opened before SubSys6GetH reads the stored values into the
		' HSysDruRand fields. DNr6Sys is closed again after the If.
		SubSys6Open()
		SubSys6GetH()
		PageSetupDialog1.Document = PrintDocument1
		PageSetupDialog1.AllowOrientation = False
		PageSetupDialog1.AllowMargins = True
		PageSetupDialog1.AllowPaper = True
		PageSetupDialog1.AllowPrinter = False
		PageSetupDialog1.EnableMetric = True
		' Margins are Integer hundredths of an inch, so each stored value is multiplied by
		' 100/25.4. For example, a stored 20 gives 78.74, which the implicit Integer conversion
		' rounds to 79.
		PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748
		PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748
		PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748
		PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748
		' On Cancel nothing is converted or saved, so the stored margins stay as they were.
		If PageSetupDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
			' The reverse conversion is multiplication by 0.254. The 79 from the earlier example
			' gives 20.066, which rounds back to 20 through the Integer Margins property, so a
			' value that was not edited survives the round trip. The result is written into the
			' margin first and then copied into the field, so the field receives the already
			' rounded Integer.
			PageSetupDialog1.PageSettings.Margins.Left = PageSetupDialog1.PageSettings.Margins.Left * 0.254
			HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left 'wichtig ! inch in cm
			PageSetupDialog1.PageSettings.Margins.Right = PageSetupDialog1.PageSettings.Margins.Right * 0.254
			HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right 'wichtig ! inch in cm
			PageSetupDialog1.PageSettings.Margins.Bottom = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
			HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom 'wichtig ! inch in cm
			PageSetupDialog1.PageSettings.Margins.Top = PageSetupDialog1.PageSettings.Margins.Top * 0.254
			HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top 'wichtig ! inch in cm
			' The four converted margins are written back through SubSys6PutH while the system
			' file is still open.
			SubSys6PutH()
		End If
		FileClose(DNr6Sys)
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SeiteEinrichten !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
''' <summary>
''' MKMiete2 to MKMiete5 follow the same Leave pattern as the Zus boxes, but they format with
''' FunNumDru72 instead of FunNumDru73.
''' </summary>
Private Sub TxtEht1Tab1MKMiete2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MKMiete2.Leave
		TxtEht1Tab1MKMiete2.BackColor = Haus6Start.LblColorLeave.BackColor
		If IsNumeric(TxtEht1Tab1MKMiete2.Text) AndAlso FunDecOk(TxtEht1Tab1MKMiete2.Text) Then HNumD = CDec(TxtEht1Tab1MKMiete2.Text) Else HNumD = CDec(0)
		TxtEht1Tab1MKMiete2.Text = FunNumDru72(HNumD)
	End Sub
Private Sub TxtEht1Tab1MKMiete3_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MKMiete3.Leave
		TxtEht1Tab1MKMiete3.BackColor = Haus6Start.LblColorLeave.BackColor
		If IsNumeric(TxtEht1Tab1MKMiete3.Text) AndAlso FunDecOk(TxtEht1Tab1MKMiete3.Text) Then HNumD = CDec(TxtEht1Tab1MKMiete3.Text) Else HNumD = CDec(0)
		TxtEht1Tab1MKMiete3.Text = FunNumDru72(HNumD)
	End Sub
Private Sub TxtEht1Tab1MKMiete4_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MKMiete4.Leave
		TxtEht1Tab1MKMiete4.BackColor = Haus6Start.LblColorLeave.BackColor
		If IsNumeric(TxtEht1Tab1MKMiete4.Text) AndAlso FunDecOk(TxtEht1Tab1MKMiete4.Text) Then HNumD = CDec(TxtEht1Tab1MKMiete4.Text) Else HNumD = CDec(0)
		TxtEht1Tab1MKMiete4.Text = FunNumDru72(HNumD)
	End Sub
Private Sub TxtEht1Tab1MKMiete5_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1MKMiete5.Leave
		TxtEht1Tab1MKMiete5.BackColor = Haus6Start.LblColorLeave.BackColor
		If IsNumeric(TxtEht1Tab1MKMiete5.Text) AndAlso FunDecOk(TxtEht1Tab1MKMiete5.Text) Then HNumD = CDec(TxtEht1Tab1MKMiete5.Text) Else HNumD = CDec(0)
		TxtEht1Tab1MKMiete5.Text = FunNumDru72(HNumD)
	End Sub
	
''' <summary>
''' Standard form switch: all files are closed before the form closes. If closing is cancelled the
''' form stays visible, and the check below then returns without opening H5PObj1, so two forms are
''' never shown at once.
''' </summary>
Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PObj1.Show()
	End Sub
	
Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
		' Forms that need a saved house are blocked while Haus6Start.ListViewObjNr is empty. The
		' user gets a message and stays on this form, with no files closed. Only this item and the
		' next two keep this guard; the other menu switches do not.
		If Haus6Start.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
			Exit Sub
		End If
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PVKto1.Show()
	End Sub
	
''' <summary>
''' This item points at the current form itself, so it only shows a message and neither closes nor
''' switches anything.
''' </summary>
Private Sub MnuStEht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStEht.Click
		MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & HProgBez, MsgBoxStyle.Information, HProgBez)
	End Sub
	
''' <summary>
''' No house check here, so this switch happens even when no house has been saved.
''' </summary>
Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PAnw.Show()
	End Sub
	
Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
		If Haus6Start.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
			Exit Sub
		End If
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PAnzSt.Show()
	End Sub
	
Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
		If Haus6Start.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
			Exit Sub
		End If
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PWordgO.Show()
	End Sub
	
''' <summary>
''' The booking menu items below all use the same close, visibility check and show sequence, each
''' with its own target form.
''' </summary>
Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PSolla.Show()
	End Sub
	
Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PSollO.Show()
	End Sub
	
Public Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PSollm.Show()
	End Sub
	
Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PZahl.Show()
	End Sub
	
Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PBuLoe.Show()
	End Sub
	
''' <summary>
''' The evaluation menu items from here to MnuAusMahn use the identical switch sequence.
''' </summary>
Public Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PJour.Show()
	End Sub
	
Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PObjAu.Show()
	End Sub
	
Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PEinUeb.Show()
	End Sub
	
Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PVorSt.Show()
	End Sub
	
Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PMwSt.Show()
	End Sub
	
Public Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PKonto.Show()
	End Sub
	
Public Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PSaldogO.Show()
	End Sub
	
Public Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PSaldoaO.Show()
	End Sub
	
Public Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PMahn.Show()
	End Sub
	
''' <summary>
''' The billing and backup menu items up to MnuSichSich2 use the same switch sequence.
''' </summary>
Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PManA.Show()
	End Sub
	
Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PAbr1.Show()
	End Sub
	
Public Sub MnuAbrWPla_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrWPla.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PWPla1.Show()
	End Sub
	
Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PSich1.Show()
	End Sub
	
Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
		FileClose()
		Me.Close()
		If Me.Visible Then Exit Sub
		H5PSich2.Show()
	End Sub
	
''' <summary>
''' The numeric label before Try is what Err.Erl can report in the error text.
''' </summary>
Private Sub Druckvorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
33:
		Try
			PrintPreviewDialog1.Document = PrintDocument1
			' The preview window is placed at 10,10 and sized by the shared HW900 and HH540
			' values.
			PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
			' Printing runs only if the dialog returns OK. HDruZ2 is zeroed before each Print call
			' here, just as in Drucken.
			If PrintPreviewDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
				HDruZ2 = 0
				PrintDocument1.Print()
			End If
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Druckvorschau !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
	
''' <summary>
''' The numeric label before Try is what Err.Erl can report in the error text.
''' </summary>
Private Sub Drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drucken.Click
10:
		Try
			' Tabs 4 down to 0 are each selected in turn before printing, so any handling tied to
			' tab selection runs for every tab. The form ends on tab 0.
			TabControl.SelectedIndex = 4
			TabControl.SelectedIndex = 3
			TabControl.SelectedIndex = 2
			TabControl.SelectedIndex = 1
			TabControl.SelectedIndex = 0
			PrintDialog1.Document = PrintDocument1
			' The dialog allows printing a selection, printing to a file, and a page range.
			' Whatever is chosen stays in the dialog's settings for PrintDocument1.
			PrintDialog1.AllowSelection = True
			PrintDialog1.AllowPrintToFile = True
			PrintDialog1.AllowSomePages = True
			If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
				HDruZ2 = 0
				PrintDocument1.Print()
			End If
		Catch ex As Exception
			' As in the other handlers, a failure shows the message, closes all files and ends the
			' application.
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuEht1Drucken !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
	
''' <summary>
''' Enter handlers trim surrounding blanks and switch to the enter colour; the matching Leave
''' handlers restore the leave colour.
''' </summary>
Private Sub TxtEht1Tab0EMail2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EMail2.Enter
		TxtEht1Tab0EMail2.Text = Trim(TxtEht1Tab0EMail2.Text)
		TxtEht1Tab0EMail2.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub
	
Private Sub TxtEht1Tab0Handy2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Handy2.Enter
		TxtEht1Tab0Handy2.Text = Trim(TxtEht1Tab0Handy2.Text)
		TxtEht1Tab0Handy2.BackColor = Haus6Start.LblColorEnter.BackColor
	End Sub
	
''' <summary>
''' Both number help labels share SubEht1Tab0HilfeBildenEhtNr12, which fills Hilfe before the popup
''' shows it. The popup is placed 100,20 pixels from ListViewEhtNr, converted to screen coordinates.
''' </summary>
Private Sub LblEht1Tab0EhtNr1Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtNr1Hilfe.Click
		SubEht1Tab0HilfeBildenEhtNr12()
		Help.ShowPopup(Me, Hilfe, ListViewEhtNr.PointToScreen(New Point(100, 20)))
	End Sub
	
Private Sub LblEht1Tab0EhtNr2Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtNr2Hilfe.Click
		SubEht1Tab0HilfeBildenEhtNr12()
		Help.ShowPopup(Me, Hilfe, ListViewEhtNr.PointToScreen(New Point(100, 20)))
	End Sub
	
Private Sub LblEht1Tab0EhtArtHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtArtHilfe.Click
		' Each help handler replaces Hilfe completely before appending to it, so no text from an
		' earlier popup carries over.
		Hilfe = "Hier bestimmen Sie die Art der Einheit, z. B. Wohnung oder Gewerbe."
		Hilfe = Hilfe & "Bei Gewerbemietern mit MwSt. beachten Sie auch die Abfrage im Register 'Geld'."
		Help.ShowPopup(Me, Hilfe, LblEht1Tab0EhtArt.PointToScreen(New Point(100, 20)))
	End Sub
	
Private Sub LblEht1Tab0LeerJNHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0LeerJNHilfe.Click
		Hilfe = "Ein Leerstand darf nicht übergangen werden und wird in der Abrechnung wie ein Mietzeitraum behandelt!"
		Help.ShowPopup(Me, Hilfe, LblEht1Tab0LeerJN.PointToScreen(New Point(100, 20)))
	End Sub
	
Private Sub LblEht1Tab0VBegHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0VBegHilfe.Click
		' Only "E" selects the owner text; any other HObjEM value gets the tenant text together
		' with the vacancy sentence.
		If HObjEM = "E" Then
			Hilfe = "Dieses ab-Datum für Woh.-Eigentümer wird immer erfasst, Format TT.MM.JJJJ;"
		Else
			Hilfe = "Dieses ab-Datum für Mieter wird immer erfasst, Format TT.MM.JJJJ;"
			Hilfe = Hilfe & "Leerstände werden wie Mieter behandelt."
		End If
		Hilfe = Hilfe & vbCrLf & "Das Datum muss immer ausgefüllt sein."
		Help.ShowPopup(Me, Hilfe, DTPEht1Tab0VBeg.PointToScreen(New Point(100, 20)))
	End Sub
	
Private Sub LblEht1Tab0AlphaCodeHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0AlphaCodeHilfe.Click
		Hilfe = "Alpha-Code = Kurzform des Namens, max. 10 Stellen, muss immer ausgefüllt sein."
		Hilfe = Hilfe & vbCrLf & "Der Alpha-Code ist für die alphabetische Sortierung maßgebend."
		Help.ShowPopup(Me, Hilfe, LblEht1Tab0AlphaCode.PointToScreen(New Point(100, 20)))
	End Sub
	
''' <summary>
''' The text is built in three separate checks. The vacancy sentence is added only when HObjEM is
''' exactly "M", so a value that is neither "E" nor "M" gets tenant wording without that line.
''' </summary>
Private Sub LblEht1Tab0VEndHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0VEndHilfe.Click
		If HObjEM = "E" Then
			Hilfe = "Dieses bis-Datum wird bei Woh.-Eigentümer-Wechsel ausgefüllt, Format TT.MM.JJJJ;"
		Else
			Hilfe = "Dieses bis-Datum wird beim Mieter-Wechsel ausgefüllt, Format TT.MM.JJJJ;"
		End If
		Hilfe = Hilfe & vbCrLf & "zusätzlich noch das Ende-Datum bei der Personenanzahl;"
		If HObjEM = "E" Then
			Hilfe = Hilfe & vbCrLf & "anschließend 'speichern' und neuen Eigentümer erfassen."
		Else
			Hilfe = Hilfe & vbCrLf & "anschließend 'speichern' und neuen Mieter erfassen."
		End If
		If HObjEM = "M" Then
			Hilfe = Hilfe & vbCrLf & "Bei Mietwohnungen dürfen Leerstände nicht übergangen werden."
		End If
		Help.ShowPopup(Me, Hilfe, DTPEht1Tab0VEnd.PointToScreen(New Point(100, 20)))
	End Sub
	
Private Sub LblEht1Tab0Termi1Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0Termi1Hilfe.Click
		Hilfe = "Beliebiger Text, mit oder ohne Termin. "
		Hilfe = Hilfe & vbCrLf & "Zur Terminauswertung siehe ' Stammdaten / Termine '."
		Help.ShowPopup(Me, Hilfe, TxtEht1Tab0Bem1.PointToScreen(New Point(100, 20)))
	End Sub
	
''' <summary>
''' This text depends on HEhtEM, not on HObjEM as the other help texts do. Only "E" gives the owner
''' question; every other value gives the tenant question.
''' </summary>
Private Sub LblEht1Tab1MahnJNHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab1MahnJNHilfe.Click
		If HEhtEM = "E" Then
			Hilfe = "Soll der Woh.-Eigentümer gemahnt werden ? "
		Else
			Hilfe = "Soll der Mieter gemahnt werden ? "
		End If
		Hilfe = Hilfe & vbCrLf & "Siehe auch Aufruf 'Auswertung der Buchungen / Mahnungen'."
		Help.ShowPopup(Me, Hilfe, PanelEht1Tab1MahnJN.PointToScreen(New Point(100, 20)))
	End Sub
End Class
