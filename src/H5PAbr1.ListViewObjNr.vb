' Prepares a settlement for one house chosen in ListViewObjNr and wires up the surrounding
' controls. Selecting an item puts the house number into H6ObjNr and reads that house's object
' record. It then switches the menus between the E and M variants according to HObjEM and loads
' the accounts. Last, it fixes a twelve-month period and, for E, copies the reserve amounts into
' shared fields. Most other handlers recolour controls on enter and leave, or close all open files
' and this form before showing another form. In handlers wrapped in Try, an exception sets
' HSubFehlerText1, calls SubFehlermeldung, closes all files and ends the program.
Partial Friend Class H5PAbr1
    Inherits System.Windows.Forms.Form

    ' Selektierte Listviewitems (von LVItemObjNr).

    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged

        ' An empty list changes nothing. Otherwise each selection change first redraws the arrow
        ' marker and then processes the selected rows.
        Try
100:        If ListViewObjNr.Items.Count = 0 Then Exit Sub
            '== Listview kann eingeblendet sein und zugleich mit Pfeil ►.
            For Each LVItemObjNr In ListViewObjNr.Items
                ' Column 0 holds only the ► marker. Unselected rows are cleared, so only the
                ' selected rows show the arrow, even while the list is expanded.
                If Not LVItemObjNr.Selected Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next
            '== Selektierte Items.
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
120:            H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
130:            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    ' A number outside 1..999 stops processing before the object file is opened.
                    ' Text that is not a whole number in Short range makes CShort throw instead,
                    ' which goes to the Catch and ends the program.
                    MsgBox("Haus Nr. von 1 - 999 !", vbCritical, HProgBez) : Exit Sub
                End If
                ' The record is read while DNr6Obj is open, and the file is closed right after.
                ' With several selected rows, each is read in turn, so the last row decides
                ' H6ObjNr and the menu state.
                SubObj6Open() : SubObj6GetH() : FileClose(DNr6Obj)
140:            If HObjEM = "E" Then
                    ' E enables the single E output and the Vermo menu and uses the E wording for
                    ' the account menu. M mirrors this. A value that is neither E nor M leaves the
                    ' menus as they were.
                    MnuAusEinzE.Enabled = True
                    MnuAusEinzM.Enabled = False
                    MnuAusKonto.Text = HMnuAusKontoTextE
                    MnuAusVermo.Enabled = True
                End If
