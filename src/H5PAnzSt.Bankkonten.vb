' Lists the bank details of every unit record of the house chosen in ListViewObjNr in the
' ListViewAnzeige grid. SubAnzStBankkonten reads the house header through SubObj6GetH, then walks
' the EHT file one record at a time through SubEht6GetH, and both pass their data in shared
' H-fields rather than return values. Each unit becomes three rows: the main data, the
' HEhtLastBkInh value, and a blank row. All three rows carry the same eleven zero-width sort
' columns. The CompareByColumnA sorter is attached only after filling, and any exception closes
' all files and ends the program.
Partial Class H5PAnzSt
    Inherits System.Windows.Forms.Form

#Region "H5PAnzSt - Bankkonten Wohnungen"
    Private Sub SubAnzStBankkonten()

20:     Try

            Dim Zaehler1 As Int16 = 0

            ' With no rows or no selection there is nothing to show, so the routine leaves before
            ' touching the display.
            If ListViewObjNr.Items.Count = 0 Then Exit Sub
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

            ' With a sorter attached, the ListView re-sorts while rows are added, so it is removed
            ' before filling and set again at the end.
            ListViewAnzeige.ListViewItemSorter = Nothing

            LblAnzStAnwesenheitOrtDatum.Visible = False
            TxtAnzStAnwesenheitOrtDatum.Visible = False

            GroupBoxEigentuemerGA15.Visible = False
            ButtonAnzStEigentuemerAnzNeu.Visible = False

            ' Highlights the active radio button by copying the enter colour from the Haus6Start
            ' label.
            RadioAnzStBankkonten.BackColor = Haus6Start.LblColorEnter.BackColor

            ListViewAnzeige.Items.Clear()

            ' Columns and rows are rebuilt for each selected object, so what remains displayed
            ' comes from the last one processed.
            For Each LVItemObjNr In ListViewObjNr.SelectedItems

                ' Subitem 1 holds the house number. A non-numeric text makes CShort throw, which
                ' lands in the Catch block.
                H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)

40:             If H6ObjNr < 1 Or H6ObjNr > 999 Then

                    ' Stops with a message before any data file is opened for a number outside 1
                    ' to 999.
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub

                End If

50:             Call SubObj6Open()
                ' The header is read into shared fields and the file is closed at once, so no
                ' object file stays open during the unit loop.
                Call SubObj6GetH()
                FileClose(DNr6Obj)

                HTextUeb1 = Me.RadioAnzStBankkonten.Text

                LblAnzStUeb2.Text = HTextUeb1

                HDruBlattAnfObj = True

                ListViewAnzeige.Columns.Clear()

                ' Column 0 is zero-width and receives each row's item text, the ascending unit
                ' key, so the first visible column has index 1.
                ListViewAnzeige.Columns.Add(Nothing, 0)

                ListViewAnzeige.Columns.Add("Woh.", HW75, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("Alpha-Code", HW126, HorizontalAlignment.Left)
                ListViewAnzeige.Columns.Add("Lastschr.", HW90, HorizontalAlignment.Left)
                ListViewAnzeige.Columns.Add("Bank", HW240, HorizontalAlignment.Left)
                ListViewAnzeige.Columns.Add("IBAN", HW210, HorizontalAlignment.Left)
                ListViewAnzeige.Columns.Add("BIC", HW150, HorizontalAlignment.Left)

                ' These eleven hidden columns take the sort keys added per row below, which gives
                ' 18 columns in all, indices 0 to 17. Every row must add exactly 17 subitems to
                ' match.
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)
                ListViewAnzeige.Columns.Add(Nothing, 0)

                ListViewAnzeige.Items.Clear()

                ListViewAnzeige.ListViewItemSorter = Nothing

                Call SubEht6Open()

                ' The record count is the file length divided by the record length, truncated by
                ' Int. For example, 1000 bytes at 300 bytes per record gives 3, and a trailing
                ' partial record is ignored.
                HEhtSatzAnz = CInt(Int(FileLen(Haus6DatenLw + HDatei36 + "EHT") / HEht6SatzLen))
                FileClose(DNr6Eht)

                Me.Cursor = Cursors.WaitCursor

                For IndEhtAnf = 1 To HEhtSatzAnz

                    ' The record position is set before the open and read calls, which fill the
                    ' shared HEht fields for that record. The file is reopened and closed for
                    ' every record.
                    HEhtSatzNr = IndEhtAnf

130:                Call SubEht6Open()

                    Call SubEht6GetH()
                    FileClose(DNr6Eht)

                    ' Only records with the marker EHT61 produce rows. All others are skipped
                    ' without output.
                    If HEhtSKZ <> "EHT61" Then Continue For

                    HFunAnz1 = HEhtNr1
                    HFunAnz2 = HEhtNr2

                    ' The ascending key is built from the two unit number parts and is shown in
                    ' both column 0 and the "Woh." column.
                    HZwStaEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                    ' Subtracting from 1000 and 100 reverses the order of the parts while keeping
                    ' them positive. For example, unit 12/1 gives 988/99 and unit 13/1 gives
                    ' 987/99, so the higher unit gets the smaller inputs.
                    HFunAnz1 = CInt(1000 - HEhtNr1)
                    HFunAnz2 = CInt(100 - HEhtNr2)

                    HZwStaEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                    ' The boolean is turned into the text "Ja" or "Nein", which is used both for
                    ' display and for sorting.
                    If HEhtLastAbrJN Then
                        HZwEhtLastAbrJN = "Ja"
                    Else
                        HZwEhtLastAbrJN = "Nein"
                    End If

