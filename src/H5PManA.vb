' Lists the sales accounts of processing type 27, gives the form's controls one shared font, and
' shows or hides an edit panel for the selected dwelling with its share and input-tax amounts.
' SubListViewVKtoNrFuellen builds ListViewVKtoNr from the loaded account tables.
' SubManAEingabeFelderFuellen reads the account number from LVItemVKtoNr, loads each selected
' dwelling record, lays out the panel through SubManAEingabefelderAufbau and shows HManABruBetr
' and HManAVStBetr. SubManAEingabefelderLoeschen hides the panel again, and SubManAGrundst zeroes
' the amounts. Every method except SubManAGrundst reports errors through SubFehlermeldung, closes
' open files and ends the program.
Partial Class H5PManA
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblManAUeb3 As System.Windows.Forms.Label
    Friend WithEvents LblManAWoh As System.Windows.Forms.Label
    Friend WithEvents LblManAWohAnzeige As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Filling leaves this at the last row it added, and SubManAEingabeFelderFuellen reads the
    ''' account number from its SubItems(1), so it must not be Nothing when that method runs.
    ''' </summary>
    Private LVItemVKtoNr As ListViewItem
    ''' <summary>
    ''' Reused as the loop variable of both For Each loops in SubManAEingabeFelderFuellen.
    ''' </summary>
    Private LVItemEhtNr As ListViewItem
    ''' <summary>
    ''' Vertical offset added to ListViewEhtNr.Top to place the top row of the edit panel.
    ''' </summary>
    Private MouseHoeheY As Integer

    ''' <summary>
    ''' Shown in TxtManAEhtAnteil and TxtManAEhtVStBetr by SubManAEingabeFelderFuellen;
    ''' SubManAGrundst sets all three of these fields to zero.
    ''' </summary>
    Private HManABruBetr As Decimal
    Private HManAVStBetr As Decimal
    Private HManAVStProz As Decimal

    Private Sub SubListViewVKtoNrFuellen()
        ' *** die Verkaufskonto-Nummern auf dem Formular im Listview anzeigen
        Try
140:
            ListViewVKtoNr.Columns.Clear()
            ' The first, headerless column stays empty in each account row.
            ListViewVKtoNr.Columns.Add((Nothing), HW18)
            ListViewVKtoNr.Columns.Add("Nr.", HW45, HorizontalAlignment.Right)
            ListViewVKtoNr.Columns.Add("Kurzbezeichnung", HW140, HorizontalAlignment.Left)
            ListViewVKtoNr.Columns.Add("Verarbeitungsart", HW240, HorizontalAlignment.Left)
            ListViewVKtoNr.Columns.Add("MwSt. %", HW75, HorizontalAlignment.Right)
            ' These five zero-width columns hold the hidden sort-key strings that each row gets
            ' after its four visible values.
            ListViewVKtoNr.Columns.Add((Nothing), 0)
            ListViewVKtoNr.Columns.Add((Nothing), 0)
            ListViewVKtoNr.Columns.Add((Nothing), 0)
            ListViewVKtoNr.Columns.Add((Nothing), 0)
            ListViewVKtoNr.Columns.Add((Nothing), 0)
            SubVKtoTLaden()
            ' This check comes before Items.Clear, so on failure any rows from an earlier fill
            ' stay in the list.
            If HTVKtoGeladen = False Then
                MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbNewLine &
                       "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            ListViewVKtoNr.Items.Clear()
            ' The sorter is removed before adding so that rows go in in index order; assigning a
            ' new sorter below sorts the whole list once.
            ListViewVKtoNr.ListViewItemSorter = Nothing
            ' Only indices 1 to 99 whose TVKto51 flag is True and whose processing type is 27 get
            ' a row.
            For IndVKtoAnf = 1 To 99
                If TVKto51(IndVKtoAnf) = True Then
                    HVKtoVer = TVKtoVer(IndVKtoAnf)
                    If HVKtoVer = 27 Then
                        LVItemVKtoNr = ListViewVKtoNr.Items.Add(CStr(Nothing))
                        HFunAnz1 = IndVKtoAnf : LVItemVKtoNr.SubItems.Add(FunAnz3N(HFunAnz1))
                        LVItemVKtoNr.SubItems.Add(TVKtoKurz(IndVKtoAnf))
                        HVKtoVer = TVKtoVer(IndVKtoAnf) : LVItemVKtoNr.SubItems.Add(TVerText(HVKtoVer))
                        HNumD = TVKtoMwStProz(IndVKtoAnf) : LVItemVKtoNr.SubItems.Add(FunNumDru22(HNumD))
                        ' For index 5 the key is 95 and for index 40 it is 60, so sorting this key
                        ' ascending orders accounts by descending number.
                        HFunAnz1 = 100 - IndVKtoAnf : LVItemVKtoNr.SubItems.Add(FunAnz3N(HFunAnz1))
                        HSortAlphaFeldAbVorgabe = TVKtoKurz(IndVKtoAnf) : SubSortAlphaFeldAb()
                        LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                        HSortAlphaFeldAbVorgabe = TVerText(HVKtoVer) : SubSortAlphaFeldAb()
                        LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                        HSortBetrAuf = TVKtoMwStProz(IndVKtoAnf) : SubSortBetrAuf(HSortBetrAuf)
                        LVItemVKtoNr.SubItems.Add(HSortBetrAusgabeStr)
                        HSortBetrAb = TVKtoMwStProz(IndVKtoAnf) : SubSortBetrAb(HSortBetrAb)
                        LVItemVKtoNr.SubItems.Add(HSortBetrAusgabeStr)
                    End If
                End If
            Next IndVKtoAnf
            ' HSortSpalte is set before the comparer is assigned, because the assignment sorts at
            ' once on column 1, and the header gets the ascending arrow.
            HSortSpalte = 1
            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
            ListViewVKtoNr.Columns(1).Text = ListViewVKtoNr.Columns(1).Text & HPfeilSortAuf
