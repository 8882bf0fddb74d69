' Handles the menu, list-view and button events of the H5PWordgO form. ListViewObjNr lists houses:
' selecting rows marks them, checks each house number and rebuilds ListViewAnzeige through
' SubListViewAnzeigeAufbau, which the two radio buttons also call. A column click on either list
' sets the shared HSortSpalte, installs a new CompareByColumnA sorter and moves the sort arrow to
' the clicked header. Menu items close open files and this form before showing another form. Hover
' and focus handlers take their colours from labels on Haus6Start, and guarded handlers report
' errors through HSubFehlerText1 and SubFehlermeldung before ending the application.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PWordgO
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Uses the row count of the house list on Haus6Start as the test for whether any house has
	''' been saved yet.
	''' </summary>
	Private Sub MnuAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbr.Click

		If Haus6Start.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
			Exit Sub
        Else
        End If

	End Sub
	
	
	
	''' <summary>
	''' Menu navigation follows one order: FileClose() with no arguments closes every file opened
	''' with FileOpen, then this form closes, then the target form is shown.
	''' </summary>
	Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
		
		FileClose()
		Me.Close()
		H5PManA.Show()
		
	End Sub
	
	''' <summary>
	''' Refuses to open the billing form while Haus6Start lists no house, so H5PAbr1 is only reached
	''' when at least one house is saved.
	''' </summary>
	Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
		'Aufruf Abrechnung
		If Haus6Start.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
			Exit Sub
		End If
		
		FileClose()
		Me.Close()
		H5PAbr1.Show()
	End Sub
	
	Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
		
		FileClose()
		Me.Close()
        H5PSich1.Show()
		
	End Sub
	
	Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
		
		FileClose()
		Me.Close()
        H5PSich2.Show()
		
	End Sub
	
	Private Sub MnuBuchSollKaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
		
		FileClose()
		Me.Close()
        H5PSollKaut.Show()
		
	End Sub
	
	
	''' <summary>
	''' Sorts the house list by header click. Column 0 holds only the selection marker and is never
	''' sorted. Only columns 1 to 3 react; any other column leaves the headers unchanged.
	''' </summary>
	Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick


        Try

            If e.Column = 0 Then Exit Sub


            'auf volle Anzeige, wenn mehr als 10 Einträge
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ' Expands the list to full height before sorting so that a long list shows all its
                ' rows; ListViewObjNr_Click and ListViewObjNr_Leave shrink it again.
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

            ' The last header character is the sort arrow, if one is present. Splitting it off
            ' lets each case test the current direction and rebuild the caption with the opposite
            ' arrow.
            HColTextGes = Me.ListViewObjNr.Columns(e.Column).Text
            HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
            HColZeichenRechts = VB.Right(HColTextGes, 1)

            ' Each column alternates between two HSortSpalte codes. Example for column 1: a header
            ' ending in HPfeilSortAuf gives code 6 and switches the arrow to HPfeilSortAb. A
            ' header ending in HPfeilSortAb gives code 1 and switches back to HPfeilSortAuf. A
            ' header without an arrow also gives code 1 and gains HPfeilSortAuf. HSortSpalte is
            ' assigned before the sorter because setting ListViewItemSorter sorts the list at
            ' once.
            Select Case e.Column
                Case 1
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 6
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 1
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 1
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 2
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 11
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 19
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 19
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 3
                    Select Case HColZeichenRechts
                        Case Is = HPfeilSortAuf
                            HSortSpalte = 14
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case Is = HPfeilSortAb
                            HSortSpalte = 3
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 3
                            Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select

                Case Else
                    Exit Sub
            End Select


            ' Strips a trailing arrow from every header so that at most one column shows a
            ' direction. The clicked header is rewritten afterwards from HColTextGes, which was
            ' computed before this loop.
            For Z1 = 0 To Me.ListViewObjNr.Columns.Count - 1
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next

            'neue Spaltenbeschriftung
            ListViewObjNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception

            ' Any failure, for example an empty header whose shortened length is negative, is
            ' reported through SubFehlermeldung. After that, open files are closed and End stops
            ' the whole application.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNrColumnClick !" & vbCrLf & _
                           "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try


    End Sub

	''' <summary>
	''' Runs on every selection change, so it also fires when rows are deselected. The early exits
	''' keep ListViewAnzeige untouched when nothing is selected.
	''' </summary>
	Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged

        Try

            If ListViewObjNr.Items.Count = 0 Then Exit Sub
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

            ' Writes "►" into the first cell of each selected row and clears that cell in every
            ' other row, so the marker always mirrors the current selection.
            For Each LVItemObjNr In ListViewObjNr.Items
                With LVItemObjNr

                    If LVItemObjNr.Selected = False Then
                        LVItemObjNr.SubItems(0).Text = Nothing
                    Else
                        LVItemObjNr.SubItems(0).Text = "►"
                    End If
                End With
            Next

            ' Cleared once before the loop so that entries built for all selected houses
            ' accumulate instead of replacing each other.
            ListViewAnzeige.Items.Clear()

            For Each LVItemObjNr In ListViewObjNr.SelectedItems

                ' Sets the house number that SubListViewAnzeigeAufbau works with, one selected row
                ' at a time. A non-numeric cell makes CShort throw, and the Catch block below
                ' handles it.
                H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
                ' Numbers outside 1 to 999 stop the loop with a message. Houses processed before
                ' that point stay in ListViewAnzeige.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
                    Exit Sub
                End If

                SubListViewAnzeigeAufbau()
            Next

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.SelectedIndexChanged !" & vbCrLf & _
                           "Fehlerzeile = " & Err.Erl.ToString
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub


    ''' <summary>
    ''' Both transfer buttons only delegate; the transfer logic lives in SubUebergabeAlleEht and
    ''' SubUebergabeMarkierteEht.
    ''' </summary>
    Private Sub ButtonUebergabeAlleEht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUebergabeAlleEht.Click

		SubUebergabeAlleEht()
		
	End Sub
	
	Private Sub ButtonUebergabeMarkierteEht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUebergabeMarkierteEht.Click
		
		SubUebergabeMarkierteEht()
		
	End Sub
	
	''' <summary>
	''' CheckedChanged also fires on the radio button that becomes unchecked. Testing Checked makes
	''' the display rebuild only once per switch, from the newly selected option.
	''' </summary>
	Private Sub RadioWordgOAkt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioWordgOAkt.CheckedChanged
		
		If RadioWordgOAkt.Checked Then
			SubListViewAnzeigeAufbau()

		End If
	End Sub
	
	Private Sub RadioWordgOAlle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioWordgOAlle.CheckedChanged
		
		If RadioWordgOAlle.Checked Then
			SubListViewAnzeigeAufbau()

		End If
	End Sub
	
	''' <summary>
	''' Same arrow-toggle scheme as the house list, applied to ListViewAnzeige with its own codes.
	''' Column 1 alternates between 0 and 4 and column 2 between 2 and 5; a header without an arrow
	''' starts at 0 or 2.
	''' </summary>
	Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick


		Try
			
			HColTextGes = Me.ListViewAnzeige.Columns(e.Column).Text
			HColTextOhneSortPfeil = VB.Left(HColTextGes,  Len(HColTextGes) - 1)
			HColZeichenRechts  = VB.Right(HColTextGes,  1)
			
			' Column 0 falls into Case Else here, so only columns 1 and 2 can be sorted.
			Select Case e.Column
				Case 1
					Select Case HColZeichenRechts
						Case Is = HPfeilSortAuf
							HSortSpalte = 4
							Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
							HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
						Case Is = HPfeilSortAb
							HSortSpalte = 0
							Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
							HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
						Case Else
							HSortSpalte = 0
							Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
							HColTextGes = HColTextGes & HPfeilSortAuf
					End Select
				Case 2
					Select Case HColZeichenRechts
						Case Is = HPfeilSortAuf
							HSortSpalte = 5
							Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
							HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
						Case Is = HPfeilSortAb
							HSortSpalte = 2
							Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
							HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
						Case Else
							HSortSpalte = 2
							Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
							HColTextGes = HColTextGes & HPfeilSortAuf
					End Select
				Case Else
					Exit Sub
			End Select

			
			' Removes the arrow from all ListViewAnzeige headers before the clicked one receives
			' its new caption, so that only one header shows an arrow.
			For Z1 = 0 To Me.ListViewAnzeige.Columns.Count - 1
				HSortSpalte1 = ListViewAnzeige.Columns(Z1).Text
				HSortSpalte2 = VB.Right(HSortSpalte1, 1)
				If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
					HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) -1)
					ListViewAnzeige.Columns(Z1).Text = HSortSpalte1
				End If
			Next Z1
			
			'neue Spaltenbeschriftung
			ListViewAnzeige.Columns(e.Column).Text = HColTextGes
			
		Catch 
			
			 HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewAnzeigeColumnClick !" & vbCrLf & _
							"Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End 
			
		End Try
		

		
	End Sub
	
	Private Sub MnuAbrWPla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbrWPla.Click
		
		FileClose()
		Me.Close()
		H5PWPla1.Show()
		
	End Sub
	

	''' <summary>
	''' Hover colours for buttons, radio buttons and lists are read from LblColorEnter and
	''' LblColorLeave on Haus6Start, so a colour change there applies here without code changes.
	''' </summary>
	Private Sub ButtonUebergabeAlleEht_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUebergabeAlleEht.MouseEnter

		ButtonUebergabeAlleEht.BackColor = Haus6Start.LblColorEnter.BackColor

	End Sub

	Private Sub ButtonUebergabeAlleEht_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUebergabeAlleEht.MouseLeave

		ButtonUebergabeAlleEht.BackColor = Haus6Start.LblColorLeave.BackColor

	End Sub

	Private Sub ButtonUebergabeMarkierteEht_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUebergabeMarkierteEht.MouseEnter

		ButtonUebergabeMarkierteEht.BackColor = Haus6Start.LblColorEnter.BackColor

	End Sub

	Private Sub ButtonUebergabeMarkierteEht_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUebergabeMarkierteEht.MouseLeave

		ButtonUebergabeMarkierteEht.BackColor = Haus6Start.LblColorLeave.BackColor

	End Sub

	Private Sub RadioWordgOAkt_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioWordgOAkt.MouseEnter

		RadioWordgOAkt.BackColor = Haus6Start.LblColorEnter.BackColor

	End Sub

	Private Sub RadioWordgOAlle_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioWordgOAlle.MouseEnter

		RadioWordgOAlle.BackColor = Haus6Start.LblColorEnter.BackColor

	End Sub

	Private Sub RadioWordgOAkt_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioWordgOAkt.MouseLeave

		RadioWordgOAkt.BackColor = Haus6Start.LblColorLeave.BackColor

	End Sub

	Private Sub RadioWordgOAlle_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioWordgOAlle.MouseLeave

		RadioWordgOAlle.BackColor = Haus6Start.LblColorLeave.BackColor

	End Sub

	''' <summary>
	''' Hands the current house number and the caller tag "WordgO" to H5PObj1Anz through shared
	''' variables. This form is disabled while the other form is shown, which blocks input here in
	''' the meantime.
	''' </summary>
	Private Sub MnuAnzStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click

		HUebergabeObjNr = H6ObjNr
		HAufrufObj1Anz = "WordgO"
		Me.Enabled = False
		H5PObj1Anz.Show()

    End Sub

	Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click


		Try

			' Haus6Start.SubBsBackColor runs first and sets the start form's colour. This form
			' then copies that colour, so the two forms match.
			Haus6Start.SubBsBackColor()

			Me.BackColor = Haus6Start.BackColor
			
			
		Catch 
		
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsBackColor !" & vbCrLf & _
							"Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End 
			
		End Try
		
		
	End Sub
	
	Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click


		Try
			
			' Updates the field font held by Haus6Start, then SubBsFelderAkt applies it to this
			' form's fields.
			Haus6Start.SubBsSchriftFelder()

			SubBsFelderAkt()
			
			
		Catch 
		
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontFelder !" & vbCrLf & _
							"Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End 
			
		End Try
		
		
	End Sub
	
	Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click


		Try
			
			' Both menu strips take the font stored in Haus6Start.LblBsFontMenus after
			' SubBsSchriftMenus has set it.
			Haus6Start.SubBsSchriftMenus()
			
			MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
			MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
			
			
		Catch 
		
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontMenus !" & vbCrLf & _
							"Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End 
			
		End Try
		
		
	End Sub
	
	''' <summary>
	''' A click toggles the list height. At full height it shrinks to the small height and scrolls
	''' the first selected row into view. At small height it expands only when the row count exceeds
	''' HListViewObjNrMaxAnz.
	''' </summary>
	Private Sub ListViewObjNr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click

		Try
			
			If Me.ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
				Me.ListViewObjNr.Height = HListViewObjNrHoeheKlein
				If ListViewObjNr.SelectedItems.Count > 0 Then
					' SelectedIndices is read only after the SelectedItems count check, so Item(0)
					' exists.
					HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
					If HListViewObjNrIndex >= 0 Then
						ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
					End If
				End If
				ListViewObjNr.BringToFront()
			Else
				If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
					Me.ListViewObjNr.Height = HListViewObjNrHoeheVoll
					Me.ListViewObjNr.BringToFront()
				End If
			End If
			

		Catch 
			
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Click !" & vbCrLf & _
							"Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End 
			
		End Try
		
	End Sub
	
	''' <summary>
	''' Leaving the list always returns it to the small height and keeps the selected house visible.
	''' The leave colour is also restored here, because focus can move away without a MouseLeave
	''' event.
	''' </summary>
	Private Sub ListViewObjNr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave

		Try
			
			Me.ListViewObjNr.Height = HListViewObjNrHoeheKlein
			
			If ListViewObjNr.SelectedItems.Count > 0 Then
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                If HListViewObjNrIndex >= 0 Then
                    ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
                End If
			End If
			
			ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor

		Catch 
			
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Leave !" & vbCrLf & _
							"Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End 
			
		End Try
		
	End Sub
	
	
	Private Sub ListViewObjNr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
		
		ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
		
	End Sub
	
	Private Sub ListViewObjNr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
		
		ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
		
	End Sub
	
	''' <summary>
	''' Gaining focus uses the same highlight colour as hovering, so keyboard and mouse entry look
	''' alike.
	''' </summary>
	Private Sub ListViewObjNr_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
		
		ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
		
	End Sub
	
	''' <summary>
	''' ListViewAnzeige is only recoloured on entry; no leave handler for it appears in this class.
	''' </summary>
	Private Sub ListViewAnzeige_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseEnter
		
		ListViewAnzeige.BackColor = Haus6Start.LblColorEnter.BackColor
		
	End Sub
	
End Class
