' Posts a debit entry for each unit of each selected house, then stamps the house record with the
' posting date and updates that house's row in the list. Before the H5PALLG2 routines are called,
' values such as H6ObjNr, HEhtSatzNr and the HZal fields are placed in H5PKonst fields, and
' results such as HObjlNKAbr and HEhtEM are read from those fields afterwards. Each record file is
' opened, used and closed again within one step. When the form closes, its house list is copied
' back to Haus6Start. Escape shrinks an enlarged list, and Return moves the focus on like Tab.
Partial Class H5PSolla
	Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Any Exit Sub inside the loop stops the whole run, so selected houses after a failing one are
  ''' not posted either.
  ''' </summary>
  Private Sub ButtonSollaStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonSollaStart.Click
    Try
10:   If ListViewObjNr.Items.Count = 0 Then Exit Sub
15:   If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

20:   For Each LVItemObjNr In ListViewObjNr.SelectedItems
        ' Column 1 of the house list holds the house number.
        If IsNumeric(LVItemObjNr.SubItems(1).Text) = False Then
          MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
          Exit Sub
        End If
        H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
        If H6ObjNr < 1 Or H6ObjNr > 999 Then
          MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
          Exit Sub
        End If

			H5PALLG2.SubObj6Open()
			H5PALLG2.SubObj6GetH()
        ' The house file is closed right away so that it can be opened again for the write-back
        ' once the entries are posted.
        FileClose(H5PKonst.DNr6Obj)