142:            If HObjEM = "M" Then
                    MnuAusEinzE.Enabled = False
                    MnuAusEinzM.Enabled = True
                    MnuAusKonto.Text = HMnuAusKontoTextM
                    MnuAusVermo.Enabled = False
                End If
            Next
            '== Konten für ausgewähltes Haus laden.
            SubVKtoTLaden()
            ' If the accounts could not be loaded, the routine stops here. The period, the
            ' reserves and the heading then keep their previous values.
            If HTVKtoGeladen = False Then
                MsgBox("Die Stammdaten für die " &
                       "HAUS6-Konten fehlen In diesem Haus !" & vbCrLf &
                       "Keine weitere Verarbeitung möglich !",
                        vbCritical, HProgBez) : Exit Sub
            End If

            ' The period starts one month after the date in HObjlNKAbr and ends eleven months
            ' after that start, covering twelve months. For example, 31.12.2022 gives 31.01.2023
            ' to 31.12.2023. DateAdd caps the day at month end, so 31.03 plus one month gives
            ' 30.04.
            HDateHilfTTMMJJJJ = DateAdd(DateInterval.Month, 1, CDate(HObjlNKAbr))
            DTPAbr1Von.Value = HDateHilfTTMMJJJJ
            ' The start follows from the stored date and cannot be edited. Only the end date stays
            ' changeable.
            DTPAbr1Von.Enabled = False
            HDateHilfTTMMJJJJ = DateAdd(DateInterval.Month, 11, HDateHilfTTMMJJJJ)
            DTPAbr1Bis.Value = HDateHilfTTMMJJJJ
            '== Rückstellungen aus Obj holen bei Eigentum
            If HObjEM = "E" Then
                ' Only for E are the four reserve amounts and their counterparts taken from the
                ' object fields. For any other value these shared fields keep what they held
                ' before.
                HAbr2RueckSu1 = HObjR1AltBetr : HRueckAuft1 = HObjR1AltVer
                HAbr2RueckSu2 = HObjR2AltBetr : HRueckAuft2 = HObjR2AltVer
                HAbr2RueckSu3 = HObjR3AltBetr : HRueckAuft3 = HObjR3AltVer
                HAbr2RueckSu4 = HObjR4AltBetr : HRueckAuft4 = HObjR4AltVer
            End If

            If HObjEM = "E" Then
                LblAbr1Oben1.Text = "Hausgeldabrechnung erstellen"
            Else
                ' The leading space and HTextBkOderNkVoll are joined with the fixed suffix to form
                ' the heading.
                LblAbr1Oben1.Text = Space(1) & HTextBkOderNkVoll &
                                    "kostenabrechnung erstellen"
            End If

        Catch ex As Exception
            ' The message text names the routine and SubFehlermeldung reports it. FileClose
            ' without arguments closes every file opened with FileOpen, and End terminates the
            ' whole application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                   ".ListViewObjNrSelected !" & vbCrLf &
                   "Fehlerzeile = " & Err.Erl
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    Private Sub RadioAbr1P_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr1P.CheckedChanged
        If RadioAbr1P.Checked = True Then
            ' HAbr1PE records the chosen variant for later steps. The P radio and its three labels
            ' get the enter colour while the E group is reset, so only one group appears
            ' highlighted.
            HAbr1PE = "P"
            RadioAbr1P.BackColor = Haus6Start.LblColorEnter.BackColor
            LblAbr1P1.BackColor = Haus6Start.LblColorEnter.BackColor
            LblAbr1P2.BackColor = Haus6Start.LblColorEnter.BackColor
            LblAbr1P3.BackColor = Haus6Start.LblColorEnter.BackColor
            RadioAbr1E.BackColor = Haus6Start.LblColorLeave.BackColor
            LblAbr1E1.BackColor = Haus6Start.LblColorLeave.BackColor
            LblAbr1E2.BackColor = Haus6Start.LblColorLeave.BackColor
            LblAbr1E3.BackColor = Haus6Start.LblColorLeave.BackColor
            LblAbr1E4.BackColor = Haus6Start.LblColorLeave.BackColor
            LblAbr1E5.BackColor = Haus6Start.LblColorLeave.BackColor
            LblAbr1E6.BackColor = Haus6Start.LblColorLeave.BackColor
        End If
    End Sub

    Private Sub RadioAbr1E_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr1E.CheckedChanged
        If RadioAbr1E.Checked = True Then
            ' Mirrors the P handler: the E radio and its six labels are highlighted and the P
            ' group is reset.
            HAbr1PE = "E"
            RadioAbr1E.BackColor = Haus6Start.LblColorEnter.BackColor
            LblAbr1E1.BackColor = Haus6Start.LblColorEnter.BackColor
            LblAbr1E2.BackColor = Haus6Start.LblColorEnter.BackColor
            LblAbr1E3.BackColor = Haus6Start.LblColorEnter.BackColor
            LblAbr1E4.BackColor = Haus6Start.LblColorEnter.BackColor
            LblAbr1E5.BackColor = Haus6Start.LblColorEnter.BackColor
            LblAbr1E6.BackColor = Haus6Start.LblColorEnter.BackColor
            RadioAbr1P.BackColor = Haus6Start.LblColorLeave.BackColor
            LblAbr1P1.BackColor = Haus6Start.LblColorLeave.BackColor
            LblAbr1P2.BackColor = Haus6Start.LblColorLeave.BackColor
            LblAbr1P3.BackColor = Haus6Start.LblColorLeave.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Appends the fixed instruction lines to HFehlText itself, so the shared text grows with each
    ''' call. The caller fills HFehlText beforehand.
    ''' </summary>
    Private Sub SubAbr1FehlerAusgabe()
        HFehlText = HFehlText & vbCrLf &
                    "Fehler berichtigen !" & vbCrLf &
                    "Programm neu starten !"
        MsgBox(HFehlText, vbCritical, HProgBez)
    End Sub

    Private Sub ButtonAbr1SichStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbr1SichStart.Click
        ' Every open file is closed before this form closes and the next form opens, so no file
        ' handle carries over between forms. The other form switches in this class follow the same
        ' order.
        FileClose()
        Me.Close() : H5PSich1.Show()
    End Sub

    Private Sub MnuAusEinzE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusEinzE.Click
        FileClose()
        Me.Close() : H5PEinzE.Show()
    End Sub

    Private Sub MnuAbrWPla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAbrWPla.Click
        FileClose()
        Me.Close() : H5PWPla1.Show()
    End Sub

    Private Sub ButtonAbr1Vor_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAbr1Vor.MouseEnter
        ' Hover colours are read from labels on Haus6Start, so a colour change made there also
        ' applies here.
        ButtonAbr1Vor.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonAbr1Vor_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAbr1Vor.MouseLeave
        ButtonAbr1Vor.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonAbr1SichStart_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAbr1SichStart.MouseEnter
        ButtonAbr1SichStart.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonAbr1SichStart_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAbr1SichStart.MouseLeave
        ButtonAbr1SichStart.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblAbr1BisHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblAbr1BisHilfe.MouseEnter
        LblAbr1BisHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblAbr1VonHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblAbr1VonHilfe.MouseEnter
        LblAbr1VonHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblAbr1BisHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblAbr1BisHilfe.MouseLeave
        LblAbr1BisHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblAbr1VonHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblAbr1VonHilfe.MouseLeave
        LblAbr1VonHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioAbr1E_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr1E.MouseEnter
        RadioAbr1E.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr1E_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr1E.MouseLeave
        RadioAbr1E.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioAbr1P_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr1P.MouseEnter
        RadioAbr1P.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr1P_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr1P.MouseLeave
        RadioAbr1P.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
