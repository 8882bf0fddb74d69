' Builds and edits the plan view for one object from a fixed-length record file, with all values
' passed through shared fields in H5PKonst. SubListViewEhtNrFuellen reads every record by number,
' keeps only the matching open ones, and loads them into ListViewEhtNr with visible columns,
' hidden raw values and hidden keys. SubWPla5Woh1 marks the selected rows, rereads their records
' and builds the ListViewWPla rows by calling the row, subtotal, reserve and closing routines in a
' fixed order. SubWPla5RueckZuf splits each reserve amount and stores the share for the selected
' row in TVKtoEht. SubWPla5ObjSpeichern writes form texts and reserve totals back into the object
' record.
Option Strict Off
Option Explicit On
Partial Friend Class H5PWPla5
    Inherits System.Windows.Forms.Form

    '17.01.08

    '17.01.08

    '21.10.13

    '17.01.08

    Private Sub SubListViewEhtNrFuellen()
        ' Any exception reports the routine name and Err.Erl, the last numeric line label passed
        ' (100, 120 or 220), so the message shows which phase failed.
        Try

            '24.07.17
100:        ListViewEhtNr.Columns.Clear() '07.11.05
            ' The list has 20 columns, and each item gets exactly 20 subitems in the same order: 0
            ' marker, 1 display number, 2–3 raw numbers, 4–6 visible texts, 7 record number, 8–10
            ' person counts, 11–15 blank, 16–19 hidden keys. Zero-width columns stay hidden, and
            ' other code reads them by index, such as SubItems(7) in SubWPla5Woh1.
            ListViewEhtNr.Columns.Add(Nothing, H5PKonst.HW18)
            ListViewEhtNr.Columns.Add("Woh.", H5PKonst.HW75 - H5PKonst.HW6, HorizontalAlignment.Center)
            ListViewEhtNr.Columns.Add(Nothing, 0) 'ListEhtNr
            ListViewEhtNr.Columns.Add(Nothing, 0) 'ListEhtNr
            ListViewEhtNr.Columns.Add("Alpha-Code", H5PKonst.HW111 - H5PKonst.HW6, HorizontalAlignment.Left) '09.02.15
            ListViewEhtNr.Columns.Add("Name", H5PKonst.HW450, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Lage", H5PKonst.HW126 - H5PKonst.HW6, HorizontalAlignment.Left) '06.02.07
            ListViewEhtNr.Columns.Add("HEhtSatzNr", 0) 'ListHEhtSatzNrNr
            ListViewEhtNr.Columns.Add("Pers1Anzahl", 0) 'ListPers1Nr
            ListViewEhtNr.Columns.Add("Pers2Anzahl", 0) 'ListPers2Nr
            ListViewEhtNr.Columns.Add("Pers3Anzahl", 0) 'ListPers3Nr
            ListViewEhtNr.Columns.Add("neue NK/Hzg.", 0) 'ListNkHzg 17.01.08
            ListViewEhtNr.Columns.Add("neue Rückl. 1", 0) 'ListRueckLage 17.01.08
            ListViewEhtNr.Columns.Add("neue Rückl. 2", 0) 'ListRueckLage 17.01.08
            ListViewEhtNr.Columns.Add("neue Rückl. 3", 0) 'ListRueckLage 17.01.08
            ListViewEhtNr.Columns.Add("neue Rückl. 4", 0) 'ListRueckLage 17.01.08
            ListViewEhtNr.Columns.Add(Nothing, 0) 'ListEhtNr
            ListViewEhtNr.Columns.Add(Nothing, 0) 'ListEhtNr
            ListViewEhtNr.Columns.Add(Nothing, 0) 'ListEhtNr
            ListViewEhtNr.Columns.Add(Nothing, 0) 'ListEhtNr
            ListViewEhtNr.Items.Clear() '07.11.05
            ' The sorter is removed before filling so that each Add does not trigger a resort; a
            ' new sorter is attached after the loop.
            ListViewEhtNr.ListViewItemSorter = Nothing '09.02.15 07.11.05
            ' These three totals sum the person counts of all rows accepted below.
            HSuPers1 = 0 : HSuPers2 = 0 : HSuPers3 = 0

            H5PALLG2.SubEht6Open()
            ' The record count is the file length divided by the record length, and Int drops any
            ' partial trailing record. For example, 2,500 bytes with 500-byte records gives 5, and
            ' 2,700 bytes also gives 5. An empty file gives 0 and exits before the wait cursor is
            ' set.
            H5PKonst.HEhtSatzAnz = Int(FileLen(H5PKonst.Haus6DatenLw + H5PKonst.HDatei36 + "EHT") / H5PKonst.HEht6SatzLen)
            FileClose(H5PKonst.DNr6Eht)
            If H5PKonst.HEhtSatzAnz = 0 Then Exit Sub

            Cursor = Cursors.WaitCursor '06.04.06

            '24.07.17
120:        For H5PKonst.IndEhtAnf = 1 To H5PKonst.HEhtSatzAnz
                ' Records are numbered from 1. For each record, the file is opened, the record is
                ' read into the shared H5PKonst fields, and the file is closed again.
                H5PKonst.HEhtSatzNr = H5PKonst.IndEhtAnf
                H5PALLG2.SubEht6Open() : H5PALLG2.SubEht6GetH() : FileClose(H5PKonst.DNr6Eht)
                ' A record is skipped unless its tag is "EHT61" and its E/M flag equals the
                ' object's. It is also skipped when its end field parses as a date.
                If H5PKonst.HEhtSKZ <> "EHT61" Then Continue For
                If H5PKonst.HObjEM <> H5PKonst.HEhtEM Then Continue For
                If IsDate(H5PKonst.HEhtVEnd) = True Then Continue For '18.08.05

                ' The item's own text is empty and serves as column 0. SubWPla5Woh1 later puts its
                ' selection marker there.
                LVItemEhtNr = ListViewEhtNr.Items.Add(CStr(Nothing)) '07.11.05

                ' Column 1 shows the text formatted by FunAnzEhtNr12 from the two numbers. The raw
                ' numbers follow in hidden columns 2 and 3.
                H5PKonst.HFunAnz1 = H5PKonst.HEhtNr1 : H5PKonst.HFunAnz2 = H5PKonst.HEhtNr2
                H5PKonst.HText1 = H5PALLG2.FunAnzEhtNr12(H5PKonst.HFunAnz1, H5PKonst.HFunAnz2)
                LVItemEhtNr.SubItems.Add(H5PKonst.HText1) 'Int1 08.11.05
                LVItemEhtNr.SubItems.Add(H5PKonst.HEhtNr1.ToString) 'Int2 02.06.06
                LVItemEhtNr.SubItems.Add(H5PKonst.HEhtNr2.ToString) 'Int3 02.06.06
                LVItemEhtNr.SubItems.Add(Trim(H5PKonst.HEhtAlphaCode)) '02.06.06
                LVItemEhtNr.SubItems.Add(Trim(H5PKonst.HEhtName1) + Space(1) + Trim(H5PKonst.HEhtName2)) '02.06.06
                LVItemEhtNr.SubItems.Add(Trim(H5PKonst.HEhtLage)) '02.06.06
                ' The record number sits in column 7 so SubWPla5Woh1 can reread the record for a
                ' selected row.
                LVItemEhtNr.SubItems.Add(H5PKonst.HEhtSatzNr.ToString) 'Int4 HEhtSatzNr 02.06.06

                ' Each of the three groups counts only the sub-entries whose end field is exactly
                ' ten spaces. For example, an a-count of 2 with a blank end plus a b-count of 1
                ' with a filled end gives 2.
                H5PKonst.Hilf1 = 0
                If H5PKonst.HEhtPers1aEnd = Space(10) Then H5PKonst.Hilf1 = H5PKonst.Hilf1 + H5PKonst.HEhtPers1aAnz
                If H5PKonst.HEhtPers1bEnd = Space(10) Then H5PKonst.Hilf1 = H5PKonst.Hilf1 + H5PKonst.HEhtPers1bAnz
                If H5PKonst.HEhtPers1cEnd = Space(10) Then H5PKonst.Hilf1 = H5PKonst.Hilf1 + H5PKonst.HEhtPers1cAnz
                HSuPers1 = HSuPers1 + H5PKonst.Hilf1
                LVItemEhtNr.SubItems.Add(H5PKonst.Hilf1.ToString) '22.05.03

                H5PKonst.Hilf1 = 0
                If H5PKonst.HEhtPers2aEnd = Space(10) Then H5PKonst.Hilf1 = H5PKonst.Hilf1 + H5PKonst.HEhtPers2aAnz
                If H5PKonst.HEhtPers2bEnd = Space(10) Then H5PKonst.Hilf1 = H5PKonst.Hilf1 + H5PKonst.HEhtPers2bAnz
                If H5PKonst.HEhtPers2cEnd = Space(10) Then H5PKonst.Hilf1 = H5PKonst.Hilf1 + H5PKonst.HEhtPers2cAnz
                HSuPers2 = HSuPers2 + H5PKonst.Hilf1
                LVItemEhtNr.SubItems.Add(H5PKonst.Hilf1.ToString) '22.05.03

                H5PKonst.Hilf1 = 0
                If H5PKonst.HEhtPers3aEnd = Space(10) Then H5PKonst.Hilf1 = H5PKonst.Hilf1 + H5PKonst.HEhtPers3aAnz
                If H5PKonst.HEhtPers3bEnd = Space(10) Then H5PKonst.Hilf1 = H5PKonst.Hilf1 + H5PKonst.HEhtPers3bAnz
                If H5PKonst.HEhtPers3cEnd = Space(10) Then H5PKonst.Hilf1 = H5PKonst.Hilf1 + H5PKonst.HEhtPers3cAnz
                HSuPers3 = HSuPers3 + H5PKonst.Hilf1
                LVItemEhtNr.SubItems.Add(H5PKonst.Hilf1.ToString) '22.05.03

                ' Five blank subitems fill columns 11–15. They keep the hidden values below at
                ' indices 16–19 to match the column layout.
                LVItemEhtNr.SubItems.Add(CStr(Nothing)) '17.01.08
                LVItemEhtNr.SubItems.Add(CStr(Nothing)) '17.01.08
                LVItemEhtNr.SubItems.Add(CStr(Nothing)) '17.01.08
                LVItemEhtNr.SubItems.Add(CStr(Nothing)) '17.01.08
                LVItemEhtNr.SubItems.Add(CStr(Nothing)) '18.01.08

                ' Column 16 holds the display text for 100 minus each number. For example, numbers
                ' 3 and 7 become 97 and 93.
                H5PKonst.HFunAnz1 = 100 - H5PKonst.HEhtNr1 : H5PKonst.HFunAnz2 = 100 - H5PKonst.HEhtNr2
                H5PKonst.HText1 = H5PALLG2.FunAnzEhtNr12(H5PKonst.HFunAnz1, H5PKonst.HFunAnz2)
                LVItemEhtNr.SubItems.Add(H5PKonst.HText1)
                ' SubSortAlphaFeldAb takes its input and returns its output in shared fields. The
                ' input must be set before each call and the output read right after, because the
                ' next call overwrites it.
                H5PKonst.HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtAlphaCode)
                H5PALLG2.SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe) 'H5PKonst.HEhtAlphaCode
                H5PKonst.HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtName1) + Space(1) + Trim(H5PKonst.HEhtName2)
                H5PALLG2.SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe) 'H5PKonst.HEhtName2 08.11.05
                H5PKonst.HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HEhtLage)
                H5PALLG2.SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe) 'H5PKonst.HEhtLage 08.11.05
            Next H5PKonst.IndEhtAnf

            ' Column 1 is stored as the sort column before the comparer is attached. Assigning
            ' ListViewItemSorter sorts the list at once.
            H5PKonst.HSortSpalte = 1 '08.11.05
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA() '08.11.05
            ' The up arrow is added to column 1's header. The loop below removes a trailing arrow
            ' from every later column, so only column 1 shows it.
            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & H5PKonst.HPfeilSortAuf '11.04.08

            '24.07.17
