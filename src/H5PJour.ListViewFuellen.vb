' Mirrors data between this journal form and the start form Haus6Start and handles its keyboard
' input. The font of a label on Haus6Start is applied to the form's controls, and the bank list is
' built from the six HObjBk name/IBAN field pairs. The object list is copied from
' Haus6Start.ListViewObjNr with its columns and selection, and on closing its header texts, rows
' and selection are written back. Each routine sends errors to its FEHLER handler, which reports
' the routine name and Err.Erl, closes all files and ends the program.
Partial Friend Class H5PJour
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Uses LblBsFontFelder on Haus6Start as the single font source, so changing that label's font
    ''' restyles every control listed here the next time this runs.
    ''' </summary>
    Private Sub SubBsFelderAkt()
44:     On Error GoTo FEHLER
        LblJourUeb1.Font = Haus6Start.LblBsFontFelder.Font
        ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
        ListViewBanken.Font = Haus6Start.LblBsFontFelder.Font
        LblJourDatumVon.Font = Haus6Start.LblBsFontFelder.Font
        DTPJourVon.Font = Haus6Start.LblBsFontFelder.Font
        LblJourBis.Font = Haus6Start.LblBsFontFelder.Font
        DTPJourBis.Font = Haus6Start.LblBsFontFelder.Font
        ButtonJourAnzNeu.Font = Haus6Start.LblBsFontFelder.Font
        ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font
        LblJourAnzahl.Font = Haus6Start.LblBsFontFelder.Font
        LblJourVorVonDatum.Font = Haus6Start.LblBsFontFelder.Font
        LblJourNachBisDatum.Font = Haus6Start.LblBsFontFelder.Font
        ListViewUSt.Font = Haus6Start.LblBsFontFelder.Font
        ' Needed so the normal path does not fall through into the error handler below.
        Exit Sub
