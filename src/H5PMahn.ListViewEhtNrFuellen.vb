' Builds and maintains the lists and fields of a dunning form. SubListViewEhtNrFuellen scans a
' fixed-length record file one record at a time and lists the matching entries. Other routines
' apply a shared font to the input controls, write the text fields back through the OBJ record
' routines, and apply the preferred bank. On closing, the form copies its object list view to
' Haus6Start, and its key handler turns Esc and Enter into navigation. Each error trap reports the
' routine and Err.Erl, which is the last numeric label reached (such as 130 or 170), then closes
' every file and ends the program.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PMahn
    Inherits System.Windows.Forms.Form

    Private Sub SubListViewEhtNrFuellen()
        On Error GoTo Errortrap
        With ListViewEhtNr
            .Columns.Clear()
            ' Column 0 is zero width, so the item text is hidden; the same text is repeated as a
            ' subitem in the visible "Woh." column.
            .Columns.Add(Nothing, 0)
            .Columns.Add("Woh.", HW57, HorizontalAlignment.Center)
            .Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            .Columns.Add("Wohnung", HW290, HorizontalAlignment.Left)
            .Columns.Add("Lage", HW126, HorizontalAlignment.Left)
            ' The three trailing zero-width columns hold HEhtNr1, HEhtNr2 and the record number,
            ' kept with the row but not shown.
            .Columns.Add(Nothing, 0)
            .Columns.Add(Nothing, 0)
            .Columns.Add(Nothing, 0)
            .Items.Clear()
            ' The sorter is removed before filling, so rows are added in file order with no
            ' comparer active.
            .ListViewItemSorter = Nothing
            Me.Cursor = Cursors.WaitCursor
            SubEht6Open()               'Open EHT
            ' The record count is the file length divided by the record length, truncated by Int.
            ' For example, 1000 bytes with 300-byte records gives 3, and the partial tail is
            ' ignored. If the count is 0, the loop never runs and the list stays empty.
            HEhtSatzAnz = VB.Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)
            FileClose(DNr6Eht)
            ' Record numbers are 1-based. The file is opened and closed around every single read,
            ' so it is never left open between iterations.
            For IndEhtAnf = 1 To HEhtSatzAnz
                HEhtSatzNr = IndEhtAnf
130:            SubEht6Open()               'Open EHT
                SubEht6GetH()               'get EHT
                FileClose(DNr6Eht)
                ' A row is listed only if the record carries the "EHT61" marker and its HEhtEM
                ' equals the HObjEM already loaded for the current object.
                If HEhtSKZ <> "EHT61" Then Continue For
                If HObjEM <> HEhtEM Then Continue For
                '---- Ehtnummern für Folgeanzeige aufbereiten ?
                HFunAnz1 = HEhtNr1
                HFunAnz2 = HEhtNr2
                ' Both numbers are combined into one display string by FunAnzEhtNr12. That string
                ' is used for the hidden item text and for the visible first column.
                HText1 = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                '---- Ehtnummern für Folgeanzeige aufbereiten ?
170:            LVItemEhtNr = .Items.Add(HText1)
                LVItemEhtNr.SubItems.Add(HText1)
                LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
                LVItemEhtNr.SubItems.Add(Trim(HEhtLage))
                LVItemEhtNr.SubItems.Add(HEhtNr1.ToString)
                LVItemEhtNr.SubItems.Add(HEhtNr2.ToString)
                LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString)
            Next
            ' HSortSpalte is set before the sorter is assigned, because assigning
            ' ListViewItemSorter in Windows Forms sorts at once. Because Columns.Clear rebuilds
            ' the headers on every fill, the arrow appended next never accumulates.
            HSortSpalte = 0 : .ListViewItemSorter = New CompareByColumnA
            .Columns(1).Text = .Columns(1).Text & HPfeilSortAuf
            Me.Cursor = Cursors.Default
        End With
        Exit Sub
