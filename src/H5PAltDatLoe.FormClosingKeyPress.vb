' Manages a form for deleting old data and hands its object list back to the start form when it
' closes. SubBsFelderAkt gives every listed control the font of one shared label on Haus6Start. On
' closing, the form copies its object list (headers, rows, sub-items and selection) into the start
' form's list. KeyPress makes Escape shrink whichever list view is at full height and makes Enter
' move focus like Tab. Every handler catches any exception, reports the last line label, closes
' open files and ends the whole program.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Partial Friend Class H5PAltDatLoe
    Inherits System.Windows.Forms.Form

    Public WithEvents RadioAlteSoll As System.Windows.Forms.RadioButton
    Public WithEvents RadioEineEhtLoe As System.Windows.Forms.RadioButton
    Public WithEvents LblAnzahl As System.Windows.Forms.Label

	''' <summary>
	''' Changing the font of Haus6Start.LblBsFontFelder and calling this again restyles every listed
	''' control in one step.
	''' </summary>
	Private Sub SubBsFelderAkt()

		' Bildschirm-Felder  aktualisieren

56:
		Try
			LblAltDatLoeUeb1.Font = Haus6Start.LblBsFontFelder.Font

			ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
			ListViewBanken.Font = Haus6Start.LblBsFontFelder.Font
			ListViewEhtNr.Font = Haus6Start.LblBsFontFelder.Font

			' Frame und Radio-Buttons

			GroupAltDatLoe.Font = Haus6Start.LblBsFontFelder.Font

			RadioAlteZahl.Font = Haus6Start.LblBsFontFelder.Font
			DTPAlteZahl.Font = Haus6Start.LblBsFontFelder.Font
			LblAlteZahlHilfe.Font = Haus6Start.LblBsFontFelder.Font

			RadioAlteSoll.Font = Haus6Start.LblBsFontFelder.Font
			DTPAlteSoll.Font = Haus6Start.LblBsFontFelder.Font
			LblAlteSollHilfe.Font = Haus6Start.LblBsFontFelder.Font

			RadioEineEhtLoe.Font = Haus6Start.LblBsFontFelder.Font
			LblEineEhtLoeHilfe.Font = Haus6Start.LblBsFontFelder.Font

			ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font

			LblAnzahl.Font = Haus6Start.LblBsFontFelder.Font

		Catch ex As Exception
			' Err.Erl returns the most recent numeric line label reached, such as 56, so the
			' message only locates the failure as closely as those labels allow.
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub

	Private Sub H5PAltDatLoe_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

100:
		Try
			FileClose()

200:
			' The target list is emptied and its sorter removed before the refill, so rows keep
			' this form's order instead of being re-sorted as they are added.
			Haus6Start.ListViewObjNr.Items.Clear()

			Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing

			' Headers are copied by position, so the target list needs at least as many columns;
			' otherwise Item(Z1) throws and the catch ends the program.
			For Z1 = 0 To ListViewObjNr.Columns.Count - 1
				Haus6Start.ListViewObjNr.Columns.Item(Z1).Text = ListViewObjNr.Columns.Item(Z1).Text
			Next

222:
			For Z1 = 0 To ListViewObjNr.Items.Count - 1
				LVItemObjNr = ListViewObjNr.Items.Item(Z1)
				HText1 = LVItemObjNr.SubItems.Item(0).Text
224:
				Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)
				' Sub-item 0 is the row text already passed to Items.Add, so copying starts at 1.
				' With three columns, for example, Add(column 0) is followed by SubItems.Add for
				' columns 1 and 2.
				For Z2 = 1 To ListViewObjNr.Columns.Count - 1
					LVItemObjNr = ListViewObjNr.Items.Item(Z1)
226:
					HText1 = LVItemObjNr.SubItems.Item(Z2).Text
228:
					Haus6Start.LVItemObjNr.SubItems.Add(HText1)
				Next Z2
			Next Z1

			' Wenn eine Zeile in ListViewObjNr markiert ist, auch in Haus6Start-ListViewObjNr markieren
			' wegen Ziel-Feld-Spalte beim Finden
230:
			' The rows were copied in the same order, so an index in this list points to the same
			' row in the target list.
			For Each LVItemObjNr In ListViewObjNr.SelectedItems
				Haus6Start.ListViewObjNr.Items.Item(LVItemObjNr.Index).Selected = True
			Next

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub

	Private Sub H5PAltDatLoe_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

		' Ganz normale TAB-Funktion mit Wagenrücklauf

111:
		Try
			Select Case Asc(eventArgs.KeyChar)
				' Escape shrinks only one list per key press, and the object list is checked
				' first. A list counts as enlarged only when its height equals the full-height
				' value exactly.
				Case 27
					If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
						' Vergrößerte Objekt-Listbox wieder verkleinern
						ListViewObjNr.Height = HListViewObjNrHoeheKlein
						ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
						If ListViewObjNr.SelectedItems.Count > 0 Then
							' Index in Variable schreiben
310:
							' After shrinking, the first selected row is scrolled into view so the
							' selection stays visible in the smaller list.
							HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
							If HListViewObjNrIndex >= 0 Then
								' markieren in verkleinerter Objekt-Listbox
312:
								ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
							End If
						End If

					ElseIf ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
						' Vergrößerte Ehtnr-Listbox wieder verkleinern
						ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
						ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
						If ListViewEhtNr.SelectedItems.Count > 0 Then
							' Index in Variable schreiben
410:
							HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
							If HListViewEhtNrIndex >= 0 Then
								' markieren in verkleinerter Ehtnr-Listbox
412:
								ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
							End If
						End If
					End If

				Case 13
					' Ganz normale TAB-Funktion mit Wagenrücklauf
					eventArgs.KeyChar = Chr(0)
					eventArgs.Handled = True
					System.Windows.Forms.SendKeys.Send("{TAB}")

			End Select

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			End
		End Try
	End Sub
End Class