220:        For H5PKonst.Z1 = 2 To ListViewEhtNr.Columns.Count - 1
                H5PKonst.HText1 = ListViewEhtNr.Columns(H5PKonst.Z1).Text '11.04.08
                If VB.Right(H5PKonst.HText1, 1) = H5PKonst.HPfeilSortAuf Then '11.04.08
                    H5PKonst.HText1 = VB.Left(H5PKonst.HText1, Len(H5PKonst.HText1) - 1) : ListViewEhtNr.Columns(H5PKonst.Z1).Text = H5PKonst.HText1 '11.04.08
                End If '11.04.08
            Next H5PKonst.Z1

            ' The cursor is also reset in the error path. The early exit on an empty file happens
            ' before the wait cursor is set.
            Cursor = Cursors.Default

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".SubListViewEhtNrFuellen!" + vbCrLf + "Fehlerzeile = " + CStr(Err.Erl)
            Cursor = Cursors.Default
            ' FileClose with no argument closes all open files, including one left open by the
            ' failing step.
            H5PALLG2.SubFehlermeldung() : FileClose()
        End Try
    End Sub

    ''' <summary>
    ''' The object record stays open between the read and the write. SubObj6PutH writes back every
    ''' field, so fields not set here keep the values just read.
    ''' </summary>
    Private Sub SubWPla5ObjSpeichern()
        Try

            '24.07.17
