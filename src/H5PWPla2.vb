Option Strict Off
Option Explicit On
''' <summary>
''' Business plan, step 2: the planned expenses per HAUS6 account. H5PWPla1 opens it; it shows
''' each account's expenses of the comparison months (column "Ausgaben alt EUR", stored as the
''' account's VKtoAlt) and takes the planned amount (VKtoWPla), which H5PWPla3, H5PWPla4 and
''' H5PWPla5 read. H5PObj1Anz enables it again after "Stammdaten Haus anzeigen" ("WPla2").
''' </summary>
Partial Friend Class H5PWPla2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the row being filled or visited; the For Each loops below reuse this field as their
    ''' loop variable.
    ''' </summary>
    Private LVItemVKtoNr As ListViewItem

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The screen takes colours, size, icon and fonts from Haus6Start, then sums the old expenses
    ''' and fills the account list.
    ''' </summary>
    Private Sub H5PWPla2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
10:
            ForeColor = Haus6Start.ForeColor
            BackColor = Haus6Start.BackColor
            ' The form is placed at the top-left screen corner with the same size as the start
            ' screen.
            SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            Icon = Haus6Start.Icon
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAbrWPla.Text
            ' It runs after HProgBez is set and before HMeTextProgBezAnw is read for the title.
            SubMeTextProgBezAnw()
            Text = HMeTextProgBezAnw
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.BackColor = Haus6Start.MenuStrip1.BackColor
            For Each Ctrl As Control In New Control() {LblWPla2Oben1, LblWPla2Oben2, ListViewVKtoNr, LblWPla2Neu, TxtWPla2Neu, ButtonWPla2Sp, ButtonWPla2Zurueck, ButtonWPla2Vor}
                Ctrl.Font = Haus6Start.LblBsFontFelder.Font
            Next
            LblWPla2Oben1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblWPla2Oben1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblWPla2Oben2.BackColor = LblWPla2Oben1.BackColor
            LblWPla2Oben2.ForeColor = LblWPla2Oben1.ForeColor
            ' The heading and the prior-year month texts come from the shared fields that H5PWPla1
            ' set before opening this screen.
            LblWPla2Oben1.Text = HWPlaLblOben1
            LblWPla2Oben2.Text = "Ausgaben alt = Zahlungen der Abrechnungsmonate " & HWPlaAltAbMoVonString & " bis " & HWPlaAltAbMoBisString & "." & vbNewLine &
                "Sie markieren das HAUS6-Konto und speichern die geplanten Ausgaben."
