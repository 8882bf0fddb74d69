Option Strict Off
Option Explicit On
Partial Friend Class H5PAnw
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes size, colours, fonts and menu texts from Haus6Start and copies its manager list with
    ''' columns and selection; selecting the row loads that manager into the fields.
    ''' </summary>
    Private Sub H5PAnw_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
10:     Try
            Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            ' KeyPreview lets H5PAnw_KeyPress count the keystrokes and turn Enter into Tab.
            Me.KeyPreview = True
            SubBsFelderAkt()
20:         MnuSt.Text = Haus6Start.MnuSt.Text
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
            MnuSichSich2.Text = Haus6Start.MnuSichSich2.Text
            MnuBuchAltDatLoe.Text = Haus6Start.MnuBuchAltDatLoe.Text
            MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            MnuSt.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuStAnw.Text
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon
            LblAnwSpEnde.Visible = False
            ZKeyPress = 0
            HAnwErfAend = Space(1)

            ' The designer leaves the list one line high; it gets room for four managers and the
            ' fields below move down by as much.
            For Each HControl As Control In Me.Controls
                If HControl.Top > ListViewAnwNr.Top Then HControl.Top = HControl.Top + HH75
            Next
            ListViewAnwNr.Height = ListViewAnwNr.Height + HH75
30:         ' Mirror of FormClosing: the rows keep Haus6Start's order, so the indices match.
            ListViewAnwNr.Columns.Clear()
            ListViewAnwNr.Items.Clear()
            ListViewAnwNr.ListViewItemSorter = Nothing
            For Z1 = 0 To Haus6Start.ListViewAnwNr.Columns.Count - 1
                ListViewAnwNr.Columns.Add(Haus6Start.ListViewAnwNr.Columns(Z1).Text, Haus6Start.ListViewAnwNr.Columns(Z1).Width, Haus6Start.ListViewAnwNr.Columns(Z1).TextAlign)
            Next Z1
40:         For Z1 = 0 To Haus6Start.ListViewAnwNr.Items.Count - 1
                Haus6Start.LVItemAnwNr = Haus6Start.ListViewAnwNr.Items(Z1)
                LVItemAnwNr = ListViewAnwNr.Items.Add(Haus6Start.LVItemAnwNr.SubItems(0).Text)
                For Z2 = 1 To Haus6Start.ListViewAnwNr.Columns.Count - 1
                    LVItemAnwNr.SubItems.Add(Haus6Start.LVItemAnwNr.SubItems(Z2).Text)
                Next Z2
            Next Z1
            If ListViewAnwNr.Items.Count = 0 Then Exit Sub
50:         HListViewAnwNrIndex = 0
            If Haus6Start.ListViewAnwNr.SelectedIndices.Count > 0 Then
                HListViewAnwNrIndex = Haus6Start.ListViewAnwNr.SelectedIndices(0)
            End If
            ListViewAnwNr.Items(HListViewAnwNrIndex).Selected = True
            ListViewAnwNr.Items(HListViewAnwNrIndex).EnsureVisible()
            ' Selecting loads the record but counts no keystrokes.
            ZKeyPress = 0
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Empties the fields for a new manager; the number field is opened for entry and
    ''' ButtonAnwSp then saves it as a new record ("E").
    ''' </summary>
    Public Sub MnuAnwErf_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAnwErf.Click
        HAnwErfAend = "E"
        ListViewAnwNr.SelectedItems.Clear()
        TxtAnwNr.Text = vbNullString
        TxtAnwName1.Text = vbNullString
        TxtAnwName2.Text = vbNullString
        TxtAnwName3.Text = vbNullString
        TxtAnwName4.Text = vbNullString
        TxtAnwStr.Text = vbNullString
        TxtAnwPLZ.Text = vbNullString
        TxtAnwOrt.Text = vbNullString
        TxtAnwTel.Text = vbNullString
        TxtAnwEMail.Text = vbNullString
        LblAnwSpEnde.Visible = False
        LblAnwNr.Enabled = True
        TxtAnwNr.Enabled = True
        TxtAnwNr.Focus()
    End Sub

    Public Sub MnuAnwEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAnwEnde.Click
        ' Close raises FormClosing, which asks to save and copies the list back to Haus6Start.
        FileClose()
        Me.Close()
    End Sub
End Class
