' Builds a list of single payments for the flats selected in ListViewEhtNr, prints it, edits print
' margins, and switches to the other program forms from the menu. A flat is identified by the two
' numbers in its subitems 9 and 10. These are matched against the shared table TWohZalSatzNr,
' where columns 1001 and 1002 hold that key and columns 1 to 1000 hold payment record numbers.
' Each record is read with SubZal6Open and SubZal6GetH, filtered, and handed to
' SubListViewAufbauEineBuchung; a sum row and a sort comparer are added at the end. Most menu
' handlers close all files, close this form and show the target form, some after checking that a
' house exists.
Option Strict Off
Option Explicit On
Partial Friend Class H5PAusl
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

	''' <summary>
	''' zusammengehörende Einzelbuchungen (einer bezahlten
	''' Rechnung) in Auswahlliste (ListView) übertragen.
	''' </summary>
    Private Sub SubListViewAufbauEinMieter()
		' Any runtime error jumps to Err_, which reports Err.Erl, the last numeric label passed,
		' so the numeric labels in this routine show how far it got before failing.
		On Error GoTo Err_

100:    If ListViewObjNr.Items.Count = 0 Then Exit Sub
		' Without any flat in the list no key can be matched, so the user is told and nothing is
		' built.
		If ListViewEhtNr.Items.Count = 0 Then
			MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbNewLine & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
			Exit Sub
		End If
		' Only selected flats are processed below, so at least one must be marked.
		If ListViewEhtNr.SelectedItems.Count = 0 Then
			MsgBox("Keine Wohnung markiert !" & vbNewLine & "Eine Wohnung anklicken !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
			Exit Sub
		End If
		' The sorter is removed while rows are added and a fresh CompareByColumnA is attached only
		' after the sum row is written.
		ListViewAnzeige.Items.Clear()
		ListViewAnzeige.ListViewItemSorter = Nothing
		' The three totals start at zero on every build, so sums from an earlier display do not
		' carry over.
		HSuWohBetr = 0
		HSuWohVSt = 0
		HSuWohLohnanteile = 0
        ' Each selected flat is handled on its own, so selecting several flats lists the payments
        ' of all of them in one display.
        For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
180:        HText3 = LVItemEhtNr.SubItems.Item(9).Text
            ' A non-numeric key leaves the For Each with a message; flats still unprocessed are
            ' skipped, but the sum row below is still written.
            If IsNumeric(HText3) = False Then
                MsgBox("hier SubListViewAufbauEinMieter, interner Fehler in LVItemEhtNr ")
                Exit For
            End If
184:        ZEhtNr1 = CInt(HText3)
186:        HText4 = LVItemEhtNr.SubItems.Item(10).Text
            If IsNumeric(HText4) = False Then
                MsgBox("hier SubListViewAufbauEinMieter, interner Fehler in LVItemEhtNr ")
                Exit For
            End If
188:        ZEhtNr2 = CInt(HText4)
190:
            ' Alle Wohnungen durchsuchen, bis die gesuchte Wohnung gefunden ist.
196:        IndWoh1 = 1
            ' Rows 1 to 500 are scanned. A zero in column 1001 marks an unused row, and a row
            ' matches only if both key columns equal the flat's numbers. For example, keys 3 and 2
            ' match only a row with 3 in column 1001 and 2 in column 1002. The scan does not stop
            ' at a match, so a second matching row would also be listed.
            Do
197:            If TWohZalSatzNr(IndWoh1, 1001) = 0 Then GoTo nxtWoh
                If TWohZalSatzNr(IndWoh1, 1001) <> ZEhtNr1 Or TWohZalSatzNr(IndWoh1, 1002) <> ZEhtNr2 Then GoTo nxtWoh

                ' Wohnung gefunden, alle Zahlungen der Wohnung anzeigen.
198:            For IndZal = 1 To 1000
                    ' Slots holding 0 are skipped rather than ending the loop, so a payment list
                    ' may have gaps between used slots.
                    HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
200:                If HZalSatzNr = 0 Then GoTo nxtZal
                    ' The payment file is opened, the record HZalSatzNr is read into the H
                    ' variables, and the file is closed again for every single record.
                    Call SubZal6Open()
                    Call SubZal6GetH()
                    FileClose(DNr6Zal)
                    ' Records with status code "ZAL60" are never listed.
                    If HZalSKZ = "ZAL60" Then GoTo nxtZal
                    HZalDatumDate = HZalDat
                    HZalAbMoDate = HZalAbMo
                    ' With the date option the payment date must lie inside the entered range, and
                    ' with the month option the accounting month must. Both bounds are inclusive,
                    ' so a payment dated exactly on the "bis" date is kept. If neither option is
                    ' checked, every record that is not ZAL60 passes.
                    If RadioAuslDatum.Checked = True Then
                        If HZalDatumDate < HEingabeDatumVonDate Then GoTo nxtZal
                        If HZalDatumDate > HEingabeDatumBisDate Then GoTo nxtZal
                    End If
                    If RadioAuslAbMo.Checked = True Then
                        If HZalAbMoDate < HEingabeAbMoVonDate Then GoTo nxtZal
                        If HZalAbMoDate > HEingabeAbMoBisDate Then GoTo nxtZal
                    End If
                    ' Only records that pass every check above become a display row.
                    Call SubListViewAufbauEineBuchung()
nxtZal:
                Next IndZal
nxtWoh:
                IndWoh1 = IndWoh1 + 1
            Loop Until IndWoh1 > 500
        Next LVItemEhtNr


240:	Call SubListViewAufbauSummenzeile()

		' Sorting starts at column state 0, and the arrow in HPfeilSortAuf is appended to the
		' header of column 3 to mark ascending order.
		HSortSpalte = 0
		ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
		ListViewAnzeige.Columns(3).Text = ListViewAnzeige.Columns(3).Text & HPfeilSortAuf
		Me.Cursor = System.Windows.Forms.Cursors.Default

		Exit Sub
' FileClose without arguments closes every file opened with FileOpen, and End then terminates the
' whole application, not only this form.
Err_: 
		HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAufbauEinMieter !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
		Call SubFehlermeldung()
		FileClose()
		End

	End Sub


    ''' <summary>
    ''' The preview window is placed at 10,10 with the stored width and height; printing happens
    ''' only if the dialog returns OK.
    ''' </summary>
    Public Sub Druckvorschau_Click(eventSender As Object, eventArgs As EventArgs) Handles Druckvorschau.Click
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)

        If PrintPreviewDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' HDruZ2 is set to 0 before each print run, so every run starts from the same counter
            ' value.
            HDruZ2 = 0
            PrintDocument1.Print()
        End If
    End Sub
    ''' <summary>
    ''' Same print path as the preview, but the user may choose a selection, a page range or
    ''' printing to a file.
    ''' </summary>
    Public Sub Drucken_Click(eventSender As Object, eventArgs As EventArgs) Handles Drucken.Click
        On Error GoTo Err_

122:    PrintDialog1.Document = PrintDocument1
        PrintDialog1.AllowSelection = True
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSomePages = True
        If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' Reset to 0 for the same reason as in the preview handler.
            HDruZ2 = 0
            PrintDocument1.Print()
        End If

        Exit Sub
Err_: 
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        Call SubFehlermeldung()
        FileClose()
        End

    End Sub

	Public Sub MnuAuslEnde_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAuslEnde.Click
		' All open files are closed before leaving, so no file handle stays open behind a closed
		' form.
		FileClose()
        Me.Close()
		
	End Sub
	
	Public Sub MnuAuslLoe_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAuslLoe.Click
		
		Call SubAuslLoe()
		
	End Sub
	
    ''' <summary>
    ''' CheckedChanged fires both for the button being unchecked and for the one being checked;
    ''' testing Checked makes the list rebuild only once, for the new choice. Checked is read
    ''' late-bound on the Object sender, which Option Strict Off permits.
    ''' </summary>
    Private Sub RadioAuslAlleHaus_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles RadioAuslAlleHaus.CheckedChanged

        If eventSender.Checked Then
            Call SubListViewAufbauStart()
        End If

    End Sub

    Private Sub RadioAuslEineEht_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles RadioAuslEineEht.CheckedChanged

        If eventSender.Checked Then
            Call SubListViewAufbauStart()
        End If

    End Sub

    ''' <summary>
    ''' Navigation pattern used by most menu entries: close files, close this form, then show the
    ''' target form.
    ''' </summary>
    Public Sub MnuStObj_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuStObj.Click
        FileClose()
        Me.Close()
        H5PObj1.Show()

    End Sub

    Public Sub MnuStVKto_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuStVKto.Click
        FileClose()
        Me.Close()
        H5PVKto1.Show()

    End Sub

    ''' <summary>
    ''' Forms that need master data first check Haus6Start's house list and stay on this form if it
    ''' is empty.
    ''' </summary>
    Public Sub MnuStEht_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuStEht.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PEht1.Show()

    End Sub

    Private Sub MnuStAnw_Click(sender As Object, e As EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        H5PAnw.Show()
    End Sub

    Public Sub MnuStAnz_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuStAnz.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PAnzSt.Show()

    End Sub
	
    Public Sub MnuStTermigO_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuStTermigO.Click
		
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PTermigO.Show()
		
	End Sub
	
    Public Sub MnuStWordgO_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuStWordgO.Click
		
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PWordgO.Show()

    End Sub

    ''' <summary>
    ''' This entry only shows the message when no house exists; otherwise it does nothing.
    ''' </summary>
    Private Sub MnuBuch_Click(sender As Object, e As EventArgs) Handles MnuBuch.Click

        On Error GoTo Err_
112:    If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If

        Exit Sub
Err_:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuBuch !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        Call SubFehlermeldung()
        FileClose()
        End
    End Sub

    Private Sub MnuBuchSolla_Click(sender As Object, e As EventArgs) Handles MnuBuchSolla.Click

        FileClose()
        Me.Close()
        H5PSolla.Show()

    End Sub

    Private Sub MnuBuchSollO_Click(sender As Object, e As EventArgs) Handles MnuBuchSollO.Click
        FileClose()
        Me.Close()
        H5PSollO.Show()
    End Sub

    Public Sub MnuBuchSollm_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuBuchSollm.Click

        FileClose()
        Me.Close()
        H5PSollm.Show()

    End Sub

    Public Sub MnuBuchZahl_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuBuchZahl.Click

        FileClose()
        Me.Close()
        H5PZahl.Show()

    End Sub

    Public Sub MnuBuchLoe_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuBuchLoe.Click

        FileClose()
        Me.Close()
        H5PBuLoe.Show()

    End Sub

    ''' <summary>
    ''' Like MnuBuch_Click, only the house check with no further action.
    ''' </summary>
    Public Sub MnuAus_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAus.Click
        On Error GoTo Err_

111:    If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If

        Exit Sub
Err_:
        HSubFehlerText1 = "Fehler in MnuAus" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        Call SubFehlermeldung()
        FileClose()
        End
    End Sub
	
    Public Sub MnuAusJour_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAusJour.Click

        FileClose()
        Me.Close()
        H5PJour.Show()

    End Sub

    Public Sub MnuAusEinzM_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAusEinzM.Click
        FileClose()
        Me.Close()
        H5PEinzM.Show()

    End Sub

    ''' <summary>
    ''' Choosing this program's own entry shows an information message and keeps the form open.
    ''' </summary>
    Public Sub MnuAusAusl_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAusAusl.Click
        MsgBox("Sie befinden sich bereits im Programm:" & vbNewLine & HProgBez, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, HProgBez)


    End Sub

    Public Sub MnuAusKaut_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAusKaut.Click
        FileClose()
        Me.Close()
        H5PKaut.Show()

    End Sub
    Public Sub MnuAusObjAu_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Me.Close()
        H5PObjAu.Show()

    End Sub

    Public Sub MnuAusEinUeb_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAusEinUeb.Click

        FileClose()
        Me.Close()
        H5PEinUeb.Show()

    End Sub
    Public Sub MnuAusVorSt_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Me.Close()
        H5PVorSt.Show()

    End Sub

    Public Sub MnuAusMWSt_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAusMWSt.Click
        FileClose()
        Me.Close()
        H5PMwSt.Show()

    End Sub
    Public Sub MnuAusSaldogO_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAusSaldogO.Click
        FileClose()
        Me.Close()
        H5PSaldogO.Show()

    End Sub
	
    Public Sub MnuAusSaldoaO_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAusSaldoaO.Click

        FileClose()
        Me.Close()
        H5PSaldoaO.Show()

    End Sub

    Public Sub MnuAusMahn_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAusMahn.Click

        FileClose()
        Me.Close()
        H5PMahn.Show()

    End Sub
    ''' <summary>
    ''' Same house check without any further action.
    ''' </summary>
    Private Sub MnuAbr_Click(sender As Object, e As EventArgs) Handles MnuAbr.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
    End Sub

    Public Sub MnuAbrManA_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAbrManA.Click

        FileClose()
        Me.Close()
        H5PManA.Show()

    End Sub
    Public Sub MnuAbrAbr_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAbrAbr.Click
		
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PAbr1.Show()

    End Sub
	
    Private Sub MnuSich_Click(sender As Object, e As EventArgs) Handles MnuSich.Click

    End Sub
	
    Public Sub MnuSichSich1_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuSichSich1.Click

        FileClose()
        Me.Close()
        H5PSich1.Show()

    End Sub
	
    Public Sub MnuSichSich2_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuSichSich2.Click

        FileClose()
        Me.Close()
        H5PSich2.Show()

    End Sub

    Private Sub Druckerschrift_Click(sender As Object, e As EventArgs) Handles Druckerschrift.Click
        ' The shared mode variable HComDia1 is set to "DS" before H5PComDia1 is shown; this form
        ' stays open.
        HComDia1 = "DS"
        H5PComDia1.Show()

    End Sub
    Private Sub SeiteEinrichten_Click(sender As Object, e As EventArgs) Handles SeiteEinrichten.Click

        ' The print margins HSysDruRand* come from the system record, which must be read before
        ' the dialog is filled.
        Call SubSys6Open()
        Call SubSys6GetH()


        PageSetupDialog1.Document = PrintDocument1
        PageSetupDialog1.AllowOrientation = False
        PageSetupDialog1.AllowMargins = True
        PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False
        ' With EnableMetric the dialog shows millimetres to the user while the Margins values stay
        ' in hundredths of an inch.
        PageSetupDialog1.EnableMetric = True
        ' Margins are held in hundredths of an inch, so the stored millimetre values are
        ' multiplied by 100/25.4. For example 20 mm × 3.937 ≈ 78.7, which the integer margin
        ' rounds to 79.
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748
        If PageSetupDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' Multiplying by 0.254 turns hundredths of an inch back into millimetres. For example
            ' 79 × 0.254 = 20.066, which the integer margin rounds to 20 before it is copied into
            ' HSysDruRandLinks.
            PageSetupDialog1.PageSettings.Margins.Left = PageSetupDialog1.PageSettings.Margins.Left * 0.254
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left
            PageSetupDialog1.PageSettings.Margins.Right = PageSetupDialog1.PageSettings.Margins.Right * 0.254
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right
            PageSetupDialog1.PageSettings.Margins.Bottom = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom
            PageSetupDialog1.PageSettings.Margins.Top = PageSetupDialog1.PageSettings.Margins.Top * 0.254
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top
            ' The changed margins are written back to the system record only when the dialog was
            ' confirmed.
            Call SubSys6PutH()

        End If
        ' The system file is closed in both cases, whether or not the dialog was confirmed.
        FileClose(DNr6Sys)

    End Sub
End Class
