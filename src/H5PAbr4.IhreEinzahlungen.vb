' Builds the "Ihre Einzahlungen" payment list for the selected unit, with one routine for HEhtEM =
' "E" and one for all other values. Both scan the table TWohZalSatzNr for the unit, read each
' referenced payment record from file into the shared HZal fields, keep only matching records and
' add a detail row plus up to two text rows per record. A total row follows, and then a sorter
' orders the rows by a hidden day-number key. The file also holds the radio handlers that rebuild
' the view through SubAbr4Woh1, a select-all helper and the page-setup, preview and print-start
' handlers for the supplementary report.
Option Explicit On
Imports System.Drawing.Printing

Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs only while RadioAbr4IhreEinzJ is checked and HEhtEM is "E", so the "M" routine below
    ''' and this one never both fill ListViewIhreEinzEM for the same call of SubAbr4Woh1. Exit Try
    ''' skips straight to End Sub.
    ''' </summary>
    Private Sub SubAbr4IhreEinzahlungenE()

125:
        Try

            If Not RadioAbr4IhreEinzJ.Checked Then Exit Try
            If HEhtEM <> "E" Then Exit Try

            Dim SummeENK As Decimal = 0
            Dim SummeAusl As Decimal = 0
            Dim SummeERueck1 As Decimal = 0
            Dim SummeERueck2 As Decimal = 0
            Dim SummeERueck3 As Decimal = 0
            Dim SummeERueck4 As Decimal = 0

            LblListViewIhreEinzEM.Visible = True
            LblListViewIhreEinzEM.Text = "Ihre Einzahlungen"

            ListViewIhreEinzEM.Visible = True
            ListViewIhreEinzEM.Columns.Clear()

            ' Column 0 has width 0 and holds the sortable day-number key, so the key is hidden
            ' while columns 1 to 9 show the data. Each row must add exactly nine subitems to match
            ' these columns.
            ListViewIhreEinzEM.Columns.Add(Nothing, 0)  '0
            ListViewIhreEinzEM.Columns.Add("Datum", HW75 + HW6, HorizontalAlignment.Left)  '1
            ListViewIhreEinzEM.Columns.Add("Ab-Mo", HW57 + HW6, HorizontalAlignment.Left)  '2
            ListViewIhreEinzEM.Columns.Add("Text", HW90, HorizontalAlignment.Left)  '3
            ListViewIhreEinzEM.Columns.Add(HTextBkOderNk2St & " EUR", HW90, HorizontalAlignment.Right)  '4
            ListViewIhreEinzEM.Columns.Add("Ausl. EUR", HW75, HorizontalAlignment.Right)  '5
            ' The four refund headers are cut to 12, 12, 11 and 11 characters by Strings.Left,
            ' which also copes with shorter or empty names.
            ListViewIhreEinzEM.Columns.Add(Strings.Left(HObjRueckBez1, 12), HW90, HorizontalAlignment.Right) '6
            ListViewIhreEinzEM.Columns.Add(Strings.Left(HObjRueckBez2, 12), HW90, HorizontalAlignment.Right) '7
            ListViewIhreEinzEM.Columns.Add(Strings.Left(HObjRueckBez3, 11), HW90, HorizontalAlignment.Right) '8
            ListViewIhreEinzEM.Columns.Add(Strings.Left(HObjRueckBez4, 11), HW90, HorizontalAlignment.Right)  '9

            ListViewIhreEinzEM.Items.Clear()
            ' The sorter is removed before filling the list. With a sorter assigned, the ListView
            ' sorts on every insert, so the list is filled unsorted and sorted once at the end.
            ListViewIhreEinzEM.ListViewItemSorter = Nothing

196:
            For IndWoh1 = 1 To 500
197:

                ' Row IndWoh1 belongs to the current unit when its cells 1001 and 1002 equal
                ' HEhtNr1 and HEhtNr2. Cells 1 to 1000 hold payment record numbers, and 0 marks an
                ' empty slot.
                If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then
198:

                    For IndZal = 1 To 1000
200:
                        If TWohZalSatzNr(IndWoh1, IndZal) = 0 Then Continue For
210:
                        ' The record is opened, read into the HZal fields and closed again for
                        ' each slot. Every test below reads the HZal fields, so they must be
                        ' loaded first.
                        HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                        Call SubZal6Open()
                        Call SubZal6GetH()
                        FileClose(DNr6Zal)

                        If HZalSKZ <> "ZAL62" Then Continue For 'Davon abdecken
                        HVKtoVer = TVKtoVer(HZalVKtoNr) 'Kontoart ermitteln
                        ' Only account types 30 and 32 pass. Type 30 also needs a positive
                        ' HZalAusl: a type-30 record with HZalAusl 0 is skipped, while a type-32
                        ' record with HZalAusl 0 is still listed.
                        If HVKtoVer <> 32 And HVKtoVer <> 30 Then Continue For

                        If HVKtoVer = 30 And HZalAusl <= 0 Then Continue For

                        ' The key is the number of days from HDate1900 to the payment date,
                        ' formatted by FunNumDru60. It sorts by date rather than by the displayed
                        ' HZalDat text.
                        HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                        HSORTDatumIhreEinz = FunNumDru60(HNumI)

270:
                        LVItemIhreEinzEM = ListViewIhreEinzEM.Items.Add(HSORTDatumIhreEinz)
                        LVItemIhreEinzEM.SubItems.Add(HZalDat)
                        LVItemIhreEinzEM.SubItems.Add(HZalAbMo)
                        LVItemIhreEinzEM.SubItems.Add(HZalText1)
                        ' Column 4 shows the sum of HZalENK and HZalEHz. For example, 100.00 plus
                        ' 20.50 shows 120.50, and that same 120.50 is added to SummeENK.
                        HNumD = HZalENK + HZalEHz
                        SummeENK = SummeENK + HNumD
                        LVItemIhreEinzEM.SubItems.Add(FunNumDru72(HNumD))
                        HNumD = HZalAusl
                        SummeAusl = SummeAusl + HNumD
                        LVItemIhreEinzEM.SubItems.Add(FunNumDru72(HNumD))
                        HNumD = HZalERueck1
                        LVItemIhreEinzEM.SubItems.Add(FunNumDru72(HNumD))
                        SummeERueck1 = SummeERueck1 + HNumD
                        HNumD = HZalERueck2
                        LVItemIhreEinzEM.SubItems.Add(FunNumDru72(HNumD))
                        SummeERueck2 = SummeERueck2 + HNumD
                        HNumD = HZalERueck3
                        LVItemIhreEinzEM.SubItems.Add(FunNumDru72(HNumD))
                        SummeERueck3 = SummeERueck3 + HNumD
                        HNumD = HZalERueck4
                        LVItemIhreEinzEM.SubItems.Add(FunNumDru72(HNumD))
                        SummeERueck4 = SummeERueck4 + HNumD

                        ' HZalText2 and HZalText3 each get an extra row only when
                        ' FunAlphaFeldPruefen accepts them. These rows reuse the payment's day key
                        ' so they sort with it, and all their amount columns stay blank.
                        HZwAlphaFeld = HZalText2
                        If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                            LVItemIhreEinzEM = ListViewIhreEinzEM.Items.Add(HSORTDatumIhreEinz)
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)
                            LVItemIhreEinzEM.SubItems.Add(HZalText2)  '3
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '4
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '5
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '6
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '7
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '8
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '9
                        End If
                        HZwAlphaFeld = HZalText3
300:
                        If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                            LVItemIhreEinzEM = ListViewIhreEinzEM.Items.Add(HSORTDatumIhreEinz)
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)
                            LVItemIhreEinzEM.SubItems.Add(HZalText3)  '3
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '4
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '5
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '6
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '7
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '8
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '9
                        End If

                    Next IndZal
                End If

            Next IndWoh1

            ' Summenzeile
330:
            ' The total row is keyed with HZwSortEndeString instead of a day number, so this key
            ' decides where the sort places it among the dated rows.
            LVItemIhreEinzEM = ListViewIhreEinzEM.Items.Add(HZwSortEndeString)
            LVItemIhreEinzEM.BackColor = Color.WhiteSmoke
            LVItemIhreEinzEM.ForeColor = Color.Black
            LVItemIhreEinzEM.SubItems.Add(vbNullString)
            LVItemIhreEinzEM.SubItems.Add(vbNullString)
            LVItemIhreEinzEM.SubItems.Add("Summe EUR")
            HNumD = SummeENK
            LVItemIhreEinzEM.SubItems.Add(FunNumDru72(HNumD))
            HNumD = SummeAusl
            LVItemIhreEinzEM.SubItems.Add(FunNumDru72(HNumD))
            HNumD = SummeERueck1
            LVItemIhreEinzEM.SubItems.Add(FunNumDru72(HNumD))
            HNumD = SummeERueck2
            LVItemIhreEinzEM.SubItems.Add(FunNumDru72(HNumD))
            HNumD = SummeERueck3
            LVItemIhreEinzEM.SubItems.Add(FunNumDru72(HNumD))
            HNumD = SummeERueck4
            LVItemIhreEinzEM.SubItems.Add(FunNumDru72(HNumD))


            ' Sortierung

            HSortSpalte = 0 'Datum
            ' HSortSpalte is set first because assigning ListViewItemSorter sorts the list at
            ' once. Sort column 0 is the hidden day-number key.
            ListViewIhreEinzEM.ListViewItemSorter = New CompareByColumnA()

        Catch ex As Exception
            ' Erl gives the last numeric line label passed before the error, such as 270 or 300,
            ' to locate the failure. After the message, all open files are closed and End stops
            ' the whole application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4IhreEinzahlungenE !" & vbNewLine & "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' This variant handles every unit type other than "E". It applies the same record filter but
    ''' shows only the two amounts from the M fields plus a blank, wide column 6, so each row adds
    ''' six subitems.
    ''' </summary>
    Private Sub SubAbr4IhreEinzahlungenM()