100:        H5PALLG2.SubObj6Open() : H5PALLG2.SubObj6GetH()

            ' Only "E" objects take the four reserve totals and their allocation values from the
            ' shared fields.
            If H5PKonst.HObjEM = "E" Then
                H5PKonst.HObjR1WPlaBetr = H5PKonst.HWPla4RueckSu1
                H5PKonst.HObjR2WPlaBetr = H5PKonst.HWPla4RueckSu2
                H5PKonst.HObjR3WPlaBetr = H5PKonst.HWPla4RueckSu3
                H5PKonst.HObjR4WPlaBetr = H5PKonst.HWPla4RueckSu4
                H5PKonst.HObjR1WPlaVer = H5PKonst.HRueckAuft1
                H5PKonst.HObjR2WPlaVer = H5PKonst.HRueckAuft2
                H5PKonst.HObjR3WPlaVer = H5PKonst.HRueckAuft3
                H5PKonst.HObjR4WPlaVer = H5PKonst.HRueckAuft4
            End If

            ' The four text lines and the three lines below come straight from the form controls.
            H5PKonst.HObjTextWPlaZ1 = TxtWPla5Z1.Text
            H5PKonst.HObjTextWPlaZ2 = TxtWPla5Z2.Text
            H5PKonst.HObjTextWPlaZ3 = TxtWPla5Z3.Text
            H5PKonst.HObjTextWPlaZ4 = TxtWPla5Z4.Text

            '18.07.08
            If RadioWPla5IhrAnsprechDruJ.Checked = True Then H5PKonst.HObjIhrAnsprechDruJN = True Else H5PKonst.HObjIhrAnsprechDruJN = False '24.08.10
            H5PKonst.HObjIhrAnsprechZ1 = TxtWPla5IhrAnsprechZ1.Text
            H5PKonst.HObjIhrAnsprechZ2 = TxtWPla5IhrAnsprechZ2.Text
            H5PKonst.HObjIhrAnsprechZ3 = TxtWPla5IhrAnsprechZ3.Text

            ' The file is closed only after the write. On error, the catch closes all files and
            ' ends the application.
            H5PALLG2.SubObj6PutH() : FileClose(H5PKonst.DNr6Obj)

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".SubWPla5ObjSpeichernFehler!" + vbCrLf + "Fehlerzeile = " + CStr(Err.Erl)
            ' End stops the whole application after the message, not just this routine.
            H5PALLG2.SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' This routine needs the list filled by SubListViewEhtNrFuellen, because it reads the record
    ''' number from column 7.
    ''' </summary>
    Private Sub SubWPla5Woh1()
        Dim EnumLVItemEhtNr As IEnumerator = Nothing '09.01.18
        Try

            '24.07.17
            '06.02.08
