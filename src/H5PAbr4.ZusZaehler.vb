' Fills the shared ListViewZus with meter readings for every unit listed in ListViewEhtNr.
' HAnzeigeZusZaehler selects the view: one meter (1 to 5) or a group of three consecutive meters
' (123, 234 or 345). Both routines walk ListViewEhtNr in order and take the record number from its
' eighth column. They load that unit's record through SubEht6Open and SubEht6GetH into the shared
' HEht fields, then close the file before adding the row. Each consumption is end reading minus
' start reading and is summed into a closing Summe row whose hidden first column holds
' HZwSortEndeString. A runtime error reports the last numeric label passed, closes all files and
' ends the application.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.DateAndTime
Partial Friend Class H5PAbr4
	Inherits System.Windows.Forms.Form
	
	
	
	
	''' <summary>
	''' Single-meter list: builds nine columns so each unit row shows the chosen meter's label,
	''' meter number, start, end and consumption, followed by one sum row.
	''' </summary>
	Private Sub SubAbr4ZusZaehler15()
		
		' Any error jumps to MyErrorHandler, which stops the program instead of returning to the
		' caller.
		On Error GoTo MyErrorHandler

		LblListViewZus.Visible = True
		LblListViewZus.BringToFront()
		LblListViewZus.Text = "Liste der Zählerstände"
		ButtonListViewZusEnde.Visible = True
		ButtonListViewZusEnde.BringToFront()
		ListViewZus.Visible = True
		ListViewZus.BringToFront()
		
		ListViewZus.Columns.Clear()
		
		' The zero-width first column is hidden; it takes the item text, which for unit rows
		' repeats the Woh. value and for the sum row carries HZwSortEndeString.
		ListViewZus.Columns.Add("", 0)
		
		ListViewZus.Columns.Add("Woh.",(HW57), HorizontalAlignment.Center)
		ListViewZus.Columns.Add("Alpha-Code",(HW111), HorizontalAlignment.Left)
		ListViewZus.Columns.Add("Lage",(HW126), HorizontalAlignment.Left)
		ListViewZus.Columns.Add("Zählerbez.",(HW90), HorizontalAlignment.Left)
		ListViewZus.Columns.Add("Zähler Nr.",(HW111), HorizontalAlignment.Left)
		ListViewZus.Columns.Add("Anfang",(HW105), HorizontalAlignment.Right)
		ListViewZus.Columns.Add("Endstand",(HW105), HorizontalAlignment.Right)
		ListViewZus.Columns.Add("Verbrauch",(HW90), HorizontalAlignment.Right)
		
		ListViewZus.Items.Clear()
		' No sorter is attached, so rows keep the order of ListViewEhtNr and the sum row stays
		' last.
		ListViewZus.ListViewItemSorter = Nothing
        ' Only the accumulator matching HAnzeigeZusZaehler grows below; resetting all five keeps
        ' totals from an earlier call out of this one.
        Hilf1 = 0
        Hilf2 = 0
        Hilf3 = 0
        Hilf4 = 0
        Hilf5 = 0
		
		HText1 = "Liste der Zählerstände "
		
		' Replaces the plain heading set above with the chosen meter's label in upper case; for
		' any other value the plain heading remains.
		Select Case HAnzeigeZusZaehler
			
			Case 1
				LblListViewZus.Text = HText1 & UCase(HObjKBezZ1)
			Case 2
				LblListViewZus.Text = HText1 & UCase(HObjKBezZ2)
			Case 3
				LblListViewZus.Text = HText1 & UCase(HObjKBezZ3)
			Case 4
				LblListViewZus.Text = HText1 & UCase(HObjKBezZ4)
			Case 5
				LblListViewZus.Text = HText1 & UCase(HObjKBezZ5)
		End Select
		
120:
		' Err.Erl in the handler reports the last numeric label passed: 122 for an error inside
		' the loop, 120 just before it, 0 before label 120.
		For IndEhtAnf = 0 To ListViewEhtNr.Items.Count - 1
			
