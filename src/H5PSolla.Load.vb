Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
Partial Friend Class H5PSolla
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up the form by copying colours, size, fonts and menu texts from Haus6Start, then lays
    ''' the controls out from top to bottom, and finally fills the house list. Most controls take
    ''' their Top from the bottom of the control above plus a small gap, so moving or resizing one
    ''' control shifts every control below it. On any error, Err.Erl reports the most recent numeric
    ''' label passed, all files are closed and End stops the whole program, not just this form.
    ''' </summary>
    Private Sub H5PSolla_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
10:         Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            ' The form is placed at the origin with the start window's size before the layout
            ' below runs. The last list's height is computed from Me.ClientSize, so this size must
            ' already be set when that line runs.
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            Me.KeyPreview = True
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            SubBsFelderAkt()
            MnuBuch.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            ' HProgBez must be set before SubMeTextProgBezAnw, because its result
            ' HMeTextProgBezAnw becomes the window caption. HProgBez also serves as the title of
            ' every message box on this form.
            HProgBez = "HAUS6.17.1 Test  " + Haus6Start.MnuBuchSolla.Text
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon
            ' Menu texts as the start window shows them, as every other form copies them.
            MnuSt.Text = Haus6Start.MnuSt.Text
            MnuStObj.Text = Haus6Start.MnuStObj.Text
            MnuStVKto.Text = Haus6Start.MnuStVKto.Text
            MnuStEht.Text = Haus6Start.MnuStEht.Text
            MnuStAnw.Text = Haus6Start.MnuStAnw.Text
            MnuStAnz.Text = Haus6Start.MnuStAnz.Text
            MnuStWordgO.Text = Haus6Start.MnuStWordgO.Text
            MnuStTermigO.Text = Haus6Start.MnuStTermigO.Text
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
            MnuAusMWSt.Text = Haus6Start.MnuAusMWSt.Text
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
            ' This caption is a fixed literal, unlike the surrounding texts, which are copied from
            ' the start window.
            LblListViewAnzeigeEhtNr.Text = "Sollstellungen sind für folgende Einheiten vorgesehen:  "
            LblSollaUeb1.Text = Haus6Start.MnuBuchSolla.Text

20:         DTPSollaDatum.Format = DateTimePickerFormat.Custom
            DTPSollaDatum.CustomFormat = "dd.MM.yyyy"
            DTPSollaDatum.Value = HTagesDatumTTMMJJJJ
            DTPSollaAbMo.CustomFormat = "MM.yyyy"
            ' The Date is turned into a string implicitly (Option Strict Off). In a "dd.MM.yyyy
            ' ..." string, characters 4 to 10 are "MM.yyyy", so the month picker is set to the
            ' posting date's month.
            DTPSollaAbMo.Value = CDate(Mid(DTPSollaDatum.Value, 4, 7))
            LblSollaFertig.Visible = False
            ButtonAnzeigeNeu.Text = "Anzeige neu"

            HListViewObjNrHoeheVoll = HH300
            HListViewObjNrHoeheKlein = HH120
            ' Four rows fit in the small house-list height, which is HH120.
            HListViewObjNrMaxAnz = 4 'Nur 4 Zeilen sichtbar.

            '** Aufbau wie H5PSollO: Menüs, Überschrift, Häuser, Datum, Monat, Texte, Start, Anzeige
            MenuStrip1.SetBounds(Haus6Start.MenuStrip1.Left, Haus6Start.MenuStrip1.Top, Haus6Start.MenuStrip1.Width, Haus6Start.MenuStrip1.Height)
            MenuStrip2.SetBounds(Haus6Start.MenuStrip2.Left, Haus6Start.MenuStrip2.Top, Haus6Start.MenuStrip2.Width, Haus6Start.MenuStrip2.Height)
            ' The heading sits HH6 below the second menu strip and spans its full width, and the
            ' widths further down are taken from this heading.
            LblSollaUeb1.SetBounds(0, MenuStrip2.Top + MenuStrip2.Height + HH6, MenuStrip2.Width, HH24)
            ' The list is HW24 narrower than the heading. This leaves room to its right for the
            ' help label placed on the next line.
            ListViewObjNr.SetBounds(0, LblSollaUeb1.Top + LblSollaUeb1.Height + HH6, LblSollaUeb1.Width - HW24, HListViewObjNrHoeheKlein)
            LblListViewObjNrHilfe.SetBounds(ListViewObjNr.Width + HW3, ListViewObjNr.Top, HW18, HH21)
            LblSollaDatum.SetBounds(0, ListViewObjNr.Top + ListViewObjNr.Height + HH6, HW300, HH24)
            DTPSollaDatum.SetBounds(HW300, LblSollaDatum.Top, HW126, HH24)
            LblSollaDatumHilfe.SetBounds(DTPSollaDatum.Left + DTPSollaDatum.Width, LblSollaDatum.Top, HW18, HH24)
            ButtonAnzeigeNeu.SetBounds(LblSollaDatumHilfe.Left + HW24, LblSollaDatum.Top, HW126, HH30)
            LblSollaAbMo.SetBounds(0, LblSollaDatum.Top + HH24, HW300, HH24)
            DTPSollaAbMo.SetBounds(HW300, LblSollaAbMo.Top, HW126, HH24)
            LblSollaAbMoHilfe.SetBounds(LblSollaDatumHilfe.Left, LblSollaAbMo.Top, HW18, HH24)
            ' The label and text-box arrays are paired by index, so both must list the three texts
            ' in the same order.
            Dim Lbl As Label() = {LblSollaText1, LblSollaText2, LblSollaText3}
            Dim Feld As TextBox() = {TxtSollaText1, TxtSollaText2, TxtSollaText3}
            For Z As Integer = 0 To Lbl.Length - 1
                ' Each pair is HH30 lower than the previous one. For example, Z = 2 puts the third
                ' pair at the first pair's top plus 2 * HH30.
                Lbl(Z).SetBounds(0, LblSollaAbMo.Top + LblSollaAbMo.Height + HH6 + Z * HH30, HW300, HH30)
                Feld(Z).SetBounds(HW300, Lbl(Z).Top, HW126 + HW18, HH30)
            Next
            ' The list of posting texts sits to the right of the three text boxes, starting under
            ' the left edge of ButtonAnzeigeNeu.
            ListViewBuTexte.SetBounds(ButtonAnzeigeNeu.Left, TxtSollaText1.Top, HW330, HListViewBuTexteHoeheKlein)
            ' The width HW300 + HW126 + HW18 equals the label width plus the text-box width. The
            ' start button therefore ends exactly at the text boxes' right edge.
            ButtonSollaStart.SetBounds(0, LblSollaText3.Top + LblSollaText3.Height + HH6, HW300 + HW126 + HW18, HH30)
            LblSollaFertig.SetBounds(ListViewBuTexte.Left, ButtonSollaStart.Top, HW330, HH30)
            LblListViewAnzeigeEhtNr.SetBounds(0, ButtonSollaStart.Top + ButtonSollaStart.Height + HH3, LblSollaUeb1.Width, HH24)
            ' The help label lies over the right end of the caption label. BringToFront keeps the
            ' wider caption from covering it.
            LblListViewAnzeigeEhtNrHilfe.SetBounds(LblListViewAnzeigeEhtNr.Width - HW18, LblListViewAnzeigeEhtNr.Top, HW18, HH24)
            LblListViewAnzeigeEhtNrHilfe.BringToFront()
            ' The flat list takes whatever client height remains below its caption, less an HH12
            ' margin at the bottom.
            ListViewAnzeigeEhtNr.SetBounds(0, LblListViewAnzeigeEhtNr.Top + HH24 + HH3, LblSollaUeb1.Width,
                                           Me.ClientSize.Height - LblListViewAnzeigeEhtNr.Top - HH24 - HH12)

            ' Selecting the start window's house in the copied list loads its flats and texts.
30:         SubListViewObjNrFuellen()
        Catch ex As Exception
            ' Err.Erl gives the last numeric label reached, which places the error in one section
            ' of the routine.
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".Load !" + vbCrLf + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Lists the flats of the chosen house that are let (M) or owned (E) on the posting date, with
    ''' the amounts to be charged, and a total row at the end. The last column holds the record
    ''' number that ButtonSollaStart reads.
    ''' </summary>
    Private Sub SubListViewAnzeigeEhtNrFuellen()
        ' Both arrays have six slots, indices 0 to 5: five amounts plus the row sum. HBetr holds
        ' one flat's values, and HSu accumulates them across all rows for the total row.
        Dim HSu(5) As Decimal
        Dim HBetr(5) As Decimal
        Try