120:
            ' Removes the arrow from every header from column 2 on, so only column 1 shows it.
            For Z1 = 2 To ListViewVKtoNr.Columns.Count - 1
                HText1 = ListViewVKtoNr.Columns(Z1).Text
                If Microsoft.VisualBasic.Right$(HText1, 1) = HPfeilSortAuf Then
                    HText1 = Microsoft.VisualBasic.Left$(HText1, Len(HText1) - 1)
                    ListViewVKtoNr.Columns(Z1).Text = HText1
                End If
            Next Z1
            Cursor = Cursors.Default
        Catch ex As Exception
            ' Err.Erl gives the last numbered label passed (140 or 120 here), showing which
            ' section failed; FileClose with no argument closes all open files and End stops the
            ' program.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewVKtoNrFuellen !" & vbNewLine &
                                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub SubBsFelderAkt()
        ' *** die Oberflächen-Felder den eingestellten Beispiel-Daten anpassen
55:
        Try
            ' Every listed control takes the font of the sample label on Haus6Start, so a font
            ' change there shows here after this runs.
            LblManAUeb1.Font = Haus6Start.LblBsFontFelder.Font
            ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
            ListViewVKtoNr.Font = Haus6Start.LblBsFontFelder.Font
            LblManAVon.Font = Haus6Start.LblBsFontFelder.Font
            DTPManAVon.Font = Haus6Start.LblBsFontFelder.Font
            LblManABis.Font = Haus6Start.LblBsFontFelder.Font
            DTPManABis.Font = Haus6Start.LblBsFontFelder.Font
            ButtonManAAnzNeu.Font = Haus6Start.LblBsFontFelder.Font
            LblManASu.Font = Haus6Start.LblBsFontFelder.Font
            LblManABereits.Font = Haus6Start.LblBsFontFelder.Font
            LblManARest.Font = Haus6Start.LblBsFontFelder.Font
            LblManAUeb2.Font = Haus6Start.LblBsFontFelder.Font
            ListViewEhtNr.Font = Haus6Start.LblBsFontFelder.Font
            LblManAUeb3.Font = Haus6Start.LblBsFontFelder.Font
            LblManAUeb3.Font = Haus6Start.LblBsFontFelder.Font
            LblManAWoh.Font = Haus6Start.LblBsFontFelder.Font
            LblManAWohAnzeige.Font = Haus6Start.LblBsFontFelder.Font
            LblManAAlphaCode.Font = Haus6Start.LblBsFontFelder.Font
            LblManAAlphaCodeAnzeige.Font = Haus6Start.LblBsFontFelder.Font
            LblManAAnteil.Font = Haus6Start.LblBsFontFelder.Font
            TxtManAEhtAnteil.Font = Haus6Start.LblBsFontFelder.Font
            LblManAVStBetr.Font = Haus6Start.LblBsFontFelder.Font
            TxtManAEhtVStBetr.Font = Haus6Start.LblBsFontFelder.Font
            ButtonManASp.Font = Haus6Start.LblBsFontFelder.Font
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubBsFelderAkt() !" & vbNewLine &
                                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub SubManAEingabefelderLoeschen()
        ' *** die Eingabefelder löschen
