' Builds a summary table of new amounts in ListViewZus from the rows of ListViewEhtNr. Each source
' row yields one row holding its key, apartment number and alpha code. It also gets two amounts
' read from sub-items 29 and 30, plus their row sum. Column totals collect in Hilf1, Hilf2 and
' SubSumZus and end up in a grey total row. Any exception shows an error that names the last
' passed line label, closes open files and ends the program.
Option Strict On
Option Explicit On

Imports System.IO                         'Zugriff auf Dateien
Imports System.Globalization              'zur Nutzung von CultureInfo

Partial Class H5PAbr4
    Inherits System.Windows.Forms.Form

    Private Sub SubAbr4ZusNeueVortraegeM()
        '================================

10:     Try
            LblListViewZus.Visible = True                               'Liste der ZusEhten Vorträge
            LblListViewZus.BringToFront()
            LblListViewZus.Text = "Liste der neuen Vorträge"

            ButtonListViewZusEnde.Visible = True                        'Beenden-Button
            ButtonListViewZusEnde.BringToFront()

            ListViewZus.Visible = True                                  'und die ListView
            ListViewZus.BringToFront()
            ListViewZus.Columns.Clear()  ' nötig, wenn mehrere WE gleiche ListView nutzen . ohne diese Zeile krieg ich Probl. mit der Breite

            ' The zero-width first column hides the item text, which is the source key. The
            ' columns that follow must match the order of the sub-items added below.
            ListViewZus.Columns.Add(Nothing, 0)
            ListViewZus.Columns.Add("Woh.", HW57, HorizontalAlignment.Center)
            ListViewZus.Columns.Add("Alpha-Code", HW90, HorizontalAlignment.Left)
            ListViewZus.Columns.Add(HTextBkOderNk7St & " EUR", HW105, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Miete EUR", HW105, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Summe EUR", HW105, HorizontalAlignment.Right)

            Call ListViewZus.Items.Clear()
            ' With sorting off, rows keep the source order and the total row stays last.
            ListViewZus.ListViewItemSorter = Nothing                                'Sortierung ausschalten

            ' Hilf1 and Hilf2 are shared fields reset on each call. SubSumZus always equals Hilf1
            ' + Hilf2.
            Hilf1 = 0
            Hilf2 = 0
            Dim SubSumZus As Decimal = 0

            ListViewZus.BeginUpdate()
            '------------------------
            Dim SZeile As Decimal

120:        For IndEhtAnf = 0 To CShort(ListViewEhtNr.Items.Count - 1)
                ' The row sum starts at zero for each source row. If ListViewEhtNr is empty, the
                ' loop never runs and only a total row of zeros appears.
                SZeile = 0
                '-------------------
122:            LVItemEhtNr = ListViewEhtNr.Items.Item(IndEhtAnf)

                HText1 = LVItemEhtNr.SubItems.Item(0).Text

                LVItemZus = ListViewZus.Items.Add(HText1)

                HText1 = LVItemEhtNr.SubItems.Item(1).Text              'Wohnungs-Nr.
                LVItemZus.SubItems.Add(HText1)

                HText1 = LVItemEhtNr.SubItems.Item(4).Text              'Alpha-Code 5. Stelle    
                LVItemZus.SubItems.Add(HText1)

                '=========================
150:            HText1 = LVItemEhtNr.SubItems.Item(29).Text             'Umlagen Basis
                ' A non-numeric or empty cell gives an empty column and adds nothing. For example,
                ' 120.50 with an empty Miete gives Summe 120.50.
                If IsNumeric(HText1) Then
                    HNumD = CDec(HText1)
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Hilf1 += HNumD
                    SZeile += HNumD
                    SubSumZus += HNumD
                Else
                    LVItemZus.SubItems.Add(CStr(Nothing))
                End If

                '=========================
160:            HText1 = LVItemEhtNr.SubItems.Item(30).Text             'Miete
                If IsNumeric(HText1) Then
                    HNumD = CDec(HText1)
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    Hilf2 += HNumD
                    SZeile += HNumD
                    SubSumZus += HNumD
                Else
                    LVItemZus.SubItems.Add(CStr(Nothing))
                End If

                '=========================
190:            HNumD = SZeile
                ' Summe is written even when both amounts are missing, as a formatted zero.
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            Next

            '===============================================================
200:        LVItemZus = ListViewZus.Items.Add(HZwSortEndeString)                        'letzte Zeile
            LVItemZus.BackColor = Color.Gainsboro
            LVItemZus.ForeColor = Color.Black
            LVItemZus.SubItems.Add(CStr(Nothing))
            LVItemZus.SubItems.Add("Summe")

250:        HNumD = Hilf1
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))

            HNumD = Hilf2
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))

            HNumD = SubSumZus
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))


            ListViewZus.EndUpdate()

            Me.Cursor = System.Windows.Forms.Cursors.Default

        Catch ex As Exception
            ' Err.Erl reports the last numeric label reached (10 to 250), which locates the
            ' failing step.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAbr4ZusNeueVortraegeM !" &
                            vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            ' End stops the application at once, so EndUpdate is never reached after a failure.
            FileClose()    'alle offenen Streams schliessen
            End
        End Try

    End Sub

End Class