122:
			LVItemEhtNr = ListViewEhtNr.Items.Item(IndEhtAnf)
			' Index 7 is the eighth column of ListViewEhtNr and must hold the unit's record
			' number; a non-numeric value stops the listing with only the rows added so far.
			HText1 = LVItemEhtNr.SubItems.Item(7).Text
			If Not IsNumeric(HText1) Then
				MsgBox("Fehler In SubAbr4ZusZaehler15, falsche EhtSatzNr!")
				Exit Sub
			End If
			' CInt rounds, so a text such as 12.6 passes IsNumeric and selects record 13.
			HEhtSatzNr = CInt(HText1)
			' The data file is opened and closed once per row; HEhtSatzNr has to be set first,
			' since the HEht fields used below are read after this call.
			Call SubEht6Open()
			Call SubEht6GetH()
			FileClose(DNr6Eht)
			HFunAnz1 = HEhtNr1
			HFunAnz2 = HEhtNr2
			HText1 = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
			
			' The formatted unit number goes into both the hidden item text and the Woh. column.
			LVItemZus = ListViewZus.Items.Add(HText1)
			LVItemZus.SubItems.Add(HText1)
			LVItemZus.SubItems.Add(Trim(HEhtAlphaCode))
			LVItemZus.SubItems.Add(Trim(HEhtLage))
			
			Select Case HAnzeigeZusZaehler
				
				Case 1
					LVItemZus.SubItems.Add(HObjKBezZ1)
					LVItemZus.SubItems.Add(HEhtZ1Nr)
					HNumD = HEhtZ1Anf
					LVItemZus.SubItems.Add(FunNumDru73(HNumD))
					HNumD = HEhtZ1End
					LVItemZus.SubItems.Add(FunNumDru73(HNumD))
					' Consumption is end minus start, e.g. 1250.5 - 1200 = 50.5; a lower end
					' reading gives a negative value that still enters the total.
					HNumD = HEhtZ1End - HEhtZ1Anf
					LVItemZus.SubItems.Add(FunNumDru73(HNumD))
					Hilf1 = Hilf1 + HNumD
				Case 2
					LVItemZus.SubItems.Add(HObjKBezZ2)
					LVItemZus.SubItems.Add(HEhtZ2Nr)
					HNumD = HEhtZ2Anf
					LVItemZus.SubItems.Add(FunNumDru73(HNumD))
					HNumD = HEhtZ2End
					LVItemZus.SubItems.Add(FunNumDru73(HNumD))
					HNumD = HEhtZ2End - HEhtZ2Anf
					LVItemZus.SubItems.Add(FunNumDru73(HNumD))
					Hilf2 = Hilf2 + HNumD
				Case 3
					LVItemZus.SubItems.Add(HObjKBezZ3)
					LVItemZus.SubItems.Add(HEhtZ3Nr)
					HNumD = HEhtZ3Anf
					LVItemZus.SubItems.Add(FunNumDru73(HNumD))
					HNumD = HEhtZ3End
					LVItemZus.SubItems.Add(FunNumDru73(HNumD))
					HNumD = HEhtZ3End - HEhtZ3Anf
					LVItemZus.SubItems.Add(FunNumDru73(HNumD))
					Hilf3 = Hilf3 + HNumD
				Case 4
					LVItemZus.SubItems.Add(HObjKBezZ4)
					LVItemZus.SubItems.Add(HEhtZ4Nr)
					HNumD = HEhtZ4Anf
					LVItemZus.SubItems.Add(FunNumDru73(HNumD))
					HNumD = HEhtZ4End
					LVItemZus.SubItems.Add(FunNumDru73(HNumD))
					HNumD = HEhtZ4End - HEhtZ4Anf
					LVItemZus.SubItems.Add(FunNumDru73(HNumD))
					Hilf4 = Hilf4 + HNumD
				Case 5
					LVItemZus.SubItems.Add(HObjKBezZ5)
					LVItemZus.SubItems.Add(HEhtZ5Nr)
					HNumD = HEhtZ5Anf
					LVItemZus.SubItems.Add(FunNumDru73(HNumD))
					HNumD = HEhtZ5End
					LVItemZus.SubItems.Add(FunNumDru73(HNumD))
					HNumD = HEhtZ5End - HEhtZ5Anf
					LVItemZus.SubItems.Add(FunNumDru73(HNumD))
					Hilf5 = Hilf5 + HNumD
			End Select
		Next 
		
		' Sum row: the eight subitems after the item text put Summe under Alpha-Code, blanks under
		' Lage through Endstand, and the total under Verbrauch.
		LVItemZus = ListViewZus.Items.Add(HZwSortEndeString)
		LVItemZus.BackColor = System.Drawing.Color.Gainsboro
		LVItemZus.ForeColor = System.Drawing.Color.Black
		LVItemZus.SubItems.Add("")
		LVItemZus.SubItems.Add("Summe")
		LVItemZus.SubItems.Add("")
		LVItemZus.SubItems.Add("")
		LVItemZus.SubItems.Add("")
		LVItemZus.SubItems.Add("")
		LVItemZus.SubItems.Add("")
		' Picks the one accumulator that matches the meter shown in the rows above.
		Select Case HAnzeigeZusZaehler
			Case 1
				HNumD = Hilf1
			Case 2
				HNumD = Hilf2
			Case 3
				HNumD = Hilf3
			Case 4
				HNumD = Hilf4
			Case 5
				HNumD = Hilf5
		End Select
		LVItemZus.SubItems.Add(FunNumDru73(HNumD))
		
		Me.Cursor = System.Windows.Forms.Cursors.Default
		
		Exit Sub
		