2:          If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            ' With nothing selected, no marking or rebuilding takes place.
            If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub

            '09.01.18
            EnumLVItemEhtNr = ListViewEhtNr.Items.GetEnumerator()
            ' Each selected row gets "►" in column 0 and every other row's marker is cleared, so
            ' the list shows which rows the plan covers.
            Do While (EnumLVItemEhtNr.MoveNext())
                LVItemEhtNr = CType(EnumLVItemEhtNr.Current, System.Windows.Forms.ListViewItem)
                If LVItemEhtNr.Selected = False Then LVItemEhtNr.SubItems(0).Text = Nothing : Continue Do
                LVItemEhtNr.SubItems(0).Text = "►"
            Loop

            '24.07.17
            '09.01.18
10:         EnumLVItemEhtNr = ListViewEhtNr.SelectedItems.GetEnumerator()
            ' Each selected record is reread into the shared fields. With several rows selected,
            ' the fields end up holding the last record read. A non-numeric column 7 shows a
            ' message, closes the files and stops.
            Do While (EnumLVItemEhtNr.MoveNext())
                LVItemEhtNr = CType(EnumLVItemEhtNr.Current, System.Windows.Forms.ListViewItem)
                H5PKonst.HText1 = LVItemEhtNr.SubItems(7).Text
                If IsNumeric(H5PKonst.HText1) = False Then MsgBox("interner Fehler in SubWPla5Woh1 ! ", MsgBoxStyle.Information, H5PKonst.HProgBez) : FileClose() : Exit Sub
                H5PKonst.HEhtSatzNr = CInt(H5PKonst.HText1)
                H5PALLG2.SubEht6Open() : H5PALLG2.SubEht6GetH()
                FileClose(H5PKonst.DNr6Eht)
            Loop

            '24.07.17
