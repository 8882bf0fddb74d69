' Records a deposit entry for a flat and handles the H5PBuLoe form's list views, menus, print
' button and help labels. SubBuLoeLoeKautionen finds the flat in ListViewEhtNr whose sort key
' matches HZalEhtNr1/HZalEhtNr2, reads its record from 6Eht.dat using the record number in the
' last column, writes HZalDat, HZalKaut and HZalBk into one of ten deposit slots and saves the
' record back. Selecting a bank in ListViewBanken sets HBK and, in single-bank mode, rebuilds the
' booking display. The menu handlers fill shared fields (HUebergabeBk, HEhtSatzNr,
' HUebergabeObjNr) and a caller tag, disable this form and show another form. Data moves between
' routines through these module-level fields, so each must be assigned before the routine that
' reads it runs, and every Try block here that fails reports the error, closes all files and ends
' the program.
Imports System.IO.Directory

Partial Friend Class H5PBuLoe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects HZalEhtNr1, HZalEhtNr2, HZalDat, HZalKaut and HZalBk to be set by the caller. The
    ''' loop does not leave after the first match, so every row of ListViewEhtNr whose key matches
    ''' gets its own read–update–write cycle.
    ''' </summary>
    Private Sub SubBuLoeLoeKautionen()
        '     *************************************************
        '*** neue Kautionswerte werden im Haus/Konten/Wohnungen (oder Formular) eingegeben.
        '*** ansonsten wäre erst der Neueintrag zu löschen oder eine Änderungsroutine 
        '*** für einzelne Kautionsposten notwendig
        '*** HZalEhtNr1 und HZalEhtNr2 sind die Sortierfelder, 
        '*** Denn HEhtNr böde auch eine andere, willkuerliche Wohnung
        '     *************************************************
        Try

            ' The two sort numbers are copied into HFunAnz1/HFunAnz2 and combined by FunAnzEhtNr12
            ' into one value, which is then compared as text against column 1 of each
            ' ListViewEhtNr row.
            HFunAnz1 = HZalEhtNr1
            HFunAnz2 = HZalEhtNr2
            HZwZalEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

            '*** Suchen der Position in ListViewEhtNr
120:
            For ZEht1 = 0 To ListViewEhtNr.Items.Count - 1
170:
                LVItemEhtNr = ListViewEhtNr.Items(ZEht1)
                ' Column 1 of ListViewEhtNr carries the combined sort key; rows whose text differs
                ' from it are skipped without any file access.
                HZwLVItemEhtNr12 = LVItemEhtNr.SubItems(1).Text
                If HZwZalEhtNr12SortAuf = HZwLVItemEhtNr12 Then

                    '*** Daten aus Ehtstamm 6Eht holen
                    HText3 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                    ' The last column must hold a numeric record number; otherwise the routine
                    ' stops before 6Eht.dat is opened, so no record is touched.
                    If Not IsNumeric(HText3) Then
                        MsgBox("interner Fehler in SubBuLoeLoeKautionen, EhtSatzNr ist falsch ", MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                    ' The record number goes into the shared field HEhtSatzNr before the open/get
                    ' pair below runs.
                    HEhtSatzNr = HText3
                    SubEht6Open()                                   'Open 6Eht.dat
                    SubEht6GetH()                                   'Get 6Eht.dat
                    ' The file is closed right after the read and opened again later for the
                    ' write, so no handle stays open while the deposit slot is chosen.
                    FileClose(DNr6Eht)                              'Close 6Eht.dat
                    ' After the read, the record's type code must be "EHT61"; any other value ends
                    ' the routine without writing, protecting records of another layout.
                    If HEhtSKZ <> "EHT61" Then
                        MsgBox("interner Fehler in SubBuLoeLoeKautionen, EHTSKZ ist falsch ", MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If

200:
                    '*** Kautionen 
                    Dim KautPos As Int16 = 0
                    ' Each of the ten checks overwrites KautPos, so the highest-numbered slot
                    ' whose flag is "0" wins. Example: slots 3 and 7 free, all others "1", gives
                    ' KautPos = 7. If no flag is "0", KautPos stays 0.
                    If HEhtKautAlt01KZ = "0" Then KautPos = 1
                    If HEhtKautAlt02KZ = "0" Then KautPos = 2
                    If HEhtKautAlt03KZ = "0" Then KautPos = 3
                    If HEhtKautAlt04KZ = "0" Then KautPos = 4
                    If HEhtKautAlt05KZ = "0" Then KautPos = 5
                    If HEhtKautAlt06KZ = "0" Then KautPos = 6
                    If HEhtKautAlt07KZ = "0" Then KautPos = 7
                    If HEhtKautAlt08KZ = "0" Then KautPos = 8
                    If HEhtKautAlt09KZ = "0" Then KautPos = 9
                    If HEhtKautAlt10KZ = "0" Then KautPos = 10
                    ' KautPos = 0 matches no Case, so no slot changes, yet the unchanged record is
                    ' still written back below.
                    Select Case KautPos
                        Case 1
                            ' Setting the flag to "1" marks the slot as used, so a later call no
                            ' longer counts it as free and picks another slot.
                            HEhtKautAlt01KZ = "1"
                            HEhtKautAlt01Dat = HZalDat
                            HEhtKautAlt01Betr = HZalKaut
                            HEhtKautAlt01Bank = HZalBk
                        Case 2
                            HEhtKautAlt02KZ = "1"
                            HEhtKautAlt02Dat = HZalDat
                            HEhtKautAlt02Betr = HZalKaut
                            HEhtKautAlt02Bank = HZalBk
                        Case 3
                            HEhtKautAlt03KZ = "1"
                            HEhtKautAlt03Dat = HZalDat
                            HEhtKautAlt03Betr = HZalKaut
                            HEhtKautAlt03Bank = HZalBk
                        Case 4
                            HEhtKautAlt04KZ = "1"
                            HEhtKautAlt04Dat = HZalDat
                            HEhtKautAlt04Betr = HZalKaut
                            HEhtKautAlt04Bank = HZalBk
                        Case 5
                            HEhtKautAlt05KZ = "1"
                            HEhtKautAlt05Dat = HZalDat
                            HEhtKautAlt05Betr = HZalKaut
                            HEhtKautAlt05Bank = HZalBk
                        Case 6
                            HEhtKautAlt06KZ = "1"
                            HEhtKautAlt06Dat = HZalDat
                            HEhtKautAlt06Betr = HZalKaut
                            HEhtKautAlt06Bank = HZalBk
                        Case 7
                            HEhtKautAlt07KZ = "1"
                            HEhtKautAlt07Dat = HZalDat
                            HEhtKautAlt07Betr = HZalKaut
                            HEhtKautAlt07Bank = HZalBk
                        Case 8
                            HEhtKautAlt08KZ = "1"
                            HEhtKautAlt08Dat = HZalDat
                            HEhtKautAlt08Betr = HZalKaut
                            HEhtKautAlt08Bank = HZalBk
                        Case 9
                            HEhtKautAlt09KZ = "1"
                            HEhtKautAlt09Dat = HZalDat
                            HEhtKautAlt09Betr = HZalKaut
                            HEhtKautAlt09Bank = HZalBk
                        Case 10
                            HEhtKautAlt10KZ = "1"
                            HEhtKautAlt10Dat = HZalDat
                            HEhtKautAlt10Betr = HZalKaut
                            HEhtKautAlt10Bank = HZalBk
                    End Select
                    '*** Zifferndaten relevate Daten gefüllt, jetzt 6Eht.dat schreiben
                    SubEht6Open()                                   'Open 6Eht.dat
                    ' The modified fields are written back under the same HEhtSatzNr that was
                    ' read, replacing the record in place.
                    SubEht6PutH()                                   'Put 6Eht.dat
                    FileClose(DNr6Eht)                              'Close 6Eht.dat

                End If
            Next

            ' Resets the mouse cursor to the default pointer once all matching rows are handled.
            Cursor = Cursors.Default

        Catch ex As Exception
            ' Err.Erl returns the last numeric label passed (120, 170 or 200 here), which tells
            ' which block was running when the error occurred.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBuLoeLoeKautionen !" & Chr(13) & Chr(10) &
                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened with FileOpen, and End then
            ' stops the whole application immediately.
            FileClose()
            End
        End Try
    End Sub


    ''' <summary>
    ''' Marks the selected banks with an arrow and passes the bank number through HBK to the booking
    ''' display.
    ''' </summary>
    Private Sub ListViewBanken_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewBanken.SelectedIndexChanged

        Try
            ' An empty list or a change that leaves no row selected returns before any marker is
            ' changed.
            If ListViewBanken.Items.Count = 0 Then Exit Sub

15:
            '*** Pfeil inn ListViewBanken anzeigen
            If (ListViewBanken.SelectedItems.Count = 0) Then
                '*** wenn nach Aufruf kein Bankkonto angeklickt, keine Buchungsanzeige in Listview
                Exit Sub
            End If
            ' Column 0 serves only as a marker: unselected rows are cleared and selected rows get
            ' "►", so only selected rows carry the arrow.
            For Each LVItemBanken In ListViewBanken.Items
                If LVItemBanken.Selected = False Then
                    LVItemBanken.SubItems(0).Text = Nothing
                Else
                    LVItemBanken.SubItems(0).Text = "►"
                End If
            Next

450:
            ' With several banks selected, HBK ends up holding the last one, while the display is
            ' rebuilt once for each selected bank in turn.
            For Each LVItemBanken In ListViewBanken.SelectedItems
                HText1 = LVItemBanken.SubItems(1).Text
                ' A non-numeric bank number ends the handler, so selected banks after it are not
                ' processed.
                If Not IsNumeric(HText1) Then
                    MsgBox(" Bank-Nr. falsch ! " & Chr(13) & Chr(10) &
                           "Keine Anzeige für diese Bank möglich !",
                           MsgBoxStyle.Question, HProgBez)
                    Exit Sub
                End If
                HBK = HText1

                ' The display is rebuilt only in single-bank mode; in the other modes HBK is still
                ' updated but nothing is redrawn.
                If RadioEineBank.Checked = True Then SubListViewAnzeigeAufbauStart()

            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewBanken.SelectedIndex !" & Chr(13) & Chr(10) &
                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewEhtNr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewEhtNr.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' A changed date limit clears the displayed bookings and their count, so the list never shows
    ''' entries from the previous date range.
    ''' </summary>
    Private Sub DTPAlleSollBis_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPAlleSollBis.TextChanged
        '*** im Datenbereich Datum geändert, 
        ' *** vorhandenes ListView löschen und evtl. Set löschen
        ListViewAnzeige.Items.Clear()
        LblBuLoeAnzahl.Text = Nothing
    End Sub

    ''' <summary>
    ''' Same reset as for the end date, triggered by a change of the start date.
    ''' </summary>
    Private Sub DTPAlleSollVon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPAlleSollVon.TextChanged
        '*** im Datenbereich Datum geändert, 
        ' *** vorhandenes ListView löschen und evtl. Set löschen
        ListViewAnzeige.Items.Clear()
        LblBuLoeAnzahl.Text = Nothing
    End Sub


    ''' <summary>
    ''' Builds the help text line by line with CR/LF separators and shows it as a popup.
    ''' </summary>
    Private Sub LblListViewAnzeigeHilfe_Click(sender As Object, e As EventArgs) Handles LblListViewAnzeigeHilfe.Click
        Hilfe =
        "Zum Löschen werden die Buchungen markiert, d.h. farbig unterlegt."
        Hilfe = Hilfe & Chr(13) & Chr(10) &
        "Sie können auch mehrere Buchungen markieren."
        Hilfe = Hilfe & Chr(13) & Chr(10) &
        "Die Liste kann nach allen Spalten sortiert werden."
        ' The point (500, 20) is relative to ListViewAnzeige and is converted to screen
        ' coordinates, so the popup follows the list wherever the form is moved.
        Help.ShowPopup(Me, Hilfe, ListViewAnzeige.PointToScreen(New Point(500, 20)))
    End Sub
    Private Sub LblEineBankHilfe_Click(sender As Object, e As EventArgs) Handles LblEineBankHilfe.Click
        Hilfe =
        "Für die Anzeige markieren Sie die Bank."
        Hilfe = Hilfe & Chr(13) & Chr(10) &
        "Zum Löschen werden die Buchungen markiert, d.h. farbig unterlegt."
        Hilfe = Hilfe & Chr(13) & Chr(10) &
        "Der aktuelle Kontostand des Bankkontos wird damit verändert."
        ' The popup is anchored 100/20 pixels inside the delete button of the single-bank area.
        Help.ShowPopup(Me, Hilfe, ButtonEineBankLoe.PointToScreen(New Point(100, 20)))
    End Sub

    ''' <summary>
    ''' Highlights the button and its radio button together. Both colours come from labels on
    ''' Haus6Start, so every form uses the same hover colours.
    ''' </summary>
    Private Sub ButtonAlleSollAnzNeu_MouseEnter(sender As Object, e As EventArgs) Handles ButtonAlleSollAnzNeu.MouseEnter
        ButtonAlleSollAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
        RadioAlleSoll.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonAlleSollAnzNeu_MouseLeave(sender As Object, e As EventArgs) Handles ButtonAlleSollAnzNeu.MouseLeave
        ButtonAlleSollAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
        RadioAlleSoll.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblAlleBankenHilfe_Click(sender As Object, e As EventArgs) Handles LblAlleBankenHilfe.Click
        Hilfe =
        "Hier sehen Sie alle Zahlungen aller Bankkonten."
        Hilfe = Hilfe & Chr(13) & Chr(10) &
        "Zum Löschen werden die Buchungen markiert, d.h. farbig unterlegt."
        Hilfe = Hilfe & Chr(13) & Chr(10) &
        "Der aktuelle Kontostand des Bankkontos wird damit verändert."
        ' The popup is anchored 100/20 pixels inside the delete button of the all-banks area.
        Help.ShowPopup(Me, Hilfe, ButtonAlleBankenLoe.PointToScreen(New Point(100, 20)))
    End Sub
    ''' <summary>
    ''' Hover colouring for the help labels: entering sets the colour of Haus6Start.LblColorEnter,
    ''' leaving restores that of LblColorLeave.
    ''' </summary>
    Private Sub LblAlleBankenHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblAlleBankenHilfe.MouseEnter
        LblAlleBankenHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblEineBankHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblEineBankHilfe.MouseEnter
        LblEineBankHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblAlleSollHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblAlleSollHilfe.MouseEnter
        LblAlleSollHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblListViewAnzeigeHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblListViewAnzeigeHilfe.MouseEnter
        LblListViewAnzeigeHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblAlleBankenHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblAlleBankenHilfe.MouseLeave
        LblAlleBankenHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblEineBankHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblEineBankHilfe.MouseLeave
        LblEineBankHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblAlleSollHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblAlleSollHilfe.MouseLeave
        LblAlleSollHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblListViewAnzeigeHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblListViewAnzeigeHilfe.MouseLeave
        LblListViewAnzeigeHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Leave fires when the radio button loses focus; it resets the colour just as MouseLeave does,
    ''' so the highlight never stays behind.
    ''' </summary>
    Private Sub RadioAlleBanken_Leave(sender As Object, e As EventArgs) Handles RadioAlleBanken.Leave
        RadioAlleBanken.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAlleBanken_MouseEnter(sender As Object, e As EventArgs) Handles RadioAlleBanken.MouseEnter
        RadioAlleBanken.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioEineBank_Leave(sender As Object, e As EventArgs) Handles RadioEineBank.Leave
        RadioEineBank.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioEineBank_MouseEnter(sender As Object, e As EventArgs) Handles RadioEineBank.MouseEnter
        RadioEineBank.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAlleSoll_Leave(sender As Object, e As EventArgs) Handles RadioAlleSoll.Leave
        RadioAlleSoll.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAlleSoll_MouseEnter(sender As Object, e As EventArgs) Handles RadioAlleSoll.MouseEnter
        RadioAlleSoll.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAlleBanken_MouseLeave(sender As Object, e As EventArgs) Handles RadioAlleBanken.MouseLeave
        RadioAlleBanken.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioEineBank_MouseLeave(sender As Object, e As EventArgs) Handles RadioEineBank.MouseLeave
        RadioEineBank.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAlleSoll_MouseLeave(sender As Object, e As EventArgs) Handles RadioAlleSoll.MouseLeave
        RadioAlleSoll.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Prints the current list through PrintDocument1 after the user confirms the print dialog.
    ''' </summary>
    Private Sub Drucken_Click(sender As Object, e As EventArgs) Handles Drucken.Click
        '*** nur Aktuell wird  ausgedruckt, also nicht suchen 
        ' *** nach Objekt (Schleife nicht erforderlich 
        ' *** sondern gleich alle SozisListView-Eintraege drucken
