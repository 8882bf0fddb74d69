Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

    '====================================================================================================================
    '   Formular laden, aktivieren, Tastatur
    '====================================================================================================================

    Private Sub H5PEht1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
30:     Try
            ' Colour and size are taken from Haus6Start, and the bounds start at 0,0, so this form
            ' lies exactly over the start window.
            Me.ForeColor = Haus6Start.ForeColor
            BackColor = Haus6Start.BackColor
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            ' KeyPreview lets H5PEht1_KeyPress see every key before the focused control does. That
            ' is what makes Enter move to the next field and what keeps the ZKeyPress count of
            ' typed keys.
            KeyPreview = True

            SubBsFelderAkt()

40:         MnuSt.Text = Haus6Start.MnuSt.Text
            ' Each menu caption is copied from the matching Haus6Start item so both windows use
            ' the same wording. MnuBuchLoe takes its text from MnuBuchBuLoe, whose name differs on
            ' the start form.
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
            MnuBuchAltDatLoe.Text = Haus6Start.MnuBuchAltDatLoe.Text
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
            MnuAusSaldogO.Text = Haus6Start.MnuAusSaldogO.Text
            MnuAusSaldoaO.Text = Haus6Start.MnuAusSaldoaO.Text
            MnuAusMahn.Text = Haus6Start.MnuAusMahn.Text
            MnuAusVermo.Text = Haus6Start.MnuAusVermo.Text
            MnuAbrManA.Text = Haus6Start.MnuAbrManA.Text
            MnuAbrAbr.Text = Haus6Start.MnuAbrAbr.Text
            MnuAbrWPla.Text = Haus6Start.MnuAbrWPla.Text
            MnuSichSich1.Text = Haus6Start.MnuSichSich1.Text
            MnuSichSich2.Text = Haus6Start.MnuSichSich2.Text

            ' The menu strips take the start form's position, width and colours. The layout below
            ' depends on MenuStrip2: the unit list and the tab control get their width from
            ' MenuStrip2.Width, and the lists start just under MenuStrip2.
            MenuStrip1.Left = Haus6Start.MenuStrip1.Left
            MenuStrip1.Top = Haus6Start.MenuStrip1.Top
            MenuStrip1.Width = Haus6Start.MenuStrip1.Width
            MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
            MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
            MenuStrip2.Left = Haus6Start.MenuStrip2.Left
            MenuStrip2.Top = Haus6Start.MenuStrip2.Top
            MenuStrip2.Width = Haus6Start.MenuStrip2.Width
            MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
            MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor

            ' HProgBez is the caption of every MsgBox in this form, so all messages carry the text
            ' of the start form's MnuStEht item.
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuStEht.Text
            SubMeTextProgBezAnw()
            ' The title comes from HMeTextProgBezAnw, which SubMeTextProgBezAnw sets on the line
            ' above. That call must therefore stay before this assignment.
            Me.Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon
            ' MnuSt gets the background colour of a label on the start form, which sets it apart
            ' from the other menu entries.
            MnuSt.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            ' Art der Einheit, Index = HEhtArt (siehe Druck: 0 Wohnung, 1 Garage, 2 Stellpl., 3 Gewerbe)
            If CboEht1Tab0EhtArt.Items.Count = 0 Then
                ' Items are added only while the list is empty, so a second load does not repeat
                ' them. Their order is the stored value: SubEht1Tab0Pruefen saves SelectedIndex as
                ' HEhtArt and SubEht1Tab0Fuellen selects by HEhtArt. Reordering them would change
                ' the meaning of existing records.
                CboEht1Tab0EhtArt.Items.Add("Wohnung")
                CboEht1Tab0EhtArt.Items.Add("Garage")
                CboEht1Tab0EhtArt.Items.Add("Stellplatz")
                CboEht1Tab0EhtArt.Items.Add("Gewerbe")
            End If

            ' Both lists start at the small height HH75 + HH21; the full height and the maximum
            ' count are only stored in fields here.
            HListViewObjNrHoeheVoll = HH300
            HListViewObjNrHoeheKlein = HH75 + HH21
            HListViewObjNrMaxAnz = 3
            ListViewObjNr.Left = 0
            ' The house list sits HH3 below MenuStrip2, and the unit list copies its top so both
            ' lists line up.
            ListViewObjNr.Top = MenuStrip2.Top + MenuStrip2.Height + HH3
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ListViewObjNr.Width = HW360
            HListViewEhtNrHoeheVoll = HH300
            HListViewEhtNrHoeheKlein = HListViewObjNrHoeheKlein
            HListViewEhtNrMaxAnz = 3
            ' The unit list begins HW6 right of the house list and fills the rest of MenuStrip2.
            ' For example, a strip width of 1000 and a left edge of 366 leave a width of 634.
            ListViewEhtNr.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW6
            ListViewEhtNr.Top = ListViewObjNr.Top
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            ListViewEhtNr.Width = MenuStrip2.Width - ListViewEhtNr.Left

            TabControl.Left = 0
            ' The tab control is placed HH6 under the lists and the buttons HH3 under the tab
            ' control. The lists must therefore be placed first and the tab control next, because
            ' each top is computed from the one above.
            TabControl.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
            TabControl.Width = MenuStrip2.Width
            ButtonEht1Abbruch.Top = TabControl.Top + TabControl.Height + HH3
            ButtonEht1Sp.Top = ButtonEht1Abbruch.Top
            LblEht1SpEnde.Top = ButtonEht1Abbruch.Top
            ' The save-end label starts hidden; every key press hides it again.
            LblEht1SpEnde.Visible = False

            ' H1Durchl = True arms the one-time setup in H5PEht1_Activated. ZKeyPress = 0 means no
            ' input has been typed yet.
            H1Durchl = True
            ZKeyPress = 0

150:        ListViewObjNr.Columns.Clear()
            ' Columns are rebuilt from the start form's house list with the same text, width and
            ' alignment. The sorter is removed so the rows copied next keep the start form's
            ' order.
            ListViewObjNr.Items.Clear()
            ListViewObjNr.ListViewItemSorter = Nothing
            For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next

            ' Without any house there is nothing to show. Load returns with both lists empty, but
            ' H1Durchl is already True, so the first activation still runs.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Exclamation, HProgBez)
                Exit Sub
            End If

180:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' Every row is copied cell by cell. SubItems(0) is the item text, and the rest are
                ' added for columns 1 to Count - 1, so each source row must have one subitem per
                ' column. Haus6Start.LVItemObjNr is reused as the loop cursor and ends on the last
                ' row.
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Item(Z1)
                LVItemObjNr = ListViewObjNr.Items.Add(Haus6Start.LVItemObjNr.SubItems(0).Text)
                For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                    LVItemObjNr.SubItems.Add(Haus6Start.LVItemObjNr.SubItems(Z2).Text)
                Next
            Next

            ' Ohne markiertes Haus im Startfenster wird das erste Haus genommen. Das Markieren
            ' löst ListViewObjNr_SelectedIndexChanged aus, das die Wohnungen des Hauses lädt.
250:        HListViewObjNrIndex = 0
            ' The first selected row in the start form decides the index; with none selected,
            ' index 0 stays. Rows were copied in the same order, so the index is valid in both
            ' lists.
            For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                If Haus6Start.ListViewObjNr.Items.Item(Z1).Selected = True Then
                    HListViewObjNrIndex = Z1
                    Exit For
                End If
            Next
            ListViewObjNr.Items(HListViewObjNrIndex).Selected = True
            ' EnsureVisible scrolls the list, which is still at its small height, so the chosen
            ' house is in view.
            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()

        Catch ex As Exception
            ' Every handler here ends the same way on an exception. Err.Erl reports the last
            ' numeric line label passed (30, 40, 150 … in this routine), which locates the failing
            ' step. Then all open files are closed and End stops the whole program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub H5PEht1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
11:     Try
            ' The body runs only on the first activation after Load. Later activations, for
            ' example when returning from H5PObj1Anz or H5PKontoAnz, skip it.
            If H1Durchl = False Then Exit Sub
            H1Durchl = False
            ' Aufbau der aktiven Registerkarte; die anderen folgen beim Wechsel der Karte
            TabControl_SelectedIndexChanged(TabControl, New System.EventArgs())
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Activated !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub H5PEht1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Any key hides the save-end label, so it only shows until the next input.
        LblEht1SpEnde.Visible = False
        ' Characters from space upwards count as edits. Backspace (code 8) lies below space and is
        ' counted by its own Case. Load, new entry, change and delete reset ZKeyPress to 0, so a
        ' non-zero value means something was typed since then.
        If eventArgs.KeyChar >= " " Then
            ZKeyPress = ZKeyPress + 1
        End If
        Select Case Asc(eventArgs.KeyChar)
            Case System.Windows.Forms.Keys.Back
                ZKeyPress = ZKeyPress + 1
            Case System.Windows.Forms.Keys.Enter
                ' Enter (code 13) is swallowed and replaced by a Tab key, so it moves focus to the
                ' next control like Tab. The focused control never receives it.
                eventArgs.KeyChar = Chr(0)
                eventArgs.Handled = True
                System.Windows.Forms.SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Seitenzähler beginnen bei jedem Druck (auch der Vorschau) neu
        SZ = 0
        ' Both counters are reset in BeginPrint, which runs before every print job, so each job
        ' starts counting from zero.
        HDruZ2 = 0
    End Sub

    '====================================================================================================================
    '   Menü Anzeige
    '====================================================================================================================

    Private Sub MnuAnzStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
110:    Try
            If ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !", MsgBoxStyle.Exclamation, HProgBez)
                Exit Sub
            End If
            ' The current house number goes over in HUebergabeObjNr, and "Eht1" in HAufrufObj1Anz
            ' names the caller. This form is disabled while H5PObj1Anz is open; Show does not
            ' wait, so the handler returns at once.
            HUebergabeObjNr = H6ObjNr
            HAufrufObj1Anz = "Eht1"
            Enabled = False
            H5PObj1Anz.Show()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzStObj !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnzEhtKtoAuszug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtKtoAuszug.Click
70:     Try
            ' An empty list ends silently. Rows present but none selected get a message instead.
            If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Keine Zeile für die Anzeige markiert !" & vbCrLf & "Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                ' The last column holds the record number (see SubListViewEhtNrFuellen). The
                ' record is read to get both parts of the unit number, which are passed over in
                ' HUebergabeEht1Nr and HUebergabeEht2Nr. Each read opens the unit file, reads with
                ' SubEht6GetH and closes DNr6Eht again, a pattern used throughout this form.
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(HText1) Then
                    HEhtSatzNr = CInt(HText1)
                    SubEht6Open()
                    SubEht6GetH()
                    FileClose(DNr6Eht)
                    HUebergabeEht1Nr = HEhtNr1
                    HUebergabeEht2Nr = HEhtNr2