100:        ListViewAnzeigeEhtNr.Clear()
            ' Any sorter left over from an earlier column click is removed. This makes rows stay
            ' in record order while they are added and keeps the total row last.
            ListViewAnzeigeEhtNr.ListViewItemSorter = Nothing
            ' Column 0 has zero width and holds the item text. Both the print routine and the
            ' visible layout start at column 1.
            ListViewAnzeigeEhtNr.Columns.Add(vbNullString, 0)
            ListViewAnzeigeEhtNr.Columns.Add("Woh.", HW57, HorizontalAlignment.Right)
            ListViewAnzeigeEhtNr.Columns.Add("Alpha-Code", HW90, HorizontalAlignment.Left)
            ListViewAnzeigeEhtNr.Columns.Add("Name", HW165, HorizontalAlignment.Left)
            ' Both branches add exactly five amount columns, at indices 4 to 8. For rented flats,
            ' two zero-width columns pad the count. Summe is therefore always column 9, and the
            ' hidden key columns always start at 10.
            If HObjEM = "E" Then
                ListViewAnzeigeEhtNr.Columns.Add(HTextBkOderNk7St & " EUR", HW90, HorizontalAlignment.Right)
                ListViewAnzeigeEhtNr.Columns.Add("Rücklage 1", HW90, HorizontalAlignment.Right)
                ListViewAnzeigeEhtNr.Columns.Add("Rücklage 2", HW90, HorizontalAlignment.Right)
                ListViewAnzeigeEhtNr.Columns.Add("Rücklage 3", HW90, HorizontalAlignment.Right)
                ListViewAnzeigeEhtNr.Columns.Add("Rücklage 4", HW90, HorizontalAlignment.Right)
            Else
                ListViewAnzeigeEhtNr.Columns.Add("Kalt-Miete", HW90, HorizontalAlignment.Right)
                ListViewAnzeigeEhtNr.Columns.Add("Garage/St.", HW90, HorizontalAlignment.Right)
                ListViewAnzeigeEhtNr.Columns.Add(HTextBkOderNk7St & " EUR", HW90, HorizontalAlignment.Right)
                ListViewAnzeigeEhtNr.Columns.Add(vbNullString, 0)
                ListViewAnzeigeEhtNr.Columns.Add(vbNullString, 0)
            End If
            ListViewAnzeigeEhtNr.Columns.Add("Summe EUR", HW90, HorizontalAlignment.Right)
            ' Columns 10 to 23 hold the sort keys that ListViewAnzeigeEhtNr_ColumnClick names, 24
            ' the record number.
            For Z1 = 10 To 24
                ListViewAnzeigeEhtNr.Columns.Add(vbNullString, 0)
            Next

            ' Only the first ten characters, the dd.MM.yyyy part, are converted. This drops any
            ' time of day, so the period checks below compare whole days.
            HEingabeDatumDate = CDate(Microsoft.VisualBasic.Left(DTPSollaDatum.Value, 10))
            ' The "MM.yyyy" text of the month picker is kept in the shared field
            ' HAbMoLfdMieteMMJJJJ.
            HAbMoLfdMieteMMJJJJ = Mid(DTPSollaAbMo.Value, 4, 7)
            SubEht6Open()
            ' The record count is the file length divided by the record length, truncated by Int.
            ' A file of ten full records plus a few stray bytes therefore gives 10.
            HEhtSatzAnz = CInt(Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen))
            FileClose(DNr6Eht)