111:
        Try

            ' The dialog is tied to PrintDocument1 so its settings apply to that document and
            ' allow selection, file output and page ranges.
            PrintDialog1.Document = PrintDocument1
            PrintDialog1.AllowSelection = True
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = True

            ' Nothing is printed or reset when the dialog is cancelled.
            If PrintDialog1.ShowDialog = DialogResult.OK Then
                HDruZ2 = 0      '*** beim Drucken erste Liste, eigens initialisieren 
                '*** H5PKonst.HDruZ2 kann ja nur beim erneuten Aufruf initialisiert weden.
                PrintDocument1.Print()          'loest PrintDocument1_PrintPage aus
            End If

            '*** PrintDocument1_PrintPage wandert nach Printing-Code, 
            ' *** weil da gemeinsam für alle Aufrufe die ihm zu Grunde liegende SubListViewAnzeigeAufbau der identische Code

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken !" & Chr(13) & Chr(10) &
                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the bank list switches to single-bank mode unless that mode is already selected.
    ''' </summary>
    Private Sub ListViewBanken_Click(sender As Object, e As EventArgs) Handles ListViewBanken.Click
        If RadioEineBank.Checked <> True Then
            RadioEineBank.Checked = True

        Else
        End If
    End Sub

    ''' <summary>
    ''' Toggles ListViewEhtNr between its small and its full height.
    ''' </summary>
    Private Sub ListViewEhtNr_Click(sender As Object, e As EventArgs) Handles ListViewEhtNr.Click
        '*** umschalten auf Aufstellung in großer und kleiner Schrift