130:                HAufrufKontoAnz = "Eht1"
                    Enabled = False
                    H5PKontoAnz.Show()
                End If
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtKtoAuszug !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    '====================================================================================================================
    '   Liste der Wohnungen des markierten Hauses
    '====================================================================================================================

    ''' <summary>
    ''' Sichtbare Spalten 1-4 (Nr., Alpha-Code, Name, Beginn), dann die verdeckten Sortierspalten,
    ''' die ListViewEhtNr_ColumnClick benutzt: 5 Nr. umgekehrt, 6-8 Alpha-Code, Name und Beginn
    ''' absteigend, 9 Beginn als JJJJMMTT; die letzte Spalte hält die Satz-Nr.
    ''' </summary>
    Private Sub SubListViewEhtNrFuellen()
78:     Try
            ' Column 0 is an empty 18-wide lead column. The visible columns follow with fixed
            ' widths and alignments.
            ListViewEhtNr.Columns.Clear()
            ListViewEhtNr.Columns.Add(vbNullString, HW18)
            ListViewEhtNr.Columns.Add("Woh.", HW75 - HW9, HorizontalAlignment.Right)
            ListViewEhtNr.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Name", HW210, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Beginn", HW111, HorizontalAlignment.Left)
            ' Six zero-width columns 5 to 10 make 11 columns in all. Columns.Count - 1 = 10 is the
            ' record-number column that the display, delete and check methods read.
            For Z1 = 5 To 10
                ListViewEhtNr.Columns.Add(vbNullString, 0)
            Next

            ListViewEhtNr.Items.Clear()
            ' The sorter is switched off while rows are added; it is set again after the loop.
            ListViewEhtNr.ListViewItemSorter = Nothing

            SubEht6Open()
            ' The record count is the file length divided by the record length, cut down by Int.
            ' For example, 2600 bytes with 250-byte records gives 10 records, and the 100 trailing
            ' bytes are ignored. Record numbers run from 1.
            HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)
            FileClose(DNr6Eht)

            Me.Cursor = Cursors.WaitCursor
130:        For IndEhtAnf = 1 To HEhtSatzAnz
                ' Each record is read on its own. Only records marked "EHT61" become rows; any
                ' other mark, such as a cleared "EHT60" record, is skipped.
                HEhtSatzNr = IndEhtAnf
                SubEht6Open()
                SubEht6GetH()
                FileClose(DNr6Eht)
                If HEhtSKZ <> "EHT61" Then Continue For

170:            LVItemEhtNr = ListViewEhtNr.Items.Add(vbNullString)
                HFunAnz1 = HEhtNr1
                HFunAnz2 = HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
                LVItemEhtNr.SubItems.Add(Trim(HEhtVBeg))
                ' The reverse-number column subtracts from 1000 and 100, so sorting this text
                ' ascending orders units by number descending. For example, 5/2 becomes 995/98 and
                ' 12/1 becomes 988/99, so 12/1 sorts before 5/2.
                HFunAnz1 = 1000 - HEhtNr1
                HFunAnz2 = 100 - HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                ' SubSortAlphaFeldAb reads HSortAlphaFeldAbVorgabe and returns its result in
                ' HSortAlphaFeldAbAusgabe. The input must be set before each call, and the output
                ' is taken at once because the next call overwrites it.
                HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(HEhtName1) & Space(1) & Trim(HEhtName2)
                SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                ' A valid begin date becomes year-month-day digits, so text order equals date
                ' order. A blank or invalid date gives an empty string in both date sort columns.
                If IsDate(HEhtVBeg) Then HText2 = Format(CDate(HEhtVBeg), "yyyyMMdd") Else HText2 = vbNullString
                HSortAlphaFeldAbVorgabe = HText2
                SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                LVItemEhtNr.SubItems.Add(HText2)
                LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString)
            Next IndEhtAnf

            ' HSortSpalte is set before the sorter is assigned, because assigning
            ' ListViewItemSorter sorts the list at once. The arrow marks column 1 as sorted
            ' ascending.
            HSortSpalte = 1
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & HPfeilSortAuf
            ' The wait cursor is reset only on success; on an exception the program ends anyway.
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    '====================================================================================================================
    '   Erfassen, Ändern, Löschen
    '====================================================================================================================

    ''' <summary>
    ''' Leere Maske für eine neue Wohnung; gespeichert wird sie als neuer Satz am Dateiende.
    ''' </summary>
    Public Sub SubEht1Erf()
10:     Try
            ' "E" marks entry mode. SubEht1Tab0Pruefen then checks for duplicate numbers, and
            ' SubEht1ErfWerteVorgabe only runs in this mode.
            HEhtErfAend = "E"
            ZKeyPress = 0
            LblEht1SpEnde.Visible = False
            ' The entry menu item is coloured while entry mode is on; SubEht1Aend restores the
            ' strip colour.
            MnuEht1Erf.BackColor = Haus6Start.LblColorEnter.BackColor
            ' Ohne Markierung überschreibt das Speichern keinen vorhandenen Satz.
            ListViewEhtNr.SelectedItems.Clear()
            ' SubEht6Form clears the record fields. Every tab is then filled from those blank
            ' fields before tab 0 is selected, built and focused on the first number box.
            SubEht6Form()
            SubEht1Tab4Fuellen()
            SubEht1Tab3Fuellen()
            SubEht1Tab2Fuellen()
            SubEht1Tab1Fuellen()
            SubEht1Tab0Fuellen()
            TabControl.SelectedIndex = 0
            SubEht1Tab0Aufbau()
            TxtEht1Tab0EhtNr1.Focus()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEht1Erf !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Die gelesene (markierte) Wohnung wird geändert; das Speichern schreibt auf ihre Satz-Nr.
    ''' </summary>
    Public Sub SubEht1Aend()
        ' Change mode only sets the flag and resets the key count. The fields keep the record last
        ' read, and saving writes back to its record number.
        HEhtErfAend = "A"
        ZKeyPress = 0
        MnuEht1Erf.BackColor = MenuStrip1.BackColor
    End Sub

    ''' <summary>
    ''' Löscht die markierte Wohnung, wenn für sie keine Buchungen mehr vorhanden sind.
    ''' </summary>
    Private Sub SubEht1EhtLoe()
