' Sets up a form for showing appointments for one house or for all houses, and takes its look,
' menu texts and house list from Haus6Start. Load copies colours, size, fonts and menu captions
' from Haus6Start and places the controls relative to MenuStrip2. It then copies Haus6Start's
' ListViewObjNr rows and selection into this form's list. FormClosing writes the rows, header
' texts and selection back, and the two lists are matched by row index. Values are passed through
' shared H5PKonst fields such as HText1, HListViewObjNrIndex, HProgBez and HDruZ2. Each Catch
' block reports the error through H5PALLG2.SubFehlermeldung, closes files and ends the whole
' program.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PTermigO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gives the group box, its radio buttons, date pickers and buttons, and both list views the
    ''' field font held by Haus6Start.LblBsFontFelder, so a font chosen there reaches this form when
    ''' Load calls this routine.
    ''' </summary>
    Private Sub SubBsFelderAkt()

        '------------------------------------
        'Beschriftungen, Felder und Buttons
        '----------------------------------
445:
        Try
            'GroupBox1
            GroupBox1.Font = Haus6Start.LblBsFontFelder.Font
            RadioTermigO.Font = Haus6Start.LblBsFontFelder.Font
            DTPTermigOBis.Font = Haus6Start.LblBsFontFelder.Font
            ButtonAnzNeugO.Font = Haus6Start.LblBsFontFelder.Font
            RadioTermiaO.Font = Haus6Start.LblBsFontFelder.Font
            DTPTermiaOBis.Font = Haus6Start.LblBsFontFelder.Font
            ButtonAnzNeuaO.Font = Haus6Start.LblBsFontFelder.Font
            ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
            ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font
        Catch ex As Exception
            ' Err.Erl yields the most recent numeric line label passed, here 445, and alphanumeric
            ' labels such as BFLD12 are not counted. After the message, FileClose closes all files
            ' opened with FileOpen and End stops the whole application, not just this form.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " + Name + ".SubBsFelderAkt() !" + vbCrLf & _
                                        "Fehlerzeile = " + CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds this form's ListViewObjNr as a copy of Haus6Start.ListViewObjNr, with the same
    ''' columns, the same rows in the same order and the same first selected row.
    ''' </summary>
    Private Sub SubListViewObjNrFuellen()

110:
        Try

            ' Columns, items and sorter are cleared first so a repeated call does not add the
            ' columns twice. Without a sorter, rows keep their insertion order, so row indexes
            ' stay equal to those in Haus6Start.
            ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ListViewObjNr.ListViewItemSorter = Nothing
115:
            For Z1 = 0 To (Haus6Start.ListViewObjNr.Columns.Count - 1)
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next Z1
            ' Widens column 2. This needs at least three copied columns; otherwise Item(2) throws
            ' and the Catch ends the program.
            ListViewObjNr.Columns.Item(2).Width = H5PKonst.HW210 + H5PKonst.HW18

118:
            ' Columns from index 4 onward stay in the list but are hidden by a width of 0. Their
            ' text still travels with each row.
            For Z1 = 4 To (Haus6Start.ListViewObjNr.Columns.Count - 1)
                ListViewObjNr.Columns.Item(Z1).Width = 0
            Next Z1

            ' The same guard as in Load, which only calls this routine when Haus6Start holds at
            ' least one house.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                Exit Sub
            End If

180:

            For Z1 = 0 To (Haus6Start.ListViewObjNr.Items.Count - 1)
                ' Haus6Start's own LVItemObjNr field is reused as the read cursor and HText1 as
                ' scratch storage. Every source row must have a subitem for each column index.
                ' Example: with 6 columns, SubItems(0) becomes the item text and SubItems(1) to
                ' (5) are added as subitems.
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Item(Z1)
                H5PKonst.HText1 = Haus6Start.LVItemObjNr.SubItems(0).Text
                LVItemObjNr = ListViewObjNr.Items.Add(H5PKonst.HText1)
                For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                    H5PKonst.HText1 = Haus6Start.LVItemObjNr.SubItems(Z2).Text
                    LVItemObjNr.SubItems.Add(H5PKonst.HText1)
                Next Z2
            Next Z1


190:
            ' Because the rows were copied in the same order, the index of the first selected row
            ' in Haus6Start selects the matching row here, and Exit For keeps it to one selection.
            For Z1 = 0 To (Haus6Start.ListViewObjNr.Items.Count - 1)
                If Haus6Start.ListViewObjNr.Items.Item(Z1).Selected = True Then
                    ListViewObjNr.Items.Item(Z1).Selected = True
                    Exit For
                End If
            Next Z1

BFS7:
            ' With nothing selected, the shared index is left unchanged. Otherwise the selected
            ' index is stored in H5PKonst.HListViewObjNrIndex and the row is scrolled into view.
            If ListViewObjNr.SelectedIndices.Count = 0 Then Exit Sub
            H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
            If H5PKonst.HListViewObjNrIndex < 0 Then Exit Sub
            ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " + Name + ".SubListViewObjNrFuellen !" + vbCrLf & _
                                      "Fehlerzeile = " + CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every close, including the menu exit, which calls Me.Close. Header texts are copied
    ''' back but widths are not, so Haus6Start keeps its own column widths. Indexing Haus6Start's
    ''' columns with this list's indexes requires Haus6Start to have at least as many columns, which
    ''' the copy in Load ensures. If Load returned early with no houses, this list has no columns or
    ''' rows and nothing is copied.
    ''' </summary>
    Private Sub H5PTermigO_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