120:        For IndEhtAnf = 1 To CShort(HEhtSatzAnz)
                ' HEhtSatzNr is set before each open-read-close cycle, and the HEht* fields tested
                ' below are those present after SubEht6GetH returns.
                HEhtSatzNr = IndEhtAnf
                SubEht6Open()
                SubEht6GetH()
                FileClose(DNr6Eht)
                ' Records are skipped unless they carry the code "EHT61" and their E/M kind
                ' matches the house's HObjEM.
                If HEhtSKZ <> "EHT61" Or HEhtEM <> HObjEM Then Continue For
                ' Only flats whose period (move-in/out or owner from/to) covers the posting date.
                If Not IsDate(HEhtVBeg) Then Continue For
                If CDate(HEhtVBeg) > HEingabeDatumDate Then Continue For
                If IsDate(HEhtVEnd) Then
                    If CDate(HEhtVEnd) < HEingabeDatumDate Then Continue For
                End If

130:            Array.Clear(HBetr, 0, 6)
                ' The Array.Clear above leaves slots 3 and 4 at zero for rented flats, so their
                ' hidden padding columns and totals stay 0.
                If HEhtEM = "E" Then
                    HBetr(0) = HEhtELNK + HEhtELHz
                    HBetr(1) = HEhtELRueck1
                    HBetr(2) = HEhtELRueck2
                    HBetr(3) = HEhtELRueck3
                    HBetr(4) = HEhtELRueck4
                Else
                    ' SubEhtLfdMiete is called before the HEhtML* fields are read.
                    SubEhtLfdMiete()
                    HBetr(0) = HEhtMLKMiete
                    HBetr(1) = HEhtMLGSMiete
                    HBetr(2) = HEhtMLNK + HEhtMLHz
                End If
                ' Slot 5 is the row sum. For example, rent 500 + garage 50 + charges 150 gives
                ' 700.
                HBetr(5) = HBetr(0) + HBetr(1) + HBetr(2) + HBetr(3) + HBetr(4)