150:
        Try
            ' Hides every panel control that SubManAEingabefelderAufbau shows and zeroes ZKeyPress
            ' just as that method does.
            LblManAWoh.Visible = False
            LblManAWohAnzeige.Visible = False
            LblManAAlphaCode.Visible = False
            LblManAAlphaCodeAnzeige.Visible = False
            LblManAAnteil.Visible = False
            LblManAVStBetr.Visible = False
            TxtManAEhtAnteil.Visible = False
            TxtManAEhtVStBetr.Visible = False
            ButtonManASp.Visible = False
            LblManASpHilfe.Visible = False
            ZKeyPress = 0
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubManAEingabefelderLoeschen !" & vbNewLine &
                                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub SubManAEingabeFelderFuellen()
        ' *** die Eingabefelder gemäß den übergebenen Daten bzw. den Hausdaten füllen
90:
        Try
100:
            ' With no dwellings nothing is marked and the panel is left as it was.
            If ListViewEhtNr.Items.Count = 0 Then
                MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbNewLine &
                       "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            ' The selected rows get a right arrow in the first column, all others an empty first
            ' column.
            For Each LVItemEhtNr In ListViewEhtNr.Items
                If LVItemEhtNr.Selected = False Then
                    LVItemEhtNr.SubItems(0).Text = Nothing
                Else
                    LVItemEhtNr.SubItems(0).Text = ChrW(&H25BA)     ' schwarzer Pfeil nach rechts
                End If
            Next LVItemEhtNr
            ' Account numbers outside 1 to 99, the index range used when filling, leave the panel
            ' unchanged.
            HVKtoNr = LVItemVKtoNr.SubItems(1).Text
            If HVKtoNr < 1 Or HVKtoNr > 99 Then Exit Sub
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                ' The last column of the dwelling list holds the record number; a non-numeric
                ' value sets HEhtSatzNr to 0, hides the panel and stops.
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(HText1) = False Then
                    HEhtSatzNr = 0 : SubManAEingabefelderLoeschen()
                    Exit Sub
                Else
                    HEhtSatzNr = HText1
                End If
                ' The dwelling file is opened, the record read and file DNr6Eht closed again on
                ' each pass, before the panel is built and the account is looked up.
                SubEht6Open()
                SubEht6GetH()
                FileClose(DNr6Eht)
                SubManAEingabefelderAufbau()
                SubManAEhtVKtoNrSuchen()
                ' The dwelling shows as its two number parts joined by a slash.
                LblManAWohAnzeige.Text = HEhtNr1 & "/" & HEhtNr2
                LblManAAlphaCodeAnzeige.Text = Trim(HEhtAlphaCode)
                ' With several rows selected each pass overwrites the panel, so the values of the
                ' last selected row remain.
                HNumD = HManABruBetr : TxtManAEhtAnteil.Text = FunNumDru72(HNumD)
                HNumD = HManAVStBetr : TxtManAEhtVStBetr.Text = FunNumDru72(HNumD)
            Next LVItemEhtNr
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubManAEingabeFelderFuellen" & vbNewLine &
                                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub SubManAEingabefelderAufbau()
        ' *** die Einfabefelder aufbauen und füllen