20:         H5PKonst.HSuAlt = 0 : H5PKonst.HSuNeu = 0 : HWSuENkHz = 0 'ListWP5 17.01.08
            HWSu1 = 0 'ListWP5 17.01.08
            HWRueck1 = 0 : HWRueck2 = 0 : HWRueck3 = 0 : HWRueck4 = 0 'ListWP5
            HWNkHzjE = 0 : HWRueck1jE = 0 : HWRueck2jE = 0 : HWRueck3jE = 0 : HWRueck4jE = 0 'ListWP5 17.01.08

            '24.07.17
30:         ListViewWPla.Columns.Clear() '1-7 16.06.06
            ' The plan list is rebuilt with seven columns each time, and the old rows are cleared.
            ListViewWPla.Columns.Add("Text", H5PKonst.HW126, HorizontalAlignment.Left) '1-7
            ListViewWPla.Columns.Add("Ausgaben alt EUR", H5PKonst.HW126, HorizontalAlignment.Right) '1-7
            ListViewWPla.Columns.Add("Ausgaben neu EUR", H5PKonst.HW126 + H5PKonst.HW9, HorizontalAlignment.Right) '1-7
            ListViewWPla.Columns.Add("Basis", H5PKonst.HW90, HorizontalAlignment.Right) '1-7
            ListViewWPla.Columns.Add("Kurzbez.", H5PKonst.HW90, HorizontalAlignment.Left) '1-7
            ListViewWPla.Columns.Add("Ihr Anteil", H5PKonst.HW90, HorizontalAlignment.Right) '1-7
            ListViewWPla.Columns.Add("Betrag EUR", H5PKonst.HW105, HorizontalAlignment.Right) '1-7
            ListViewWPla.Items.Clear() '1-7 16.06.06

            ' The heading is built from the plan's start and end period strings.
            H5PKonst.HTextUebOben = "Wirtschaftsplan für die Monate " + H5PKonst.HWPlaAbMoVonString + " bis " + H5PKonst.HWPlaAbMoBisString '13.11.07
            H5PALLG2.SubDruAnschriftWohBilden() 'Für SubWPlaZeilen!

            If H5PKonst.HObjEM = "E" Then '11.06.06

                ' With form "E ", E objects run one pass with IndAbrE1M2 = 1. HWSuAdditionENkHz is
                ' true while the rows and the subtotal are built, then false before the reserve
                ' rows and the closing.
                If H5PKonst.H3FormAbr = "E " Then H5PKonst.IndAbrE1M2 = 1 : HWSuAdditionENkHz = True _
                    : SubWPla5Zeilen() : SubWPla5ZwSumme() : HWSuAdditionENkHz = False : SubWPla5RueckZuf() : SubWPla5AbschlussEigent() '14.12.07 17.01.08

                ' With forms "EM", " M" or two spaces, there are two passes: first with IndAbrE1M2
                ' = 2, then with 1, each followed by a subtotal. Any other form value adds no rows
                ' for an E object.
                If H5PKonst.H3FormAbr = "EM" Or H5PKonst.H3FormAbr = " M" Or H5PKonst.H3FormAbr = "  " Then '11.09.09 02.08.16
                    H5PKonst.IndAbrE1M2 = 2 : HWSuAdditionENkHz = True _
                        : SubWPla5Zeilen() : SubWPla5ZwSumme() _
                        : H5PKonst.IndAbrE1M2 = 1 : SubWPla5Zeilen() : SubWPla5ZwSumme() _
                        : HWSuAdditionENkHz = False : SubWPla5RueckZuf() : SubWPla5AbschlussEigent() '14.12.07 17.01.08
                End If

            End If

            ' M objects get rows and a tenant closing only, with no subtotal or reserve rows.
            If H5PKonst.HObjEM = "M" Then '11.06.06 '14.12.07 17.01.08
                HWSuAdditionENkHz = False : SubWPla5Zeilen() : SubWPla5AbschlussMieter()
            End If

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".SubWPla5Woh1!" + vbCrLf + "Fehlerzeile = " + CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' The four blocks below are identical except for their field suffix 1–4 and their table slot
    ''' 101–104.
    ''' </summary>
    Private Sub SubWPla5RueckZuf()
        Try

            '24.07.17
