' Handles the journal form's list views and a few menu actions. Clicking a header of
' ListViewAnzeige picks a sort key in HSortSpalte, installs a CompareByColumnA sorter and moves an
' arrow marker to that header. Selecting banks in ListViewBanken clears the display and rebuilds
' it for each selected bank number. SubListViewEhtNrFuellen reads the EHT record file one record
' at a time into ListViewEhtNr. State moves through shared form-level fields such as HSortSpalte,
' HBK, HEhtSatzNr, HEhtSKZ and HEhtNr1 rather than through parameters, so each helper is called
' only after its fields are set; every handler with a Try ends on failure the same way, with a
' message, closing all files and ending the program.
Option Explicit On

Imports System
Imports System.Data.SqlTypes
Partial Class H5PJour
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only columns 1, 3, 4, 6, 8, 10, 12, 14, 16 and 18 sort. The last character of the header
    ''' decides the next state: an up arrow switches to the higher key with a down arrow, while a
    ''' down arrow or no arrow switches to the lower key with an up arrow. Example: clicking column
    ''' 3 whose header ends in the up arrow sets HSortSpalte to 21 and shows a down arrow; the next
    ''' click sets 2 and shows an up arrow.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick

        'http://msdn.microsoft.com/en-us/library/w69ssxk4%28v=vs.80%29.aspx Quelle: Sort ListView by clicking on a column

        Try
6:          HColTextGes = ListViewAnzeige.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)  'SortPfeil entfernen
8:          HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1) 'rechtes Zeichen der Überschrift

            'bestimmen, SortSpalte
10:         Select Case e.Column
                ' Each case pairs a lower key with a higher key, here 0 and 20. The lower key is
                ' one less than the column index except for column 4, whose lower key is 19; the
                ' higher keys run from 20 to 29 in case order.
                Case 1
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 20
                            ' HSortSpalte is set before the sorter is assigned because assigning
                            ' ListViewItemSorter sorts the items at once, so the sort already runs
                            ' with the new key.
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' HColTextOhneSortPfeil has already lost its last character, so the
                            ' old arrow is replaced rather than a second arrow appended.
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        ' With no arrow present the full header text is kept and the up arrow
                        ' appended, since HColTextOhneSortPfeil would have cut off a real
                        ' character of the title.
                        Case Else
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
12:
                Case 3
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 21
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 2
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 2
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 4
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 22
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 19
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 19
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 6
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 23
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 5
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 5
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 8
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 24
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 7
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 7
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 10
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 25
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 9
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 9
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 12
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 26
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 11
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 11
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 14
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 27
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 13
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 13
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 16
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 28
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 15
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 15
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                Case 18
                    Select Case HColZeichenRechts
                        Case HPfeilSortAuf
                            HSortSpalte = 29
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                        Case HPfeilSortAb
                            HSortSpalte = 17
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                        Case Else
                            HSortSpalte = 17
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & HPfeilSortAuf
                    End Select
                ' A click on any other column returns before the loop below, leaving sorting and
                ' all headers as they were.
                Case Else
                    Return
            End Select