20:
            ' The sums must exist before the list is filled, because the list reads TVKtoAlt.
            SubWPla2AltAusgaben()
            SubListViewVKtoNrFuellen()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Load !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ' The expenses (ZAL61) of the comparison months per account into TVKtoAlt and each account's VKtoAlt.
    Private Sub SubWPla2AltAusgaben()
        ' Index 0 is never used; account numbers run from 1 to 99.
        For Z1 = 1 To 99
            TVKtoAlt(Z1) = 0
        Next
        SubZal6Open()
        ' Same record count rule as on H5PWPla1: file length divided by record length, remainder
        ' dropped.
        IndZalEnd = Int(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen)
        FileClose(DNr6Zal)
        For IndZalAnf = 1 To IndZalEnd
            ' HZalSatzNr selects the record that SubZal6GetH reads; records are numbered from 1.
            HZalSatzNr = IndZalAnf
            SubZal6Open()
            SubZal6GetH()
            FileClose(DNr6Zal)
            ' Records of another type and account numbers outside 1 to 99 are skipped, which also
            ' keeps the array index in range.
            If HZalSKZ <> "ZAL61" Or HZalVKtoNr < 1 Or HZalVKtoNr > 99 Then Continue For
            ' A text CDate cannot read raises an exception here; the Load handler then ends the
            ' program.
            HZalAbMoDate = CDate(HZalAbMo)
            ' Both bounds are inclusive, so payments of the first and last comparison month count.
            If HZalAbMoDate < HWPlaAltAbMoVonDate Or HZalAbMoDate > HWPlaAltAbMoBisDate Then Continue For
            TVKtoAlt(HZalVKtoNr) += HZalAus
        Next
        ' Each account with TVKto51 set is read, given its total and written back, so its other
        ' fields keep their stored values.
        For Z1 = 1 To 99
            If TVKto51(Z1) Then
                HVKtoSatzNr = Z1
                SubVKto6Open()
                SubVKto6GetH()
                HVKtoAlt = TVKtoAlt(Z1)
                SubVKto6PutH()
                FileClose(DNr6VKto)
            End If
        Next
    End Sub

    ' One row per account: Nr., short name, expenses old (as H5PWPla5 shows them) and new.
    Private Sub SubListViewVKtoNrFuellen()
        ' Columns are cleared too, so a reload does not add them twice.
        ListViewVKtoNr.Columns.Clear()
        ListViewVKtoNr.Items.Clear()
        ListViewVKtoNr.Columns.Add("Nr.", HW45, HorizontalAlignment.Right)
        ListViewVKtoNr.Columns.Add("Kurzbezeichnung", HW250, HorizontalAlignment.Left)
        ListViewVKtoNr.Columns.Add("Ausgaben alt EUR", HW165, HorizontalAlignment.Right)
        ListViewVKtoNr.Columns.Add("Ausgaben neu EUR", HW165, HorizontalAlignment.Right)
        For Z1 = 1 To 99
            If TVKto51(Z1) Then
                LVItemVKtoNr = ListViewVKtoNr.Items.Add(CStr(Z1))
                LVItemVKtoNr.SubItems.Add(TVKtoKurz(Z1))
                ' The sum is shown with its sign reversed: a stored -1200.5 appears as a positive
                ' 1200.5.
                HNumD = TVKtoAlt(Z1) * -1
                LVItemVKtoNr.SubItems.Add(FunNumDru72(HNumD))
                HNumD = TVKtoWPla(Z1)
                LVItemVKtoNr.SubItems.Add(FunNumDru72(HNumD))
            End If
        Next
    End Sub

    Private Sub ListViewVKtoNr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewVKtoNr.SelectedIndexChanged
        ' With several rows selected, the text box ends with the new amount of the last one; with
        ' none, it keeps its text.
        For Each LVItemVKtoNr In ListViewVKtoNr.SelectedItems
            TxtWPla2Neu.Text = Trim(LVItemVKtoNr.SubItems(3).Text)
        Next
    End Sub

    Private Sub ButtonWPla2Sp_Click(sender As Object, e As EventArgs) Handles ButtonWPla2Sp.Click
        If ListViewVKtoNr.SelectedItems.Count = 0 Then
            MsgBox("Kein HAUS6-Konto markiert !", MsgBoxStyle.Information, HProgBez)
            Exit Sub
        End If
        ' OrElse makes FunDecOk run only on text that is already numeric.
        If Not IsNumeric(TxtWPla2Neu.Text) OrElse Not FunDecOk(TxtWPla2Neu.Text) Then
            MsgBox(LblWPla2Neu.Text & " prüfen !", MsgBoxStyle.Information, HProgBez)
            Exit Sub
        End If
        ' The same amount goes to every selected account.
        For Each LVItemVKtoNr In ListViewVKtoNr.SelectedItems
            HVKtoSatzNr = CInt(LVItemVKtoNr.Text)
            SubVKto6Open()
            SubVKto6GetH()
            ' The record is read before the amount is set, so its other fields are written back
            ' unchanged.
            HVKtoWPla = CDec(TxtWPla2Neu.Text)
            SubVKto6PutH()
            FileClose(DNr6VKto)
            ' Array and list cell are updated at once, so the display matches the file without a
            ' reload.
            TVKtoWPla(HVKtoSatzNr) = HVKtoWPla
            HNumD = HVKtoWPla
            LVItemVKtoNr.SubItems(3).Text = FunNumDru72(HNumD)
        Next
    End Sub

    Private Sub ButtonWPla2Zurueck_Click(sender As Object, e As EventArgs) Handles ButtonWPla2Zurueck.Click
        FileClose() : Close() : H5PWPla1.Show()
    End Sub

    Private Sub ButtonWPla2Vor_Click(sender As Object, e As EventArgs) Handles ButtonWPla2Vor.Click
        FileClose() : Close() : H5PWPla3.Show()
    End Sub

    Private Sub MnuWPla2Ende_Click(sender As Object, e As EventArgs) Handles MnuWPla2Ende.Click
        ' Only this screen closes; no other screen is shown.
        FileClose() : Close()
    End Sub

    Private Sub MnuAnzStObj_Click(sender As Object, e As EventArgs) Handles MnuAnzStObj.Click
        ' The house number and the caller name go through shared fields before the house display
        ' opens, and this screen stays disabled meanwhile.
        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "WPla2"
        Enabled = False
        H5PObj1Anz.Show()
    End Sub
End Class