BFRM4:

            '------------------------------------
            'Datei(en) schließen in Modul (.vb) 
            '----------------------------------
            FileClose()

200:

            '-------------------------------------------------------
            'ListViewObjNr in Haus6Start füllen (vor End()  !)
            '----------------------------------------------------
            Haus6Start.ListViewObjNr.Items.Clear()
            ' Removing the sorter keeps the re-added rows in the order they are added, and the
            ' index-based reselection below depends on that order.
            Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing
BFRM8:
            For Z1 = 0 To (ListViewObjNr.Columns.Count - 1)

                Haus6Start.ListViewObjNr.Columns.Item(Z1).Text = ListViewObjNr.Columns.Item(Z1).Text
            Next Z1
222:
            ' Each row is rebuilt from SubItems(0) as the item text, plus SubItems(1) to
            ' SubItems(Columns.Count - 1), which mirrors the copy in SubListViewObjNrFuellen.
            For Z1 = 0 To (ListViewObjNr.Items.Count - 1)

BFRM10:
                LVItemObjNr = ListViewObjNr.Items.Item(Z1)
                H5PKonst.HText1 = LVItemObjNr.SubItems(0).Text
224:
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(H5PKonst.HText1)
BFRM10a:
                For Z2 = 1 To (ListViewObjNr.Columns.Count - 1)

BFRM10b:
                    LVItemObjNr = ListViewObjNr.Items.Item(Z1)
226:
                    H5PKonst.HText1 = LVItemObjNr.SubItems(Z2).Text
228:
                    Haus6Start.LVItemObjNr.SubItems.Add(H5PKonst.HText1)
                Next Z2
BFRM12:
            Next Z1