MyErrorHandler: 
		
		' After SubFehlermeldung shows the message, FileClose without arguments closes every open
		' file and End terminates the whole application.
		HSubFehlerText1 = "Fehler In der Routine " & Me.Name & ".SubAbr4ZusZaehler15 !" & vbCrLf & "Fehlerzeile = " & Err.Erl
		Call SubFehlermeldung()
		FileClose()
		
        End
		
	End Sub


    ''' <summary>
    ''' Group list: shows three consecutive meters side by side for each unit with a row total, and
    ''' puts column totals and a grand total in the sum row.
    ''' </summary>
    Private Sub SubAbr4ZusZaehlerGruppen()

        On Error GoTo MyErrorHandler

        ' Only 123, 234 and 345 are accepted; the digits name the three meters shown, and any
        ' other value leaves before the list is touched.
        Select Case HAnzeigeZusZaehler
            Case 123, 234, 345
                'OK
            Case Else
                MsgBox("falsche Vorgabe für Routine SubAbr4ZusZaehlerGruppen im Feld HAnzeigeZusZaehler")
                Exit Sub
        End Select

        ListViewZus.Columns.Clear()

        ListViewZus.Columns.Add("", 0)

        ListViewZus.Columns.Add("Woh.", HW57, HorizontalAlignment.Center)
        ListViewZus.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
        ListViewZus.Columns.Add("Lage", HW126, HorizontalAlignment.Left)

        ' The three meter columns take their headers from the meter labels in the order given by
        ' the digits, followed by Gesamt.
        Select Case HAnzeigeZusZaehler
            Case 123
                ListViewZus.Columns.Add(HObjKBezZ1, HW111, HorizontalAlignment.Right)
                ListViewZus.Columns.Add(HObjKBezZ2, HW111, HorizontalAlignment.Right)
                ListViewZus.Columns.Add(HObjKBezZ3, HW111, HorizontalAlignment.Right)
            Case 234
                ListViewZus.Columns.Add(HObjKBezZ2, HW111, HorizontalAlignment.Right)
                ListViewZus.Columns.Add(HObjKBezZ3, HW111, HorizontalAlignment.Right)
                ListViewZus.Columns.Add(HObjKBezZ4, HW111, HorizontalAlignment.Right)
            Case 345
                ListViewZus.Columns.Add(HObjKBezZ3, HW111, HorizontalAlignment.Right)
                ListViewZus.Columns.Add(HObjKBezZ4, HW111, HorizontalAlignment.Right)
                ListViewZus.Columns.Add(HObjKBezZ5, HW111, HorizontalAlignment.Right)
        End Select

        ListViewZus.Columns.Add("Gesamt", HW111, HorizontalAlignment.Right)

        ListViewZus.Items.Clear()
        ButtonListViewZusEnde.Visible = True
        ButtonListViewZusEnde.BringToFront()
        LblListViewZus.Visible = True
        LblListViewZus.BringToFront()
        ListViewZus.Visible = True
        ListViewZus.BringToFront()
        ListViewZus.ListViewItemSorter = Nothing

        ' With one As clause all five are Decimal. VerbrauSp1 to VerbrauSp3 total the first,
        ' second and third displayed meter column (for 234 these are meters 2, 3 and 4).
        ' Verbrau12345 is the grand total and Verbrauch12345 the per-row total.
        Dim VerbrauSp1, VerbrauSp2, VerbrauSp3, Verbrauch12345, Verbrau12345 As Decimal
        VerbrauSp1 = 0
        VerbrauSp2 = 0
        VerbrauSp3 = 0
        Verbrau12345 = 0

        HText1 = "Gesamtverbrauch für "

        Select Case HAnzeigeZusZaehler
            Case 123
                LblListViewZus.Text = HText1 & HObjKBezZ123
            Case 234
                LblListViewZus.Text = HText1 & HObjKBezZ234
            Case 345
                LblListViewZus.Text = HText1 & HObjKBezZ345
        End Select