20:         For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                ' Strips the arrow from every header, the clicked one included, so at most one
                ' header shows an arrow afterwards; the clicked header is then overwritten with
                ' HColTextGes, which was built from its text before this loop.
                HSortSpalte1 = ListViewAnzeige.Columns(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                ' A header is shortened only when its last character is one of the two arrows, so
                ' titles without an arrow keep their last letter.
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewAnzeige.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

110:        ListViewAnzeige.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            ' Err.Erl returns the numeric label most recently passed before the exception, which
            ' is why the statements carry labels; the message thus names the failing step.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeigeColumnClick !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened with FileOpen, and End then
            ' stops the whole program.
            FileClose()
            End
        End Try

    End Sub

    Private Sub ListViewAnzeige_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewAnzeige.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Delete on the journal list hands off to SubJourLoe; other keys keep their default
            ' handling.
            SubJourLoe()
        End If
    End Sub

    ''' <summary>
    ''' The event also fires when a selection is removed, so the display and its labels are emptied
    ''' first; with no bank selected they stay empty.
    ''' </summary>
    Private Sub ListViewBanken_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewBanken.SelectedIndexChanged
        Try
10:         ListViewAnzeige.Items.Clear() 'Alles neu gesetzt 12.06.2012
            ListViewUSt.Items.Clear() 'Alles neu gesetzt 12.06.2012
            LblJourAnzahl.Text = Nothing 'Alles neu gesetzt 12.06.2012
            LblJourVorVonDatum.Text = Nothing 'Alles neu gesetzt 12.06.2012
            LblJourNachBisDatum.Text = Nothing 'Alles neu gesetzt 12.06.2012

            If ListViewBanken.Items.Count = 0 Then Return
15:         If ListViewBanken.SelectedItems.Count = 0 Then
                Return
            End If

            ' Marks each selected row with an arrow in the first column and blanks all others, so
            ' the chosen bank stays visible after the list loses focus.
            For Each LVItemBanken In ListViewBanken.Items
                If Not LVItemBanken.Selected Then
                    LVItemBanken.SubItems(0).Text = Nothing
                Else
                    LVItemBanken.SubItems(0).Text = "►"
                End If
            Next LVItemBanken

20:         HBK = 0
            ' For each selected bank HBK is set from column 1 before the two display routines are
            ' called; they take no parameters, so HBK is the state prepared here for them.
            For Each LVItemBanken In ListViewBanken.SelectedItems

                HZwAlphaFeld = LVItemBanken.SubItems(2).Text
                ' A missing IBAN only shows a warning; the bank is still checked and displayed.
                If Not CBool(FunAlphaFeldPruefen(HZwAlphaFeld)) Then
                    MsgBox("Die IBAN-Nr. für die markierte Bank fehlt !",
                           MsgBoxStyle.Question, HProgBez)
                End If

                HText1 = LVItemBanken.SubItems(1).Text
                ' The bank number in column 1 must be numeric, otherwise the handler exits and any
                ' remaining selected banks are not processed.
                If IsNumeric(HText1) Then
                    HBK = CShort(HText1)
                Else
                    MsgBox(" Bank-Nr. falsch ! " & vbNewLine & "Keine Anzeige für diese Bank möglich !",
                          MsgBoxStyle.Question, HProgBez)
                    Exit Sub
                End If

                ' Only bank numbers 1 to 6 are shown. Example: "3" gives HBK 3 and continues, "7"
                ' shows the message and exits.
                If (HBK < 1) Or (HBK > 6) Then
                    MsgBox(" Bank-Nr. falsch ! " & vbNewLine & "Keine Anzeige für diese Bank möglich !",
                           MsgBoxStyle.Question, HProgBez)
                    Exit Sub
                End If

                SubJourVonBisDatumAnzeigen()
                SubListViewAnzeigeAufbau()

            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewBanken.Selected !" & vbNewLine &
                             "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds ListViewEhtNr with three columns from the EHT data file, listing only records whose
    ''' kind field HEhtSKZ equals "EHT61".
    ''' </summary>
    Private Sub SubListViewEhtNrFuellen()

        Try
124:        ListViewEhtNr.Columns.Clear()
            ListViewEhtNr.Columns.Add("EhtNr1", HW57)
            ListViewEhtNr.Columns.Add("EhtNr2", HW57)
            ListViewEhtNr.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewEhtNr.Items.Clear()
            '----------------------------------------------------------------------
            SubEht6Open()
            ' The record count is the file length divided by the fixed record length, truncated: a
            ' length of 1000 with a record length of 100 gives 10. The file is closed right away
            ' because each record is read below with its own open and close.
            HEhtSatzAnz = CInt(Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen))
            FileClose(DNr6Eht)
            ' An empty file leaves the columns built and the list empty, before the wait cursor is
            ' ever set.
            If HEhtSatzAnz = 0 Then
                Exit Sub
            End If

            Cursor = Cursors.WaitCursor

            ListViewEhtNr.Items.Clear()
            ' Removing the sorter stops the list from re-sorting as each item is added, so rows
            ' appear in file order.
            ListViewEhtNr.ListViewItemSorter = Nothing
            For IndEhtAnf = 1 To HEhtSatzAnz 'erste Zeile überlesen; wegen Ü=1
                ' HEhtSatzNr carries the record position into SubEht6GetH, so it must be set
                ' before that call.
                HEhtSatzNr = IndEhtAnf