30:
        Try
            If Not RadioAbr4IhreEinzJ.Checked Then Exit Try
            If HEhtEM = "E" Then Exit Try

            Dim SummeNk As Decimal = 0
            Dim SummeAusl As Decimal = 0

            LblListViewIhreEinzEM.Visible = True
            LblListViewIhreEinzEM.Text = "Ihre Einzahlungen"

            ListViewIhreEinzEM.Visible = True
            ListViewIhreEinzEM.Columns.Clear()

            ListViewIhreEinzEM.Columns.Add(Nothing, 0)  '0
            ListViewIhreEinzEM.Columns.Add("Datum", HW90, HorizontalAlignment.Left)  '1
            ListViewIhreEinzEM.Columns.Add("Ab-Mo", HW75, HorizontalAlignment.Left)  '2
            ListViewIhreEinzEM.Columns.Add("Text", HW126, HorizontalAlignment.Left)  '3
            ListViewIhreEinzEM.Columns.Add(HTextBkOderNk7St & " EUR", HW111, HorizontalAlignment.Right)  '4
            ListViewIhreEinzEM.Columns.Add("Auslagen EUR", HW111, HorizontalAlignment.Right)  '5
            ListViewIhreEinzEM.Columns.Add(Nothing, HW200, HorizontalAlignment.Right)  '6

            ListViewIhreEinzEM.Items.Clear()
            ListViewIhreEinzEM.ListViewItemSorter = Nothing