Errortrap:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub
    ''' <summary>
    ''' Gives every listed input control the font of Haus6Start.LblBsFontFelder, so the font set on
    ''' that label decides the look of all these fields.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        On Error GoTo Errortrap

55:
        '---- Schriftart für die Eingabefelder
        LblMahnUeb1.Font = Haus6Start.LblBsFontFelder.Font
        ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
        '---- Schriftart für die Eingabefelder

        '1. Seite (10 - 14)
        '---- Schriftart für die Eingabefelder
        GroupMahnAVM.Font = Haus6Start.LblBsFontFelder.Font
        RadioMahnAlleVon.Font = Haus6Start.LblBsFontFelder.Font
        DTPMahnAlleVon.Font = Haus6Start.LblBsFontFelder.Font
        LblMahnAlleBis.Font = Haus6Start.LblBsFontFelder.Font
        DTPMahnAlleBis.Font = Haus6Start.LblBsFontFelder.Font
        ButtonMahnAlleAnzNeu.Font = Haus6Start.LblBsFontFelder.Font
        RadioMahnNurVortraegeVon.Font = Haus6Start.LblBsFontFelder.Font
        DTPMahnNurVortraegeVon.Font = Haus6Start.LblBsFontFelder.Font
        LblMahnNurVortraegeBis.Font = Haus6Start.LblBsFontFelder.Font
        DTPMahnNurVortraegeBis.Font = Haus6Start.LblBsFontFelder.Font
        ButtonMahnNurVortraegeAnzNeu.Font = Haus6Start.LblBsFontFelder.Font
        RadioMahnNurMonat.Font = Haus6Start.LblBsFontFelder.Font
        DTPMahnNurMonat.Font = Haus6Start.LblBsFontFelder.Font
        ButtonMahnNurMonatAnzNeu.Font = Haus6Start.LblBsFontFelder.Font
        ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font
        '1. Seite (10 - 14)

        '2. Seite (19 - 24)
        '---- Schriftart für die Eingabefelder
        TxtMahnZ1.Font = Haus6Start.LblBsFontFelder.Font
        TxtMahnZ2.Font = Haus6Start.LblBsFontFelder.Font
        TxtMahnZ3.Font = Haus6Start.LblBsFontFelder.Font
        TxtMahnZ4.Font = Haus6Start.LblBsFontFelder.Font
        TxtMahnZ5.Font = Haus6Start.LblBsFontFelder.Font
        GroupIhrAnsprechDruJN.Font = Haus6Start.LblBsFontFelder.Font
        LblMahnIhrAnsprechDruJN.Font = Haus6Start.LblBsFontFelder.Font
        RadioMahnIhrAnsprechDruJ.Font = Haus6Start.LblBsFontFelder.Font
        RadioMahnIhrAnsprechDruN.Font = Haus6Start.LblBsFontFelder.Font
        TxtMahnIhrAnsprechZ1.Font = Haus6Start.LblBsFontFelder.Font
        TxtMahnIhrAnsprechZ2.Font = Haus6Start.LblBsFontFelder.Font
        TxtMahnIhrAnsprechZ3.Font = Haus6Start.LblBsFontFelder.Font
        GroupMahnMahnUeb.Font = Haus6Start.LblBsFontFelder.Font
        TxtMahnMahnUeb.Font = Haus6Start.LblBsFontFelder.Font
        '3. Seite (53)
        LblMahnZahlDat1.Font = Haus6Start.LblBsFontFelder.Font
        DTPMahnZahlDat.Font = Haus6Start.LblBsFontFelder.Font
        LblMahnZahlDat2.Font = Haus6Start.LblBsFontFelder.Font
        CboMahnBanken.Font = Haus6Start.LblBsFontFelder.Font
        '---- Schriftart für die Eingabefelder
        Exit Sub
Errortrap:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub
    ''' <summary>
    ''' Copies the dunning text lines, the contact lines and the heading into the HObj variables,
    ''' then writes them with SubObj6PutH. FileClose without arguments closes every open file. There
    ''' is no error trap here, so errors go to the caller.
    ''' </summary>
    Private Sub SubMahnObjSp()
        SubObj6Open()           'öffnen OBJ
        HObjMText1 = TxtMahnZ1.Text
        HObjMText2 = TxtMahnZ2.Text
        HObjMText3 = TxtMahnZ3.Text
        HObjMText4 = TxtMahnZ4.Text
        HObjMText5 = TxtMahnZ5.Text
        ' HObjIhrAnsprechDruJN is True only when the "J" radio is checked; the "N" radio or no
        ' selection both give False.
        If RadioMahnIhrAnsprechDruJ.Checked = True Then HObjIhrAnsprechDruJN = True Else HObjIhrAnsprechDruJN = False
        HObjIhrAnsprechZ1 = TxtMahnIhrAnsprechZ1.Text
        HObjIhrAnsprechZ2 = TxtMahnIhrAnsprechZ2.Text
        HObjIhrAnsprechZ3 = TxtMahnIhrAnsprechZ3.Text
        HObjMahnUeb = TxtMahnMahnUeb.Text
        SubObj6PutH()           'Write OBJ
        FileClose()
    End Sub
    ''' <summary>
    ''' After the checks, the selection is always moved to the bank named by HBkBevBank16. For
    ''' example, HBkBevBank16 = 3 sets SelectedIndex 2 and HBK 3. Changing SelectedIndex here raises
    ''' this event once more, but that nested call sets the same index, so no further change
    ''' follows.
    ''' </summary>
    Private Sub CboMahnBanken_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboMahnBanken.SelectedIndexChanged
        On Error GoTo Errortrap