140:            HFunAnz1 = HEhtNr1
                HFunAnz2 = HEhtNr2
                ' The same formatted flat number is used as the hidden item text in column 0 and
                ' as the visible Woh. column.
                HText1 = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                LVItemAnzeigeEhtNr = ListViewAnzeigeEhtNr.Items.Add(HText1)
                LVItemAnzeigeEhtNr.SubItems.Add(HText1)
                LVItemAnzeigeEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                LVItemAnzeigeEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
                ' Amounts go into columns 4 to 9 as display text, and each amount is added into
                ' the running totals.
                For Z1 = 0 To 5
                    HNumD = HBetr(Z1)
                    LVItemAnzeigeEhtNr.SubItems.Add(FunNumDru72(HNumD))
                    HSu(Z1) = HSu(Z1) + HBetr(Z1)
                Next
                For Z1 = 0 To 5
                    ' Columns 10 to 15 hold ascending sort keys. Adding 100000000 makes each
                    ' amount non-negative and fixed-width, so text order equals numeric order. For
                    ' example, -12.50 becomes "099999987.50" and 12.50 becomes "100000012.50".
                    LVItemAnzeigeEhtNr.SubItems.Add(Format(HBetr(Z1) + 100000000D, "000000000.00"))
                Next
                ' Column 16 holds a descending key. Subtracting the flat number from 1000 and from
                ' 100 reverses the order: flat 3 gives 997 and flat 5 gives 995, so sorting the
                ' key text upward lists flat 5 first.
                HFunAnz1 = 1000 - HEhtNr1
                HFunAnz2 = 100 - HEhtNr2
                LVItemAnzeigeEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                ' SubSortAlphaFeldAb takes its input in HSortAlphaFeldAbVorgabe and returns its
                ' result in HSortAlphaFeldAbAusgabe. That result fills column 17.
                SubSortAlphaFeldAb()
                LVItemAnzeigeEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                For Z1 = 0 To 5
                    ' Columns 18 to 23 hold descending amount keys. For example, 30.00 gives
                    ' "099999970.00" and 12.50 gives "099999987.50", so the larger amount sorts
                    ' first.
                    LVItemAnzeigeEhtNr.SubItems.Add(Format(100000000D - HBetr(Z1), "000000000.00"))
                Next
                ' Column 24 stores the record number, which is how a row is traced back to its
                ' flat record.
                LVItemAnzeigeEhtNr.SubItems.Add(HEhtSatzNr.ToString)
            Next

            ' The total row comes last; ButtonSollaStart posts all rows but this one.