40:     If IsDate(H5PKonst.HObjlNKAbr) = False Then
          MsgBox(HText1 & "Feld >letzte Abrechnung< in den Haus-Stammdaten ungültig !" & vbCrLf & "siehe Stammdaten/Häuser bearbeiten!", _
             MsgBoxStyle.Critical, H5PKonst.HProgBez)
          ' The invalid field is replaced with today's date, so the check below then blocks every
          ' start month up to the current one.
          H5PKonst.HObjlNKAbr = H5PKonst.HTagesDatumTTMMJJJJ
				End If

				' This relies on Value turning into a dd.MM.yyyy string, whose characters 4 to 10
				' give MM.yyyy, which CDate reads as the first day of that month.
				H5PKonst.HEingabeAbMoDate = CDate(Mid(DTPSollaAbMo.Value(), 4, 7))
				H5PKonst.HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(H5PKonst.HObjlNKAbr))
        ' For example, if the last settlement is 31.12 of a year, the day after it is 1.1 of the
        ' next year, so a January start month passes and a December start month is refused.
        If H5PKonst.HEingabeAbMoDate < H5PKonst.HDateHilfTTMMJJJJ Then
					' Any other HObjEM value leaves HText1 as it was.
					Select Case H5PKonst.HObjEM
						Case Is = "M"
							HText1 = H5PKonst.HTextBkOderNkVoll
						Case Is = "E"
							HText1 = "Hausgeld"
					End Select
					MsgBox(HText1 & " bereits abgerechnet zum " & H5PKonst.HObjlNKAbr & " !" & vbCrLf & _
					"siehe Stammdaten/Häuser bearbeiten!" & vbCrLf & _
					"keine Sollstellung möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
					Exit Sub
				End If

				H5PKonst.HEingabeDatumDate = CDate(Microsoft.VisualBasic.Left(DTPSollaDatum.Value(), 10))
				If IsDate(H5PKonst.HObjlSoll) Then
					' A posting date equal to the last posting date also triggers the question.
					If Not (H5PKonst.HEingabeDatumDate > CDate(HObjlSoll)) Then
						If MsgBox("Datum der letzten Sollstellung für dieses Haus =  " & H5PKonst.HObjlSoll & vbCrLf & _
							"Sollstellung für dieses Haus vornehmen ?", _
							MsgBoxStyle.Question + MsgBoxStyle.YesNo, H5PKonst.HProgBez) = MsgBoxResult.No Then
							Exit Sub
						End If
					End If
				End If

				' The last row of the unit list is never posted (the loop below stops at Count -
				' 2), so fewer than two rows means there is nothing to post.
				If ListViewAnzeigeEhtNr.Items.Count < 2 Then
					MsgBox("keine Wohnungen für die Sollstellung angezeigt !" & vbCrLf & _
					"Klicken Sie auf >" & ButtonAnzeigeNeu.Text & "<", _
					MsgBoxStyle.Information, H5PKonst.HProgBez)
					Exit Sub
				End If

				HSoAnz = 0
				For H5PKonst.IndEhtAnf = 0 To (ListViewAnzeigeEhtNr.Items.Count - 2)
152:				LVItemAnzeigeEhtNr = ListViewAnzeigeEhtNr.Items(H5PKonst.IndEhtAnf)

153:				H5PKonst.HText1 = LVItemAnzeigeEhtNr.SubItems(ListViewAnzeigeEhtNr.Columns.Count - 1).Text
					' The last column of each unit row holds the unit's record number, which
					' SubEht6GetH uses to load the unit.
					If IsNumeric(H5PKonst.HText1) = False Then
						MsgBox("Fehler HEhtSatzNr in Routine ButtonSollaStart!")
						Exit Sub
					End If
155:				H5PKonst.HEhtSatzNr = CInt(H5PKonst.HText1)

					If H5PKonst.HEhtSatzNr < 1 Then
						MsgBox("Fehler EhtSatzNr in Routine ButtonSollaStart!")
						Exit Sub
					End If


					H5PALLG2.SubEht6Open()
					H5PALLG2.SubEht6GetH()
          FileClose(H5PKonst.DNr6Eht)

160:				H5PALLG2.SubZal6Form()

					H5PKonst.HZalSKZ = "ZAL63"
					H5PKonst.HZalText1 = TxtSollaText1.Text
					H5PKonst.HZalText2 = TxtSollaText2.Text
					H5PKonst.HZalText3 = TxtSollaText3.Text
          H5PKonst.HZalEhtNr1 = H5PKonst.HEhtNr1
          H5PKonst.HZalEhtNr2 = H5PKonst.HEhtNr2

          ' For "E" units, heating is added into the ENK amount and EHz is set to zero.
          If H5PKonst.HEhtEM = "E" Then
            H5PKonst.HZalENK = H5PKonst.HEhtELNK + H5PKonst.HEhtELHz
            H5PKonst.HZalEHz = 0
            H5PKonst.HZalERueck1 = H5PKonst.HEhtELRueck1
            H5PKonst.HZalERueck2 = H5PKonst.HEhtELRueck2
            H5PKonst.HZalERueck3 = H5PKonst.HEhtELRueck3
            H5PKonst.HZalERueck4 = H5PKonst.HEhtELRueck4
          End If

          If H5PKonst.HEhtEM = "M" Then
170:					H5PKonst.HAbMoLfdMieteMMJJJJ = Mid(DTPSollaAbMo.Value(), 4, 7)
						' HAbMoLfdMieteMMJJJJ must be set to the start month, as done just above,
						' before this call fills the HEhtML values.
						H5PALLG2.SubEhtLfdMiete()
						H5PKonst.HZalMKMiete = H5PKonst.HEhtMLKMiete
						H5PKonst.HZalMGSMiete = H5PKonst.HEhtMLGSMiete
						H5PKonst.HZalMNK = H5PKonst.HEhtMLNK + H5PKonst.HEhtMLHz
						H5PKonst.HZalMHz = 0
					End If

					H5PKonst.HZalDat = Microsoft.VisualBasic.Left(DTPSollaDatum.Value(), 10)
					H5PKonst.HZalAbMo = Mid(DTPSollaAbMo.Value(), 4, 7)

					H5PALLG2.SubZal6Open()
					' The record number is the file length divided by the record length, plus one,
					' so the entry is appended: a file holding 10 records gets record 11.
					H5PKonst.HZalSatzNr = CInt(FileLen(H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & "ZAL") / H5PKonst.HZal6SatzLen + 1)

					H5PALLG2.SubZal6PutH()
					HSoAnz += 1

					FileClose(H5PKonst.DNr6Zal)

				Next

				' FileClose with no argument closes every open file.
				FileClose()

200:			HZwString1 = TxtSollaText1.Text
				' Each text is padded to a 15-character column. For example, a 5-character first
				' text gets 10 spaces before the second text is added. A text longer than its
				' column pushes the later texts to the right.
				If Len(HZwString1) < 15 Then
					HZwString1 = HZwString1 & Space(15 - Len(HZwString1))
				End If
				HZwString1 = HZwString1 & TxtSollaText2.Text
				If Len(HZwString1) < 30 Then
					HZwString1 = HZwString1 & Space(30 - Len(HZwString1))
				End If
				HZwString1 = HZwString1 & TxtSollaText3.Text
				If Len(HZwString1) < 45 Then
					HZwString1 = HZwString1 & Space(45 - Len(HZwString1))
				End If
        ' As when the list is filled, a text already in the list is not entered again.
        H5PALLG2.SubBuTextEintragen(ListViewBuTexte, HZwString1)

        HMarkierteSpalte = 0
        SubListViewBuTexteSORT()

550:		If HSoAnz > 0 Then
					' The house record is read again before HObjlSoll is changed, so the write
					' keeps its other fields. This happens only if at least one entry was posted.
					H5PALLG2.SubObj6Open()
					H5PALLG2.SubObj6GetH()
					H5PKonst.HObjlSoll = Microsoft.VisualBasic.Left(DTPSollaDatum.Value(), 10)
					H5PALLG2.SubObj6PutH()
					FileClose(H5PKonst.DNr6Obj)

570:				For H5PKonst.Z1 = 0 To (ListViewObjNr.Items.Count - 1)
						LVItemObjNr = ListViewObjNr.Items(H5PKonst.Z1)
            ' The matching row gets the new posting date in column 4, and day counts since
            ' HDate1900 and until HDate2100 in columns 9 and 15.
            If H5PKonst.H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text) Then
              LVItemObjNr.SubItems(4).Text = H5PKonst.HObjlSoll

              H5PKonst.HNumI = DateDiff(DateInterval.Day, H5PKonst.HDate1900, CDate(H5PKonst.HObjlSoll))
              LVItemObjNr.SubItems(9).Text = H5PALLG2.FunNumDru60(H5PKonst.HNumI)
              H5PKonst.HNumI = DateDiff(DateInterval.Day, CDate(H5PKonst.HObjlSoll), H5PKonst.HDate2100)
              LVItemObjNr.SubItems(15).Text = H5PALLG2.FunNumDru60(H5PKonst.HNumI)
              Exit For
            End If
          Next

          LblSollaFertig.Visible = True
          ' This label stays visible until the next key press, which hides it.
          LblSollaFertig.Text = CStr(HSoAnz) & " Sollstellungen für Haus Nr. " & H5PKonst.H6objNr & " gebucht !"
        End If
      Next


      DTPSollaDatum.Focus()

    Catch ex As Exception
      ' Err.Erl reports the most recent numeric label reached before the error. After the message,
      ' all files are closed and End stops the program.
      H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".ButtonSollaStart !" & vbCrLf & "Fehlerzeile = " & Err.Erl
      H5PALLG2.SubFehlermeldung()
      FileClose()
      End
    End Try

    End Sub

  Private Sub H5PSolla_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    Try
		FileClose()