10:
        Try
            ' Only a height exactly equal to HListViewEhtNrHoeheVoll counts as expanded; any other
            ' height is treated as the small state.
            If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                '*** kleine Schift, einblenden von Feldern
                ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                ' Stores the first selected index, or -1 when nothing is selected, and scrolls
                ' that row into view so the chosen flat stays visible after shrinking.
                HListViewEhtNrIndex = If(ListViewEhtNr.SelectedIndices.Count > 0, ListViewEhtNr.SelectedIndices(0), -1)
                If HListViewEhtNrIndex >= 0 Then
                    ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                End If
            Else
                '*** große Schift, ausblenden von Feldern (damit nur die Wohnung sichtbar)
                If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                    ' The list grows only when it holds more items than HListViewEhtNrMaxAnz, so
                    ' short lists keep their small height. BringToFront keeps the enlarged list
                    ' above neighbouring controls.
                    ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                    ListViewEhtNr.BringToFront()
                End If
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Click !" & Chr(13) & Chr(10) &
                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Passes the selected bank to the journal form through HUebergabeBk and opens that form.
    ''' </summary>
    Private Sub MnuAnzJour_Click(sender As Object, e As EventArgs) Handles MnuAnzJour.Click
        '*** AnzJour ohne Bank anklicken : kein Journal aufrufen, sondern nur Hinweis
        If ListViewBanken.Items.Count = 0 Then
            Exit Sub
        End If

        If (ListViewBanken.SelectedItems.Count = 0) Then
            '*** wenn nach Aufruf kein Bankkonto angeklickt, 
            '*** wenn nicht vorher schon BankNr als Übergabe gemerkt, 
            '*** kann auch kein Jour angezeigt werden
            MsgBox("Kein Bankkonto markiert !" & Chr(13) & Chr(10) &
                   "Ein Bankonto anklicken !",
                   MsgBoxStyle.Critical, HProgBez)
        Else
            '*** bei Mehrfachaufruf sollte hier aber noch der letzte Eintrag übrig bleiben, 
            '*** also nicht begrenzen auf nur einen Eintrag !
            HUebergabeBk = 0
            ' With several banks selected, the last one read ends up in HUebergabeBk; a
            ' non-numeric entry stops the handler before the journal form opens.
            For Each LVItemBanken In ListViewBanken.SelectedItems
                HText1 = LVItemBanken.SubItems(1).Text      '*** SubItems() beginnt mit 0
                If Not IsNumeric(HText1) Then
                    MsgBox(" Bank-Nr. falsch ! " & Chr(13) & Chr(10) &
                           "Kein Journal für diese Bank möglich !",
                           MsgBoxStyle.Question, HProgBez)
                    Exit Sub
                End If
                HUebergabeBk = HText1
            Next

            ' Only bank numbers 1 to 6 are accepted. For example, bank 7 or the reset value 0 gets
            ' the same "no account selected" message.
            If HUebergabeBk < 1 Or HUebergabeBk > 6 Then
                MsgBox("Kein Bankkonto markiert !" & Chr(13) & Chr(10) &
                       "Ein Bankonto anklicken !",   '*** nicht falsch, sondern kein Konto markiert !
                       MsgBoxStyle.Critical, HProgBez)
            Else

                ' The caller tag tells the journal form which form opened it.
                HAufrufJourAnz = "BuLoe"                       '*** eigener Aufruf

                '*** Fenster-Aufruf
                Enabled = False
                ' This form is disabled before the journal form is shown.
                H5PJourAnz.Show()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads the record of each selected flat from 6Eht.dat and opens the flat data form.
    ''' </summary>
    Private Sub MnuAnzEhtStamm_Click(sender As Object, e As EventArgs) Handles MnuAnzEhtStamm.Click