230:

            '------------------------------------------
            'Selektierten Eintrag in Haus6Start wählen
            '----------------------------------------
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
BFRM15:
                ' LVItemObjNr.Index is the row's position in this list. Because the order is
                ' identical, it is also the position of the copy just added to Haus6Start. Every
                ' selected row is carried over, not only the first.
                Haus6Start.ListViewObjNr.Items.Item(LVItemObjNr.Index).Selected = True
            Next LVItemObjNr

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " + Name + ".FormClosing !" + vbCrLf & _
                                        "Fehlerzeile = " + CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' Relies on KeyPreview = True, set in Load, so keys reach the form before the focused control.
    ''' Asc of the key character is compared with the Keys values for Escape (27) and Enter (13),
    ''' which equal those character codes.
    ''' </summary>
    Private Sub H5PTermigO_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        '-----------------------------------
        'Staffelung Funktion Excape-Taste
        '---------------------------------
111:
        Try
            Select Case Asc(eventArgs.KeyChar)
                Case System.Windows.Forms.Keys.Escape
BFF3:
                    ' Escape only acts when the house list is at its full height. It shrinks the
                    ' list to the small height, gives it the colour of Haus6Start.LblColorLeave
                    ' and keeps the selected row visible. At any other height, Escape does nothing
                    ' here.
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
BFF4:
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:
                            H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                            If H5PKonst.HListViewObjNrIndex < 0 Then Exit Sub
312:
                            ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()
                        End If
                        Exit Sub
                    End If

                Case System.Windows.Forms.Keys.Enter
                    ' Enter is swallowed and replaced by a Tab key press, so Enter moves focus to
                    ' the next control instead of reaching the focused one.
                    eventArgs.KeyChar = ChrW(0)
                    eventArgs.Handled = True
                    System.Windows.Forms.SendKeys.Send("{TAB}")
            End Select
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " + Name + ".Form.KeyPress !" + vbCrLf & _
                                        "Fehlerzeile = " + CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' The order of steps matters. Appearance and menu texts come first, HProgBez must be set
    ''' before SubMeTextProgBezAnw builds the title from it, and the controls are positioned before
    ''' the list is filled. With no houses in Haus6Start, the method returns after the message,
    ''' leaving the list empty and no radio button checked.
    ''' </summary>
    Private Sub H5PTermigO_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
100:
        Try
BFLD1a:

            '-----------------------------------
            'Grü­ÔengrößenInitialisieren
            '-------------------------------
            Me.ForeColor = Haus6Start.ForeColor

BFLD2z2:
            Me.BackColor = Haus6Start.BackColor
            Me.Width = Haus6Start.Width
            Me.Height = Haus6Start.Height
            ' SetBounds places the form at position 0,0 with exactly Haus6Start's size.
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
BFLD2z3:
            Me.KeyPreview = True

BFLD3:

            '------------------------------------------------
            'Beschriftungen, Felder, Buttons und ToolTip's
            '---------------------------------------------
            SubBsFelderAkt()
BFLD12:

            '----------------------------------------
            'Dropdown-MenüText ermitteln aus Haus6Start 
            '-----------------------------------
BFLD15:
            ' Menu captions are taken from the matching Haus6Start items, so both forms show the
            ' same wording.
            MnuSt.Text = Haus6Start.MnuSt.Text
BFLD16:
            MnuStObj.Text = Haus6Start.MnuStObj.Text
BFLD17:
            MnuStVKto.Text = Haus6Start.MnuStVKto.Text
BFLD18:
            MnuStEht.Text = Haus6Start.MnuStEht.Text
BFLD19:
            MnuStAnw.Text = Haus6Start.MnuStAnw.Text
            MnuStAnz.Text = Haus6Start.MnuStAnz.Text
            MnuStTermigO.Text = Haus6Start.MnuStTermigO.Text
            MnuStWordgO.Text = Haus6Start.MnuStWordgO.Text

            MnuBuch.Text = Haus6Start.MnuBuch.Text
BFLD20:
            MnuBuchSolla.Text = Haus6Start.MnuBuchSolla.Text
BFLD21:
            MnuBuchSollO.Text = Haus6Start.MnuBuchSollO.Text
BFLD22:
            MnuBuchSollm.Text = Haus6Start.MnuBuchSollm.Text
BFLD23:
            MnuBuchSollKaut.Text = Haus6Start.MnuBuchSollKaut.Text
BFLD24:
            MnuBuchZahl.Text = Haus6Start.MnuBuchZahl.Text
BFLD25:
            MnuBuchLoe.Text = Haus6Start.MnuBuchBuLoe.Text
            MnuBuchAltDatLoe.Text = Haus6Start.MnuBuchAltDatLoe.Text

BFLD26:
            MnuAus.Text = Haus6Start.MnuAus.Text
BFLD27:
            MnuAusJour.Text = Haus6Start.MnuAusJour.Text
BFLD28:
            MnuAusEinzM.Text = Haus6Start.MnuAusEinzM.Text
BFLD29:
            MnuAusEinzE.Text = Haus6Start.MnuAusEinzE.Text
BFLD30:
            MnuAusAusl.Text = Haus6Start.MnuAusAusl.Text
BFLD31:
            MnuAusKaut.Text = Haus6Start.MnuAusKaut.Text
BFLD32:
            MnuAusObjAu.Text = Haus6Start.MnuAusObjAu.Text
BFLD33:
            MnuAusEinUeb.Text = Haus6Start.MnuAusEinUeb.Text
BFLD35:
            MnuAusVorSt.Text = Haus6Start.MnuAusVorSt.Text
BFLD36:
            MnuAusMWSt.Text = Haus6Start.MnuAusMwSt.Text
BFLD37:
            MnuAusKonto.Text = Haus6Start.MnuAusKonto.Text
BFLD38:
            MnuAusSaldogO.Text = Haus6Start.MnuAusSaldogO.Text
BFLD39:
            MnuAusSaldoaO.Text = Haus6Start.MnuAusSaldoaO.Text
BFLD40:
            MnuAusMahn.Text = Haus6Start.MnuAusMahn.Text
BFLD41:
            MnuAusVermo.Text = Haus6Start.MnuAusVermo.Text

BFLD42:
            MnuAbr.Text = Haus6Start.MnuAbr.Text
            MnuAbrManA.Text = Haus6Start.MnuAbrManA.Text
            MnuAbrAbr.Text = Haus6Start.MnuAbrAbr.Text
            MnuAbrWPla.Text = Haus6Start.MnuAbrWPla.Text
BFLD43:
            MnuSich.Text = Haus6Start.MnuSich.Text
BFLD44:
            MnuSichSich1.Text = Haus6Start.MnuSichSich1.Text
BFLD45:
            MnuSichSich2.Text = Haus6Start.MnuSichSich2.Text
BFLD46:
            '---------------------------------------
            'Dropdown-Menüs anpassen aus Haus6Start
            '-------------------------------------
            MenuStrip1.Left = Haus6Start.MenuStrip1.Left
BFLD47:
            MenuStrip1.Top = Haus6Start.MenuStrip1.Top
BFLD48:
            MenuStrip1.Height = Haus6Start.MenuStrip1.Height
BFLD49:
            MenuStrip1.Width = Haus6Start.MenuStrip1.Width

            ' Both menu strips get Haus6Start's position, size and colours, plus the menu font
            ' from LblBsFontMenus, so the layout below lines up with Haus6Start's.
            MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
            MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip1.ShowItemToolTips = True

BFLD50:
            MenuStrip2.Left = Haus6Start.MenuStrip2.Left
BFLD51:
            MenuStrip2.Top = Haus6Start.MenuStrip2.Top
BFLD52:
            MenuStrip2.Height = Haus6Start.MenuStrip2.Height
BFLD53:
            MenuStrip2.Width = Haus6Start.MenuStrip2.Width

            MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
            MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.ShowItemToolTips = True

            '-------------------------------------------------
            'ProgBez und MeText (Form-Button) füllen
            '------------------------------------------------
BFLD53a:
            ' HProgBez is also the caption of the message boxes in this form, including the one in
            ' SubListViewObjNrFuellen, so it must be set before they can appear.
            H5PKonst.HProgBez = "HAUS6.17.1 Test  " + Haus6Start.MnuStTermigO.Text
BFLD53b:
            H5PALLG2.SubMeTextProgBezAnw()
BFLD53c:
            Me.Text = H5PKonst.HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon

BFLDfa:
            ' MnuSt takes the colour of Haus6Start.LblFarbeGelbH6Logo, while the other top-level
            ' menus take the strip's normal background.
            MnuSt.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            MnuBuch.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAus.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor

410:

            '-------------------------------------------------------------------
            'Größen ListViewObjNr (ObjNr|Bez.HV|Str Wohnung bzw. Gewerbeeinheit)
            '------------------------------------------------------------------
            HListViewObjNrHoeheVoll = CShort(H5PKonst.HH300)
            ' The house list switches between two heights. KeyPress compares the height against
            ' HListViewObjNrHoeheVoll, and the list starts at HListViewObjNrHoeheKlein, assigned
            ' below.
            HListViewObjNrHoeheKlein = CShort(H5PKonst.HH120)
            HListViewObjNrMaxAnz = 4
BFLD55:
            ListViewObjNr.Left = 0
            ' Layout chain: the house list sits HH6 below MenuStrip2, the group box sits HW6 to
            ' its right and fills the rest of MenuStrip2's width, and ListViewAnzeige sits HH9
            ' below the group box. Example: the box width is MenuStrip2.Width - (HW360 + HW18) -
            ' HW6.
            ListViewObjNr.Top = MenuStrip2.Top + MenuStrip2.Height + H5PKonst.HH6
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ListViewObjNr.Width = H5PKonst.HW360 + H5PKonst.HW18

            GroupBox1.Left = ListViewObjNr.Left + ListViewObjNr.Width + H5PKonst.HW6
            GroupBox1.Top = ListViewObjNr.Top
            GroupBox1.Height = ListViewObjNr.Height
            GroupBox1.Width = MenuStrip2.Width - ListViewObjNr.Width - H5PKonst.HW6

            GroupBox1.Text = "Terminanzeige für ein Haus oder für alle Häuser ?"

BFLD56:
            RadioTermigO.Left = H5PKonst.HW9
            RadioTermigO.Top = H5PKonst.HH30
            RadioTermigO.Height = H5PKonst.HH30
            RadioTermigO.Width = H5PKonst.HW360

            ' Each row inside the box is a radio button, a date picker and a button placed end to
            ' end. The second row sits HH6 below the first and reuses its left edges and widths.
            DTPTermigOBis.Left = RadioTermigO.Left + RadioTermigO.Width
            DTPTermigOBis.Top = RadioTermigO.Top
            DTPTermigOBis.Height = RadioTermigO.Height
            DTPTermigOBis.Width = H5PKonst.HW126
            DTPTermigOBis.ShowCheckBox = True
            DTPTermigOBis.CustomFormat = "dd.MM.yyyy"
            ' Both pickers start at H5PKonst.HTagesDatumTTMMJJJJ, and ShowCheckBox lets the user
            ' untick the date.
            DTPTermigOBis.Value = H5PKonst.HTagesDatumTTMMJJJJ
BFLD57:
            ButtonAnzNeugO.Left = DTPTermigOBis.Left + DTPTermigOBis.Width
            ButtonAnzNeugO.Top = DTPTermigOBis.Top
            ButtonAnzNeugO.Height = RadioTermigO.Height
            ButtonAnzNeugO.Width = H5PKonst.HW126
            ButtonAnzNeugO.Text = "Anzeige neu"

BFLD58:
            RadioTermiaO.Left = RadioTermigO.Left
            RadioTermiaO.Top = RadioTermigO.Top + RadioTermigO.Height + H5PKonst.HH6
            RadioTermiaO.Height = RadioTermigO.Height
            RadioTermiaO.Width = RadioTermigO.Width

            DTPTermiaOBis.Left = DTPTermigOBis.Left
            DTPTermiaOBis.Top = RadioTermiaO.Top
            DTPTermiaOBis.Height = RadioTermigO.Height
            DTPTermiaOBis.Width = H5PKonst.HW126
            DTPTermiaOBis.ShowCheckBox = True
            DTPTermiaOBis.CustomFormat = "dd.MM.yyyy"
            DTPTermiaOBis.Value = H5PKonst.HTagesDatumTTMMJJJJ
BFLD59:
            ButtonAnzNeuaO.Left = ButtonAnzNeugO.Left
            ButtonAnzNeuaO.Top = DTPTermiaOBis.Top
            ButtonAnzNeuaO.Height = RadioTermigO.Height
            ButtonAnzNeuaO.Width = ButtonAnzNeugO.Width
            ButtonAnzNeuaO.Text = "Anzeige neu"

BFLD60:
            ListViewAnzeige.Left = 0
            ListViewAnzeige.Top = GroupBox1.Top + GroupBox1.Height + H5PKonst.HH9
            ListViewAnzeige.Height = H5PKonst.HH400
            ListViewAnzeige.Width = MenuStrip2.Width

            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Exclamation, H5PKonst.HProgBez)
                Exit Sub
            Else
                SubListViewObjNrFuellen()
            End If

            ' RadioTermigO is the default choice. This line is only reached when the house list
            ' was filled.
            RadioTermigO.Checked = True

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routien H5PTermigO.Load !" + vbCrLf & _
                                        "Fehlerzeile = " + CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()

            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' FileClose runs here and again in FormClosing, which Me.Close raises, so leaving through this
    ''' menu also writes the house list back to Haus6Start.
    ''' </summary>
    Public Sub MnuTermigOEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuTermigOEnde.Click

        '------------------ 
        'Termi       gOEnde
        '------------------
        '-----------------------------------
        'Datei(en) schließen in Modul (.vb)
        '----------------------------------
        FileClose()

        Me.Close()

    End Sub

    Private Sub Drucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drucken.Click
112:
        Try

            ' The dialog is bound to PrintDocument1 so that the chosen printer and page options
            ' apply to that document.
            PrintDialog1.Document = PrintDocument1
BFDC6:

            PrintDialog1.AllowSelection = True
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = True

BFDC7d:

            If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
BFDC10:
                ' HDruZ2 is zeroed right before Print, so each print job starts with it at 0.
                ' Cancelling the dialog prints nothing.
                H5PKonst.HDruZ2 = 0


                PrintDocument1.Print()

            End If

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " + Name + ".Drucken !" + vbCrLf & _
                                        "Fehlerzeile = " + CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub Druckerschrift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
112:
        Try

            ' The mode string "DS" is placed in the shared H5PKonst.HComDia1 before H5PComDia1
            ' opens, so that form can read it. Show returns at once without waiting for the
            ' dialog.
            H5PKonst.HComDia1 = "DS"
            H5PComDia1.Show()

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in H5PTermigO.DruckerSchrift" + vbCrLf & _
                                       "Fehlerzeile = " + CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' This handler has no Try, so an error here does not go through SubFehlermeldung. The preview
    ''' window opens at 10,10 with size HW900 by HH540.
    ''' </summary>
    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
BFDC6:

        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.SetBounds(10, 10, H5PKonst.HW900, H5PKonst.HH540)

        If PrintPreviewDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
BFDC10:
            ' As in Drucken_Click, HDruZ2 is zeroed before Print. This only happens when the
            ' preview dialog returns OK.
            H5PKonst.HDruZ2 = 0


            PrintDocument1.Print()

        End If

    End Sub


End Class
