' Builds the account statement for the selected tenants and routes the form's menu commands to
' other screens. SubListViewAnzeigeAufbauStart checks that master data is loaded and that a tenant
' is selected, then lays out fixed columns and a header row. For each selected tenant it loads
' that tenant's record, resets four running totals and calls one of three builders chosen by the
' radio buttons. It then appends sum, single-balance and overall-balance rows computed from those
' totals. The menu handlers close all open files and this form before showing the target form, and
' some first require at least one stored house.
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Partial Friend Class H5PKonto
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code"
#End Region

#Region "Listview Anzeigen Ehtausw = Alle"
    ''' <summary>
    ''' Rebuilds ListViewAnzeige from scratch; every early exit happens before the columns are
    ''' cleared, so a rejected call leaves the previous display unchanged.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauStart()
40:     On Error GoTo Fehler
        ' Without the account master data the tenant list is emptied too, so later calls also stop
        ' at the next check.
        If Not HTVKtoGeladen Then ListViewEhtNr.Items.Clear() : MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez) : Exit Sub
        If ListViewEhtNr.Items.Count = 0 Then MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez) : Exit Sub
50:     If ListViewEhtNr.SelectedItems.Count = 0 Then MsgBox("Hier fehlt die Markierung für einen Mieter !" & vbCrLf & "Nach der Markierung noch >Anzeige neu< anklicken !", MsgBoxStyle.Critical, HProgBez) : Exit Sub
        ' With no mode radio checked the sub returns silently; it is called from each radio
        ' handler and after a delete.
        If Not RadioKontoAlleVon.Checked And Not RadioKontoNurMonat.Checked And Not RadioKontoNurVortraegeVon.Checked Then Exit Sub
60:     ListViewAnzeige.Columns.Clear() : ListViewAnzeige.Columns.Add(Nothing, 0)
        ListViewAnzeige.Columns.Add("Datum", HW81, HorizontalAlignment.Center)
        ListViewAnzeige.Columns.Add("Ab-Mo", HW75, HorizontalAlignment.Center)
        ListViewAnzeige.Columns.Add("Text", HW140, HorizontalAlignment.Left)
        ListViewAnzeige.Columns.Add("|", 1, HorizontalAlignment.Left)
        ' Objects flagged "E" show reserves in the first amount pair; all others show rent. Each
        ' pair is charge (Belastung) then credit (Gutschrift), as the header row states.
        If HObjEM = "E" Then
            ListViewAnzeige.Columns.Add("Rücklagen EUR ", HW111, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Rücklagen EUR ", HW111, HorizontalAlignment.Right)
        Else
            ListViewAnzeige.Columns.Add("Miete EUR ", HW111, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Miete EUR ", HW111, HorizontalAlignment.Right)
        End If
        ListViewAnzeige.Columns.Add("|", 1, HorizontalAlignment.Left)
        ListViewAnzeige.Columns.Add(HTextBkOderNkVoll, HW111, HorizontalAlignment.Right)
        ListViewAnzeige.Columns.Add(HTextBkOderNkVoll, HW111, HorizontalAlignment.Right)
        ListViewAnzeige.Columns.Add("|", 1, HorizontalAlignment.Left)
        ListViewAnzeige.Columns.Add("IBAN", HW176 + HW18, HorizontalAlignment.Left)
        ListViewAnzeige.Columns.Add("Kto.", HW45, HorizontalAlignment.Right)
        ListViewAnzeige.Columns.Add(Nothing, 0)
        ListViewAnzeige.Items.Clear()

        ' The header row has an empty sort key, while summary rows use HZwSortEndeString. Column 0
        ' is what HSortSpalte = 0 selects for the sorter at the end.
        LVItemAnzeige = ListViewAnzeige.Items.Add("") : LVItemAnzeige.BackColor = Color.WhiteSmoke : LVItemAnzeige.ForeColor = Color.Black
        LVItemAnzeige.SubItems.Add("")
        LVItemAnzeige.SubItems.Add("")
        LVItemAnzeige.SubItems.Add("")
        LVItemAnzeige.SubItems.Add("|")
        LVItemAnzeige.SubItems.Add("Belastung")
        LVItemAnzeige.SubItems.Add("Gutschrift")
        LVItemAnzeige.SubItems.Add("|")
        LVItemAnzeige.SubItems.Add("Belastung")
        LVItemAnzeige.SubItems.Add("Gutschrift")
        LVItemAnzeige.SubItems.Add("|")
        LVItemAnzeige.SubItems.Add("")
        LVItemAnzeige.SubItems.Add("")
        LVItemAnzeige.SubItems.Add("")

90:     For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
            ' The record number is read from the last column of the selected tenant row; CInt on
            ' non-numeric text raises an error handled by Fehler. The record file must be opened
            ' before the read and closed afterwards, and the address is built from the record just
            ' read.
            HEhtSatzNr = CInt(LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text) : H5PALLG2.SubEht6Open() : H5PALLG2.SubEht6GetH() : FileClose(DNr6Eht) : H5PALLG2.SubDruAnschriftWohBilden()

            ' Totals restart at zero for each selected tenant. The summary rows below read
            ' whatever the chosen builder leaves in them.
            HEhtSu1 = 0 : HEhtSu2 = 0 : HEhtSu3 = 0 : HEhtSu4 = 0
100:        If RadioKontoAlleVon.Checked = True Then
                ' The checked mode's button gets the enter colour and the other two get the leave
                ' colour.
                RadioKontoAlleVon.BackColor = Haus6Start.LblColorEnter.BackColor : RadioKontoNurVortraegeVon.BackColor = Haus6Start.LblColorLeave.BackColor : RadioKontoNurMonat.BackColor = Haus6Start.LblColorLeave.BackColor
                ' Mid takes 7 characters from position 4 of the date's text. For a date shown as
                ' 15.03.2024 that gives 03.2024, the billing month.
                HEingabeAbMoVonDate = Mid(DTPKontoAlleVon.Value, 4, 7) : HEingabeAbMoBisDate = Mid(DTPKontoAlleBis.Value, 4, 7)
                ' A reversed range stops the whole rebuild, including any remaining selected
                ' tenants; the header row is already in place.
                If HEingabeAbMoBisDate < HEingabeAbMoVonDate Then MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information, HProgBez) : Exit Sub
                SubListViewAnzeigeAufbauAlle()
            End If

120:        If RadioKontoNurVortraegeVon.Checked = True Then
                RadioKontoAlleVon.BackColor = Haus6Start.LblColorLeave.BackColor : RadioKontoNurVortraegeVon.BackColor = Haus6Start.LblColorEnter.BackColor : RadioKontoNurMonat.BackColor = Haus6Start.LblColorLeave.BackColor
                HEingabeAbMoVonDate = Mid(DTPKontoNurVortraegeVon.Value, 4, 7) : HEingabeAbMoBisDate = Mid(DTPKontoNurVortraegeBis.Value, 4, 7)
                If HEingabeAbMoBisDate < HEingabeAbMoVonDate Then MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information, HProgBez) : Exit Sub
                SubListViewAnzeigeAufbauNurVortraege()
            End If
130:        If RadioKontoNurMonat.Checked = True Then
                RadioKontoAlleVon.BackColor = Haus6Start.LblColorLeave.BackColor : RadioKontoNurVortraegeVon.BackColor = Haus6Start.LblColorLeave.BackColor : RadioKontoNurMonat.BackColor = Haus6Start.LblColorEnter.BackColor
                ' Single-month mode has one month value, so there is no range to check.
                HEingabeAbMoDate = Mid(DTPKontoNurMonat.Value, 4, 7)
                SubListViewAnzeigeAufbauNurMonat()
            End If

140:        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString) : LVItemAnzeige.BackColor = Color.WhiteSmoke : LVItemAnzeige.ForeColor = Color.Black
            LVItemAnzeige.SubItems.Add("")
            LVItemAnzeige.SubItems.Add("")
            LVItemAnzeige.SubItems.Add("Summe EUR  ")
            LVItemAnzeige.SubItems.Add("|")
            HNumD = HEhtSu1 : LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
            HNumD = HEhtSu2 : LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
            LVItemAnzeige.SubItems.Add("|")
            HNumD = HEhtSu3 : LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
            HNumD = HEhtSu4 : LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
            LVItemAnzeige.SubItems.Add("|")
            LVItemAnzeige.SubItems.Add("")
            LVItemAnzeige.SubItems.Add("")
            LVItemAnzeige.SubItems.Add("")

150:        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString) : LVItemAnzeige.BackColor = Color.WhiteSmoke : LVItemAnzeige.ForeColor = Color.Black
            LVItemAnzeige.SubItems.Add("")
            LVItemAnzeige.SubItems.Add("")
            LVItemAnzeige.SubItems.Add("Einzelsalden EUR   ")
            LVItemAnzeige.SubItems.Add("|")
            ' Each pair is netted into one column: the difference goes under charge if charges are
            ' larger, otherwise under credit. With equal totals the else branch writes 0.00 under
            ' credit.
            If HEhtSu1 > HEhtSu2 Then HNumD = HEhtSu1 - HEhtSu2 : LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(HNumD)) : LVItemAnzeige.SubItems.Add("") Else LVItemAnzeige.SubItems.Add("") : HNumD = HEhtSu2 - HEhtSu1 : LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
            LVItemAnzeige.SubItems.Add("|")
            If HEhtSu3 > HEhtSu4 Then HNumD = HEhtSu3 - HEhtSu4 : LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(HNumD)) : LVItemAnzeige.SubItems.Add("") Else LVItemAnzeige.SubItems.Add("") : HNumD = HEhtSu4 - HEhtSu3 : LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
            LVItemAnzeige.SubItems.Add("|")
            LVItemAnzeige.SubItems.Add("")
            LVItemAnzeige.SubItems.Add("")
            LVItemAnzeige.SubItems.Add("")

            ' The overall balance row combines both pairs: charges (totals 1 and 3) against
            ' credits (totals 2 and 4).
            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString) : LVItemAnzeige.BackColor = Color.WhiteSmoke : LVItemAnzeige.ForeColor = Color.Black
            LVItemAnzeige.SubItems.Add("")
250:        Dim MSu34 As Decimal = HEhtSu1 + HEhtSu3 : Dim MSu56 As Decimal = HEhtSu2 + HEhtSu4
            ' Decimal comparison makes exactly one of these three branches apply. Each adds four
            ' subitems, so the amount always lands in the first amount column.
            If MSu34 = MSu56 Then LVItemAnzeige.SubItems.Add("") : LVItemAnzeige.SubItems.Add("Saldo EUR") : LVItemAnzeige.SubItems.Add("") : HNumD = 0 : LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
260:        If MSu34 > MSu56 Then LVItemAnzeige.SubItems.Add("Saldo zu") : HGesSaldo = MSu34 - MSu56 : HNumD = HGesSaldo : LVItemAnzeige.SubItems.Add("Ihren Lasten EUR") : LVItemAnzeige.SubItems.Add("") : LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
            If MSu56 > MSu34 Then LVItemAnzeige.SubItems.Add("Saldo zu") : HGesSaldo = MSu56 - MSu34 : HNumD = HGesSaldo : LVItemAnzeige.SubItems.Add("Ihren Gunsten EUR") : LVItemAnzeige.SubItems.Add("") : LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(HNumD))
            LVItemAnzeige.SubItems.Add("")
            ' After one leading subitem, four from the branch and one more, six subitems exist.
            ' Counting from 7 to 13 adds seven more, giving the 13 the layout needs.
            Z3 = 7 : Do : LVItemAnzeige.SubItems.Add("") : Z3 = Z3 + 1 : Loop While Z3 <= 13
        Next

        ' A new sorter instance is assigned on every rebuild, sorting on the hidden first column.
        HSortSpalte = 0 : ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
        Exit Sub
Fehler:
        ' Err.Erl reports the most recent numeric label passed before the error. After the message
        ' all files are closed and End terminates the whole application.
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAnzeigeAufbauStart !" & vbCrLf & "Fehlerzeile = " & Err.Erl : H5PALLG2.SubFehlermeldung() : FileClose() : End
    End Sub
#End Region

#Region "Menüeingaben"
    Public Sub MnuKontoEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuKontoEnde.Click
        ' FileClose without arguments closes every file opened through FileOpen, so no handles
        ' stay open after this form closes.
        FileClose() : Close()
    End Sub
    Public Sub MnuKontoLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuKontoLoe.Click
        ' The display is rebuilt after the deletion so it reflects the changed account data.
        SubKontoLoe() : SubListViewAnzeigeAufbauStart()
    End Sub
    Private Sub RadioKontoAlleVon_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioKontoAlleVon.CheckedChanged
        ' CheckedChanged fires for the radio being cleared as well as the one being set. The
        ' Checked guard makes each mode switch trigger only one rebuild.
        If RadioKontoAlleVon.Checked Then SubListViewAnzeigeAufbauStart()
    End Sub
    Private Sub RadioKontoNurMonat_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioKontoNurMonat.CheckedChanged
        ' eventSender is typed Object, so Checked is resolved late, at run time.
        If eventSender.Checked = True Then SubListViewAnzeigeAufbauStart()
    End Sub
    Private Sub RadioKontoNurVortraegeVon_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioKontoNurVortraegeVon.CheckedChanged
        If eventSender.Checked = True Then SubListViewAnzeigeAufbauStart()
    End Sub
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        ' Each navigation handler follows the same order: close files, close this form, then show
        ' the target form.
        FileClose() : Close() : H5PObj1.Show()
    End Sub
    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        FileClose() : Close() : H5PVKto1.Show()
    End Sub
    Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click
        FileClose() : Close() : H5PEht1.Show()
    End Sub
    Private Sub MnuStAnw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStAnw.Click
        FileClose() : Close() : H5PAnw.Show()
    End Sub
    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
        ' Display settings, and the two handlers that follow, need at least one stored house. The
        ' message names the menu path for creating one, and the form stays open.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez) : Exit Sub
        FileClose() : Close() : H5PAnzSt.Show()
    End Sub
    Public Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez) : Exit Sub
        FileClose() : Close() : H5PTermigO.Show()
    End Sub
    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez) : Exit Sub
        FileClose() : Close() : H5PWordgO.Show()
    End Sub
    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click
        ' This top-level menu item only warns when no house is stored; it performs no other
        ' action.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez) : Exit Sub

    End Sub
    Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click
        FileClose() : Close() : H5PSolla.Show()
    End Sub
    Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click
        ' An error while switching forms is reported and then ends the application.
        On Error GoTo Fehler : FileClose() : Close() : H5PSollO.Show() : Exit Sub
Fehler: HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuBuchSollO" : H5PALLG2.SubFehlermeldung() : FileClose() : End
    End Sub
    Public Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
        FileClose() : Close() : H5PSollm.Show()
    End Sub
    Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose() : Close() : H5PZahl.Show()
    End Sub
    Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose() : Close() : H5PBuLoe.Show()
    End Sub
    Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
        ' Like the bookings menu, the evaluations menu item only warns when no house exists.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez) : Exit Sub

    End Sub
    Public Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
        ' The evaluation handlers from here to the end open their screens without the house check;
        ' only their parent menu item checks.
        FileClose() : Close() : H5PJour.Show()
    End Sub
    Public Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click
        FileClose() : Close() : H5PEinzM.Show()
    End Sub
    Public Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click
        FileClose() : Close() : H5PAusl.Show()
    End Sub
    Public Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click
        FileClose() : Close() : H5PKaut.Show()
    End Sub
    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose() : Close() : H5PObjAu.Show()
    End Sub
    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose() : Close() : H5PEinUeb.Show()
    End Sub
    Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose() : Close() : H5PVorSt.Show()
    End Sub
    Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click
        FileClose() : Close() : H5PMwSt.Show()
    End Sub
#End Region

End Class