150:        If ListViewAnzeigeEhtNr.Items.Count > 0 Then
                ' A total row is added only when at least one flat qualified, so an empty list
                ' stays empty and printing reports that there is nothing to print. Its key and
                ' record-number columns, 10 to 24, are left empty.
                LVItemAnzeigeEhtNr = ListViewAnzeigeEhtNr.Items.Add(vbNullString)
                LVItemAnzeigeEhtNr.BackColor = Color.LightGray
                LVItemAnzeigeEhtNr.SubItems.Add(vbNullString)
                LVItemAnzeigeEhtNr.SubItems.Add(vbNullString)
                LVItemAnzeigeEhtNr.SubItems.Add("Summe")
                For Z1 = 0 To 5
                    HNumD = HSu(Z1)
                    LVItemAnzeigeEhtNr.SubItems.Add(FunNumDru72(HNumD))
                Next
                For Z1 = 10 To 24
                    LVItemAnzeigeEhtNr.SubItems.Add(vbNullString)
                Next
            End If
        Catch ex As Exception
            ' This reports the last numeric label reached, then closes all files and ends the
            ' program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeEhtNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuSollaEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSollaEnde.Click
        ' All open files are closed before the form itself closes.
        FileClose()
        Me.Close()
    End Sub

    Private Sub TxtSollaText1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollaText1.Enter
        ' Surrounding blanks are trimmed when the field is entered, and the field takes the start
        ' window's highlight colour for focused fields.
        TxtSollaText1.Text = Trim(TxtSollaText1.Text)
        TxtSollaText1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollaText2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollaText2.Enter
        TxtSollaText2.Text = Trim(TxtSollaText2.Text)
        TxtSollaText2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtSollaText3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSollaText3.Enter
        TxtSollaText3.Text = Trim(TxtSollaText3.Text)
        TxtSollaText3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub DTPSollaDatum_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPSollaDatum.CloseUp
        ' CloseUp fires only when the drop-down calendar closes. A date typed directly into the
        ' field therefore leaves the month picker unchanged.
        DTPSollaAbMo.Value = CDate(Mid(DTPSollaDatum.Value, 4, 7))
    End Sub