196:
            For IndWoh1 = 1 To 500
197:

                If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then
198:

                    For IndZal = 1 To 1000
200:
                        If TWohZalSatzNr(IndWoh1, IndZal) = 0 Then Continue For
210:
                        HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                        Call SubZal6Open()
                        Call SubZal6GetH()
                        FileClose(DNr6Zal)

                        If HZalSKZ <> "ZAL62" Then Continue For 'Davon abdecken
                        HVKtoVer = TVKtoVer(HZalVKtoNr) 'Kontoart ermitteln
                        If HVKtoVer <> 32 And HVKtoVer <> 30 Then Continue For

                        If HVKtoVer = 30 And HZalAusl <= 0 Then Continue For

                        ' On top of the shared filter, a type-32 record is skipped when HZalMNK
                        ' plus HZalMHz is 0. Without this, a row of zero amounts would appear.
                        ' Type-30 records are still filtered by HZalAusl.
                        If HVKtoVer = 32 And HZalMNK + HZalMHz = 0 Then Continue For

                        HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
220:
                        HZwZalDatSortAuf = FunNumDru60(HNumI)
230:
                        LVItemIhreEinzEM = ListViewIhreEinzEM.Items.Add(HZwZalDatSortAuf)
                        LVItemIhreEinzEM.SubItems.Add(HZalDat)
                        LVItemIhreEinzEM.SubItems.Add(HZalAbMo)
                        LVItemIhreEinzEM.SubItems.Add(HZalText1)  '3
                        ' Column 4 shows HZalMNK plus HZalMHz. For example, 80.00 plus 15.00 shows
                        ' 95.00, and that amount goes into SummeNk.
                        HNumD = HZalMNK + HZalMHz
                        SummeNk = SummeNk + HNumD
                        LVItemIhreEinzEM.SubItems.Add(FunNumDru72(HNumD))
                        HNumD = HZalAusl
                        SummeAusl = SummeAusl + HNumD
                        LVItemIhreEinzEM.SubItems.Add(FunNumDru72(HNumD))  '5
                        LVItemIhreEinzEM.SubItems.Add(vbNullString)   '6

                        HZwAlphaFeld = HZalText2
                        If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                            LVItemIhreEinzEM = ListViewIhreEinzEM.Items.Add(HZwZalDatSortAuf)
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)
                            LVItemIhreEinzEM.SubItems.Add(HZalText2)  '3
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '4
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '5
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '6
                        End If
                        HZwAlphaFeld = HZalText3
                        If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                            LVItemIhreEinzEM = ListViewIhreEinzEM.Items.Add(HZwZalDatSortAuf)
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)
                            LVItemIhreEinzEM.SubItems.Add(HZalText3)  '3
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '4
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '5
                            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '6
                        End If

                    Next IndZal
                End If

            Next IndWoh1

            ' Summenzeile
