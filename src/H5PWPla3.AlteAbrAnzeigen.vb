' Looks up the stored value for the current account number (1 to 99) and handles the form's number
' entry, page setup, preview and printing. SubWPla3AlteAbrAnzeigen copies one of 99 per-account
' fields of H5PKonst into HWPla3EhtManAAbr, and the amount box puts its checked value into
' HWPla3Betr. The print handlers share PrintDocument1 and reset the H5PKonst counters HDruZ2 and
' SZ before each job. Page setup reads and writes the margins through H5PALLG2's Sys6 routines.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32
Partial Friend Class H5PWPla3
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Sets HWPla3EhtManAAbr to the per-account field chosen by H5PKonst.HVKtoNr, or leaves it at 0
	''' when the number is outside 1 to 99.
	''' </summary>
	Private Sub SubWPla3AlteAbrAnzeigen()
112:
		Try
			' Reset first, so an early exit or a failure leaves 0 and not the value of a previous
			' account.
			HWPla3EhtManAAbr = 0
			' Every number that passes this guard matches exactly one Case below. For example, 0
			' or 100 exits here and the result stays 0.
			If (H5PKonst.HVKtoNr < 1) Or (H5PKonst.HVKtoNr > 99) Then Exit Sub
			
			' Each number maps to the field with the same two-digit suffix, so 7 selects
			' HEhtManAAbrB07. Extending the range needs both a new field and a wider guard above.
			Select Case H5PKonst.HVKtoNr
				Case 1
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB01
				Case 2
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB02
				Case 3
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB03
				Case 4
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB04
				Case 5
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB05
				Case 6
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB06
				Case 7
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB07
				Case 8
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB08
				Case 9
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB09
				Case 10
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB10
				Case 11
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB11
				Case 12
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB12
				Case 13
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB13
				Case 14
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB14
				Case 15
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB15
				Case 16
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB16
				Case 17
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB17
				Case 18
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB18
				Case 19
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB19
				Case 20
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB20
				Case 21
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB21
				Case 22
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB22
				Case 23
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB23
				Case 24
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB24
				Case 25
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB25
				Case 26
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB26
				Case 27
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB27
				Case 28
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB28
				Case 29
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB29
				Case 30
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB30
				Case 31
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB31
				Case 32
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB32
				Case 33
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB33
				Case 34
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB34
				Case 35
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB35
				Case 36
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB36
				Case 37
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB37
				Case 38
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB38
				Case 39
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB39
				Case 40
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB40
				Case 41
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB41
				Case 42
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB42
				Case 43
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB43
				Case 44
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB44
				Case 45
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB45
				Case 46
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB46
				Case 47
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB47
				Case 48
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB48
				Case 49
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB49
				Case 50
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB50
				Case 51
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB51
				Case 52
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB52
				Case 53
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB53
				Case 54
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB54
				Case 55
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB55
				Case 56
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB56
				Case 57
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB57
				Case 58
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB58
				Case 59
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB59
				Case 60
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB60
				Case 61
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB61
				Case 62
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB62
				Case 63
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB63
				Case 64
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB64
				Case 65
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB65
				Case 66
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB66
				Case 67
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB67
				Case 68
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB68
				Case 69
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB69
				Case 70
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB70
				Case 71
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB71
				Case 72
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB72
				Case 73
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB73
				Case 74
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB74
				Case 75
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB75
				Case 76
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB76
				Case 77
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB77
				Case 78
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB78
				Case 79
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB79
				Case 80
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB80
				Case 81
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB81
				Case 82
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB82
				Case 83
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB83
				Case 84
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB84
				Case 85
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB85
				Case 86
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB86
				Case 87
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB87
				Case 88
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB88
				Case 89
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB89
				Case 90
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB90
				Case 91
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB91
				Case 92
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB92
				Case 93
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB93
				Case 94
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB94
				Case 95
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB95
				Case 96
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB96
				Case 97
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB97
				Case 98
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB98
				Case 99
					HWPla3EhtManAAbr = H5PKonst.HEhtManAAbrB99
			End Select
		Catch ex As Exception
			' The message includes Err.Erl, and the only numeric line label in this method is 112.
			H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWPla3AlteAbrAnzeigen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			Call H5PALLG2.SubFehlermeldung()
			' Closes all open files before End ends the whole application, so nothing runs after
			' this error.
			FileClose()
			End
		End Try
	End Sub
	
	
	''' <summary>
	''' Normalises the amount when focus leaves the box. Text that fails IsNumeric or FunDecOk
	''' becomes 0, and the formatted value is written back to the box and to HWPla3Betr.
	''' </summary>
	Private Sub TxtWPla3NeuerAnteil_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtWPla3NeuerAnteil.Leave
		TxtWPla3NeuerAnteil.BackColor = Haus6Start.LblColorLeave.BackColor
		If IsNumeric(TxtWPla3NeuerAnteil.Text) AndAlso FunDecOk(TxtWPla3NeuerAnteil.Text) Then
			' Option Strict Off lets the text convert implicitly to HNumD. IsNumeric has already
			' ruled out non-numeric input.
			H5PKonst.HNumD = TxtWPla3NeuerAnteil.Text
		Else
			H5PKonst.HNumD = 0
		End If
		' The box shows the FunNumDru72 formatting of the stored number, so the text and
		' HWPla3Betr agree after each edit.
		TxtWPla3NeuerAnteil.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
		HWPla3Betr = H5PKonst.HNumD
	End Sub
	
	
    Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
		' Sets the shared mode code to "DS" before the dialog form is shown.
		H5PKonst.HComDia1 = "DS"
		H5PComDia1.Show()
	End Sub
	
    Private Sub SeiteEinrichten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
		
		' Loads the saved print settings, including the four margins used below.
		Call H5PALLG2.SubSys6Open()
		Call H5PALLG2.SubSys6GetH()
		
		PageSetupDialog1.Document = PrintDocument1
		PageSetupDialog1.AllowOrientation = False
		PageSetupDialog1.AllowMargins = True
		PageSetupDialog1.AllowPaper = True
		PageSetupDialog1.AllowPrinter = False
		PageSetupDialog1.EnableMetric = True
		' Multiplying by 3.937007874015748 (100/25.4) turns millimetres into the hundredths of an
		' inch that Margins uses. For example, 10 mm becomes 39.37, which is stored as the integer
		' 39.
		PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = H5PKonst.HSysDruRandLinks * 3.937007874015748#
		PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = H5PKonst.HSysDruRandRechts * 3.937007874015748#
		PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = H5PKonst.HSysDruRandUnten * 3.937007874015748#
		PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = H5PKonst.HSysDruRandOben * 3.937007874015748#
		' Only OK converts and saves the margins. Cancel leaves the stored settings unchanged.
		If PageSetupDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			' Multiplying by 0.254 turns hundredths of an inch back into millimetres, and the
			' integer margin rounds the result. For example, 39 × 0.254 = 9.906, which becomes 10,
			' so 10 mm survives the round trip.
			PageSetupDialog1.PageSettings.Margins.Left = PageSetupDialog1.PageSettings.Margins.Left * 0.254
			H5PKonst.HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left
			PageSetupDialog1.PageSettings.Margins.Right = PageSetupDialog1.PageSettings.Margins.Right * 0.254
			H5PKonst.HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right
			PageSetupDialog1.PageSettings.Margins.Bottom = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
			H5PKonst.HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom
			PageSetupDialog1.PageSettings.Margins.Top = PageSetupDialog1.PageSettings.Margins.Top * 0.254
			H5PKonst.HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top
			' Writes the converted margins back through the Sys6 routine.
			Call H5PALLG2.SubSys6PutH()
		End If
		' Runs on both OK and Cancel, so the DNr6Sys file is closed after every page setup.
		FileClose(H5PKonst.DNr6Sys)
	End Sub
	
    ''' <summary>
    ''' Shows PrintDocument1 in a preview window at (10, 10), sized HW900 by HH540, and prints it
    ''' again only if the window returns OK.
    ''' </summary>
    Private Sub Druckvorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
		PrintPreviewDialog1.Document = PrintDocument1
		PrintPreviewDialog1.SetBounds(10, 10, H5PKonst.HW900, H5PKonst.HH540)
		If PrintPreviewDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
			' The counter is cleared before Print, and BeginPrint clears it again when the job
			' starts.
			H5PKonst.HDruZ2 = 0
			PrintDocument1.Print()
		End If
	End Sub
	
    ''' <summary>
    ''' Lets the user pick the printer, a page range, the selection or a file, and prints only after
    ''' OK.
    ''' </summary>
    Private Sub Drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drucken.Click
		PrintDialog1.Document = PrintDocument1
		PrintDialog1.AllowSelection = True
		PrintDialog1.AllowPrintToFile = True
		PrintDialog1.AllowSomePages = True
		If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
			H5PKonst.HDruZ2 = 0
			PrintDocument1.Print()
		End If
	End Sub
	
    ''' <summary>
    ''' Runs at the start of each print job, including the one that builds a preview, so every page
    ''' pass starts with both counters at 0.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
		H5PKonst.HDruZ2 = 0
		H5PKonst.SZ = 0
	End Sub
End Class
