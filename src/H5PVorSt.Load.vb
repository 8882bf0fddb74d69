' Builds and tears down a window listing input-tax payments per house within a date range. Load
' copies colours, size, fonts and menu captions from Haus6Start, positions each control relative
' to the one placed before it, and fills the house list. KeyPress toggles the house list between
' two heights and turns Enter into Tab. FormClosing copies the house list, with its selection,
' back to Haus6Start. SubVorStLoe deletes selected payment rows, and
' SubListViewAnzeigeAufbauText23 appends one display row from shared fields. All data passes
' through module-level variables (HText1, Z1–Z4, LVItem*, HZal*, HSort*), and every error handler
' ends the whole program.
Option Strict Off
Option Explicit On

Partial Friend Class H5PVorSt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the field font from Haus6Start.LblBsFontFelder to the header label, both lists, both
    ''' date pickers, their labels and the refresh button; Load calls it before laying the controls
    ''' out.
    ''' </summary>
    Private Sub SubBsFelderAkt()

        On Error GoTo Fehler

        Dim Bs As Integer = 33

        LblVorStUeb1.Font = Haus6Start.LblBsFontFelder.Font
        ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
        LblVorStVon.Font = Haus6Start.LblBsFontFelder.Font
        DTPVorStDatumVon.Font = Haus6Start.LblBsFontFelder.Font
        LblVorStBis.Font = Haus6Start.LblBsFontFelder.Font
        DTPVorStDatumBis.Font = Haus6Start.LblBsFontFelder.Font
        ButtonVorStAnzNeu.Font = Haus6Start.LblBsFontFelder.Font
        ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font

        Exit Sub
' Each handler in this file does the same thing: it puts the message in the shared
' HSubFehlerText1, SubFehlermeldung shows it, FileClose closes every file opened with FileOpen,
' and End terminates the application, so no runtime error here is recoverable.
Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubBsFelderAkt() !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' On closing, this hands the house list back to Haus6Start.ListViewObjNr so that the start
    ''' form shows the same rows, headers and selection.
    ''' </summary>
    Private Sub H5PVorSt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error GoTo Fehler

        Dim Bs As Integer

        FileClose()

        Bs = 200
        'ListViewObjNr klarmachen
        With Haus6Start.ListViewObjNr
            ' The sorter is removed before rows are added so that the rows keep this form's order;
            ' the selection copy at the end depends on the indices matching.
            .Items.Clear()
            .ListViewItemSorter = Nothing
            ' Header texts are copied by index, so the start form's list needs at least as many
            ' columns as this one, or the index error lands in Fehler.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                .Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next Z1
        End With

        Bs = 222
        ' Each row is rebuilt as the item text from column 0 plus one subitem per further column;
        ' a three-column list gives the item and two subitems.
        For Z1 = 0 To ListViewObjNr.Items.Count - 1
            LVItemObjNr = ListViewObjNr.Items(Z1)
            HText1 = LVItemObjNr.SubItems(0).Text
            Bs = 224
            Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(HText1)
            For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                LVItemObjNr = ListViewObjNr.Items.Item(Z1)
                Bs = 226
                HText1 = LVItemObjNr.SubItems(Z2).Text
                Bs = 228
                Haus6Start.LVItemObjNr.SubItems.Add(HText1)
            Next Z2
        Next Z1

        Bs = 230
        'AKT. ab 120121
        For Each LVItemObjNr In ListViewObjNr.SelectedItems
            Haus6Start.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
        Next

        Exit Sub
Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".FormClosing !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Load sets KeyPreview, so this handler sees keys before the focused control does.
    ''' </summary>
    Private Sub H5PVorSt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        On Error GoTo Fehler

        Dim Bs As Integer = 112

        Select Case Asc(eventArgs.KeyChar)
            Case 27 'Esc (ESC-Taste)
                ' Esc acts only while the house list is at full height: it shrinks the list back,
                ' gives it the leave colour and scrolls the first selected house into view. At the
                ' small height, Esc does nothing.
                If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                    ListViewObjNr.Height = HListViewObjNrHoeheKlein
                    ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
                    If ListViewObjNr.SelectedItems.Count > 0 Then
                        Bs = 310
                        HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                        If HListViewObjNrIndex >= 0 Then
                            Bs = 312
                            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                        End If
                    End If
                    Exit Sub
                End If

            ' Enter is swallowed (KeyChar 0, Handled) and replaced by a Tab, so focus moves to the
            ' next control instead of the control handling Enter itself.
            Case 13 '; case 13 = <ENTER> oder <RETURN>
                eventArgs.KeyChar = ChrW(0)
                eventArgs.Handled = True
                SendKeys.Send("{TAB}")

        End Select

        Exit Sub
Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    Private Sub H5PVorSt_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo Fehler

        Dim Bs As Integer = 100


        ForeColor = Haus6Start.ForeColor
        BackColor = Haus6Start.BackColor
        Width = Haus6Start.Width : Height = Haus6Start.Height
        ' SetBounds moves the form to the top-left corner with the start form's size; the line
        ' before it had already set the same size.
        SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
        KeyPreview = True

        SubBsFelderAkt()

        'Menüeinträge
        MnuSt.Text = Haus6Start.MnuSt.Text
        ' Captions come from the start form so that both windows use the same wording; MnuBuchLoe
        ' takes its text from Haus6Start.MnuBuchBuLoe.
        MnuStObj.Text = Haus6Start.MnuStObj.Text
        MnuStVKto.Text = Haus6Start.MnuStVKto.Text
        MnuStEht.Text = Haus6Start.MnuStEht.Text
        MnuStAnw.Text = Haus6Start.MnuStAnw.Text
        MnuStAnz.Text = Haus6Start.MnuStAnz.Text
        MnuStTermigO.Text = Haus6Start.MnuStTermigO.Text
        MnuStWordgO.Text = Haus6Start.MnuStWordgO.Text

        MnuBuch.Text = Haus6Start.MnuBuch.Text
        MnuBuchSolla.Text = Haus6Start.MnuBuchSolla.Text
        MnuBuchSollO.Text = Haus6Start.MnuBuchSollO.Text
        MnuBuchSollm.Text = Haus6Start.MnuBuchSollm.Text
        MnuBuchSollKaut.Text = Haus6Start.MnuBuchSollKaut.Text
        MnuBuchZahl.Text = Haus6Start.MnuBuchZahl.Text
        MnuBuchLoe.Text = Haus6Start.MnuBuchBuLoe.Text
        MnuBuchAltDatLoe.Text = Haus6Start.MnuBuchAltDatLoe.Text

        MnuAus.Text = Haus6Start.MnuAus.Text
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

        MnuAbr.Text = Haus6Start.MnuAbr.Text
        MnuAbrManA.Text = Haus6Start.MnuAbrManA.Text
        MnuAbrAbr.Text = Haus6Start.MnuAbrAbr.Text
        MnuAbrWPla.Text = Haus6Start.MnuAbrWPla.Text

        MnuSich.Text = Haus6Start.MnuSich.Text
        MnuSichSich1.Text = Haus6Start.MnuSichSich1.Text
        MnuSichSich2.Text = Haus6Start.MnuSichSich2.Text

        ' Both menu strips copy the start form's position, size and colours, so the two windows
        ' line up on screen.
        MenuStrip1.Left = Haus6Start.MenuStrip1.Left
        MenuStrip1.Top = Haus6Start.MenuStrip1.Top
        MenuStrip1.Height = Haus6Start.MenuStrip1.Height
        MenuStrip1.Width = Haus6Start.MenuStrip1.Width
        MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
        MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
        MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
        MenuStrip1.ShowItemToolTips = True
        MenuStrip2.Left = Haus6Start.MenuStrip2.Left
        MenuStrip2.Top = Haus6Start.MenuStrip2.Top
        MenuStrip2.Height = Haus6Start.MenuStrip2.Height
        MenuStrip2.Width = Haus6Start.MenuStrip2.Width
        MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
        MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor
        MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        MenuStrip2.ShowItemToolTips = True

        'Den Projektbezeichnungstext bilden
        HProgBez = "HAUS6.17.1 " & "Test" & "  " & Haus6Start.MnuAusVorSt.Text
        ' SubMeTextProgBezAnw builds HMeTextProgBezAnw from HProgBez and it becomes the title;
        ' HProgBez also serves as the caption of every message box here.
        SubMeTextProgBezAnw()
        Me.Text = HMeTextProgBezAnw
        Icon = Haus6Start.Icon

        'Menübar färben
        MnuSt.BackColor = Haus6Start.MenuStrip1.BackColor
        MnuBuch.BackColor = Haus6Start.MenuStrip1.BackColor
        ' Only MnuAus gets the yellow logo colour; MnuAusVorSt, whose caption is part of this
        ' window's title, comes from the same start-form menu.
        MnuAus.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
        MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
        MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
        MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor


        'LblVorStUe1
        LblVorStUeb1.Left = 0
        ' From here on, each control's Top or Left is derived from a control placed earlier, so
        ' the blocks must stay in this order and moving one shifts everything that follows it.
        LblVorStUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6 'ok 270111
        LblVorStUeb1.Height = HH24 'Jan11 ok
        LblVorStUeb1.Width = MenuStrip2.Width
        LblVorStUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblVorStUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor 'ok 270111
        LblVorStUeb1.Text = "Einzelnachweis der Vorsteuer für ein Haus im gewählten Zeitraum."

        'ok 0202212 94
        Bs = 410
        'ListViewObjNr 
        HListViewObjNrHoeheVoll = HH300 ' 280211 240 120711 neu
        ' These are the two heights KeyPress switches between; the list starts at the small one.
        HListViewObjNrHoeheKlein = HH120 'ok 280211
        HListViewObjNrMaxAnz = 4
        ListViewObjNr.Left = 0
        ListViewObjNr.Top = LblVorStUeb1.Top + LblVorStUeb1.Height + HH6 '120788 40
        ' The / operator yields a Double, which Option Strict Off rounds half-to-even into
        ' Integer; a header width of 1001 gives 500.5 and then 500.
        ListViewObjNr.Width = LblVorStUeb1.Width / 2 'Jan11 ok 
        ListViewObjNr.Height = HListViewObjNrHoeheKlein

        'LblVorStVon LblVorStAdrVon 
        'ok 0202212 76
        Bs = 440
        LblVorStVon.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW18 '120788 500
        LblVorStVon.Top = ListViewObjNr.Top
        LblVorStVon.Height = HH24
        LblVorStVon.Width = HW315  'Jan11 ok
        LblVorStVon.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
        ' The help label covers the rightmost HW18 of LblVorStVon, flush with its right edge.
        LblVorStVonBisHilfe.Left = LblVorStVon.Left + LblVorStVon.Width - HW18
        LblVorStVonBisHilfe.Top = LblVorStVon.Top
        LblVorStVonBisHilfe.Height = HH24
        LblVorStVonBisHilfe.Width = HW18 'Jan11 ok
        LblVorStVonBisHilfe.BackColor = System.Drawing.Color.White

        DTPVorStDatumVon.Left = LblVorStVon.Left
        DTPVorStDatumVon.Top = LblVorStVon.Top + LblVorStVon.Height + HW6
        DTPVorStDatumVon.Height = HH30
        DTPVorStDatumVon.Width = HW126
        DTPVorStDatumVon.ShowCheckBox = True
        DTPVorStDatumVon.CustomFormat = "dd.MM.yyyy"

        LblVorStBis.Left = DTPVorStDatumVon.Left + DTPVorStDatumVon.Width
        LblVorStBis.Top = DTPVorStDatumVon.Top
        LblVorStBis.Height = DTPVorStDatumVon.Height
        LblVorStBis.Width = HW57
        LblVorStBis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

        DTPVorStDatumBis.Left = LblVorStBis.Left + LblVorStBis.Width
        DTPVorStDatumBis.Top = DTPVorStDatumVon.Top
        DTPVorStDatumBis.Height = DTPVorStDatumVon.Height
        ' The Bis picker takes whatever width remains, so the Von picker, the Bis label and the
        ' Bis picker together span exactly LblVorStVon; if HW315, HW126 and HW57 held 315, 126 and
        ' 57, this would give 132.
        DTPVorStDatumBis.Width = LblVorStVon.Width - DTPVorStDatumVon.Width - LblVorStBis.Width
        DTPVorStDatumBis.ShowCheckBox = True
        DTPVorStDatumBis.CustomFormat = "dd.MM.yyyy"

        ButtonVorStAnzNeu.Left = LblVorStVon.Left
        ButtonVorStAnzNeu.Top = DTPVorStDatumVon.Top + DTPVorStDatumVon.Height + HH6
        ButtonVorStAnzNeu.Height = HH30
        ButtonVorStAnzNeu.Width = HW126
        ButtonVorStAnzNeu.Text = "Anzeige neu"
        ButtonVorStAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
        ButtonVorStAnzNeu.ForeColor = System.Drawing.Color.Black

        'ListViewAnzeige 
        'ok 0202212 183
        ListViewAnzeige.Left = 0
        ' The display list is placed below the small height of the house list, so a full height
        ' greater than HListViewObjNrHoeheKlein plus HH3 reaches over the top of ListViewAnzeige.
        ListViewAnzeige.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH3
        ListViewAnzeige.Height = HH450 'Dec11 ok
        ListViewAnzeige.Width = LblVorStUeb1.Width 'Jan11 ok 

        ' With no house stored in the start form, only a message appears; the form stays open with
        ' an empty house list.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, HProgBez)
        Else
            SubListViewObjNrFuellen()
        End If

        Exit Sub
Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".Form.Load !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    Private Sub SubVorStLoe()
        On Error GoTo Fehler
        Dim Bs As Integer

        Bs = 100
        Z4 = 0
        ' Only selected rows whose last column holds a number (a payment record number) are
        ' counted, while date and text rows fail IsNumeric. Selecting one date row and two payment
        ' rows gives Z4 = 2.
        For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
            Bs = 107
            HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text 'Zahlungssatz-Nr.
            If IsNumeric(HText1) = True Then
                Z4 = Z4 + 1 'Anzahl der ausgewählten Zahlungen
            End If
        Next

        If Z4 = 0 Then
            MsgBox("keine Zahlung zum Löschen markiert !" & vbNewLine & "Die Zahlung wird in der Datums-Zeile zum Löschen markiert !", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, HProgBez)
            Exit Sub
        Else
            ' With Z4 = 2 the question reads " 2 Zahlungen löschen ?"; answering No leaves
            ' everything unchanged.
            HText1 = Space(1) & CStr(Z4) & " Zahlungen löschen ?"
            If MsgBox(HText1, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, HProgBez) = MsgBoxResult.No Then Exit Sub
        End If

        ' There is one pass per selected row, non-numeric ones included. Each pass scans from the
        ' top for the first selected row with a numeric record number, deletes the record through
        ' SubZAL61626364Loeschen (which receives it via HZalSatzNr), removes the row and restarts,
        ' because the indices have shifted. Non-numeric rows stay selected and are skipped, and
        ' since the passes are never fewer than Z4, every counted payment goes; in the example
        ' above, pass 3 finds nothing.
        Z2 = ListViewAnzeige.SelectedItems.Count
        For Z3 = 1 To Z2
            Bs = 110
            For Z1 = 0 To ListViewAnzeige.Items.Count - 1
                If ListViewAnzeige.Items(Z1).Selected = True Then
                    LVItemAnzeige = ListViewAnzeige.Items(Z1)
                    'verhindern, daß eine Datumszeile gelöscht wird
                    Bs = 117
                    HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text 'Zahlungssatz-Nr.
                    Bs = 120
                    If IsNumeric(HText1) = True Then
                        ' Numeric text outside the Integer range makes CInt raise an error, which
                        ' reaches Fehler and ends the program.
                        HZalSatzNr = CInt(HText1)
                        Bs = 135
                        SubZAL61626364Loeschen()
                        Bs = 137
                        ListViewAnzeige.Items(Z1).Remove()
                        Exit For
                    Else
                        Bs = 138
                    End If
                End If
                Bs = 140
            Next Z1
        Next Z3
        ' The display is rebuilt after the deletions, so it reflects the remaining records.
        SubListViewAnzeigeAufbau()

        'Cursor
        Bs = 150
        Cursor = System.Windows.Forms.Cursors.Default

        Exit Sub
Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubVorStLoe !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Appends one row to ListViewAnzeige from shared fields set by the caller: first the visible
    ''' columns (date, month, text, amounts, counterparty, IBAN, account), several padded with empty
    ''' subitems, then the sort-key columns built by the Ab routines.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauText23()
        On Error GoTo Fehler

        Dim Bs As Integer = 20

        'H5PVorSt 4 wie SubListViewAnzeigeAufbau Text3
        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwZalDatSortAuf) 'Jan11 34 Datum oder Text bzw. Zahlung im Positionstext
        LVItemAnzeige.SubItems.Add(vbNullString) '34 Pos.-Text 1 Text
        LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAuf) '37 Monat im Auszug
        LVItemAnzeige.SubItems.Add(vbNullString) '37 Monat im Auszug
        LVItemAnzeige.SubItems.Add(HZalText2oder3) 'Jan11 59 Zahlungstext
        ' An amount is formatted by placing it in H5PKonst.HSortBetrAuf, calling SubSortBetrAuf
        ' and reading HSortBetrAusgabeStr; that string must be added before the next call
        ' overwrites it, first for HIlf2 and then for HZalAusVSt.
        H5PKonst.HSortBetrAuf = HIlf2
        SubSortBetrAuf(HSortBetrAuf)
        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr) '40 Hilfstext f. Zahlungsbetrag 
        LVItemAnzeige.SubItems.Add(vbNullString) '40 Hilfstext f. Zahlungsbetrag 
        LVItemAnzeige.SubItems.Add(vbNullString) '40 Hilfstext f. Zahlungsbetrag 
        LVItemAnzeige.SubItems.Add(vbNullString) '40 Hilfstext f. Zahlungsbetrag 
        H5PKonst.HSortBetrAuf = HZalAusVSt
        SubSortBetrAuf(HSortBetrAuf)
        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr) '40 Hilfstext f. Zahlungsbetrag 
        LVItemAnzeige.SubItems.Add(vbNullString) '43 für Aussteller der Rech.
        LVItemAnzeige.SubItems.Add(HZwSortEndeString) '46 Empfänger/Absender
        LVItemAnzeige.SubItems.Add(vbNullString) '46 Empfänger/Absender
        LVItemAnzeige.SubItems.Add(HGewBkIBAN) 'Jan11 Empfänger/Absender-IBAN
        LVItemAnzeige.SubItems.Add(vbNullString) 'Jan11 Empfänger/Absender-IBAN
        HFunAnz1 = HZalVKtoNr
        LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1)) '92 Kontonr.
        LVItemAnzeige.SubItems.Add(vbNullString) '92 Kontonr.
        LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr)) 'Jan11 98 Konto-Kurzbez.
        LVItemAnzeige.SubItems.Add(vbNullString) 'Jan11 98 Konto-Kurzbez.
        LVItemAnzeige.SubItems.Add(HZalText1) 'Jan11 9 Zahlungstext
        LVItemAnzeige.SubItems.Add(HZwZalDatSortAb) 'Jan11 10 Datum oder Text
        LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAb) 'Jan11 13 Monat im Auszug
        ' SubSortAlphaFeldAb reads HSortAlphaFeldAbVorgabe and writes HSortAlphaFeldAbAusgabe, so
        ' the input has to be set immediately before each call.
        HSortAlphaFeldAbVorgabe = HZalText1
        SubSortAlphaFeldAb() 'Jan11 Sortieralphawert: HSortAlphaFeldAbAusgabe mit HSortAlphaFeldAbVorgabe bilden
        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe) 'Jan11 15 Hilfstext f. Zahlungstext
        H5PKonst.HSortBetrAb = HIlf2
        SubSortBetrAb(HSortBetrAb)
        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr) '16
        LVItemAnzeige.SubItems.Add(vbNullString) '17
        H5PKonst.HSortBetrAb = HZalAusVSt
        SubSortBetrAb(HSortBetrAb)
        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr) 'Jan11 19(18) Hilfstext für Zahlungsbetrag
        LVItemAnzeige.SubItems.Add(vbNullString) 'Jan11 20(19) 
        LVItemAnzeige.SubItems.Add(HZwIBANSortAb) 'Jan11 Empfänger/Absender-IBAN
        ' Subtracting from 100 reverses the order of account numbers: accounts 5 and 12 give 95
        ' and 88, so an ascending sort on this column lists 12 before 5.
        HFunAnz1 = 100 - HZalVKtoNr
        LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1)) 'Jan11 Personenkontonr.
        HSortAlphaFeldAbVorgabe = TVKtoKurz(HZalVKtoNr)
        SubSortAlphaFeldAb() 'Jan11
        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe) '22 Selektierkriterium
        ' The row ends with an empty subitem; if that sits in the last column, SubVorStLoe finds
        ' no numeric record number there and never deletes such rows.
        LVItemAnzeige.SubItems.Add(vbNullString) 'Jan11 

        Exit Sub
Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAnzeigeAufbauText23" & vbNewLine & "Fehlerzeile = " & Err.Erl.ToString
        SubFehlermeldung()
        FileClose()
        End
    End Sub
End Class