300:
            ' As in the "E" routine, the total row carries HZwSortEndeString in the hidden key
            ' column rather than a day number.
            LVItemIhreEinzEM = ListViewIhreEinzEM.Items.Add(HZwSortEndeString)
            LVItemIhreEinzEM.BackColor = Color.WhiteSmoke
            LVItemIhreEinzEM.ForeColor = Color.Black
            LVItemIhreEinzEM.SubItems.Add(vbNullString)
            LVItemIhreEinzEM.SubItems.Add(vbNullString)
            LVItemIhreEinzEM.SubItems.Add("Summe EUR")
            HNumD = SummeNk
            LVItemIhreEinzEM.SubItems.Add(FunNumDru72(HNumD))
            HNumD = SummeAusl
            LVItemIhreEinzEM.SubItems.Add(FunNumDru72(HNumD))
            LVItemIhreEinzEM.SubItems.Add(vbNullString)  '6


            ' Sortierung

            HSortSpalte = 0 'Datum
            ' The list is sorted once here, on hidden column 0, after all rows and the total row
            ' have been added.
            ListViewIhreEinzEM.ListViewItemSorter = New CompareByColumnA()


        Catch ex As Exception
            ' Uses the same handling as the "E" routine: the message names this routine and the
            ' last line label, then all files are closed and the application ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4IhreEinzahlungenM !" & vbNewLine & "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Marks every entry in ListViewEhtNr as selected after SubAbr4TabLoe runs. The wait cursor
    ''' stays on only for the length of this work.
    ''' </summary>
    Private Sub SubAbr4InternAlle()


        Me.Cursor = Cursors.WaitCursor
        Call SubAbr4TabLoe()

        ' All selections are cleared first, so each item then goes through a fresh change from
        ' unselected to selected, and not only the items that were unselected before.
        For Z1 = 0 To Me.ListViewEhtNr.Items.Count - 1
            If Me.ListViewEhtNr.Items(Z1).Selected Then
                Me.ListViewEhtNr.Items(Z1).Selected = False
            End If
        Next

        For ZEht1 = 0 To ListViewEhtNr.Items.Count - 1
            Me.ListViewEhtNr.Items(ZEht1).Selected = True
        Next ZEht1

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both the radio button that loses its check and the one that gains
    ''' it. Testing Checked means SubAbr4Woh1 runs once per switch. eventSender is an untyped
    ''' Object, so Checked is resolved at run time.
    ''' </summary>
    Private Sub RadioAbr4LohnAntJ_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4LohnAntJ.CheckedChanged
        If eventSender.Checked = True Then
            Call SubAbr4Woh1()
        End If
    End Sub

    Private Sub RadioAbr4LohnAntN_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4LohnAntN.CheckedChanged
        If eventSender.Checked = True Then
            Call SubAbr4Woh1()
        End If
    End Sub


    Private Sub RadioAbr4IhreEinzJ_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4IhreEinzJ.CheckedChanged
        If eventSender.Checked = True Then
            Call SubAbr4Woh1()
        End If
    End Sub

    Private Sub RadioAbr4IhreEinzN_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4IhreEinzN.CheckedChanged
        If eventSender.Checked = True Then
            Call SubAbr4Woh1()
        End If
    End Sub

    Private Sub RadioAbr4NeueVorausJ_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4NeueVorausJ.CheckedChanged
        If eventSender.Checked = True Then
            Call SubAbr4Woh1()
        End If
    End Sub

    Private Sub RadioAbr4NeueVorausN_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4NeueVorausN.CheckedChanged
        If eventSender.Checked = True Then
            Call SubAbr4Woh1()
        End If
    End Sub

    Private Sub RadioAbr4ZaehlerDruJ_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4ZaehlerDruJ.CheckedChanged
        If eventSender.Checked = True Then
            Call SubAbr4Woh1()
        End If
    End Sub

    Private Sub RadioAbr4ZaehlerDruN_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4ZaehlerDruN.CheckedChanged
        If eventSender.Checked = True Then
            Call SubAbr4Woh1()
        End If

    End Sub

    ''' <summary>
    ''' HComDia1 is set to "DS" before H5PComDia1 is shown, so the dialog can read which setting it
    ''' is opened for. Show returns at once and does not wait for the dialog to close.
    ''' </summary>
    Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub

    ''' <summary>
    ''' The system record must be open and read before the stored margins are used, and it stays
    ''' open until FileClose at the end, whatever the dialog result.
    ''' </summary>
    Private Sub SeiteEinrichten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        Call SubSys6Open()
        Call SubSys6GetH()
        PageSetupDialog1.Document = PrintDocumentZus
        PageSetupDialog1.AllowOrientation = False
        PageSetupDialog1.AllowMargins = True
        PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False
        PageSetupDialog1.EnableMetric = True
        ' Stored margins are multiplied by 100/25.4, converting millimetres into the hundredths of
        ' an inch that PageSettings margins use. For example, 20 mm gives 78.74, which becomes 79
        ' when stored in the integer margin.
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748
        PageSetupDialog1.EnableMetric = True

        If PageSetupDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' On OK, each margin is converted back by multiplying by 0.254 (one hundredth of an
            ' inch in millimetres). For example, 79 gives 20.066, which is stored as 20. That
            ' millimetre value is written both into the margin and into the HSys field.
            PageSetupDialog1.PageSettings.Margins.Left = PageSetupDialog1.PageSettings.Margins.Left * 0.254
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left

            PageSetupDialog1.PageSettings.Margins.Right = PageSetupDialog1.PageSettings.Margins.Right * 0.254
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right

            PageSetupDialog1.PageSettings.Margins.Bottom = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom

            PageSetupDialog1.PageSettings.Margins.Top = PageSetupDialog1.PageSettings.Margins.Top * 0.254
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top

            ' The HSys fields, now holding the four margins in millimetres, are written back to
            ' the still-open system record. On Cancel nothing is written.
            Call SubSys6PutH()
        End If
        FileClose(DNr6Sys)

    End Sub

    ''' <summary>
    ''' Preview is refused while ListViewZus has no items, since there would be nothing to show. The
    ''' supplementary report has to be displayed first.
    ''' </summary>
    Private Sub DruckvorschauZus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckvorschauZus.Click

22:
        Try
            If ListViewZus.Items.Count = 0 Then
                MsgBox("keine Zusatzauswertung angezeigt !" & vbNewLine & "Sie müssen zunächst die Anzeige der Zusatzauswertung aufrufen !", MsgBoxStyle.Information, HProgBez)
                Exit Try
            End If

            PrintPreviewDialog1.Document = PrintDocumentZus
            ' The preview window opens at position 10,10 with size HW900 by HH540.
            ' PrintDocumentZus is printed only when the dialog closes with OK.
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
            If PrintPreviewDialog1.ShowDialog() = DialogResult.OK Then
                PrintDocumentZus.Print()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".DruckvorschauZus !" & vbNewLine & "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try


    End Sub

    ''' <summary>
    ''' All units are selected first, then HObjEM chooses the routine: "E" runs the E totals check,
    ''' and any other value runs the M version.
    ''' </summary>
    Private Sub MnuAbr4ZusKontrolleSummen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr4ZusKontrolleSummen.Click
        Call SubAbr4InternAlle()
        If HObjEM = "E" Then
            SubAbr4ZusKontrolleSummenE()
        Else
            SubAbr4ZusKontrolleSummenM()
        End If
    End Sub

    ''' <summary>
    ''' BeginPrint fires at the start of every job, including the preview and the real print that
    ''' follows it, so resetting SZ and HDruZ2 here makes each job start from zero rather than from
    ''' where the previous one stopped.
    ''' </summary>
    Private Sub PrintDocumentZus_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocumentZus.BeginPrint

        SZ = 0
        HDruZ2 = 0

    End Sub

End Class
