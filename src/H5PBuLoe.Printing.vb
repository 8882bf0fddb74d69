' Fills and prints the display list of the booking-deletion form and handles the form's sorting,
' focus colours, list toggling and menu changes. SubListViewAnzeigeAufbauStart lays out
' ListViewAnzeige with visible columns and zero-width key columns, then leaves the filling to one
' of three routines chosen by the checked radio button. CompareByColumnA compares the text of the
' column in the shared HSortSpalte, so the banks list's ColumnClick sets that value before it
' assigns the sorter, and assigning the sorter sorts at once. PrintPage draws one page per call
' and keeps its place between calls in shared state: XPos and YPos, the page counter SZ and
' HDruZ2, the first row of the next page.
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PBuLoe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the columns of ListViewAnzeige (visible columns with their hidden sort keys, the
    ''' last one the ZAL record number) and fills it for the checked choice.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauStart()
        Try
20:         ListViewAnzeige.Columns.Clear()
            ' The layout makes 24 columns with indices 0 to 23. The visible ones are Datum 0,
            ' Ab-Mo 3, IBAN 6, Text 8, Kto. 11, Betrag 14, Woh. 17 and Alpha-Code 20; every other
            ' index is a zero-width column without a header.
            ListViewAnzeige.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
            ' A zero-width column is invisible here, and PrintPage works out a printed width of 0
            ' for it and skips it.
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add("Ab-Mo", HW75, HorizontalAlignment.Center)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add("IBAN", HW240, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add("Text", HW210, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add("Kto.", HW57, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add("Betrag EUR", HW105 - HW9, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add("Woh.", HW75 - HW9, HorizontalAlignment.Center)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add("Alpha-Code ", HW105, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ' The items are cleared after the columns are rebuilt, so whichever fill routine runs
            ' starts from an empty list.
            ListViewAnzeige.Items.Clear()

30:         If RadioAlleBanken.Checked = True Then
                ' Only one branch runs. If none of the three choices is checked, no fill routine
                ' is called and the list keeps its new columns with no rows.
                HTextZahloderSoll = "Zahlungen"
                SubListViewAnzeigeAufbauAlleBanken()
            ElseIf RadioEineBank.Checked = True Then
                HTextZahloderSoll = "Zahlungen"
                SubListViewAnzeigeAufbauEineBank()
            ElseIf RadioAlleSoll.Checked = True Then
                HTextZahloderSoll = "Sollstellungen"
                SubListViewAnzeigeAufbauAlleSoll()
            End If

        Catch ex As Exception
            ' Err.Erl returns the last numeric label passed, 20 or 30. After the message all files
            ' are closed and End stops the whole program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbauStart!" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The comparer is recreated on each column click, but it keeps no state of its own. It reads
    ''' the shared HSortSpalte on every comparison.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer
        ' Compares the texts of column HSortSpalte; the hidden key columns make this a date,
        ' amount or reverse order.
        Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            Try
                ' This is a plain text comparison, so numbers only order by value if their key
                ' text is built for it: with String.Compare, "10" sorts before "9".
                Return [String].Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text,
                                        CType(y, ListViewItem).SubItems(HSortSpalte).Text)
            Catch ex As Exception
                ' An error raised while sorting ends the program just like an error in the form's
                ' routines.
                HSubFehlerText1 = "Fehler in der Routine H5PBuLoe.Sortierung Function Compare() !" & vbCrLf & "Fehlerzeile = " & Err.Erl
                SubFehlermeldung()
                FileClose()
                End
            End Try
        End Function
    End Class

    ''' <summary>
    ''' The three delete buttons share this handler and pass nothing on, so SubBuLoeLoe is not told
    ''' which button was pressed.
    ''' </summary>
    Private Sub ButtonAlleBankenLoe_Click(sender As Object, e As EventArgs) Handles ButtonAlleBankenLoe.Click, ButtonEineBankLoe.Click, ButtonAlleSollLoe.Click
        SubBuLoeLoe()
    End Sub

    ' Ctrl+A in the list marks all entries, so that they can be deleted together.
    Private Sub ListViewAnzeige_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ListViewAnzeige.KeyPress
        ' Ctrl+A arrives in KeyPress as character 1. Setting Handled stops the key from being
        ' processed any further once all rows are marked.
        If e.KeyChar = ChrW(1) Then
            For Each LVItemAnzeige In ListViewAnzeige.Items
                LVItemAnzeige.Selected = True
            Next
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Focus and mouse-over both take their colour from a label on Haus6Start, so changing that
    ''' label's colour changes this highlight too.
    ''' </summary>
    Private Sub SubBuLoeFarbeEnter(sender As Object, e As EventArgs) Handles ButtonAlleBankenLoe.Enter, ButtonAlleBankenLoe.MouseEnter,
            ButtonAlleSollAnzNeu.Enter, ButtonAlleSollLoe.Enter, ButtonAlleSollLoe.MouseEnter, ButtonEineBankLoe.Enter, ButtonEineBankLoe.MouseEnter,
            ListViewAnzeige.MouseEnter, ListViewBanken.Enter, ListViewBanken.MouseEnter, ListViewEhtNr.Enter, ListViewEhtNr.MouseEnter,
            ListViewObjNr.Enter, ListViewObjNr.MouseEnter, RadioAlleBanken.Enter, RadioAlleSoll.Enter, RadioEineBank.Enter
        CType(sender, Control).BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' ListViewObjNr has no Leave entry here because ListViewObjNr_Leave both resets its colour and
    ''' shrinks it.
    ''' </summary>
    Private Sub SubBuLoeFarbeLeave(sender As Object, e As EventArgs) Handles ButtonAlleBankenLoe.Leave, ButtonAlleBankenLoe.MouseLeave,
            ButtonAlleSollAnzNeu.Leave, ButtonAlleSollLoe.Leave, ButtonAlleSollLoe.MouseLeave, ButtonEineBankLoe.Leave, ButtonEineBankLoe.MouseLeave,
            ListViewAnzeige.MouseLeave, ListViewBanken.Leave, ListViewBanken.MouseLeave, ListViewEhtNr.Leave, ListViewEhtNr.MouseLeave,
            ListViewObjNr.MouseLeave
        CType(sender, Control).BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Leaving the house list always collapses it, so a list that was opened over the controls
    ''' below it does not stay open.
    ''' </summary>
    Private Sub ListViewObjNr_Leave(sender As Object, e As EventArgs) Handles ListViewObjNr.Leave
        ListViewObjNr.Height = HListViewObjNrHoeheKlein
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' A click toggles the list's height. A full-height list shrinks back and scrolls to keep its
    ''' selected row visible. A small list only grows when it holds more than HListViewObjNrMaxAnz
    ''' houses: with a limit of 5 and 3 houses, the click changes nothing.
    ''' </summary>
    Private Sub ListViewObjNr_Click(sender As Object, e As EventArgs) Handles ListViewObjNr.Click
        If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            If ListViewObjNr.SelectedIndices.Count > 0 Then ListViewObjNr.SelectedItems(0).EnsureVisible()
        ElseIf ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
            ListViewObjNr.Height = HListViewObjNrHoeheVoll
            ' BringToFront lets the enlarged list cover the controls beneath it rather than be
            ' hidden by them.
            ListViewObjNr.BringToFront()
        End If
    End Sub

    ' Columns 1 (number) and 2 (IBAN) sort up and down over the hidden keys 4 and 5.
    Private Sub ListViewBanken_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewBanken.ColumnClick
        Try
            ' Only the number column 1 and the IBAN column 2 react to a click. Clicks on any other
            ' column leave the order and the headers unchanged.
            If e.Column <> 1 And e.Column <> 2 Then Exit Sub
            HColTextGes = ListViewBanken.Columns(e.Column).Text
            HColZeichenRechts = VB.Right(HColTextGes, 1)
            If HColZeichenRechts = HPfeilSortAuf Or HColZeichenRechts = HPfeilSortAb Then
                HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
            Else
                HColTextOhneSortPfeil = HColTextGes
            End If
            ' A header ending in the up arrow switches to the hidden key three columns to the
            ' right, so 1 becomes 4 and 2 becomes 5, and shows the down arrow. A header with the
            ' down arrow or no arrow sorts on the column itself and shows the up arrow.
            If HColZeichenRechts = HPfeilSortAuf Then
                HSortSpalte = e.Column + 3
                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
            Else
                HSortSpalte = e.Column
                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
            End If
            ' HSortSpalte is already set at this point, because assigning the sorter sorts the
            ' list immediately.
            ListViewBanken.ListViewItemSorter = New CompareByColumnA()
            ' The arrows are stripped from both sortable headers, so that only the clicked column
            ' shows one once its new text is set below.
            For Z1 = 1 To 2
                HText1 = ListViewBanken.Columns(Z1).Text
                If VB.Right(HText1, 1) = HPfeilSortAuf Or VB.Right(HText1, 1) = HPfeilSortAb Then
                    ListViewBanken.Columns(Z1).Text = VB.Left(HText1, Len(HText1) - 1)
                End If
            Next
            ListViewBanken.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewBanken.ColumnClick !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnsichtBsFontMenus_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontMenus.Click
        ' After Haus6Start's routine both menu bars take the font of its LblBsFontMenus, the same
        ' source the form's loader uses.
        Haus6Start.SubBsSchriftMenus()
        MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
        MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
    End Sub

    Private Sub MnuAusVermo_Click(sender As Object, e As EventArgs) Handles MnuAusVermo.Click
        ' Files are closed before this form closes and the other form opens, as in the other menu
        ' entries.
        FileClose()
        Me.Close()
        H5PVermo.Show()
    End Sub

    Private Sub MnuBuchAltDatLoe_Click(sender As Object, e As EventArgs) Handles MnuBuchAltDatLoe.Click
        FileClose()
        Me.Close()
        H5PAltDatLoe.Show()
    End Sub

    ' Prints the list as shown, with the user's address, the checked choice as title and the house.
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Each call draws one page. YPos and XPos start where SubDruVorbereitung leaves them, and
        ' drawing moves them down the page.
        Dim FontNormal As System.Drawing.Font
        Dim FontFett As System.Drawing.Font
        Try
12:         If ListViewAnzeige.Items.Count = 0 Then
                ' With no rows, no page is drawn and HasMorePages stays false, so printing ends
                ' here.
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
20:         PrintDocument1.DefaultPageSettings.Landscape = False
            HDruckenLandscape = False
            SubDruVorbereitung()


            e.Graphics.PageUnit = GraphicsUnit.Millimeter
            HDruLVWeite = 0
            HDruFeldWeite = 0
            ' The total runs over all 24 columns. Each column's printed width is its share of this
            ' total applied to the page width.
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1     'Gesamtweite des Auswertungsbildes ermitteln
                HDruLVWeite = HDruLVWeite + ListViewAnzeige.Columns.Item(Z1).Width
            Next

            FontFett = New Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
            FontNormal = New Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)

            'Anwenderdaten
30:         e.Graphics.DrawString(HAnwName1, FontNormal, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, FontNormal, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName2, FontNormal, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwStr, FontNormal, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwTel, FontNormal, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwEMail, FontNormal, Brushes.Black, 110, YPos)
            'Auswertung Hauptüberschrift
            If RadioAlleBanken.Checked Then HTextUeb1 = RadioAlleBanken.Text
            ' The radio buttons are exclusive, so HTextUeb1 takes the text of the single checked
            ' choice as the title.
            If RadioEineBank.Checked Then HTextUeb1 = RadioEineBank.Text
            If RadioAlleSoll.Checked Then HTextUeb1 = RadioAlleSoll.Text
            'Auswertung Hauptüberschrift
            YPos = YPos + HDruZeilenhoehe * 3
            ' The title is centred between the left margin and the date column. With a margin of
            ' 20, a date column at 160 and a title 40 wide, (180 - 40) \ 2 gives 70, so the text
            ' runs from 70 to 110 with its centre at 90. The \ drops any fraction of a millimetre.
            XPos = CLng(XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUeb1, FontFett, 0, StringFormat.GenericTypographic).Width) \ 2
            XPos1 = XPos
            e.Graphics.DrawString(HTextUeb1, FontFett, Brushes.Black, XPos, YPos)

            'Linie unter der Überschrift drucken
            XPos = XPosDatumSeite
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, FontNormal, Brushes.Black, XPos, YPos)
            ' The title width is measured again so that the underline below matches the printed
            ' title exactly.
            HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, FontFett, 0, StringFormat.GenericTypographic).Width
            YPos = YPos + HDruZeilenhoehe
            Using Stift As New Pen(Color.Black, 0.4)
                e.Graphics.DrawLine(Stift, XPos1, YPos, XPos1 + HDruStriWeite, YPos)
            End Using

            XPos = XPosDatumSeite
            'Seitennummerierung ermitteln und unter der Überschrift drucken
            SZ = SZ + 1
            ' SZ is never reset here, so page numbers carry on from whatever value SZ held when
            ' printing began.
            e.Graphics.DrawString("Seite " & SZ, FontNormal, Brushes.Black, XPos, YPos)
            XPos = HSysDruRandLinks

            YPos = YPos + HDruZeilenhoehe * 2
            e.Graphics.DrawString("Haus Nr. " & H6ObjNr & Space(1) & HObjPLZ & Space(1) & Trim(HObjOrt) & Space(1) & Trim(HObjStr), FontNormal, Brushes.Black, XPos, YPos)


            'Spaltenüberschriften drucken
40:         XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            Using Stift As New Pen(Color.Black, 0.3)
                e.Graphics.DrawLine(Stift, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            End Using
            YPos = YPos + 0.5
            XPos = HSysDruRandLinks

            XPos = HSysDruRandLinks
            ' The headers stop one column short of the end, so the last column, the record number
            ' with width 0, gets no header.
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 2 'Spaltenüberschriften ausgeben
                HText1 = ListViewAnzeige.Columns.Item(Z1).Text
                ' The width formula simplifies to column width / total * page width. For example,
                ' a column 90 wide out of 900 on a 180 mm page gets 18 mm.
                HDruFeldWeite = ((ListViewAnzeige.Columns.Item(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)

                ' A right-aligned field is drawn at its right edge with Far alignment, so the text
                ' ends where the field ends.
                If ListViewAnzeige.Columns.Item(Z1).TextAlign = HorizontalAlignment.Right Then
                    SF = New StringFormat
                    SF.Alignment = StringAlignment.Far
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, FontNormal, Brushes.Black, XPos1, YPos, SF)
                Else SF = New StringFormat
                    SF.Alignment = StringAlignment.Near
                    e.Graphics.DrawString(HText1, FontNormal, Brushes.Black, XPos, YPos, SF)
                End If
                SF.Dispose()

                XPos = XPos + HDruFeldWeite
            Next
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            Using Stift As New Pen(Color.Black, 0.3)
                e.Graphics.DrawLine(Stift, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            End Using
            ' YPos is stepped back one line because the row loop adds a line before each row. That
            ' places the first row half a millimetre under the rule.
            YPos = YPos - HDruZeilenhoehe
            YPos = YPos + 0.5

            ' HDruZ2 is only set when a page overflows. The first page starts from whatever value
            ' HDruZ2 holds.
            For HDruZ1 = HDruZ2 To ListViewAnzeige.Items.Count - 1
                YPos = YPos + HDruZeilenhoehe
                'Seitenlänge prüfen
                If YPos > HDruBlattHoeheGes + 8 Then
                    e.HasMorePages = True
                    HDruZ2 = HDruZ1
                    FontNormal.Dispose()
                    FontFett.Dispose()
                    Exit Sub
                End If
120:            XPos = HSysDruRandLinks
                LVItemAnzeige = (ListViewAnzeige.Items(HDruZ1))
                ' Rows coloured WhiteSmoke or Gainsboro get a thin rule above them, plus half a
                ' millimetre of extra space.
                If LVItemAnzeige.BackColor = Color.WhiteSmoke Or LVItemAnzeige.BackColor = Color.Gainsboro Then
                    XPos = HSysDruRandLinks
                    Using Stift As New Pen(Color.Black, 0.3)
                        e.Graphics.DrawLine(Stift, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                    End Using
                    YPos = YPos + 0.5
                End If
                'Aktuelle Ausgabezeile drucken
130:            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                    ' Unlike the header loop, this loop includes the last column, but its zero
                    ' width skips it anyway.
                    HText1 = LVItemAnzeige.SubItems.Item(Z1).Text
                    ' Column 8 is the visible Text column, and it is cut to 25 characters. A
                    ' 45-character booking text, for example, prints only its first 25.
                    If Z1 = 8 And Len(HText1) > 25 Then
                        HText1 = VB.Left(HText1, 25)
                    End If
                    HDruFeldWeite = ((ListViewAnzeige.Columns.Item(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)
                    ' Zero-width key columns are skipped without moving XPos, so the visible
                    ' fields stay next to each other on paper.
                    If HDruFeldWeite = 0 Then
                        Continue For
                    End If
                    If ListViewAnzeige.Columns.Item(Z1).TextAlign = HorizontalAlignment.Right Then
                        SF = New StringFormat
                        SF.Alignment = StringAlignment.Far
                        XPos1 = XPos + HDruFeldWeite
                        e.Graphics.DrawString(HText1, FontNormal, Brushes.Black, XPos1, YPos, SF)
                    Else SF = New StringFormat
                        SF.Alignment = StringAlignment.Near
                        e.Graphics.DrawString(HText1, FontNormal, Brushes.Black, XPos, YPos, SF)
                    End If
                    SF.Dispose()
                    XPos = XPos + HDruFeldWeite
                Next
                ' A Gainsboro row also gets a heavier rule one line below it, and the following
                ' row starts 1 mm further down.
                If LVItemAnzeige.BackColor = Color.Gainsboro Then
                    XPos = HSysDruRandLinks
                    YPos = YPos + HDruZeilenhoehe
                    Using Stift As New Pen(Color.Black, 0.5)
                        e.Graphics.DrawLine(Stift, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                    End Using
                    YPos = YPos + 1
                End If
            Next
            ' After the last row a closing rule is drawn. The count label then goes one line below
            ' it.
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            Using Stift As New Pen(Color.Black, 0.4)
                e.Graphics.DrawLine(Stift, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            End Using
            YPos = YPos - HDruZeilenhoehe
            YPos = YPos + 0.5

            'Zeilenanzahl ausgeben
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(LblBuLoeAnzahl.Text, FontNormal, Brushes.Black, XPos, YPos)
            FontNormal.Dispose()
            FontFett.Dispose()

        Catch ex As Exception
            ' An error while printing shows the routine name and the last label passed, closes all
            ' files and ends the program.
            HSubFehlerText1 = "Fehler In der Routine " & Me.Name & ".PrintDocument1.PrintPage!" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
End Class