FEHLER:
        ' Err.Erl gives the number of the last numbered label passed before the error, such as 44
        ' in this routine, so the message points at the nearest label rather than the exact
        ' statement.
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubBsFelderAkt() !" & vbCrLf & "Fehlerzeile = " _
            & Err.Erl
        SubFehlermeldung()
        ' FileClose without arguments closes every file opened with FileOpen, and End then
        ' terminates the whole application, so any error here cannot be recovered from.
        FileClose()
        End ' Programm beenden
    End Sub

    ''' <summary>
    ''' Builds seven columns: a narrow blank one, Nr, Bank, IBAN and three zero-width ones. It then
    ''' adds one row per bank slot 1 to 6, whose subitems line up with those columns in the same
    ''' order.
    ''' </summary>
    Private Sub SubListViewBankenFuellen()
140:    On Error GoTo FEHLER

        ListViewBanken.Columns.Clear()
        ListViewBanken.Columns.Add(vbNullString, HW18)
        ListViewBanken.Columns.Add("Nr.", HW45, HorizontalAlignment.Right)
        ListViewBanken.Columns.Add("Bank", HW210, HorizontalAlignment.Left)
        ListViewBanken.Columns.Add("IBAN", HW200, HorizontalAlignment.Left)
        ' Zero width keeps the last three columns invisible while they still hold the values added
        ' at the end of each row.
        ListViewBanken.Columns.Add(vbNullString, 0)
        ListViewBanken.Columns.Add(vbNullString, 0)
        ListViewBanken.Columns.Add(vbNullString, 0)

        ListViewBanken.Items.Clear()
        ' With no sorter set, rows keep the order in which they are added, so row index matches
        ' bank number minus one.
        ListViewBanken.ListViewItemSorter = Nothing

165:    For Z1 As Short = 1 To 6
            ' Empty item text leaves column 0 blank; the visible data starts in the subitems.
            LVItemBanken = ListViewBanken.Items.Add(vbNullString)
            ' HFunAnz1 is the shared input that FunAnz3N reads; here it carries the row number
            ' into the Nr column.
            HFunAnz1 = Z1
            LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))
            Select Case Z1
                Case 1
                    LVItemBanken.SubItems.Add(Trim(HObjBkBez1))
170:                LVItemBanken.SubItems.Add(Trim(HObjBkIBAN1))
                    ' For row 1 this gives 9 and for row 6 gives 4, so this hidden value falls as
                    ' Nr rises, giving the reverse of the Nr order.
                    HFunAnz1 = 10 - Z1
                    LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))

                    ' Input goes through HSortAlphaFeldAbVorgabe and the result is read back from
                    ' HSortAlphaFeldAbAusgabe, so each call must be followed directly by reading
                    ' the output before the next input overwrites it.
                    HSortAlphaFeldAbVorgabe = Trim(HObjBkBez1)
                    SubSortAlphaFeldAb()
                    LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN1)
                    SubSortAlphaFeldAb()
                    LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)

                Case 2
                    LVItemBanken.SubItems.Add(Trim(HObjBkBez2))
                    LVItemBanken.SubItems.Add(Trim(HObjBkIBAN2))
                    HFunAnz1 = 10 - Z1
                    LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))

                    HSortAlphaFeldAbVorgabe = Trim(HObjBkBez2)
                    SubSortAlphaFeldAb()
                    LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN2)
                    SubSortAlphaFeldAb()
                    LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)

                Case 3
                    LVItemBanken.SubItems.Add(Trim(HObjBkBez3))
                    LVItemBanken.SubItems.Add(Trim(HObjBkIBAN3))
                    HFunAnz1 = 10 - Z1
                    LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))

                    HSortAlphaFeldAbVorgabe = Trim(HObjBkBez3)
                    SubSortAlphaFeldAb()
                    LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN3)
                    SubSortAlphaFeldAb()
                    LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)

                Case 4
                    LVItemBanken.SubItems.Add(Trim(HObjBkBez4))
                    LVItemBanken.SubItems.Add(Trim(HObjBkIBAN4))
                    HFunAnz1 = 10 - Z1
                    LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))

                    HSortAlphaFeldAbVorgabe = Trim(HObjBkBez4)
                    SubSortAlphaFeldAb()
                    LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN4)
                    SubSortAlphaFeldAb()
                    LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)

                Case 5
                    LVItemBanken.SubItems.Add(Trim(HObjBkBez5))
                    LVItemBanken.SubItems.Add(Trim(HObjBkIBAN5))
                    HFunAnz1 = 10 - Z1
                    LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))

                    HSortAlphaFeldAbVorgabe = Trim(HObjBkBez5)
                    SubSortAlphaFeldAb()
                    LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN5)
                    SubSortAlphaFeldAb()
                    LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)

                Case 6
                    LVItemBanken.SubItems.Add(Trim(HObjBkBez6))
                    LVItemBanken.SubItems.Add(Trim(HObjBkIBAN6))
                    HFunAnz1 = 10 - Z1
                    LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))

                    HSortAlphaFeldAbVorgabe = Trim(HObjBkBez6)
                    SubSortAlphaFeldAb()
                    LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    HSortAlphaFeldAbVorgabe = Trim(HObjBkIBAN6)
                    SubSortAlphaFeldAb()
                    LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
            End Select
        Next Z1

        ' Appends HPfeilSortAuf to the Nr header, matching the ascending Nr order in which the
        ' rows were just inserted.
        ListViewBanken.Columns.Item(1).Text = ListViewBanken.Columns.Item(1).Text _
            & HPfeilSortAuf
        Exit Sub

FEHLER:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewBankenFuellen !" & vbCrLf _
            & "Fehlerzeile = " _
            & Err.Erl
        SubFehlermeldung()
        FileClose()
        End ' Programm beenden
    End Sub


    ''' <summary>
    ''' Rebuilds the local object list as a copy of Haus6Start.ListViewObjNr, including column
    ''' layout, all rows and the first selected row.
    ''' </summary>
    Private Sub SubListViewObjNrFuellen()
89:     On Error GoTo FEHLER

        ListViewObjNr.Columns.Clear()
        ListViewObjNr.Items.Clear()
        ListViewObjNr.ListViewItemSorter = Nothing

115:    For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
            ' Copies text, width and alignment so both lists share the same column indices, which
            ' the copy-back on closing relies on.
            ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, _
                Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
        Next Z1

        ' Only columns 0 to 3 stay visible; every later column is kept at zero width.
        For Z1 = 4 To Haus6Start.ListViewObjNr.Columns.Count - 1
            ListViewObjNr.Columns.Item(Z1).Width = 0
        Next Z1

        ' With no houses stored, the columns exist but the list stays empty and the user only gets
        ' the hint.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            Dim Anweisung As String = "Noch kein Haus gespeichert !" & vbCrLf _
                & "Nur Aufruf" & vbCrLf _
                & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
                & ">Häuser bearbeiten<" & vbCrLf _
                & ">Haus erfassen< " & vbCrLf _
                & "möglich !"
            MsgBox(Anweisung, MsgBoxStyle.Information, HProgBez)
            Exit Sub
        End If

180:    For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
            ' Haus6Start.LVItemObjNr is used as a loop cursor, so its previous value on the start
            ' form is overwritten.
            Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Item(Z1)
            ' SubItems(0) is the item's own text, so it becomes the new item's text and the inner
            ' loop starts at 1.
            HText1 = CStr(Haus6Start.LVItemObjNr.SubItems.Item(0).Text)
            LVItemObjNr = ListViewObjNr.Items.Add(HText1)
            ' One subitem is read per column, so a source row with fewer subitems than columns
            ' raises an error and goes to FEHLER.
            For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                HText1 = CStr(Haus6Start.LVItemObjNr.SubItems.Item(Z2).Text)
                LVItemObjNr.SubItems.Add(HText1)
            Next Z2
        Next Z1 ' von Z1 = 0 bis Haus6Start.ListView...

190:    For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
            ' Rows were copied in the same order, so the source index addresses the same row here;
            ' only the first selected row is carried over.
            If Haus6Start.ListViewObjNr.Items(Z1).Selected = True Then
                ListViewObjNr.Items(Z1).Selected = True
                Exit For
            End If
        Next Z1
        ' The selected index is kept in HListViewObjNrIndex and scrolled into view so the chosen
        ' house is visible when the form opens.
        If ListViewObjNr.SelectedItems.Count > 0 Then
            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
            If HListViewObjNrIndex >= 0 Then ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
        End If
        Exit Sub
FEHLER:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewObjNrFuellen !" _
            & vbCrLf _
            & "Fehlerzeile = " _
            & Err.Erl
        SubFehlermeldung()
        FileClose()
        End ' Programm beenden
    End Sub

    Private Sub H5PJour_FormClosing(sender As Object, ByVal e As FormClosingEventArgs) _
            Handles Me.FormClosing
        ' Eigenschaften der Suchvorlagen-ListView an Programmer-ListView für Überspielen an 
        ' Haus6Start weitergeben

        On Error GoTo FEHLER

200:    Haus6Start.ListViewObjNr.Items.Clear()
        ' Clearing the sorter keeps the copied rows in this list's order, so the indices used for
        ' the selection below match.
        Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing

        ' Only header texts are copied back; widths and alignment on Haus6Start stay as they were.
        For Z1 = 0 To ListViewObjNr.Columns.Count - 1
            Haus6Start.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
        Next Z1

222:    For Z1 = 0 To ListViewObjNr.Items.Count - 1
            LVItemObjNr = ListViewObjNr.Items.Item(Z1)
            HText1 = CStr(LVItemObjNr.SubItems.Item(0).Text)
224:        Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)
            For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                LVItemObjNr = ListViewObjNr.Items.Item(Z1)
226:            HText1 = CStr(LVItemObjNr.SubItems.Item(Z2).Text)
228:            Haus6Start.LVItemObjNr.SubItems.Add(HText1)
            Next Z2
        Next Z1

230:    For Each LVItemObjNr In ListViewObjNr.SelectedItems
            ' Every selected row is marked on Haus6Start by index, which is valid because the rows
            ' were just rebuilt in the same order.
            Haus6Start.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
        Next
        Exit Sub

FEHLER:
        HSubFehlerText1 = "Fehler in der Routine " & Name _
                & ".FormClosing !" & vbCrLf _
                & "Fehlerzeile = " _
                & Err.Erl
        SubFehlermeldung()
        FileClose()
        End ' Programm beenden
    End Sub

    Private Sub H5PJour_KeyPress(ByVal eventSender As System.Object, _
        ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) _
        Handles Me.KeyPress

110:    On Error GoTo FEHLER

        ' Asc turns the typed character into its code, so 27 is ESC and 13 is Enter.
        Select Case Asc(eventArgs.KeyChar)

            Case 27 ' ESC
                ' ESC acts only when the object list is expanded to its full height. It shrinks
                ' the list, restores the leave colour taken from Haus6Start and keeps the selected
                ' row in view.
                If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                    ListViewObjNr.Height = HListViewObjNrHoeheKlein
                    ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
                    If ListViewObjNr.SelectedItems.Count > 0 Then
310:                    HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                        If HListViewObjNrIndex >= 0 Then
312:                        ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                        End If
                    End If
                    Exit Sub
                End If

            Case 13 ' Return
                ' Clearing the character and marking it handled stops the focused control from
                ' processing Enter. Sending TAB then moves focus to the next control, so Enter
                ' works like Tab.
                eventArgs.KeyChar = Chr(0)
                eventArgs.Handled = True
                SendKeys.Send("{TAB}")

            ' All other keys pass through unchanged.
            Case Else
        End Select
        Exit Sub
FEHLER:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".Form.KeyPress !" & vbCrLf _
            & "Fehlerzeile = " _
            & Err.Erl
        SubFehlermeldung()
        FileClose()
        End ' Programm beenden
    End Sub

End Class