100:        If H5PKonst.HWPla4RueckSu1 > 0 And H5PKonst.HRueckAuft1 > 0 Then '10.07.06
                ' A block runs only when both the plan total and its allocation value are above
                ' zero. Zero or negative values add no row and leave the tables unchanged.
                HWBa = H5PKonst.HObjR1AltBetr : H5PKonst.HWB1 = H5PKonst.HWPla4RueckSu1 '22.07.06 13.11.07
                H5PKonst.HVKtoAus = H5PKonst.HWB1 : H5PKonst.HFRe1 = H5PKonst.HWB1 : H5PKonst.HVKtoVer = H5PKonst.HRueckAuft1 '04.04.07 13.11.07
                HTextSpalte1 = H5PKonst.HObjRueckBez1 '23.07.06
                ' SubWPla5Aufteilung reads HWBa, HWB1, HVKtoAus, HFRe1, HVKtoVer and HTextSpalte1
                ' set just above. It leaves its share in HWB5, which the next lines add to the
                ' totals.
                SubWPla5Aufteilung() '10.07.06
                HSuRueckAuft1 = HSuRueckAuft1 + H5PKonst.HWB5 '21.10.13
                HWRueck1 = HWRueck1 + H5PKonst.HWB5 'ListWP5 14.12.07
                '25.10.13 TVKtoEht
140:            EnumEhtNr = ListViewEhtNr.SelectedIndices.GetEnumerator()
150:            While (EnumEhtNr.MoveNext())
152:                H5PKonst.Z3 = CType(EnumEhtNr.Current, Integer) '06.02.08
                End While
160:            H5PKonst.TVKtoEht(101, H5PKonst.Z3) = H5PKonst.HWB5
170:            H5PKonst.TVKtoAbr3(101) = H5PKonst.TVKtoAbr3(101) + H5PKonst.HWB5
            End If

200:        If H5PKonst.HWPla4RueckSu2 > 0 And H5PKonst.HRueckAuft2 > 0 Then '10.07.06
                ' The enumeration over SelectedIndices ends with Z3 set to the last selected
                ' index. With one row selected, the share goes to that row's slot in TVKtoEht.
                HWBa = H5PKonst.HObjR2AltBetr : H5PKonst.HWB1 = H5PKonst.HWPla4RueckSu2 '22.07.06 13.11.07
                H5PKonst.HVKtoAus = H5PKonst.HWB1 : H5PKonst.HFRe1 = H5PKonst.HWB1 : H5PKonst.HVKtoVer = H5PKonst.HRueckAuft2 '04.04.07 13.11.07
                HTextSpalte1 = H5PKonst.HObjRueckBez2 '23.07.06
                SubWPla5Aufteilung() '10.07.06
                HSuRueckAuft2 = HSuRueckAuft2 + H5PKonst.HWB5 '21.10.13
                HWRueck2 = HWRueck2 + H5PKonst.HWB5 'ListWP5 14.12.07
                '25.10.13 TVKtoEht
                EnumEhtNr = ListViewEhtNr.SelectedIndices.GetEnumerator() : While (EnumEhtNr.MoveNext()) : H5PKonst.Z3 = CType(EnumEhtNr.Current, Integer) : End While '06.02.08
