Option Strict Off
Option Explicit On
Partial Friend Class H5PWordgO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes size, colours and menu texts from Haus6Start, lays out the lists and buttons, copies
    ''' the house list and shows the current flats of the selected house.
    ''' </summary>
    Private Sub H5PWordgO_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
10:     Try
            ' The form takes the position and size of Haus6Start by placing itself at 0,0 with the
            ' same width and height, so it covers the same area as the start form.
            Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            ' KeyPreview lets H5PWordgO_KeyPress see Escape and Enter before the focused control.
            Me.KeyPreview = True
            ' Field fonts are set before any layout below; if that step fails, SubBsFelderAkt ends
            ' the program itself.
            SubBsFelderAkt()
20:         MnuSt.Text = Haus6Start.MnuSt.Text
            ' Each menu entry takes its caption from the entry of the same name in Haus6Start;
            ' only MnuBuchLoe reads from a differently named source, MnuBuchBuLoe.
            MnuStObj.Text = Haus6Start.MnuStObj.Text
            MnuStVKto.Text = Haus6Start.MnuStVKto.Text
            MnuStEht.Text = Haus6Start.MnuStEht.Text
            MnuStAnw.Text = Haus6Start.MnuStAnw.Text
            MnuStAnz.Text = Haus6Start.MnuStAnz.Text
            MnuStWordgO.Text = Haus6Start.MnuStWordgO.Text
            MnuStTermigO.Text = Haus6Start.MnuStTermigO.Text
            MnuBuch.Text = Haus6Start.MnuBuch.Text
            MnuAus.Text = Haus6Start.MnuAus.Text
            MnuAbr.Text = Haus6Start.MnuAbr.Text
            MnuSich.Text = Haus6Start.MnuSich.Text
            MnuBuchSolla.Text = Haus6Start.MnuBuchSolla.Text
            MnuBuchSollO.Text = Haus6Start.MnuBuchSollO.Text
            MnuBuchSollm.Text = Haus6Start.MnuBuchSollm.Text
            MnuBuchSollKaut.Text = Haus6Start.MnuBuchSollKaut.Text
            MnuBuchZahl.Text = Haus6Start.MnuBuchZahl.Text
            MnuBuchLoe.Text = Haus6Start.MnuBuchBuLoe.Text
            MnuAusJour.Text = Haus6Start.MnuAusJour.Text
            MnuAusEinzM.Text = Haus6Start.MnuAusEinzM.Text
            MnuAusEinzE.Text = Haus6Start.MnuAusEinzE.Text
            MnuAusAusl.Text = Haus6Start.MnuAusAusl.Text
            MnuAusKaut.Text = Haus6Start.MnuAusKaut.Text
            MnuAusObjAu.Text = Haus6Start.MnuAusObjAu.Text
            MnuAusEinUeb.Text = Haus6Start.MnuAusEinUeb.Text
            MnuAusVorSt.Text = Haus6Start.MnuAusVorSt.Text
            MnuAusMWSt.Text = Haus6Start.MnuAusMwSt.Text
            MnuAusKonto.Text = Haus6Start.MnuAusKonto.Text
            MnuAusSaldogO.Text = Haus6Start.MnuAusSaldogO.Text
            MnuAusSaldoaO.Text = Haus6Start.MnuAusSaldoaO.Text
            MnuAusMahn.Text = Haus6Start.MnuAusMahn.Text
            MnuAusVermo.Text = Haus6Start.MnuAusVermo.Text
            MnuAbrManA.Text = Haus6Start.MnuAbrManA.Text
            MnuAbrAbr.Text = Haus6Start.MnuAbrAbr.Text
            MnuAbrWPla.Text = Haus6Start.MnuAbrWPla.Text
            MnuSichSich1.Text = Haus6Start.MnuSichSich1.Text
            MnuBuchAltDatLoe.Text = Haus6Start.MnuBuchAltDatLoe.Text
            ' Both menu strips copy bounds and colour from their counterparts in Haus6Start, and
            ' both use the font of LblBsFontMenus rather than the field font.
            MenuStrip1.SetBounds(Haus6Start.MenuStrip1.Left, Haus6Start.MenuStrip1.Top, Haus6Start.MenuStrip1.Width, Haus6Start.MenuStrip1.Height)
            MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.SetBounds(Haus6Start.MenuStrip2.Left, Haus6Start.MenuStrip2.Top, Haus6Start.MenuStrip2.Width, Haus6Start.MenuStrip2.Height)
            MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            MnuSt.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            ' HProgBez is also the caption of every message box on this form; the window title is
            ' read from HMeTextProgBezAnw after SubMeTextProgBezAnw has run.
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuStWordgO.Text
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon

30:         LblWordgOUeb1.SetBounds(0, MenuStrip2.Top + MenuStrip2.Height, MenuStrip2.Width, HH30)
            ' The header label starts right under MenuStrip2 and is as wide as it; every control
            ' below is placed relative to the one above it.
            LblWordgOUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblWordgOUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblWordgOUeb1.Text = "Hier übergeben Sie die Anschriften der Wohnungen eines Hauses als Datenquelle für WORD-Serienbriefe."
            ' The house list has two heights; it starts at the small one, and the Escape handler
            ' in H5PWordgO_KeyPress returns it to the small one when it is at the full one.
            HListViewObjNrHoeheVoll = CShort(HH300)
            HListViewObjNrHoeheKlein = CShort(HH120)
            HListViewObjNrMaxAnz = 4
            ListViewObjNr.SetBounds(0, LblWordgOUeb1.Top + LblWordgOUeb1.Height + HH6, HW360 + HW18, HListViewObjNrHoeheKlein)
            ' The group fills the rest of MenuStrip2's width beside the house list: with a strip
            ' 1000 wide and a list 378 wide it starts at x = 384 and is 616 wide, sharing the
            ' list's top and height.
            GroupWordgO.SetBounds(ListViewObjNr.Left + ListViewObjNr.Width + HW6, ListViewObjNr.Top, MenuStrip2.Width - ListViewObjNr.Width - HW6, ListViewObjNr.Height)
            ' The flat list spans the full width below, then come the count label and the two
            ' transfer buttons side by side, HW18 apart.
            ListViewAnzeige.SetBounds(0, ListViewObjNr.Top + ListViewObjNr.Height + HH9, MenuStrip2.Width, HH300)
            LblWordgOAnzahl.SetBounds(0, ListViewAnzeige.Top + ListViewAnzeige.Height + HH3, HW360, HH24)
            ButtonUebergabeMarkierteEht.SetBounds(0, LblWordgOAnzahl.Top + LblWordgOAnzahl.Height + HH6, HW360 + HW90, HH30)
            ButtonUebergabeAlleEht.SetBounds(ButtonUebergabeMarkierteEht.Left + ButtonUebergabeMarkierteEht.Width + HW18, ButtonUebergabeMarkierteEht.Top, HW360 + HW90, HH30)

40:         If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                ' With no house in Haus6Start, loading stops here, so the house list gets no
                ' columns or rows and the flat list stays empty.
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Exclamation, HProgBez)
                Exit Sub
            End If
            SubListViewObjNrFuellen()
            ' Checking rebuilds the flat list of the selected house through RadioWordgOAkt_CheckedChanged.
            RadioWordgOAkt.Checked = True
        Catch ex As Exception
            ' Err.Erl gives the last line label passed (10, 20, 30 or 40), which locates the
            ' failing step in the message; End then stops the whole program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Closes the files and hands the house list with its selection back to Haus6Start.
    ''' </summary>
    Private Sub H5PWordgO_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
200:    Try
            ' FileClose without arguments closes every file still open before the lists are handed
            ' back.
            FileClose()
            ' Haus6Start's rows are rebuilt from scratch, while its column headers are overwritten
            ' by index, so any header text changed here also shows there.
            Haus6Start.ListViewObjNr.Items.Clear()
            ' Without a sorter the rows keep this list's order, so the indices below match.
            Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                Haus6Start.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next Z1
222:        For Z1 = 0 To ListViewObjNr.Items.Count - 1
                ' Every row is copied as plain text, first the item text and then one sub-item per
                ' further column; LVItemObjNr and Haus6Start.LVItemObjNr serve only as cursors.
                LVItemObjNr = ListViewObjNr.Items(Z1)
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(LVItemObjNr.SubItems(0).Text)
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                    Haus6Start.LVItemObjNr.SubItems.Add(LVItemObjNr.SubItems(Z2).Text)
                Next Z2
            Next Z1
230:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Every selected row is handed back, not just the first, by its index in this
                ' list.
                Haus6Start.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Escape shrinks the opened house list; Enter moves on like Tab.
    ''' </summary>
    Private Sub H5PWordgO_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