#Region "Menü"
    ''' <summary>
    ''' Each navigation item in this region closes all open files, closes this form and then shows
    ''' the target form's default instance.
    ''' </summary>
    Private Sub MnuStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStObj.Click
        FileClose()
        Me.Close()
        H5PObj1.Show()
    End Sub

    Private Sub MnuStVKto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStVKto.Click
        FileClose()
        Me.Close()
        H5PVKto1.Show()
    End Sub

    Private Sub MnuStEht_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStEht.Click
        FileClose()
        Me.Close()
        H5PEht1.Show()
    End Sub

    Private Sub MnuStAnw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        H5PAnw.Show()
    End Sub

    Private Sub MnuStAnz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStAnz.Click
        FileClose()
        Me.Close()
        H5PAnzSt.Show()
    End Sub

    Private Sub MnuStWordgO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStWordgO.Click
        FileClose()
        Me.Close()
        H5PWordgO.Show()
    End Sub

    ''' <summary>
    ''' This one handler serves both top-level menus. It only warns while no house is listed, and
    ''' otherwise lets the drop-down open.
    ''' </summary>
    Private Sub MnuBuch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuch.Click, MnuAus.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        End If
    End Sub

    Private Sub MnuBuchSolla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click
        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub

    Private Sub MnuBuchSollO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click
        FileClose()
        Me.Close()
        H5PSollO.Show()
    End Sub

    Private Sub MnuBuchSollm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollm.Click
        FileClose()
        Me.Close()
        H5PSollm.Show()
    End Sub

    Private Sub MnuBuchZahl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Me.Close()
        H5PZahl.Show()
    End Sub

    Private Sub MnuBuchLoe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Me.Close()
        H5PBuLoe.Show()
    End Sub

    Private Sub MnuAusJour_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusJour.Click
        FileClose()
        Me.Close()
        H5PJour.Show()
    End Sub

    Private Sub MnuAusEinzM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusEinzM.Click
        FileClose()
        Me.Close()
        H5PEinzM.Show()
    End Sub

    Private Sub MnuAusAusl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusAusl.Click
        FileClose()
        Me.Close()
        H5PAusl.Show()
    End Sub

    Private Sub MnuAusKaut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusKaut.Click
        FileClose()
        Me.Close()
        H5PKaut.Show()
    End Sub

    Private Sub MnuAusObjAu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Me.Close()
        H5PObjAu.Show()
    End Sub

    Private Sub MnuAusEinUeb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Me.Close()
        H5PEinUeb.Show()
    End Sub

    Private Sub MnuAusVorSt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Me.Close()
        H5PVorSt.Show()
    End Sub

    Private Sub MnuAusMWSt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusMWSt.Click
        FileClose()
        Me.Close()
        H5PMwSt.Show()
    End Sub
#End Region