230:    HZwAlphaFeld = Microsoft.VisualBasic.Left(CboMahnBanken.Items(CboMahnBanken.SelectedIndex), 10)
        ' The first 10 characters of the chosen entry are checked. A failed check only shows a
        ' message, and processing continues.
        If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then MsgBox("IBAN fehlt in der gewählten Bank, siehe Stammdaten / Häuser / Banken ! ", MsgBoxStyle.Critical, HProgBez)
        SubBkBevBank16()
        ' A value of 0 means no preferred bank is marked. Both messages are shown and nothing
        ' further is changed.
        If HBkBevBank16 = 0 Then
            MsgBox("Die Kennzeichnung für die bevorzugte Bank fehlt !" & vbNewLine & "Die Bankdaten müssen vor der weiteren Verarbeitung erfasst sein, siehe Programm >Stammdaten / Häuser<", MsgBoxStyle.Exclamation, HProgBez)
            MsgBox("Die IBAN-Nr. für die markierte Bank fehlt !", MsgBoxStyle.Exclamation, HProgBez)
            Exit Sub
        End If
        CboMahnBanken.SelectedIndex = HBkBevBank16 - 1
        HBK = CboMahnBanken.SelectedIndex + 1
        SubBkAkt16Teil4()
        Exit Sub
Errortrap:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".CboMahnBanken.Click !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub
    ''' <summary>
    ''' Mirrors this form's object list view onto Haus6Start: it copies the headers, then each item
    ''' with its subitems, then the selection. The target sorter is cleared first, so rows keep this
    ''' form's order, and each Index used for selection matches the same row in both lists.
    ''' </summary>
    Private Sub H5PMahn_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error GoTo Errortrap
        FileClose()
200:    Haus6Start.ListViewObjNr.Items.Clear()
        Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing
        ' This relies on Haus6Start.ListViewObjNr having at least as many columns as this list;
        ' otherwise the error trap ends the program.
        For Z1 = 0 To ListViewObjNr.Columns.Count - 1
            Haus6Start.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
        Next
222:    For Z1 = 0 To ListViewObjNr.Items.Count - 1
            LVItemObjNr = ListViewObjNr.Items(Z1)
            HText1 = LVItemObjNr.SubItems.Item(0).Text
224:        Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)
            For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                LVItemObjNr = ListViewObjNr.Items(Z1)
226:            HText1 = LVItemObjNr.SubItems.Item(Z2).Text
228:            Haus6Start.LVItemObjNr.SubItems.Add(HText1)
            Next
        Next
230:    For Each LVItemObjNr In ListViewObjNr.SelectedItems
            Haus6Start.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
        Next
        Exit Sub
Errortrap:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    Private Sub H5PMahn_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        On Error GoTo Errortrap
111:    Select Case Asc(eventArgs.KeyChar)

            Case System.Windows.Forms.Keys.Escape                   'ESC
                ' One Esc press collapses only the first list view found at full height, checking
                ' ListViewObjNr before ListViewAnzeige. It also restores the leave color and
                ' scrolls the selected row into view.
                If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then  'ListView angezeigt ?
                    ListViewObjNr.Height = HListViewObjNrHoeheKlein
                    ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
                    If ListViewObjNr.SelectedItems.Count > 0 Then
310:                    HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                        If HListViewObjNrIndex >= 0 Then
312:                        ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()  'Items auf gewähltem Index anzeigen
                        End If
                    End If
                    Exit Sub
                End If                                                  'ListView angezeigt ?
                If ListViewAnzeige.Height = HListViewAnzeigeHoeheVoll Then  'ListView angezeigt ?
                    ListViewAnzeige.Height = HListViewAnzeigeHoeheKlein
                    ListViewAnzeige.BackColor = Haus6Start.LblColorLeave.BackColor
                    If ListViewAnzeige.SelectedItems.Count > 0 Then
410:                    HListViewAnzeigeIndex = ListViewAnzeige.SelectedIndices(0)
                        If HListViewAnzeigeIndex >= 0 Then
412:                        ListViewAnzeige.Items(HListViewAnzeigeIndex).EnsureVisible()  'Items auf gewähltem Index anzeigen
                        End If
                    End If
                    Exit Sub
                End If                                                  'ListView angezeigt ?
            ' Enter is swallowed and replaced by a Tab keystroke, so focus moves to the next
            ' control instead of the default handling of Enter.
            Case System.Windows.Forms.Keys.Enter                    'ENTER
                eventArgs.KeyChar = Chr(0)
                eventArgs.Handled = True                                'disable "Windows ding" sound.
                System.Windows.Forms.SendKeys.Send("{TAB}")             'Causes the TAB key to be send
                Exit Sub
        End Select                                                  'TAB & ENTER Behandlung
        Exit Sub
Errortrap:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub

End Class