200:  Haus6Start.ListViewObjNr.Items.Clear()
      ' The sorter is removed before rows are added, so the rows keep this form's order and the
      ' row indexes line up for the selection copy below.
      Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing

      For H5PKonst.Z1 = 0 To (ListViewObjNr.Columns.Count - 1)
        Haus6Start.ListViewObjNr.Columns(H5PKonst.Z1).Text = ListViewObjNr.Columns(H5PKonst.Z1).Text
      Next

222:  For H5PKonst.Z1 = 0 To (ListViewObjNr.Items.Count - 1)
        LVItemObjNr = ListViewObjNr.Items(H5PKonst.Z1)
			H5PKonst.HText1 = LVItemObjNr.SubItems(0).Text
224:    Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(H5PKonst.HText1)
        For H5PKonst.Z2 = 1 To (ListViewObjNr.Columns.Count - 1)
          LVItemObjNr = ListViewObjNr.Items(H5PKonst.Z1)
226:      H5PKonst.HText1 = LVItemObjNr.SubItems(H5PKonst.Z2).Text
228:      Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HText1)
        Next
      Next

230:  For Each LVItemObjNr In ListViewObjNr.SelectedItems
        ' The same index is used in both lists, which works only because the rows were added in
        ' the same order.
        Haus6Start.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
      Next

    Catch ex As Exception
      H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".FormClosing !" & vbCrLf & "Fehlerzeile = " & Err.Erl
      H5PALLG2.SubFehlermeldung()
      FileClose()
      End
    End Try

	End Sub

	Private Sub H5PSolla_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

111:
    Try
		LblSollaFertig.Visible = False

		Select Case Asc(eventArgs.KeyChar)

        Case 27 'ESC
          ' Escape first shrinks the house list if it is at full height, restores its colour and
          ' scrolls the selected row into view. Only if the house list is already small does
          ' Escape shrink the text list.
          If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
            If ListViewObjNr.SelectedItems.Count > 0 Then
310:          H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
              If H5PKonst.HListViewObjNrIndex >= 0 Then
312:            ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()
              End If
            End If
          Else
            If ListViewBuTexte.Height = HListViewBuTexteHoeheVoll Then
              ListViewBuTexte.Height = HListViewBuTexteHoeheKlein
            End If
          End If
        Case 13 'Return
          ' Return is swallowed here and sent on as Tab, so it moves the focus instead of reaching
          ' the control.
          eventArgs.KeyChar = Chr(0)
          eventArgs.Handled = True
          SendKeys.Send("{TAB}")
		End Select

    Catch ex As Exception
      H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & Err.Erl
      H5PALLG2.SubFehlermeldung()
      FileClose()
      End
    End Try

	End Sub

End Class