#Region "Drucken"
    Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        ' The shared SubSeiteEinrichten routine receives this form's page-setup dialog and print
        ' document.
        SubSeiteEinrichten(PageSetupDialog1, PrintDocument1)
    End Sub

    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub Drucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drucken.Click
        PrintDialog1.Document = PrintDocument1
        ' AllowSomePages enables the page-range choice in the dialog.
        PrintDialog1.AllowSomePages = True
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub Druckerschrift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' BeginPrint fires for every preview and every real print. Resetting the page counter and
        ' the restart row here makes each run start at page 1 with the header line.
        SZ = 0
        HDruZ2 = 0
    End Sub

    ''' <summary>
    ''' Prints the letterhead, the heading with house and month, and the visible columns of the flat
    ''' list, continuing on a new page where the sheet is full.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Both fonts are created anew for each page and released in the Finally block.
        Dim HDruFontBold, HDruFont As Drawing.Font
        Dim SF As StringFormat
        Try
10:         If ListViewAnzeigeEhtNr.Items.Count = 0 Then
                MsgBox("Keine Zeilen zum Druck vorhanden !" & vbCrLf & "Klicken Sie auf >" & ButtonAnzeigeNeu.Text & "<", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            PrintDocument1.DefaultPageSettings.Landscape = False
            HDruckenLandscape = False
            ' The portrait flags are set before SubDruVorbereitung is called. XPos, YPos and the
            ' sheet sizes used below are shared fields that this routine only advances or reads.
            SubDruVorbereitung()
            ' In millimetre units, the fixed 110 for the address column means 110 mm from the
            ' page's left edge.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter
            HDruLVWeite = 0
            ' Zero-width hidden columns add nothing to this sum, so HDruLVWeite is the total width
            ' of the visible columns.
            For Z1 = 1 To ListViewAnzeigeEhtNr.Columns.Count - 1
                HDruLVWeite = HDruLVWeite + ListViewAnzeigeEhtNr.Columns(Z1).Width
            Next
            HDruFontBold = New Drawing.Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
            HDruFont = New Drawing.Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)

20:         e.Graphics.DrawString(HAnwName1, HDruFont, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, HDruFont, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName2, HDruFont, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwStr, HDruFont, Brushes.Black, 110, YPos)
            YPos = YPos + 3 * HDruZeilenhoehe
            HTextUeb1 = "Protokoll der Sollstellung Haus Nr. " & H6ObjNr & " " & Trim(HObjStr) & " für Monat " & Mid(DTPSollaAbMo.Value, 4, 7)
            e.Graphics.DrawString(HTextUeb1, HDruFontBold, Brushes.Black, XPos, YPos)
            ' SZ counts pages across PrintPage calls until BeginPrint resets it.
            SZ = SZ + 1
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ & "  Seite " & SZ, HDruFont, Brushes.Black, XPosDatumSeite, YPos)
            YPos = YPos + 2 * HDruZeilenhoehe

            ' Row -1 is the header line, then the items from where the last page stopped.
30:         For HDruZ1 = HDruZ2 - 1 To ListViewAnzeigeEhtNr.Items.Count - 1
                ' The page-full check runs before each row is drawn. HDruZ2 keeps the row that did
                ' not fit, and the next page starts at HDruZ2 - 1. Because that index is below
                ' HDruZ2, the headers print first. For example, a break at row 40 makes the next
                ' page draw the headers and then rows 40 onward.
                If YPos > HDruBlattHoeheGes Then
                    e.HasMorePages = True
                    HDruZ2 = HDruZ1
                    Exit Sub
                End If
                XPos = HSysDruRandLinks
                For Z1 = 1 To ListViewAnzeigeEhtNr.Columns.Count - 1
                    ' Zero-width columns, such as the padding, sort-key and record-number columns,
                    ' are left off the paper.
                    If ListViewAnzeigeEhtNr.Columns(Z1).Width = 0 Then Continue For
                    If HDruZ1 < HDruZ2 Then
                        HText1 = ListViewAnzeigeEhtNr.Columns(Z1).Text
                    Else
                        HText1 = ListViewAnzeigeEhtNr.Items(HDruZ1).SubItems(Z1).Text
                    End If
                    ' Each column gets a share of the sheet width in proportion to its on-screen
                    ' width. For example, a width of 90 out of 800 on a 180 mm sheet gives 90 *
                    ' 180 / 800 = 20.25 mm.
                    HDruFeldWeite = ListViewAnzeigeEhtNr.Columns(Z1).Width * HDruBlattWeiteGes / HDruLVWeite
                    SF = New StringFormat
                    ' Right-aligned columns are drawn at the field's right edge with
                    ' StringAlignment.Far, so their text ends there and numbers line up.
                    If ListViewAnzeigeEhtNr.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                        SF.Alignment = StringAlignment.Far
                        e.Graphics.DrawString(HText1, HDruFont, Brushes.Black, CSng(XPos + HDruFeldWeite), CSng(YPos), SF)
                    Else
                        e.Graphics.DrawString(HText1, HDruFont, Brushes.Black, CSng(XPos), CSng(YPos), SF)
                    End If
                    SF.Dispose()
                    XPos = XPos + HDruFeldWeite
                Next
                YPos = YPos + HDruZeilenhoehe
                ' A rule is drawn under the header line and under the second-to-last item, which
                ' puts it above the total row. With five flats plus the total, the line follows
                ' index 4.
                If HDruZ1 < HDruZ2 Or HDruZ1 = ListViewAnzeigeEhtNr.Items.Count - 2 Then
                    Using HDruStift As New Pen(Color.Black, 0.3)
                        e.Graphics.DrawLine(HDruStift, CSng(HSysDruRandLinks), CSng(YPos), CSng(HSysDruRandLinks + HDruBlattWeiteGes), CSng(YPos))
                    End Using
                End If
            Next
            ' When the list is finished, HDruZ2 returns to 0 so the next print call starts from
            ' the header line.
            e.HasMorePages = False
            HDruZ2 = 0
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1PrintPage !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        Finally
            ' The single-line If applies to both Dispose calls.
            If HDruFont IsNot Nothing Then HDruFontBold.Dispose() : HDruFont.Dispose()
        End Try
    End Sub
#End Region

End Class