10:     Try
            ' Deletion works on the selected rows; with none selected, nothing happens beyond the
            ' message.
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Keine Wohnung zum Löschen markiert !" & vbCrLf & "Wohnung anklicken !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
20:         For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                ' The record number comes from the last column. A non-numeric value ends the whole
                ' routine, including the file rebuild.
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(HText1) = False Then Exit Sub
                HEhtSatzNr = CInt(HText1)
                SubEht6Open()
                SubEht6GetH()
                FileClose(DNr6Eht)
                HText1 = "Soll diese Wohnung gelöscht werden ?" & vbCrLf & HEhtNr1 & "/" & HEhtNr2 & Space(1) &
                         Trim(HEhtName1) & Space(1) & Trim(HEhtName2)
                ' Answering No leaves the method at once, so later selected rows and the rebuild
                ' below are not reached.
                If MsgBox(HText1, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, HProgBez) = MsgBoxResult.No Then Exit Sub
                Cursor = Cursors.WaitCursor
                ' SubEht1ZalZaehlen leaves three counts, shown to the user as payments, debits and
                ' deposit debits. Any non-zero count blocks the deletion, and the message lists
                ' only the kinds that are present. Str adds a leading space to positive numbers.
                SubEht1ZalZaehlen()
                Cursor = Cursors.Default
                If ZZahl62 + ZSoll63 + ZSoll64 > 0 Then
                    HText2 = "keine Löschung der Wohnung möglich," & vbCrLf & "da noch folgende Buchungen vorhanden sind: "
                    If ZZahl62 > 0 Then HText2 = HText2 & vbCrLf & Str(ZZahl62) & " Zahlungen"
                    If ZSoll63 > 0 Then HText2 = HText2 & vbCrLf & Str(ZSoll63) & " Sollstellungen"
                    If ZSoll64 > 0 Then HText2 = HText2 & vbCrLf & Str(ZSoll64) & " Sollstellungen Kaution"
                    MsgBox(HText2, MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
                ' The confirmation text is built before SubEht6Form clears the fields, since it
                ' needs the number and names.
                HText1 = "Die Wohnung wurde gelöscht !" & vbCrLf & HEhtNr1 & "/" & HEhtNr2 & Space(1) & Trim(HEhtName1) & Space(1) & Trim(HEhtName2)
                ' Der Satz bleibt als leerer EHT60-Satz stehen; die Datei wird danach neu aufgebaut.
                SubEht6Form()
                SubEht6Open()
                SubEht6PutH()
                FileClose(DNr6Eht)
                ' HWohGeloescht counts the units deleted in this session.
                HWohGeloescht = HWohGeloescht + 1
                MsgBox(HText1, MsgBoxStyle.Information, HProgBez)
            Next
30:         SubEhtNeueH6DEHTDatei()
            ' After the file rebuild, record numbers can differ, so the list is filled again from
            ' the file instead of just removing the row.
            SubListViewEhtNrFuellen()
            ZKeyPress = 0
            ' With no unit left, the account-statement menu text is cleared and entry mode starts
            ' with an empty mask.
            If ListViewEhtNr.Items.Count = 0 Then
                MsgBox("keine Wohnung gespeichert !" & vbNewLine & "nur Aufruf >" & MnuEht1Erf.Text & "< möglich !", MsgBoxStyle.Information, HProgBez)
                MnuAnzEhtKtoAuszug.Text = Nothing
                SubEht1Erf()
                Exit Sub
            End If
            ' Otherwise the first row is selected, which makes a row current again.
            ListViewEhtNr.Items(0).Selected = True
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEht1EhtLoe !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Bei der Erfassung eines Wechsels (gleiche Wohnungs-Nr. 1. Teil) werden die Werte der
    ''' Wohnung aus dem letzten Satz dieser Nummer vorgegeben: Lage, Art, Verteilerschlüssel und
    ''' Zähler (Endstand wird Anfangsstand); der 2. Teil wird um 1 erhöht.
    ''' </summary>
    Private Sub SubEht1ErfWerteVorgabe()
        ' The first part of the number is saved before the loop, because every SubEht6GetH
        ' overwrites HEhtNr1. HNr2Max starts at -1, so any second part from 0 up counts as higher.
        Dim HNr1 As Short = HEhtNr1
        Dim HSatzVorgabe As Integer = 0
        Dim HNr2Max As Short = -1
10:     Try
            ' Defaults are only given for a new unit; in change mode the fields stay as read.
            If HEhtErfAend <> "E" Then Exit Sub
            SubEht6Open()
            HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)
            FileClose(DNr6Eht)
            For IndEhtAnf = 1 To HEhtSatzAnz
                HEhtSatzNr = IndEhtAnf
                SubEht6Open()
                SubEht6GetH()
                FileClose(DNr6Eht)
                ' Each "EHT61" record with the same first part is checked, and the highest second
                ' part wins. For example, records 7/0, 7/1 and 7/3 give HNr2Max = 3; the 7/3
                ' record supplies the defaults, and the new number becomes 7/4.
                If HEhtSKZ = "EHT61" And HEhtNr1 = HNr1 And HEhtNr2 > HNr2Max Then
                    HNr2Max = HEhtNr2
                    HSatzVorgabe = IndEhtAnf
                End If
            Next
            ' The fields are cleared and the first part restored even when no record matched. With
            ' no match, the mask stays blank apart from that number.
            SubEht6Form()
            HEhtNr1 = HNr1
            If HSatzVorgabe = 0 Then Exit Sub

20:         HEhtSatzNr = HSatzVorgabe
            SubEht6Open()
            SubEht6GetH()
            FileClose(DNr6Eht)
            ' The values are copied to locals because SubEht6Form clears them next. The meters'
            ' end readings become the new start readings; the meter numbers are kept as they were.
            Dim HLage As String = HEhtLage, HArt As Integer = HEhtArt
            Dim HWerte() As Decimal = {HEhtEhtAnz, HEhtGarAnz, HEhtQM, HEhtNFl, HEhtStpAnz, HEhtProz1, HEhtProz2,
                                       HEhtGA1, HEhtGA2, HEhtGA3, HEhtGA4, HEhtGA5,
                                       HEhtZ1End, HEhtZ2End, HEhtZ3End, HEhtZ4End, HEhtZ5End}
            Dim HZNr() As String = {HEhtZ1Nr, HEhtZ2Nr, HEhtZ3Nr, HEhtZ4Nr, HEhtZ5Nr}
            SubEht6Form()
            HEhtNr1 = HNr1
            HEhtNr2 = HNr2Max + 1
            HEhtLage = HLage
            HEhtArt = HArt
            HEhtEhtAnz = HWerte(0) : HEhtGarAnz = HWerte(1) : HEhtQM = HWerte(2) : HEhtNFl = HWerte(3)
            HEhtStpAnz = HWerte(4) : HEhtProz1 = HWerte(5) : HEhtProz2 = HWerte(6)
            HEhtGA1 = HWerte(7) : HEhtGA2 = HWerte(8) : HEhtGA3 = HWerte(9) : HEhtGA4 = HWerte(10) : HEhtGA5 = HWerte(11)
            HEhtZ1Anf = HWerte(12) : HEhtZ2Anf = HWerte(13) : HEhtZ3Anf = HWerte(14) : HEhtZ4Anf = HWerte(15) : HEhtZ5Anf = HWerte(16)
            HEhtZ1Nr = HZNr(0) : HEhtZ2Nr = HZNr(1) : HEhtZ3Nr = HZNr(2) : HEhtZ4Nr = HZNr(3) : HEhtZ5Nr = HZNr(4)

            HFunAnz1 = HEhtNr2
            ' Only the second number part, location and type on tab 0, and tab 2, are redrawn. The
            ' other boxes keep what is on screen.
            TxtEht1Tab0EhtNr2.Text = FunAnz2N(HFunAnz1)
            TxtEht1Tab0Lage.Text = Trim(HEhtLage)
            ' The type index is applied only when it fits the combo list, so a stored value
            ' outside 0 to 3 leaves the selection unchanged.
            If HEhtArt >= 0 And HEhtArt < CboEht1Tab0EhtArt.Items.Count Then CboEht1Tab0EhtArt.SelectedIndex = HEhtArt
            SubEht1Tab2Fuellen()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEht1ErfWerteVorgabe !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    '====================================================================================================================
    '   Tab 0: allgemeine Daten
    '====================================================================================================================

    Public Sub SubEht1Tab0Fuellen()
10:     Try
            ' The first part is shown as a three-place number and the second as a two-place one,
            ' via FunAnz3N and FunAnz2N.
            HFunAnz1 = HEhtNr1
            TxtEht1Tab0EhtNr1.Text = FunAnz3N(HFunAnz1)
            HFunAnz1 = HEhtNr2
            TxtEht1Tab0EhtNr2.Text = FunAnz2N(HFunAnz1)
            TxtEht1Tab0Lage.Text = Trim(HEhtLage)
            If HEhtArt >= 0 And HEhtArt < CboEht1Tab0EhtArt.Items.Count Then CboEht1Tab0EhtArt.SelectedIndex = HEhtArt
            ' The vacancy flag sets one of the two radio buttons, so exactly one of them is
            ' checked.
            If HEhtLeerJN Then RadioEht1Tab0LeerJ.Checked = True Else RadioEht1Tab0LeerN.Checked = True
            TxtEht1Tab0Name1.Text = Trim(HEhtName1)
            TxtEht1Tab0Name2.Text = Trim(HEhtName2)
            TxtEht1Tab0Str.Text = Trim(HEhtStr)
            TxtEht1Tab0Land.Text = Trim(HEhtLand)
            TxtEht1Tab0PLZ.Text = Trim(HEhtPLZ)
            TxtEht1Tab0Ort.Text = Trim(HEhtOrt)
            TxtEht1Tab0Anrede1.Text = Trim(HEhtAnrede1)
            TxtEht1Tab0Anrede2.Text = Trim(HEhtAnrede2)
            TxtEht1Tab0Tele1.Text = Trim(HEhtTele1)
            TxtEht1Tab0Tele2.Text = Trim(HEhtTele2)
            TxtEht1Tab0Handy1.Text = Trim(HEhtHandy1)
            TxtEht1Tab0Handy2.Text = Trim(HEhtHandy2)
            TxtEht1Tab0EMail1.Text = Trim(HEhtEMail1)
            TxtEht1Tab0EMail2.Text = Trim(HEhtEMail2)
            TxtEht1Tab0AlphaCode.Text = Trim(HEhtAlphaCode)
            TxtEht1Tab0Bem1.Text = Trim(HEhtBem1)
            TxtEht1Tab0Bem2.Text = Trim(HEhtBem2)
            ' Ein Datum, das kein Datum ist, lässt den Picker auf heute und ohne Haken.
            If IsDate(HEhtVBeg) Then DTPEht1Tab0VBeg.Value = CDate(HEhtVBeg) : DTPEht1Tab0VBeg.Checked = True Else DTPEht1Tab0VBeg.Value = Today : DTPEht1Tab0VBeg.Checked = False
            If IsDate(HEhtVEnd) Then DTPEht1Tab0VEnd.Value = CDate(HEhtVEnd) : DTPEht1Tab0VEnd.Checked = True Else DTPEht1Tab0VEnd.Value = Today : DTPEht1Tab0VEnd.Checked = False
            If IsDate(HEhtTermi1) Then DTPEht1Tab0Termi1.Value = CDate(HEhtTermi1) : DTPEht1Tab0Termi1.Checked = True Else DTPEht1Tab0Termi1.Value = Today : DTPEht1Tab0Termi1.Checked = False
            If IsDate(HEhtTermi2) Then DTPEht1Tab0Termi2.Value = CDate(HEhtTermi2) : DTPEht1Tab0Termi2.Checked = True Else DTPEht1Tab0Termi2.Value = Today : DTPEht1Tab0Termi2.Checked = False
            ' SubEht1Tab0EM must run after the name and alpha-code boxes are filled, because it
            ' only fills them when they are empty.
            SubEht1Tab0EM()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEht1Tab0Fuellen !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Übernimmt Tab 0 in die HEht-Felder. HFehlKz = False beim ersten fehlerhaften Feld.
    ''' </summary>
    Public Sub SubEht1Tab0Pruefen()
10:     Try
            ' HFehlKz = True means every check passed. The first failing field sets it to False,
            ' gets focus and ends the routine, so callers must test HFehlKz after the call.
            HFehlKz = True
            If IsNumeric(TxtEht1Tab0EhtNr1.Text) = False Then
                MsgBox(LblEht1Tab0EhtNr1.Text & "prüfen.", MsgBoxStyle.Critical, HProgBez)
                HFehlKz = False
                TxtEht1Tab0EhtNr1.Focus()
                Exit Sub
            End If
            If IsNumeric(TxtEht1Tab0EhtNr2.Text) = False Then
                MsgBox(LblEht1Tab0EhtNr2.Text & "prüfen.", MsgBoxStyle.Critical, HProgBez)
                HFehlKz = False
                TxtEht1Tab0EhtNr2.Focus()
                Exit Sub
            End If
            ' A number outside the Short range passes IsNumeric but makes CShort throw, which
            ' lands in the Catch block below.
            HEhtNr1 = CShort(TxtEht1Tab0EhtNr1.Text)
            HEhtNr2 = CShort(TxtEht1Tab0EhtNr2.Text)
            ' Eine neue Wohnung darf keine gespeicherte Nummer wiederholen.
            If HEhtErfAend = "E" Then
                HFunAnz1 = HEhtNr1
                HFunAnz2 = HEhtNr2
                ' The new number is formatted like list column 1 and compared against every row,
                ' which holds only the "EHT61" records of the current house.
                HText1 = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                For Each LVItemEhtNr In ListViewEhtNr.Items
                    If LVItemEhtNr.SubItems(1).Text = HText1 Then
                        MsgBox("Die Wohnungs-Nr. " & HEhtNr1 & "/" & HEhtNr2 & " ist schon gespeichert !", MsgBoxStyle.Critical, HProgBez)
                        HFehlKz = False
                        TxtEht1Tab0EhtNr2.Focus()
                        Exit Sub
                    End If
                Next
            End If
            HEhtLage = TxtEht1Tab0Lage.Text
            ' With nothing selected in the combo, type 0 is stored.
            If CboEht1Tab0EhtArt.SelectedIndex >= 0 Then HEhtArt = CboEht1Tab0EhtArt.SelectedIndex Else HEhtArt = 0
            HEhtLeerJN = RadioEht1Tab0LeerJ.Checked
            HEhtName1 = TxtEht1Tab0Name1.Text
            HEhtName2 = TxtEht1Tab0Name2.Text
            HEhtStr = TxtEht1Tab0Str.Text
            HEhtLand = TxtEht1Tab0Land.Text
            HEhtPLZ = TxtEht1Tab0PLZ.Text
            HEhtOrt = TxtEht1Tab0Ort.Text
            HEhtAnrede1 = TxtEht1Tab0Anrede1.Text
            HEhtAnrede2 = TxtEht1Tab0Anrede2.Text
            HEhtTele1 = TxtEht1Tab0Tele1.Text
            HEhtTele2 = TxtEht1Tab0Tele2.Text
            HEhtHandy1 = TxtEht1Tab0Handy1.Text
            HEhtHandy2 = TxtEht1Tab0Handy2.Text
            HEhtEMail1 = TxtEht1Tab0EMail1.Text
            HEhtEMail2 = TxtEht1Tab0EMail2.Text
            HEhtAlphaCode = TxtEht1Tab0AlphaCode.Text
            HEhtBem1 = TxtEht1Tab0Bem1.Text
            HEhtBem2 = TxtEht1Tab0Bem2.Text
            ' A checked picker is stored as dd.MM.yyyy; an unchecked one as 10 spaces, the same
            ' width. SubEht1Tab0Fuellen reads a non-date as unchecked, so the blank survives a
            ' save-and-load cycle.
            If DTPEht1Tab0VBeg.Checked Then HEhtVBeg = Format(DTPEht1Tab0VBeg.Value, "dd.MM.yyyy") Else HEhtVBeg = Space(10)
            If DTPEht1Tab0VEnd.Checked Then HEhtVEnd = Format(DTPEht1Tab0VEnd.Value, "dd.MM.yyyy") Else HEhtVEnd = Space(10)
            If DTPEht1Tab0Termi1.Checked Then HEhtTermi1 = Format(DTPEht1Tab0Termi1.Value, "dd.MM.yyyy") Else HEhtTermi1 = Space(10)
            If DTPEht1Tab0Termi2.Checked Then HEhtTermi2 = Format(DTPEht1Tab0Termi2.Value, "dd.MM.yyyy") Else HEhtTermi2 = Space(10)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEht1Tab0Pruefen !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Leerstand gibt es nur bei Mietwohnungen; ein Leerstand ohne Namen bekommt "Leerstand" als
    ''' Name und Alpha-Code.
    ''' </summary>
    Private Sub SubEht1Tab0EM()
        ' The vacancy controls are visible only when HEhtEM is "M"; for any other value they are
        ' hidden.
        LblEht1Tab0LeerJN.Visible = (HEhtEM = "M")
        PanelEht1Tab0LeerJN.Visible = (HEhtEM = "M")
        LblEht1Tab0LeerJNHilfe.Visible = (HEhtEM = "M")
        ' The test uses the HEhtLeerJN field, not the radio button, so the defaults follow the
        ' stored or last saved state.
        If HEhtLeerJN Then
            If Trim(TxtEht1Tab0Name1.Text) = vbNullString Then TxtEht1Tab0Name1.Text = "Leerstand"
            If Trim(TxtEht1Tab0AlphaCode.Text) = vbNullString Then TxtEht1Tab0AlphaCode.Text = "LEERSTAND"
        End If
    End Sub

    Private Sub SubEht1Tab0HilfeBildenEhtNr12()
        ' The help text is placed in Hilfe, and its wording depends on HObjEM: "E" names the
        ' owner, anything else the tenant.
        If HObjEM = "E" Then HText2 = "des Woh.-Eigentümers" Else HText2 = "des Mieters (oder Leerstands)"
        Hilfe = "Die Wohnungs-Nr. ist 2-teilig:" & vbCrLf &
                "1. Teil = lfd. Nr. 1 - 999 der Wohnung im Haus," & vbCrLf &
                "2. Teil = lfd. Nr. 0 - 99 " & HText2 & " dieser Wohnung." & vbCrLf &
                "Beim Wechsel wird der bisherige Satz mit Ende-Datum gespeichert und" & vbCrLf &
                "der neue mit gleichem 1. Teil und dem nächsten 2. Teil erfasst."
    End Sub

    '====================================================================================================================
    '   Tab 1: Geld
    '====================================================================================================================

    Private Function FunEht1Betrag(ByVal Txt As TextBox) As Decimal
        ' A box that is not numeric, or that FunDecOk rejects, counts as 0, so the running sums
        ' never fail on half-typed input. For example, the boxes "100", "" and "20" give 120.
        If IsNumeric(Txt.Text) AndAlso FunDecOk(Txt.Text) Then Return CDec(Txt.Text)
        Return 0
    End Function

    Private Sub SubEht1Tab1ELSumme()
        HNumD = FunEht1Betrag(TxtEht1Tab1ELNK) + FunEht1Betrag(TxtEht1Tab1ELRueck1) + FunEht1Betrag(TxtEht1Tab1ELRueck2) +
                FunEht1Betrag(TxtEht1Tab1ELRueck3) + FunEht1Betrag(TxtEht1Tab1ELRueck4)
        ' The sum is shown with FunNumDru72. The same steps in the next routine build the second
        ' sum.
        LblEht1Tab1ELSummeBetr.Text = FunNumDru72(HNumD)
    End Sub

    Private Sub SubEht1Tab1EVSumme()
        HNumD = FunEht1Betrag(TxtEht1Tab1EVNK) + FunEht1Betrag(TxtEht1Tab1EVRueck1) + FunEht1Betrag(TxtEht1Tab1EVRueck2) +
                FunEht1Betrag(TxtEht1Tab1EVRueck3) + FunEht1Betrag(TxtEht1Tab1EVRueck4)
        LblEht1Tab1EVSummeBetr.Text = FunNumDru72(HNumD)
    End Sub

    ''' <summary>
    ''' Übernimmt Tab 1 in die HEht-Felder. Nebenkosten und Heizung stehen in einem Feld; der
    ''' Heizungsanteil bleibt, der Rest wird Nebenkosten (wie SubEht1Tab1Fuellen sie addiert).
    ''' </summary>
    Public Sub SubEht1Tab1Pruefen()
        Dim HBoxen() As TextBox
10:     Try
            HFehlKz = True
            ' The boxes to check depend on HEhtEM: "E" checks the owner amounts, anything else the
            ' tenant amounts. An empty box fails IsNumeric, so each box needs at least 0. The
            ' message shows the rejected text.
            If HEhtEM = "E" Then
                HBoxen = {TxtEht1Tab1MahnGeb, TxtEht1Tab1EVNK, TxtEht1Tab1EVRueck1, TxtEht1Tab1EVRueck2, TxtEht1Tab1EVRueck3, TxtEht1Tab1EVRueck4,
                          TxtEht1Tab1ELNK, TxtEht1Tab1ELRueck1, TxtEht1Tab1ELRueck2, TxtEht1Tab1ELRueck3, TxtEht1Tab1ELRueck4}
            Else
                HBoxen = {TxtEht1Tab1MahnGeb, TxtEht1Tab1MVKGSMiete, TxtEht1Tab1MVNK, TxtEht1Tab1MLNK, TxtEht1Tab1MUmlAusf,
                          TxtEht1Tab1MKMiete1, TxtEht1Tab1MGMiete1, TxtEht1Tab1MSMiete1, TxtEht1Tab1MKMiete2, TxtEht1Tab1MGMiete2, TxtEht1Tab1MSMiete2,
                          TxtEht1Tab1MKMiete3, TxtEht1Tab1MGMiete3, TxtEht1Tab1MSMiete3, TxtEht1Tab1MKMiete4, TxtEht1Tab1MGMiete4, TxtEht1Tab1MSMiete4,
                          TxtEht1Tab1MKMiete5, TxtEht1Tab1MGMiete5, TxtEht1Tab1MSMiete5}
            End If
            For Each HBox As TextBox In HBoxen
                If IsNumeric(HBox.Text) = False OrElse Not FunDecOk(HBox.Text) Then
                    MsgBox("Betrag prüfen: " & HBox.Text, MsgBoxStyle.Critical, HProgBez)
                    HFehlKz = False
                    Exit Sub
                End If
            Next

20:         HEhtLastAbrJN = RadioEht1Tab1LastAbrJ.Checked
            ' Everything from here on can use CDec safely, because every amount box was checked
            ' above.
            HEhtLastBkBez = TxtEht1Tab1LastBkBez.Text
            HEhtLastBkIBAN = TxtEht1Tab1LastBkIBAN.Text
            HEhtLastBkBIC = TxtEht1Tab1LastBkBIC.Text
            HEhtLastBkInh = TxtEht1Tab1LastBkInh.Text
            HEhtMahnJN = RadioEht1Tab1MahnJ.Checked
            HEhtMahnGeb = CDec(TxtEht1Tab1MahnGeb.Text)
            If HEhtEM = "E" Then
                ' The box shows operating costs and heating together, so the stored heating share
                ' is subtracted. For example, a box value of 250 with HEhtEVHz = 80 stores 170.
                HEhtEVNK = CDec(TxtEht1Tab1EVNK.Text) - HEhtEVHz
                HEhtEVRueck1 = CDec(TxtEht1Tab1EVRueck1.Text)
                HEhtEVRueck2 = CDec(TxtEht1Tab1EVRueck2.Text)
                HEhtEVRueck3 = CDec(TxtEht1Tab1EVRueck3.Text)
                HEhtEVRueck4 = CDec(TxtEht1Tab1EVRueck4.Text)
                HEhtELNK = CDec(TxtEht1Tab1ELNK.Text) - HEhtELHz
                HEhtELRueck1 = CDec(TxtEht1Tab1ELRueck1.Text)
                HEhtELRueck2 = CDec(TxtEht1Tab1ELRueck2.Text)
                HEhtELRueck3 = CDec(TxtEht1Tab1ELRueck3.Text)
                HEhtELRueck4 = CDec(TxtEht1Tab1ELRueck4.Text)
                HEhtEGewerbeVStJN = RadioEht1Tab1EGewerbeVStJ.Checked
                ' Owners return here, so the tenant fields stay as they were read.
                Exit Sub
            End If
30:         HEhtMVKGSMiete = CDec(TxtEht1Tab1MVKGSMiete.Text)
            ' The tenant's operating-cost boxes are split the same way, using HEhtMVHz and
            ' HEhtMLHz.
            HEhtMVNK = CDec(TxtEht1Tab1MVNK.Text) - HEhtMVHz
            HEhtMLNK = CDec(TxtEht1Tab1MLNK.Text) - HEhtMLHz
            HEhtMUmlAusf = CDec(TxtEht1Tab1MUmlAusf.Text)
            HEhtMGewerbeMwStJN = RadioEht1Tab1MGewerbeMwStJ.Checked
            ' Rent periods are stored as month.year (MM.yyyy). An unchecked picker is stored as 7
            ' spaces, the same width.
            If DTPEht1Tab1MMiete1Von.Checked Then HEhtMMiete1Von = Format(DTPEht1Tab1MMiete1Von.Value, "MM.yyyy") Else HEhtMMiete1Von = Space(7)
            If DTPEht1Tab1MMiete1Bis.Checked Then HEhtMMiete1Bis = Format(DTPEht1Tab1MMiete1Bis.Value, "MM.yyyy") Else HEhtMMiete1Bis = Space(7)
            If DTPEht1Tab1MMiete2Von.Checked Then HEhtMMiete2Von = Format(DTPEht1Tab1MMiete2Von.Value, "MM.yyyy") Else HEhtMMiete2Von = Space(7)
            If DTPEht1Tab1MMiete2Bis.Checked Then HEhtMMiete2Bis = Format(DTPEht1Tab1MMiete2Bis.Value, "MM.yyyy") Else HEhtMMiete2Bis = Space(7)
            If DTPEht1Tab1MMiete3Von.Checked Then HEhtMMiete3Von = Format(DTPEht1Tab1MMiete3Von.Value, "MM.yyyy") Else HEhtMMiete3Von = Space(7)
            If DTPEht1Tab1MMiete3Bis.Checked Then HEhtMMiete3Bis = Format(DTPEht1Tab1MMiete3Bis.Value, "MM.yyyy") Else HEhtMMiete3Bis = Space(7)
            If DTPEht1Tab1MMiete4Von.Checked Then HEhtMMiete4Von = Format(DTPEht1Tab1MMiete4Von.Value, "MM.yyyy") Else HEhtMMiete4Von = Space(7)
            If DTPEht1Tab1MMiete4Bis.Checked Then HEhtMMiete4Bis = Format(DTPEht1Tab1MMiete4Bis.Value, "MM.yyyy") Else HEhtMMiete4Bis = Space(7)
            If DTPEht1Tab1MMiete5Von.Checked Then HEhtMMiete5Von = Format(DTPEht1Tab1MMiete5Von.Value, "MM.yyyy") Else HEhtMMiete5Von = Space(7)
            If DTPEht1Tab1MMiete5Bis.Checked Then HEhtMMiete5Bis = Format(DTPEht1Tab1MMiete5Bis.Value, "MM.yyyy") Else HEhtMMiete5Bis = Space(7)
            HEhtMKMiete1 = CDec(TxtEht1Tab1MKMiete1.Text) : HEhtMGMiete1 = CDec(TxtEht1Tab1MGMiete1.Text) : HEhtMSMiete1 = CDec(TxtEht1Tab1MSMiete1.Text)
            HEhtMKMiete2 = CDec(TxtEht1Tab1MKMiete2.Text) : HEhtMGMiete2 = CDec(TxtEht1Tab1MGMiete2.Text) : HEhtMSMiete2 = CDec(TxtEht1Tab1MSMiete2.Text)
            HEhtMKMiete3 = CDec(TxtEht1Tab1MKMiete3.Text) : HEhtMGMiete3 = CDec(TxtEht1Tab1MGMiete3.Text) : HEhtMSMiete3 = CDec(TxtEht1Tab1MSMiete3.Text)
            HEhtMKMiete4 = CDec(TxtEht1Tab1MKMiete4.Text) : HEhtMGMiete4 = CDec(TxtEht1Tab1MGMiete4.Text) : HEhtMSMiete4 = CDec(TxtEht1Tab1MSMiete4.Text)
            HEhtMKMiete5 = CDec(TxtEht1Tab1MKMiete5.Text) : HEhtMGMiete5 = CDec(TxtEht1Tab1MGMiete5.Text) : HEhtMSMiete5 = CDec(TxtEht1Tab1MSMiete5.Text)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEht1Tab1Pruefen !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    '====================================================================================================================
    '   Tab 2: Verbrauch der Zähler = Endstand - Anfangsstand (nur wenn ein Endstand erfasst ist)
    '====================================================================================================================

    Private Sub SubEht1Tab2ZaehlerVerbrauch()
        ' The three arrays are indexed 0 to 4 in parallel, one slot per meter, so box and label
        ' order must match.
        Dim HAnf() As TextBox = {TxtEht1Tab2Z1Anf, TxtEht1Tab2Z2Anf, TxtEht1Tab2Z3Anf, TxtEht1Tab2Z4Anf, TxtEht1Tab2Z5Anf}
        Dim HEnd() As TextBox = {TxtEht1Tab2Z1End, TxtEht1Tab2Z2End, TxtEht1Tab2Z3End, TxtEht1Tab2Z4End, TxtEht1Tab2Z5End}
        Dim HVerbrauch() As Label = {LblEht1Tab2Z1Verbrauch, LblEht1Tab2Z2Verbrauch, LblEht1Tab2Z3Verbrauch, LblEht1Tab2Z4Verbrauch, LblEht1Tab2Z5Verbrauch}
        For Z3 As Integer = 0 To 4
            HNumD = FunEht1Betrag(HEnd(Z3))
            ' Consumption is only computed when an end reading above 0 is present; otherwise that
            ' value (0 for an empty box) is shown. For example, start 1200 and end 1350 give 150.
            If HNumD > 0 Then HNumD = HNumD - FunEht1Betrag(HAnf(Z3))
            HVerbrauch(Z3).Text = FunNumDru73(HNumD)
        Next
    End Sub

End Class