111:
        Try
            ' An empty flat list returns silently, and a list with no selection shows a message
            ' instead of opening anything.
            If ListViewEhtNr.Items.Count = 0 Then
                Exit Sub
            End If

            '*** Check Markierung
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Hier fehlt die Markierung für die Wohnung !" & Chr(13) & Chr(10) &
                       "Wohnung anklicken !",
                       MsgBoxStyle.Critical, HProgBez)
            Else
                ' Each selected flat is read in turn, and the form is shown again for each one, so
                ' the shared record fields end up holding the last selected flat.
                For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                    '*** Daten aus Ehtstamm 6Eht holen
                    HEhtSatzNr = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                    SubEht6Open()                                   'Open 6Eht.dat
                    SubEht6GetH()                                   'Get 6Eht.dat
                    FileClose(DNr6Eht)                              'Close 6Eht.dat

173:
                    ' The caller tag tells H5PEhtAnz which form opened it.
                    HAufrufEhtAnz = "BuLoe"                        '*** eigener Aufruf

                    '*** Fenster-Aufruf
                    Enabled = False
                    H5PEhtAnz.Show()
                Next
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzeigeEhtStamm !" & Chr(13) & Chr(10) &
                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Passes the current house number and opens the house data form.
    ''' </summary>
    Private Sub MnuAnzStObj_Click(sender As Object, e As EventArgs) Handles MnuAnzStObj.Click
        '*** MnuAnzObjStamm kann nur ausgeführt werden, wenn das GpmFenster durch Klick in einer Hausnr aufgerufen wurde
        ' *** desh. auch kein Abfrage auf Hausnr 
111:
        Try
            ' With no house in ListViewObjNr, the message names the menu path where a house is
            ' entered, and the handler returns.
            If ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & Chr(13) & Chr(10) &
                       "Nur Aufruf" & Chr(13) & Chr(10) &
                       ">Stammdaten Häuser/Konten/Wohnungen<" & Chr(13) & Chr(10) &
                       ">Häuser bearbeiten<" & Chr(13) & Chr(10) &
                       ">Haus erfassen< " & Chr(13) & Chr(10) &
                       "möglich !",
                       MsgBoxStyle.Exclamation, HProgBez)

                Exit Sub
            End If

            '*** Übergabe: Daten bereits bei Feld1_LostFocus() aktualisiert

            HUebergabeObjNr = H6ObjNr

133:
            ' The caller tag tells H5PObj1Anz which form opened it; the house number has already
            ' been copied from H6ObjNr into HUebergabeObjNr.
            HAufrufObj1Anz = "BuLoe"                        '*** eigener Aufruf

            '*** Fenster-Aufruf
            Enabled = False
            ' This form is disabled before the house form is shown.
            H5PObj1Anz.Show()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzeigeObjStamm !" & Chr(13) & Chr(10) &
                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Lets Haus6Start change the background colour, then copies the result onto this form.
    ''' </summary>
    Private Sub MnuAnsichtBsBackColor_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsBackColor.Click
34:
        Try

            ' Runs first so that Haus6Start.BackColor already holds the new colour when this form
            ' copies it.
            Haus6Start.SubBsBackColor()

            BackColor = Haus6Start.BackColor

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsBackColor !" & Chr(13) & Chr(10) &
                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Changes the input field font through Haus6Start and applies it to this form.
    ''' </summary>
    Private Sub MnuAnsichtBsFontFelder_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontFelder.Click
        '*** dies hier ist nicht Font und FontSize fuer die Controls, 
        '*** sondern nur fuer die EingabeFelder  beim Eingeben !

50:
        Try

            Haus6Start.SubBsSchriftFelder()   '*** ändert die globalen Konstanten, die dann durch SubBsFelderAkt auf alle Formularcontrols angewendet wird

            ' Runs after SubBsSchriftFelder so this form picks up the global values that were just
            ' changed.
            SubBsFelderAkt()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontFelder !" & Chr(13) & Chr(10) &
                "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