130:            SubEht6Open()
                ' Open, read and close happen for every record, so no file handle stays open
                ' between iterations.
                SubEht6GetH()
                FileClose(DNr6Eht)

                ' Records of any other kind are read but skipped, so the list can hold fewer rows
                ' than the record count.
                If HEhtSKZ = "EHT61" Then
170:                LVItemEhtNr = ListViewEhtNr.Items.Add(HEhtNr1.ToString)
                    LVItemEhtNr.SubItems.Add(HEhtNr2.ToString)
                    LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                End If
            Next

            ' The wait cursor is reset only on this path; on an exception the program ends
            ' instead.
            Cursor = Cursors.Default

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Hover colours come from two labels on Haus6Start, so this button and the help labels below
    ''' follow the start form's colour settings.
    ''' </summary>
    Private Sub ButtonJourAnzNeu_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJourAnzNeu.MouseEnter
30:     ButtonJourAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonJourAnzNeu_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJourAnzNeu.MouseLeave
32:     ButtonJourAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Enter handlers set the hover colour and the matching Leave handlers restore the normal
    ''' colour, both taken from Haus6Start.
    ''' </summary>
    Private Sub LblJourBisHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblJourBisHilfe.MouseEnter
40:     LblJourBisHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblJourVonHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblJourVonHilfe.MouseEnter
44:     LblJourVonHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblListViewAnzeigeHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.MouseEnter
46:     LblListViewAnzeigeHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblListViewUStHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewUStHilfe.MouseEnter
48:     LblListViewUStHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblJourBisHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblJourBisHilfe.MouseLeave
50:     LblJourBisHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblJourVonHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblJourVonHilfe.MouseLeave
52:     LblJourVonHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblListViewAnzeigeHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.MouseLeave
54:     LblListViewAnzeigeHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblListViewUStHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewUStHilfe.MouseLeave
56:     LblListViewUStHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Requires at least one house in ListViewObjNr; otherwise the user is pointed to the house
    ''' entry menu and nothing opens.
    ''' </summary>
    Private Sub MnuAnzStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        'gleicht H6JourList.MnuAnzStObj_Click

        Try
110:        If ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine &
                      "Nur Aufruf" & vbNewLine &
                      ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine &
                      ">Häuser bearbeiten<" & vbNewLine &
                      ">Haus erfassen< " & vbNewLine &
                      "möglich !", MsgBoxStyle.Exclamation, HProgBez)
                Exit Sub
            End If

            '--------------------Daten an H5ObjAnz übergeben
            HUebergabeObjNr = H6ObjNr
133:        HAufrufObj1Anz = "Jour"
            ' HUebergabeObjNr and HAufrufObj1Anz hand the current object number and the caller
            ' name "Jour" to H5PObj1Anz; this form is disabled first because Show returns at once
            ' without waiting for the other form to close.
            Enabled = False
            H5PObj1Anz.Show()

        Catch ex As Exception
            ' Same error path as the other handlers: message with the last label reached, all
            ' files closed, program ended.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuJourAnzeigeObjStamm !" & vbNewLine &
                             "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Closes all open files before the form itself closes.
    ''' </summary>
    Private Sub MnuJourEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuJourEnde.Click
        FileClose()
        Close()
    End Sub

    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click

        '-------------------- BackColor gleich wie  STARTBILD
        Try
34:         Haus6Start.SubBsBackColor()
            ' Haus6Start.SubBsBackColor runs first so this form copies the start form's colour
            ' only after that form has updated it.
            BackColor = Haus6Start.BackColor

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsBackColor !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

End Class
