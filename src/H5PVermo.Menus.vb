' Menu click handlers for the H5PVermo form that send the user on to other forms, plus the form's
' print setup. Most handlers follow one pattern: FileClose releases every open file, Close shuts
' this form, and Show opens the target form. Some handlers first check whether a house is stored
' by counting the items in a ListViewObjNr list, on Haus6Start or on this form, and show a
' critical message instead of moving on. Error branches fill HSubFehlerText1, call
' SubFehlermeldung, close all files and end the whole program. The preview handler feeds
' PrintDocument1, whose BeginPrint handler resets the shared print counters and flags before each
' print pass.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports System.Math
Partial Friend Class H5PVermo
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' An empty house list on Haus6Start blocks this entry. The message then says that only
	''' entering a house under the master data is possible, and no file or form is closed.
	''' </summary>
	Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
		
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            ' Files are closed before this form closes, so the next form starts with no file
            ' numbers held open. Close comes before Show, which leaves the new form as the one the
            ' user works with.
            FileClose() 'alle Files schließen (=789 ?)
            Close()
            H5PAnzSt.Show()
        End If
		
	End Sub
	
	''' <summary>
	''' Uses the same guard and close-then-show order as MnuStAnz_Click, with H5PTermigO as the
	''' target.
	''' </summary>
	Public Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
		
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose() 'alle Files schließen (=789 ?)
            Close()
            H5PTermigO.Show()
        End If
		
	End Sub
	
	''' <summary>
	''' Uses the same guard and sequence again, leading to H5PWordgO.
	''' </summary>
	Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
		
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose() 'alle Files schließen (=789 ?)
            Close()
            H5PWordgO.Show()
        End If
		
	End Sub
	
	Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click
		
112:
        Try
            ' This check uses this form's own ListViewObjNr, not the one on Haus6Start. When items
            ' are present, the handler returns without doing anything.
            If ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

            '==== Wird bei Start mit Haus6 aus Start Form erledigt ==

            Exit Sub
        Catch ex As Exception
            ' Err().Erl supplies the numeric label shown as Fehlerzeile. After the message, all
            ' files are closed and End stops the entire application, not just this form.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuBuch !" & vbNewLine &
                              "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
	
	''' <summary>
	''' Unlike the master-data entries, the booking entries open their target form without checking
	''' for a stored house.
	''' </summary>
	Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click
		
		FileClose() 'alle Files schließen (=789 ?)
        Close()
        H5PSolla.Show()
	End Sub
	
	Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click
		
		FileClose() 'alle Files schließen (=789 ?)
        Close()
        H5PSollO.Show()
	End Sub
	
	Public Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
		
		FileClose() 'alle Files schließen (=789 ?)
        Close()
        H5PSollm.Show()
	End Sub
	
	Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
		
		FileClose() 'alle Files schließen (=789 ?)
        Close()
        H5PZahl.Show()
		
	End Sub
	
	Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
		
		FileClose() 'alle Files schließen (=789 ?)
        Close()
        H5PBuLoe.Show()
		
	End Sub
	
	Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
		
112:
        Try
            ' Uses the same empty-list guard as MnuBuch_Click. When the list is not empty, it
            ' returns without further action.
            If ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
                ' The cursor is set back to the default before returning, so the message path does
                ' not leave any other cursor in place.
                Cursor = Cursors.Default
                Exit Sub
            End If
            Exit Sub
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in H5PVermo.MnuAus" & vbNewLine &
                              "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
	
	''' <summary>
	''' Each report entry below only closes files and this form, then shows its own report form. No
	''' house check is made.
	''' </summary>
	Public Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
		
		FileClose() 'alle Files schließen 
        Close()
        H5PJour.Show()
		
	End Sub
	
	Public Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click
		FileClose() 'alle Files schließen 
		Close()
		H5PEinzM.Show()
		
	End Sub
	
	Public Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click
		
		FileClose() 'alle Files schließen 
        Close()
        H5PAusl.Show()
		
	End Sub
	
	Public Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click
		
		FileClose() 'alle Files schließen 
        Close()
        H5PKaut.Show()
		
	End Sub
	
    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
		
		FileClose() 'alle Files schließen 
        Close()
        H5PObjAu.Show()
		
	End Sub
	
	Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
		
		FileClose() 'alle Files schließen 
        Close()
        H5PEinUeb.Show()
		
	End Sub
	
	Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
		
		FileClose() 'alle Files schließen 
        Close()
        H5PVorSt.Show()
		
	End Sub
	
	Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click
		
		FileClose() 'alle Files schließen 
        Close()
        H5PMwSt.Show()
		
	End Sub
	
	Public Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
		
		FileClose() 'alle Files schließen 
        Close()
        H5PKonto.Show()
		
	End Sub
	
	Public Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click
		
		FileClose() 'alle Files schließen 
        Close()
        H5PSaldogO.Show()
		
	End Sub
	
	Public Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click
		
		FileClose() 'alle Files schließen 
        Close()
        H5PSaldoaO.Show()
		
	End Sub
	
	Public Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
		
		FileClose() 'alle Files schließen 
        Close()
        H5PMahn.Show()
		
	End Sub
	
	Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click
		
        ' The parent settlement entry only performs the empty-house check. Its sub-entries
        ' navigate on their own.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If

    End Sub
	
	''' <summary>
	''' Closes files and this form, then shows H5PManA with no house check.
	''' </summary>
	Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
		
		FileClose() 'alle Files schließen 
        Close()
        H5PManA.Show()
		
	End Sub
	
	Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
		
		FileClose() 'alle Files schließen 
        Close()
        H5PAbr1.Show()
		
	End Sub
	
	''' <summary>
	''' The backup entries use the same close-then-show sequence, without any house check.
	''' </summary>
	Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
		
		FileClose() 'alle Files schließen 
        Close()
        H5PSich1.Show()
		
	End Sub
	
	Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
		
		FileClose() 'alle Files schließen 
        Close()
        H5PSich2.Show()
		
	End Sub
	
	Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
		
		' HComDia1 is set before Show, so the value is already in place when H5PComDia1 is shown.
		HComDia1 = "DS"
        H5PComDia1.Show()
		
	End Sub
	
	Private Sub Druckvorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'von hier: http://www.mycsharp.de/wbb2/thread.php?threadid=7655		
33:
        ' The preview dialog is placed at 10,10 with the size HW900 by HH540. Building the preview
        ' runs a print pass on PrintDocument1. Only an OK result calls Print, which starts a
        ' second pass that raises BeginPrint again.
        Try
            '=== Druck ausgeben ===
            PrintPreviewDialog1.Document = PrintDocument1
            ' The dialog size comes from the shared values HW900 and HH540, not from fixed
            ' numbers.
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
            If PrintPreviewDialog1.ShowDialog = DialogResult.OK Then
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Druckvorschau !" & vbNewLine &
                              "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
	
	''' <summary>
	''' Runs at the start of every print pass, both for the preview and for the actual print.
	''' Without this reset, a second pass would continue from the page and line counts and section
	''' flags left by the first.
	''' </summary>
	Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
		
120:
        Try
            'von hier: http://www.mycsharp.de/wbb2/thread.php?threadid=7655
            '    x. Settings	

            ' = '== Parameter für Anlass je Objekt ==
            SZ = 0 ' = Zeilennummer = 0
            ' = '== weiter Druckparamter ==
            HDruZ1 = 0 ' = Seitennummer = 0
            HDruZ2 = 0 ' = Zeilennummer = 0
            ' All four HDru...JN flags start as True and both HDruZZ counters start at zero. This
            ' way every pass begins with the same flag and counter state.
            HDruBlattkopf = True
            HDruBankenJN = True
            HDruRueckstaendeJN = True
            HDruGuthabenJN = True
            HDruZZRueckstaende = 0
            HDruZZGuthaben = 0
            ' Exit Sub leaves before the Catch block, so the error handling below runs only when
            ' an exception is thrown.
            Exit Sub
        Catch ex As Exception
            ' Reports the failure with the routine name and the Erl label, then closes all files
            ' and ends the program, matching the other error branches.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1.BeginPrint !" & vbNewLine &
                              "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
	

End Class