120:
        For IndEhtAnf = 0 To ListViewEhtNr.Items.Count - 1

122:
            LVItemEhtNr = ListViewEhtNr.Items.Item(IndEhtAnf)
            HText1 = LVItemEhtNr.SubItems.Item(7).Text
            If Not IsNumeric(HText1) Then
                MsgBox("Fehler In SubAbr4ZusZaehler123, falsche EhtSatzNr!")
                Exit Sub
            End If
            HEhtSatzNr = CInt(HText1)
            Call SubEht6Open()
            Call SubEht6GetH()
            FileClose(DNr6Eht)
            HFunAnz1 = HEhtNr1
            HFunAnz2 = HEhtNr2
            HText1 = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

            LVItemZus = ListViewZus.Items.Add(HText1)
            LVItemZus.SubItems.Add(HText1)
            LVItemZus.SubItems.Add(Trim(HEhtAlphaCode))
            LVItemZus.SubItems.Add(Trim(HEhtLage))

            ' Reset per unit so Gesamt covers this row only; e.g. for 234 with consumptions 10.5,
            ' 4 and 1.5 the row shows 16. Each value also goes into its column total and the grand
            ' total.
            Verbrauch12345 = 0
            Select Case HAnzeigeZusZaehler
                Case 123
                    HNumD = HEhtZ1End - HEhtZ1Anf
                    LVItemZus.SubItems.Add(FunNumDru73(HNumD))
                    Verbrauch12345 = Verbrauch12345 + HNumD
                    VerbrauSp1 = VerbrauSp1 + HNumD
                    Verbrau12345 = Verbrau12345 + HNumD

                    HNumD = HEhtZ2End - HEhtZ2Anf
                    LVItemZus.SubItems.Add(FunNumDru73(HNumD))
                    Verbrauch12345 = Verbrauch12345 + HNumD
                    VerbrauSp2 = VerbrauSp2 + HNumD
                    Verbrau12345 = Verbrau12345 + HNumD

                    HNumD = HEhtZ3End - HEhtZ3Anf
                    LVItemZus.SubItems.Add(FunNumDru73(HNumD))
                    Verbrauch12345 = Verbrauch12345 + HNumD
                    VerbrauSp3 = VerbrauSp3 + HNumD
                    Verbrau12345 = Verbrau12345 + HNumD

                    HNumD = Verbrauch12345
                    LVItemZus.SubItems.Add(FunNumDru73(HNumD))

                Case 234
                    HNumD = HEhtZ2End - HEhtZ2Anf
                    LVItemZus.SubItems.Add(FunNumDru73(HNumD))
                    Verbrauch12345 = Verbrauch12345 + HNumD
                    VerbrauSp1 = VerbrauSp1 + HNumD
                    Verbrau12345 = Verbrau12345 + HNumD

                    HNumD = HEhtZ3End - HEhtZ3Anf
                    LVItemZus.SubItems.Add(FunNumDru73(HNumD))
                    Verbrauch12345 = Verbrauch12345 + HNumD
                    VerbrauSp2 = VerbrauSp2 + HNumD
                    Verbrau12345 = Verbrau12345 + HNumD

                    HNumD = HEhtZ4End - HEhtZ4Anf
                    LVItemZus.SubItems.Add(FunNumDru73(HNumD))
                    Verbrauch12345 = Verbrauch12345 + HNumD
                    VerbrauSp3 = VerbrauSp3 + HNumD
                    Verbrau12345 = Verbrau12345 + HNumD

                    HNumD = Verbrauch12345
                    LVItemZus.SubItems.Add(FunNumDru73(HNumD))

                Case 345
                    HNumD = HEhtZ3End - HEhtZ3Anf
                    LVItemZus.SubItems.Add(FunNumDru73(HNumD))
                    Verbrauch12345 = Verbrauch12345 + HNumD
                    VerbrauSp1 = VerbrauSp1 + HNumD
                    Verbrau12345 = Verbrau12345 + HNumD

                    HNumD = HEhtZ4End - HEhtZ4Anf
                    LVItemZus.SubItems.Add(FunNumDru73(HNumD))
                    Verbrauch12345 = Verbrauch12345 + HNumD
                    VerbrauSp2 = VerbrauSp2 + HNumD
                    Verbrau12345 = Verbrau12345 + HNumD

                    HNumD = HEhtZ5End - HEhtZ5Anf
                    LVItemZus.SubItems.Add(FunNumDru73(HNumD))
                    Verbrauch12345 = Verbrauch12345 + HNumD
                    VerbrauSp3 = VerbrauSp3 + HNumD
                    Verbrau12345 = Verbrau12345 + HNumD

                    HNumD = Verbrauch12345
                    LVItemZus.SubItems.Add(FunNumDru73(HNumD))

            End Select

        Next

        ' Sum row: after an empty Woh. cell, Summe and an empty Lage cell, the three column totals
        ' and the grand total line up under the meter and Gesamt columns; the grand total equals
        ' the sum of the three column totals.
        LVItemZus = ListViewZus.Items.Add(HZwSortEndeString)
        LVItemZus.BackColor = System.Drawing.Color.WhiteSmoke
        LVItemZus.ForeColor = System.Drawing.Color.Black
        LVItemZus.SubItems.Add("")
        LVItemZus.SubItems.Add("Summe")
        LVItemZus.SubItems.Add("")
        HNumD = VerbrauSp1
        LVItemZus.SubItems.Add(FunNumDru73(HNumD))
        HNumD = VerbrauSp2
        LVItemZus.SubItems.Add(FunNumDru73(HNumD))
        HNumD = VerbrauSp3
        LVItemZus.SubItems.Add(FunNumDru73(HNumD))
        HNumD = Verbrau12345
        LVItemZus.SubItems.Add(FunNumDru73(HNumD))

        ' HSortSpalte gets its value before the assignment, because assigning ListViewItemSorter
        ' makes the ListView sort right away; unlike the single-meter list, this one ends up
        ' sorted.
        HSortSpalte = 0
        ListViewZus.ListViewItemSorter = New CompareByColumnA

        Me.Cursor = System.Windows.Forms.Cursors.Default

        Exit Sub

MyErrorHandler:

        ' Same stop-on-error path as the single-meter routine: message, close all files, end the
        ' application.
        HSubFehlerText1 = "Fehler In der Routine " & Me.Name & ".SubAbr4ZusZaehlerGruppen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        Call SubFehlermeldung()
        FileClose()

        End

    End Sub


End Class