170:                LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)

                    ' The first row of a unit holds the visible data: unit key, trimmed alpha
                    ' code, Lastschr. flag, bank name, IBAN and BIC.
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)

                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))

                    LVItemAnzeige.SubItems.Add(HZwEhtLastAbrJN)
                    LVItemAnzeige.SubItems.Add(HEhtLastBkBez)
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLastBkIBAN))
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLastBkBIC))

                    ' The hidden part starts here. Each field is stored once as an ascending value
                    ' and once as the output of SubSortAlphaFeldAb, which reads
                    ' HSortAlphaFeldAbVorgabe and writes HSortAlphaFeldAbAusgabe.
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    Call SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                    LVItemAnzeige.SubItems.Add(HZwEhtLastAbrJN)
                    HSortAlphaFeldAbVorgabe = HZwEhtLastAbrJN
                    Call SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    ' When FunAlphaFeldPruefen rejects the trimmed value, HZwSortEndeString is
                    ' stored in the sort column instead of the field. The bank name, IBAN and BIC
                    ' are handled alike.
                    HZwAlphaFeld = Trim(HEhtLastBkBez)
                    If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    Else
                        LVItemAnzeige.SubItems.Add(HEhtLastBkBez)
                    End If

                    HSortAlphaFeldAbVorgabe = Trim(HEhtLastBkBez)
                    Call SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    HZwAlphaFeld = Trim(HEhtLastBkIBAN)
                    If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    Else
                        LVItemAnzeige.SubItems.Add(HEhtLastBkIBAN)
                    End If

                    HSortAlphaFeldAbVorgabe = Trim(HEhtLastBkIBAN)
                    Call SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    HZwAlphaFeld = Trim(HEhtLastBkBIC)
                    If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    Else
                        LVItemAnzeige.SubItems.Add(HEhtLastBkBIC)
                    End If

                    HSortAlphaFeldAbVorgabe = Trim(HEhtLastBkBIC)
                    Call SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)


174:                LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                    ' The second row leaves the key, alpha code and flag columns empty and shows
                    ' HEhtLastBkInh under the Bank header.
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)

                    LVItemAnzeige.SubItems.Add(HEhtLastBkInh)

                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)

                    ' The hidden columns repeat exactly those of the first row, so the unit's
                    ' three rows get equal keys in every sort column.
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    Call SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                    LVItemAnzeige.SubItems.Add(HZwEhtLastAbrJN)
                    HSortAlphaFeldAbVorgabe = HZwEhtLastAbrJN
                    Call SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    HZwAlphaFeld = Trim(HEhtLastBkBez)
                    If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    Else
                        LVItemAnzeige.SubItems.Add(HEhtLastBkBez)
                    End If
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLastBkBez)
                    Call SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    HZwAlphaFeld = Trim(HEhtLastBkIBAN)
                    If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    Else
                        LVItemAnzeige.SubItems.Add(HEhtLastBkIBAN)
                    End If
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLastBkIBAN)
                    Call SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    HZwAlphaFeld = Trim(HEhtLastBkBIC)
                    If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    Else
                        LVItemAnzeige.SubItems.Add(HEhtLastBkBIC)
                    End If
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLastBkBIC)
                    Call SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

76:                 LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                    ' The third row has six empty visible cells and acts as a spacer. Its hidden
                    ' keys still match, so it stays with its unit when sorted.
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)

178:                HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    Call SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                    LVItemAnzeige.SubItems.Add(HZwEhtLastAbrJN)
                    HSortAlphaFeldAbVorgabe = HZwEhtLastAbrJN
                    Call SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    HZwAlphaFeld = Trim(HEhtLastBkBez)
                    If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    Else
                        LVItemAnzeige.SubItems.Add(HEhtLastBkBez)
                    End If
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLastBkBez)
                    Call SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    HZwAlphaFeld = Trim(HEhtLastBkIBAN)
                    If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    Else
                        LVItemAnzeige.SubItems.Add(HEhtLastBkIBAN)
                    End If
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLastBkIBAN)
                    Call SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    HZwAlphaFeld = Trim(HEhtLastBkBIC)
                    If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    Else
                        LVItemAnzeige.SubItems.Add(HEhtLastBkBIC)
                    End If
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLastBkBIC)
                    Call SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                Next

            Next

190:        HSortSpalte = 0

192:        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA

193:        ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text + HPfeilSortAuf

250:        Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' The message names the routine, and Err.Erl adds the most recent numeric label
            ' reached. FileClose without arguments then closes every open file, and End terminates
            ' the application.
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".SubAnzStBankkonten" + vbNewLine + "FehlerZeile = " + CStr(Err.Erl)
            Call SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
#End Region

End Class