150:
        Try
            LblManAWoh.Visible = True
            LblManAWoh.Left = LblManAUeb3.Left
            ' The captions form one row starting at ListViewEhtNr.Top plus MouseHoeheY, each
            ' placed right of the one before; the value fields sit one caption height lower.
            LblManAWoh.Top = ListViewEhtNr.Top + MouseHoeheY
            LblManAWoh.Height = LblManAVon.Height
            LblManAWoh.Width = HW57
            LblManAWoh.Text = "Woh."

            LblManAWohAnzeige.Visible = True
            LblManAWohAnzeige.Left = LblManAWoh.Left
            LblManAWohAnzeige.Top = LblManAWoh.Top + LblManAWoh.Height
            LblManAWohAnzeige.Height = LblManAWoh.Height
            LblManAWohAnzeige.Width = LblManAWoh.Width

            LblManAAlphaCode.Visible = True
            LblManAAlphaCode.Left = LblManAWoh.Left + LblManAWoh.Width
            LblManAAlphaCode.Top = LblManAWoh.Top
            LblManAAlphaCode.Height = LblManAWoh.Height
            LblManAAlphaCode.Width = HW126
            LblManAAlphaCode.Text = "Alpha-Code"

            LblManAAlphaCodeAnzeige.Visible = True
            LblManAAlphaCodeAnzeige.Left = LblManAAlphaCode.Left
            LblManAAlphaCodeAnzeige.Top = LblManAAlphaCode.Top + LblManAAlphaCode.Height
            LblManAAlphaCodeAnzeige.Height = LblManAAlphaCode.Height
            LblManAAlphaCodeAnzeige.Width = LblManAAlphaCode.Width

            LblManAAnteil.Visible = True
            LblManAAnteil.Left = LblManAAlphaCode.Left + LblManAAlphaCode.Width
            LblManAAnteil.Top = LblManAAlphaCode.Top
            LblManAAnteil.Height = LblManAVon.Height
            LblManAAnteil.Width = HW126
            LblManAAnteil.Text = "Anteil EUR"

            TxtManAEhtAnteil.Visible = True
            TxtManAEhtAnteil.Left = LblManAAnteil.Left
            TxtManAEhtAnteil.Top = LblManAAnteil.Top + LblManAAnteil.Height
            TxtManAEhtAnteil.Height = LblManAAnteil.Height
            TxtManAEhtAnteil.Width = LblManAAnteil.Width

            LblManAVStBetr.Visible = True
            LblManAVStBetr.Left = LblManAAnteil.Left + LblManAAnteil.Width
            LblManAVStBetr.Top = LblManAAnteil.Top
            LblManAVStBetr.Height = LblManAAnteil.Height
            ' This caption is HW6 narrower than HW111, and its value box below takes the same
            ' width.
            LblManAVStBetr.Width = HW111 - HW6
            LblManAVStBetr.Text = "Vorsteuer EUR"

            TxtManAEhtVStBetr.Visible = True
            TxtManAEhtVStBetr.Left = LblManAVStBetr.Left
            TxtManAEhtVStBetr.Top = TxtManAEhtAnteil.Top
            TxtManAEhtVStBetr.Height = LblManAAnteil.Height
            TxtManAEhtVStBetr.Width = LblManAVStBetr.Width

            ButtonManASp.Visible = True
            ButtonManASp.Left = LblManAWohAnzeige.Left
            ButtonManASp.Top = LblManAAlphaCodeAnzeige.Top + LblManAAlphaCodeAnzeige.Height
            ButtonManASp.Height = HH30
            ' The button sits below the dwelling and alpha-code displays and spans their combined
            ' width.
            ButtonManASp.Width = LblManAWohAnzeige.Width + LblManAAlphaCodeAnzeige.Width
            ButtonManASp.BackColor = Haus6Start.LblColorLeave.BackColor

            LblManASpHilfe.Visible = True
            ' The help label covers the rightmost HW18 of the button at the same height.
            LblManASpHilfe.Left = ButtonManASp.Left + ButtonManASp.Width - HW18
            LblManASpHilfe.Top = ButtonManASp.Top
            LblManASpHilfe.Height = ButtonManASp.Height
            LblManASpHilfe.Width = HW18

            ZKeyPress = 0
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubManAEingabefelderAufbau !" & vbNewLine &
                                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other methods this one has no error handler, so an exception goes to its caller.
    ''' </summary>
    Private Sub SubManAGrundst()

        ' *** Mandant A Zeilen vorbereiten
        LblManASu.Text = Nothing    ' Überschrift Buchungsbeträge
        LblManABereits.Text = Nothing    ' Beträge bereits zugeordnet
        LblManARest.Text = Nothing    ' Beträge zur Zuordnung
        HManABruBetr = 0
        HManAVStBetr = 0            ' Vorsteuer-Betrag gem. Verrechnungsbasis / Vor- / Nachsteuer-Behandlung
        HManAVStProz = 0
        ' The boxes show zero in the same FunNumDru72 format used when they are filled.
        HNumD = 0 : TxtManAEhtAnteil.Text = FunNumDru72(HNumD)
        HNumD = 0 : TxtManAEhtVStBetr.Text = FunNumDru72(HNumD)

        Cursor = Cursors.Default

    End Sub
End Class