34:
        Try
            ' Haus6Start applies the new background first, and this form then copies it so both
            ' forms match.
            Haus6Start.SubBsBackColor()
            Me.BackColor = Haus6Start.BackColor

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                   ".MnuAnsichtBsBackColor !" & vbCrLf &
                   "Fehlerzeile = " & Err.Erl
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        Try
40:
            Try
                Haus6Start.SubBsSchriftMenus()
                ' Once SubBsSchriftMenus has run, both menu strips take the font held by
                ' Haus6Start.LblBsFontMenus.
                MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
                MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font

            Catch ex As Exception
                HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                       ".MnuAnsichtBsFontMenus !" & vbCrLf &
                       "Fehlerzeile = " & Err.Erl
                SubFehlermeldung() : FileClose() : End
            End Try

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                   ".MnuAnsichtBsFontMenus !" & vbCrLf &
                   "Fehlerzeile = " & Err.Erl
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        Try
            Haus6Start.SubBsSchriftFelder()
            ' SubBsFelderAkt runs only after Haus6Start has updated the field font, so this form's
            ' fields are refreshed with the new setting.
            SubBsFelderAkt()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontFelder !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    Private Sub MnuAnzStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        ' The current house number and the caller tag Abr1 pass through shared fields. This form
        ' is disabled while the display form is open, and nothing here enables it again.
        HUebergabeObjNr = H6ObjNr : HAufrufObj1Anz = "Abr1"
        Me.Enabled = False : H5PObj1Anz.Show()
    End Sub

    Private Sub MnuAnzEhtSuAbr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzEhtSuAbr.Click
112:
        Try
            ' The same hand-over as for the object display: the house number and the caller tag go
            ' through shared fields before this form is disabled.
            HUebergabeObjNr = H6ObjNr
133:        HAufrufEhtSuAbr = "Abr1"
            H5PEhtSuAbr.Show() : Me.Enabled = False
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtSuAbr !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave
55:
        Try
            ' Leaving the list always collapses it to the small height. The first selected row is
            ' then scrolled into view, so the chosen house stays visible in the short list.
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            If ListViewObjNr.SelectedItems.Count > 0 Then
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                If HListViewObjNrIndex >= 0 Then ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
            End If
            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Leave !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub MnuAus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAus.Click
111:
        Try
            ' Checks the list on Haus6Start, not this form's list. With no house stored, a message
            ' points to where houses are entered and the menu does nothing further.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                       "Nur Aufruf" & vbCrLf &
                       ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf &
                       ">Häuser bearbeiten<" & vbCrLf &
                       ">Haus erfassen< " & vbCrLf &
                       "möglich !", vbCritical, HProgBez) : Exit Sub
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAus !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click
22:
        Try
            '== ListView einblenden und Pfeil.
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
                If ListViewObjNr.SelectedIndices.Count > 0 Then
                    HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                    If HListViewObjNrIndex >= 0 Then ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
                ListViewObjNr.BringToFront()
            Else
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()
                End If
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' Orders ListViewItems by the text of column HSortSpalte, read at each comparison, so changing
    ''' HSortSpalte changes the order at the next sort. The comparison is textual, so "10" sorts
    ''' before "9".
    ''' </summary>
    Friend Class CompareByColumnA
        Implements System.Collections.IComparer
        Public Overloads Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
22:
            Try
                ' A column index beyond an item's subitems throws, which ends the program through
                ' the error path.
                Compare = String.Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text,
                                     CType(y, ListViewItem).SubItems(HSortSpalte).Text)
            Catch ex As Exception
                HSubFehlerText1 = "Fehler in der Routine H5PAbr1.Sortierung Function Compare() !" & vbCrLf &
                                  "Fehlerzeile = " & Err.Erl
                SubFehlermeldung() : FileClose() : End
            End Try
        End Function
    End Class

    Private Sub MnuAusVermo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click
        FileClose()
        Me.Close() : H5PVermo.Show()
    End Sub

    Private Sub DTPAbr1Bis_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPAbr1Bis.Enter
        DTPAbr1Bis.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub DTPAbr1Bis_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPAbr1Bis.Leave
        DTPAbr1Bis.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchAltDatLoe.Click
        ' Switches to the old-data deletion form, closing all files first as in the other form
        ' switches.
        FileClose()
        Me.Close() : H5PAltDatLoe.Show()
    End Sub

End Class