280:            H5PKonst.TVKtoEht(102, H5PKonst.Z3) = H5PKonst.HWB5
282:            H5PKonst.TVKtoAbr3(102) = H5PKonst.TVKtoAbr3(102) + H5PKonst.HWB5
            End If

300:        If H5PKonst.HWPla4RueckSu3 > 0 And H5PKonst.HRueckAuft3 > 0 Then '10.07.06
                ' In the third block, the share is stored under slot 103 and also added to
                ' TVKtoAbr3(103).
                HWBa = H5PKonst.HObjR3AltBetr : H5PKonst.HWB1 = H5PKonst.HWPla4RueckSu3 '22.07.06 13.11.07
                H5PKonst.HVKtoAus = H5PKonst.HWB1 : H5PKonst.HFRe1 = H5PKonst.HWB1 : H5PKonst.HVKtoVer = H5PKonst.HRueckAuft3 '04.04.07 13.11.07
                HTextSpalte1 = H5PKonst.HObjRueckBez3 '23.07.06
                SubWPla5Aufteilung() '10.07.06
                HSuRueckAuft3 = HSuRueckAuft3 + H5PKonst.HWB5 '21.10.13
                HWRueck3 = HWRueck3 + H5PKonst.HWB5 'ListWP5 14.12.07
                '25.10.13 TVKtoEht
                EnumEhtNr = ListViewEhtNr.SelectedIndices.GetEnumerator() : While (EnumEhtNr.MoveNext())
340:                H5PKonst.Z3 = CType(EnumEhtNr.Current, Integer) '06.02.08
                End While
                ' TVKtoEht gets the share by assignment, overwriting any earlier value, while
                ' TVKtoAbr3 adds to its running total.
                H5PKonst.TVKtoEht(103, H5PKonst.Z3) = H5PKonst.HWB5
                H5PKonst.TVKtoAbr3(103) = H5PKonst.TVKtoAbr3(103) + H5PKonst.HWB5
            End If

400:        If H5PKonst.HWPla4RueckSu4 > 0 And H5PKonst.HRueckAuft4 > 0 Then '10.07.06
                ' The fourth block uses the same checks and steps, with slot 104.
                HWBa = H5PKonst.HObjR4AltBetr : H5PKonst.HWB1 = H5PKonst.HWPla4RueckSu4 '22.07.06 13.11.07
                H5PKonst.HVKtoAus = H5PKonst.HWB1 : H5PKonst.HFRe1 = H5PKonst.HWB1 : H5PKonst.HVKtoVer = H5PKonst.HRueckAuft4 '04.04.07 13.11.07
                HTextSpalte1 = H5PKonst.HObjRueckBez4 '23.07.06
                SubWPla5Aufteilung() '10.07.06
                HSuRueckAuft4 = HSuRueckAuft4 + H5PKonst.HWB5 '21.10.13
                HWRueck4 = HWRueck4 + H5PKonst.HWB5 'ListWP5 14.12.07
                '25.10.13 TVKtoEht
                EnumEhtNr = ListViewEhtNr.SelectedIndices.GetEnumerator() : While (EnumEhtNr.MoveNext())
450:                H5PKonst.Z3 = CType(EnumEhtNr.Current, Integer) '06.02.08
                End While
                ' The share goes into the fourth slot for the last selected row index.
                H5PKonst.TVKtoEht(104, H5PKonst.Z3) = H5PKonst.HWB5
                H5PKonst.TVKtoAbr3(104) = H5PKonst.TVKtoAbr3(104) + H5PKonst.HWB5
            End If

        Catch ex As Exception
            ' Like the other catch blocks here, this one reports the routine and label, closes all
            ' files and ends the application.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".SubWPla5RueckZuf!" + vbCrLf + "Fehlerzeile = " + CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

End Class
