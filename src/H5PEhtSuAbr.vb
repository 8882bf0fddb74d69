Option Strict Off
Option Explicit On
''' <summary>
''' "Verteilerschlüssel anzeigen": for the house HUebergabeObjNr each distribution key is shown
''' with the house total and the sum over its current flats of the house's kind (owners "E" or
''' tenants "M"); as in SubEhtPruefenSummen, each flat number counts once, with its first
''' record. On close, the form re-enables the caller named in HAufrufEhtSuAbr.
''' </summary>
Friend Class H5PEhtSuAbr
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As New MenuStrip
    Friend WithEvents MnuEhtSuAbrEnde As New ToolStripMenuItem("Ende")
    Friend WithEvents LblEhtSuAbrUeb1 As New Label
    Friend WithEvents LstEhtSuAbrAnzeige As New ListBox

    ''' <summary>
    ''' Load builds every control in code, reads the house record, then sums the flat records and
    ''' fills the list. Any exception shows the error text, closes all files and ends the whole
    ''' application.
    ''' </summary>
    Private Sub H5PEhtSuAbr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
10:     Try
            MenuStrip1.Items.Add(MnuEhtSuAbrEnde)
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
            LblEhtSuAbrUeb1.Dock = DockStyle.Top
            LblEhtSuAbrUeb1.Height = HH24
            LblEhtSuAbrUeb1.TextAlign = ContentAlignment.MiddleCenter
            LblEhtSuAbrUeb1.Font = Haus6Start.LblBsFontFelder.Font
            LblEhtSuAbrUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEhtSuAbrUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LstEhtSuAbrAnzeige.Dock = DockStyle.Fill
            LstEhtSuAbrAnzeige.Font = New Font("Courier New", 10, FontStyle.Bold)
            ' The add order matters for docking. The control added last is laid out first, so the
            ' menu takes the top edge, the label sits under it and the list fills the rest.
            Controls.Add(LstEhtSuAbrAnzeige)
            Controls.Add(LblEhtSuAbrUeb1)
            Controls.Add(MenuStrip1)
            MainMenuStrip = MenuStrip1
            KeyPreview = True
            Me.BackColor = Haus6Start.BackColor
            Me.Icon = Haus6Start.Icon
            ' The form is sized to three quarters of the start form, using integer division.
            Me.Size = New Size(Haus6Start.Width * 3 \ 4, Haus6Start.Height * 3 \ 4)
            ' SubMeTextProgBezAnw builds HMeTextProgBezAnw from HProgBez, so HProgBez must be set
            ' first; it is also the caption of the messages below.
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAnzEhtSuAbr.Text
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw

20:
            ' Or evaluates both sides. A value of 0 or 1000 returns before any file is opened,
            ' leaving the heading and the list empty.
            If HUebergabeObjNr < 1 Or HUebergabeObjNr > 999 Then
                MsgBox("Hier H5PEhtSuAbr.Load;" & vbCrLf & "Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            H6ObjNr = HUebergabeObjNr
            ' SubObj6GetH fills the HObj fields that the arrays below read, so the house file can
            ' be closed straight away.
            SubObj6Open()
            SubObj6GetH()
            FileClose(DNr6Obj)

30:
            ' HName, HHaus, the per-record HEht and HSumme are parallel by index 0 to 18. A new
            ' key must go at the same position in all four, and the loops' upper bound must change
            ' with it.
            Dim HName() As String = {"Wohnungsanzahl", "Garagenanzahl", "QM-Fläche", "Nutzfläche", "Stellplätze",
                HObjGA1Name, HObjGA2Name, HObjGA3Name, HObjGA4Name, HObjGA5Name, "Prozentsatz-1", "Prozentsatz-2",
                HObjKBezZus1, HObjKBezZus2, HObjKBezZus3, HObjKBezZus4, HObjKBezZus5, HObjKBezZus6, HObjKBezZus7}
            ' The percentages have no house total: their flats must add up to 100, or to 0 where
            ' the house does not use them (as SubEhtPruefenSummen checks).
            Dim HHaus() As Decimal = {HObjEhtAnz, HObjGarAnz, HObjQM, HObjNFl, HObjStpAnz,
                HObjGA1, HObjGA2, HObjGA3, HObjGA4, HObjGA5, 100, 100,
                HObjZus1, HObjZus2, HObjZus3, HObjZus4, HObjZus5, HObjZus6, HObjZus7}
            Dim HSumme(18) As Decimal
            ' These are flat numbers already summed. The first qualifying record wins, and later
            ' ones with the same HEhtNr1 are skipped even if their values differ.
            Dim HEhtNrGezaehlt As New List(Of Short)

            SubEht6Open()
            ' Int truncates the quotient, so a trailing partial record is ignored. A length of
            ' 2500 with a record length of 500 gives 5 records, and an empty file gives none.
            HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)
            For IndEhtAnf = 1 To HEhtSatzAnz
                HEhtSatzNr = IndEhtAnf
                SubEht6GetH()
                ' Records of another code or kind are skipped before the duplicate test, so they
                ' never claim a flat number.
                If HEhtSKZ <> "EHT61" Or HEhtEM <> HObjEM Then Continue For
                If HEhtNrGezaehlt.Contains(HEhtNr1) Then Continue For
                HEhtNrGezaehlt.Add(HEhtNr1)
                Dim HEht() As Decimal = {HEhtEhtAnz, HEhtGarAnz, HEhtQM, HEhtNFl, HEhtStpAnz,
                    HEhtGA1, HEhtGA2, HEhtGA3, HEhtGA4, HEhtGA5, HEhtProz1, HEhtProz2,
                    HEhtZus1, HEhtZus2, HEhtZus3, HEhtZus4, HEhtZus5, HEhtZus6, HEhtZus7}
                For Z1 = 0 To 18
                    HSumme(Z1) = HSumme(Z1) + HEht(Z1)
                Next
            Next
            FileClose(DNr6Eht)

40:
            ' The count is the number of distinct flats summed. Any kind other than "E" is
            ' labelled as tenants.
            LblEhtSuAbrUeb1.Text = "Verteilerschlüssel für das Haus Nr. " & H6ObjNr.ToString & Space(1) & Trim(HObjStr) &
                "  (" & HEhtNrGezaehlt.Count & IIf(HObjEM = "E", " Eigentümer-", " Mieter-") & "Wohnungen)"
            LstEhtSuAbrAnzeige.Items.Clear()
            ' VB.Left cuts or pads the name to 24 characters, and VB.Right keeps the last 16 or
            ' 20. The fixed-width Courier New font lines the columns up.
            LstEhtSuAbrAnzeige.Items.Add(VB.Left("Verteilerschlüssel" & Space(24), 24) & VB.Right(Space(16) & "Haus-Summe", 16) &
                VB.Right(Space(20) & "Summe Wohnungen", 20))
            For Z1 = 0 To 18
                ' A name left empty is stored as NUL characters.
                If Trim(Replace(HName(Z1), vbNullChar, "")) = "" Then Continue For
                ' The "  <>" mark flags a difference between house total and flat sum.
                ' Prozentsatz-1 summing to 0 gets no mark, but summing to 60 is marked, since 100
                ' differs.
                LstEhtSuAbrAnzeige.Items.Add(VB.Left(Trim(HName(Z1)) & Space(24), 24) & VB.Right(Space(16) & FunNumDru72(HHaus(Z1)), 16) &
                    VB.Right(Space(20) & FunNumDru72(HSumme(Z1)), 20) &
                    IIf(HHaus(Z1) <> HSumme(Z1) And Not ((Z1 = 10 Or Z1 = 11) And HSumme(Z1) = 0), "  <>", ""))
            Next

        Catch ex As Exception
            ' Err.Erl is the last numeric label passed (10, 20, 30 or 40), or 0 if none was
            ' reached.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' This also closes DNr6Obj or DNr6Eht if the failure came while one was open. End then
            ' stops the application, not only this form.
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuEhtSuAbrEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuEhtSuAbrEnde.Click
        ' Me.Close raises FormClosing, which re-enables the caller.
        FileClose()
        Me.Close()
    End Sub

    Private Sub H5PEhtSuAbr_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Escape reaches the form because KeyPreview is set in Load. Unlike the menu, this path
        ' closes the form without calling FileClose.
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' Enables the calling form again, as H5PObj1Anz and H5PEhtAnz do for theirs.
    ''' </summary>
    Private Sub H5PEhtSuAbr_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
120:    Try
            ' The caller must set HAufrufEhtSuAbr before showing this form. A value matching no
            ' case only shows a message, and no form is enabled again.
            Select Case HAufrufEhtSuAbr
                Case "Start"
                    Haus6Start.Enabled = True
                Case "Obj1"
                    H5PObj1.Enabled = True
                Case "Eht1"
                    H5PEht1.Enabled = True
                Case "VKto1"
                    H5PVKto1.Enabled = True
                Case "AnzSt"
                    H5PAnzSt.Enabled = True
                Case "Abr1"
                    H5PAbr1.Enabled = True
                Case "Abr4"
                    H5PAbr4.Enabled = True
                Case "WPla1"
                    H5PWPla1.Enabled = True
                Case "WPla3"
                    H5PWPla3.Enabled = True
                Case "WPla4"
                    H5PWPla4.Enabled = True
                Case Else
                    MsgBox("Fehler:falsche Vorgabe für H5PEhtSuAbr, Vorgabe = " & HAufrufEhtSuAbr, MsgBoxStyle.Critical, HProgBez)
            End Select
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
End Class