111:    Try
            ' Keys.Escape (27) and Keys.Enter (13) equal the character codes that Asc returns for
            ' those keys, so the enum values can be compared directly.
            Select Case Asc(eventArgs.KeyChar)
                Case System.Windows.Forms.Keys.Escape
                    ' Escape acts only while the house list is at full height: it shrinks the
                    ' list, resets its colour and scrolls the first selected house into view.
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
                        If ListViewObjNr.SelectedItems.Count > 0 Then
                            ListViewObjNr.Items(ListViewObjNr.SelectedIndices(0)).EnsureVisible()
                        End If
                    End If
                Case System.Windows.Forms.Keys.Enter
                    ' Enter is swallowed and a Tab is sent instead, so focus moves to the next
                    ' control and the focused control never sees Enter.
                    eventArgs.KeyChar = ChrW(0)
                    eventArgs.Handled = True
                    System.Windows.Forms.SendKeys.Send("{TAB}")
            End Select
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Lists the flats of the selected house: all of them, or with RadioWordgOAkt only those whose
    ''' contract has no end date. Column 3 holds the record number that the transfer reads; columns
    ''' 0 and 4 (flat number up/down) and 2 and 5 (name up/down) are the sort keys of
    ''' ListViewAnzeige_ColumnClick.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbau()
10:     Try
            ' The columns are rebuilt before the early exit below, so with no house selected the
            ' list shows headers but no rows and the count label stays empty.
            ListViewAnzeige.Columns.Clear()
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add("Woh.", HW75, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Name", HW360, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Items.Clear()
            ListViewAnzeige.ListViewItemSorter = Nothing
            LblWordgOAnzahl.Text = vbNullString
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
20:         H6ObjNr = CShort(ListViewObjNr.SelectedItems(0).SubItems(1).Text)
            SubObj6Open()
            SubObj6GetH()
            FileClose(DNr6Obj)
            SubEht6Open()
            ' The record count is the file length divided by the record length, truncated by Int:
            ' 10,250 bytes at 100 bytes per record gives 102 records, and the partial tail is
            ' ignored.
            HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)
            FileClose(DNr6Eht)
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
30:         For IndEhtAnf = 1 To HEhtSatzAnz
                HEhtSatzNr = IndEhtAnf
                SubEht6Open()
                SubEht6GetH()
                FileClose(DNr6Eht)
                ' Only records whose status key is "EHT61" are listed.
                If HEhtSKZ <> "EHT61" Then Continue For
                ' An end date marks an owner or tenant who has left.
                If RadioWordgOAkt.Checked And IsDate(HEhtVEnd) Then Continue For
                HFunAnz1 = HEhtNr1
                HFunAnz2 = HEhtNr2
                ' The same ascending flat key is the hidden item text in column 0 and the visible
                ' text in column 1.
                HZwStaEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)
                LVItemAnzeige.SubItems.Add(Trim(HEhtName1) & Space(2) & Trim(HEhtName2))
                LVItemAnzeige.SubItems.Add(CStr(HEhtSatzNr))
                ' The descending key subtracts the two numbers from 1000 and 100: flat 3/2 becomes
                ' 997/98 and flat 12/1 becomes 988/99, so higher flat numbers get smaller keys.
                HFunAnz1 = 1000 - HEhtNr1
                HFunAnz2 = 100 - HEhtNr2
                LVItemAnzeige.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                HSortAlphaFeldAbVorgabe = Trim(HEhtName1) & Space(2) & Trim(HEhtName2)
                ' SubSortAlphaFeldAb reads HSortAlphaFeldAbVorgabe and leaves the descending name
                ' key in HSortAlphaFeldAbAusgabe.
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
            Next IndEhtAnf
40:         HSortSpalte = 0
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text & HPfeilSortAuf
            LblWordgOAnzahl.Text = ListViewAnzeige.Items.Count & " Wohnungen"
            ' The cursor is reset only on success; on error the program ends anyway.
            Me.Cursor = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbau !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Leaves in HText1 the header line of the Word data source: one name per field that
    ''' SubWordUebergabeSchreiben writes, in the same order, separated by TZ.
    ''' </summary>
    Private Sub SubWordUebergabeFeldNamen()
        ' The first fourteen names cover the house, the flat and the salutations, in the order the
        ' values are written.
        HText1 = "HausNr" & TZ & "HausStr" & TZ & "HausPLZ" & TZ & "HausOrt" & TZ &
            "WohNr" & TZ & "Name1" & TZ & "Name2" & TZ & "Str" & TZ & "Land" & TZ & "PLZ" & TZ & "Ort" & TZ &
            "Lage" & TZ & "Anrede1" & TZ & "Anrede2" & TZ
        ' Each pass adds three names, so Z1 = 2 adds Zaehler2Nr, Zaehler2Anf and Zaehler2End,
        ' giving fifteen names for the five counters.
        For Z1 = 1 To 5
            HText1 = HText1 & "Zaehler" & Z1 & "Nr" & TZ & "Zaehler" & Z1 & "Anf" & TZ & "Zaehler" & Z1 & "End" & TZ
        Next Z1
        ' The last name ends with vbCrLf instead of TZ, so the header has 34 fields and 33
        ' separators.
        HText1 = HText1 & "GA1" & TZ & "GA2" & TZ & "GA3" & TZ & "GA4" & TZ & "GA5" & vbCrLf
    End Sub
End Class
