' Partial form class for the rental-house payment screen. Selecting a house reads its record,
' rejects single-family houses ("E"), presets the date pickers and loads the account table and the
' unit list. It then builds TWohZalSatzNr, which maps each unit to the record numbers of its
' "ZAL62" payments, before SubListViewAnzeigeAufbauStart fills the display. Selected payments can
' be deleted from the display by menu or the Delete key. The methods share module-level fields
' (H…, T…, LVItem…) that the Sub…Open/Sub…GetH routines fill, and each file is closed again right
' after its read. Any exception shows an error, closes all files and ends the program.
Imports Microsoft.VisualBasic.FileSystem

Partial Friend Class H5PEinzM
    Inherits System.Windows.Forms.Form

    '                                   2. Dimension 1-1000 = ZalSatzNr je Wohnung
    '                                                1001 = Ehtnr1
    '                                                1002 = Ehtnr2
    '                                   Wert = ZalSatzNr aus Zahlungsdatei

    Private Sub ListViewObjNr_SelectedIndexChanged(sender As Object,
                                       e As System.EventArgs) _
                                       Handles ListViewObjNr.SelectedIndexChanged
        ' On an exception, the Catch block reports the most recent numeric line label through Erl,
        ' so the labels in the body (10, 120, 130, …) identify the failing step.
        Try
            '---------------------------------------------------------------------
10:
            '---------------------------------------------------------------------
            If ListViewObjNr.Items.Count = 0 Then
                ' SelectedIndexChanged also fires when the selection is removed, so both empty
                ' cases return before any state is cleared or changed.
                Exit Sub
            End If
            If ListViewObjNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If
            ' Every row is reset and only the selected ones get the "►" marker in column 0, which
            ' keeps a single visible pointer on the current house.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next
            ' Units and display rows belong to the previous house, so both lists are emptied
            ' before the new house is read.
            ListViewEhtNr.Items.Clear()
            ListViewAnzeige.Items.Clear()
            '-------------------------------------------------------------------
            For Each LVItemObjNr In ListViewObjNr.SelectedItems 'ist eigentlich nur 1 Item möglich
120:
                '-------------------------------------------------------------------
                H6ObjNr = LVItemObjNr.SubItems(1).Text
                '-----------------------------------------------------------------
130:
                '-----------------------------------------------------------------
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    ' H6ObjNr comes from the row's text through implicit conversion, so a
                    ' non-numeric cell raises an error that the Catch block reports rather than
                    ' reaching this check.
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ' SubObj6GetH loads the house record for H6ObjNr into the shared H-fields (HObjEM,
                ' HObjlNKAbr, …), and the object file is closed straight after the read.
                SubObj6Open()
                SubObj6GetH()
                FileClose(DNr6Obj)
140:
                ' The menu is switched to match the house type before the "E" exit below, so a
                ' user who picked a single-family house can still reach the matching screen
                ' through MnuAusEinzE.
                If HObjEM = "E" Then
                    MnuAusEinzE.Enabled = True
                    MnuAusEinzM.Enabled = False
                    MnuAusKonto.Text = HMnuAusKontoTextE
                    MnuAusVermo.Enabled = True
                End If
142:
                If HObjEM = "M" Then
                    MnuAusEinzE.Enabled = False
                    MnuAusEinzM.Enabled = True
                    MnuAusKonto.Text = HMnuAusKontoTextM
                    MnuAusVermo.Enabled = False
                End If
                ' Only "M" houses continue. Any value other than "E" or "M" also continues but
                ' leaves the menu as it was.
                If HObjEM = "E" Then
                    MsgBox("Das Programm >" & MnuAusEinzM.Text &
                             "< gilt nur für Mietshäuser !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
145:
                ' The wait cursor stays on through the full scan of the payment file, and every
                ' early exit below resets it.
                Cursor = Cursors.WaitCursor
                ' The start date is the day after the date held in HObjlNKAbr, so the proposed
                ' range begins directly after it and runs to today.
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))
                DTPEinzMDatumVon.Value = HDateHilfTTMMJJJJ
                DTPEinzMDatumBis.Value = HTagesDatumTTMMJJJJ
                DTPEinzMAbMoVon.Value = HDateHilfTTMMJJJJ
                ' Keeps the last seven characters of the date text. For a TT.MM.JJJJ value that is
                ' the MM.JJJJ part, so the month pickers receive month and year only.
                DTPEinzMAbMoBis.Value = Strings.Right(HTagesDatumTTMMJJJJ, 7)
                '-----------------------------------------------------------------
180:
                '-----------------------------------------------------------------

                SubVKtoTLaden()
                ' SubVKtoTLaden fills TVKto51 and TVKtoVer, which the payment filter below uses to
                ' look up accounts. Without them no payment could be checked.
                If HTVKtoGeladen = False Then
                    MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbNewLine &
                           "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                ' SubListViewEhtNrFuellen fills the unit list. Its columns 9 and 10 carry the two
                ' unit keys and its last column carries the unit's record number.
                SubListViewEhtNrFuellen()
                '------------------------------------------------------------
                If ListViewEhtNr.Items.Count = 0 Then
                    ' The list has no items at this point, so this Clear changes nothing.
                    ListViewEhtNr.Items.Clear()
                    MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbNewLine &
                           "Keine weitere Verarbeitung möglich !" & vbNewLine &
                           "keine Anzeige möglich !", MsgBoxStyle.Information, HProgBez)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                '---------Einheiten-Werte aufbauen-----------------------------
                ReDim TWohZalSatzNr(500, 1002) 'Daten löschen
200:
                ' The ReDim above discards the previous house's table. Rows 1-500 each take one
                ' unit, and row 0 is never used.
                For Z1 = 0 To ListViewEhtNr.Items.Count - 1
                    LVItemEhtNr = ListViewEhtNr.Items(Z1)
                    ' Both keys must be numeric because they are later compared as numbers with
                    ' HZalEhtNr1/HZalEhtNr2 from each payment record.
                    HText1 = LVItemEhtNr.SubItems(9).Text 'Ehtnr1 Einh. aus LW
                    If IsNumeric(HText1) = False Then
                        '-------------------------------------------------------
                        MsgBox("interner Fehler in Routine SubListViewObjNr.SelecetedIndex für HEhtNr1 !",
                               MsgBoxStyle.Critical, HProgBez)
                        Cursor = Cursors.Default
                        Exit Sub
                        '-------------------------------------------------------
                    End If
                    ZEhtNr1 = HText1
                    '----------------------------------------------------------
190:
                    '----------------------------------------------------------
                    HText1 = LVItemEhtNr.SubItems(10).Text 'Ehtnr2 Einh. aus LW
                    If IsNumeric(HText1) = False Then
                        '-------------------------------------------------------
                        MsgBox("interner Fehler in Routine SubListViewObjNr.SelecetedIndex für HEhtNr2!",
                               MsgBoxStyle.Critical, HProgBez)
                        Cursor = Cursors.Default
                        Exit Sub
                        '-------------------------------------------------------
                    End If
                    ZEhtNr2 = HText1
                    ' Each unit goes into the first row whose key column 1001 is still 0. Units
                    ' after the 500th find no free row and get no payments.
                    For Z2 = 1 To 500
                        If TWohZalSatzNr(Z2, 1001) = 0 Then
                            TWohZalSatzNr(Z2, 1001) = ZEhtNr1
                            TWohZalSatzNr(Z2, 1002) = ZEhtNr2
                            Exit For
                        End If
                    Next Z2
                Next Z1
                '--------lesen aller DS in Zal und einfügen---------------------------------------------
250:
                ' The file is opened only so its length can be read. The record count is the
                ' integer part of length / HZal6SatzLen. For example, 10,500 bytes with a 100-byte
                ' record give 105 records, numbered 1-105.
                SubZal6Open()
                IndZalEnd = Int(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen) 'letzter DSatz
                FileClose(DNr6Zal)
                ' Each record is read by number with its own open/read/close, so no file handle
                ' stays open across the loop or across the message boxes inside it.
                For IndZalAnf = 1 To IndZalEnd 'Anfang bis Ende
                    HZalSatzNr = IndZalAnf 'Satz in ZAL suchen
                    SubZal6Open()
                    SubZal6GetH()
                    FileClose(DNr6Zal)
                    ' Only records whose type field is "ZAL62" are assigned to units. All other
                    ' record types are skipped.
                    If HZalSKZ <> "ZAL62" Then Continue For
                    ' HFehlKz starts out True and is set to False by each failed check. Only
                    ' payments that pass both checks are added to the table.
                    HFehlKz = True
                    '-----------------------------------------------------------------------------
                    If TVKto51(HZalVKtoNr) = False Then
                        ' The message appears once for every affected payment record, so several
                        ' payments on an unknown account produce several boxes.
                        MsgBox("Konto Nr. " & HZalVKtoNr & " aus Zahlungsdatei fehlt in den Haus6-Konten !" & vbNewLine &
                               "siehe Stammdaten/HAUS6-Konten bearbeiten!" & vbNewLine &
                               "kein Kontoauszug für diesen Mieter möglich !",
                                                   MsgBoxStyle.Critical, HProgBez)
                        HFehlKz = False
                    End If
                    '******************************************************************
                    HVKtoVer = TVKtoVer(HZalVKtoNr)
                    ' Only accounts whose TVKtoVer value is 31 or 32 are kept. Payments on any
                    ' other account are dropped without a message.
                    If HVKtoVer <> 32 And HVKtoVer <> 31 Then
                        HFehlKz = False
                    End If
                    '******************************************************************
                    If HFehlKz = True Then
                        ' The payment goes to the unit whose two keys both match. If no unit
                        ' matches, the payment is not shown.
                        For IndWoh1 = 1 To 500
                            If TWohZalSatzNr(IndWoh1, 1001) = HZalEhtNr1 And
                               TWohZalSatzNr(IndWoh1, 1002) = HZalEhtNr2 Then
                                ' The record number goes into the first empty column from 1 to
                                ' 1000 of that unit's row, so the payments stay in file order. A
                                ' unit that already holds 1000 payments takes no more.
                                For IndZal = 1 To 1000
                                    If TWohZalSatzNr(IndWoh1, IndZal) = 0 Then
                                        TWohZalSatzNr(IndWoh1, IndZal) = HZalSatzNr
                                        Exit For
                                    End If
                                Next
                                Exit For
                            End If
                        Next
                    End If
                    '******************************************************************
                Next IndZalAnf
            Next
            '---------------------------------------------------------------------------------------------------
            Cursor = Cursors.Default
            '---------------------------------------------------------------------------------------------------
            SubListViewAnzeigeAufbauStart()
            '---------------------------------------------------------------------------------------------------
        Catch ex As Exception
            ' Erl is the last numeric label passed before the error, which places the failure
            ' within this handler.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.SelectedIndexChanged !" & Erl.ToString
            SubFehlermeldung()
            ' FileClose without arguments closes every open file, so no handle is left behind
            ' before End stops the program.
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the payments selected in the display. A display row counts as a payment only if its
    ''' last column holds a numeric ZAL record number.
    ''' </summary>
    Private Sub SubEinzLoe()

        'Einzelne Zahlung löschen - markieren zum Löschen in der Ausgabe mit Mausklick
        '                           der 2. Mausklick nimmt die Markierung wieder raus
        '                           Sicherungsabfrage und - Text mit Anzahl der zu
        '                           löschenden Zahlung.
        '                           Datei ZAL6 wird sofort upgedatet mit nur
        '                           1 DSatz

        Try
            '---------------------------------------------------------------------
100:
            '---------------------------------------------------------------------

            Z4 = 0
            ' Z4 counts only the selected rows that carry a record number, so the confirmation
            ' text gives the true number of payments to be deleted.
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
107:
                HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                If IsNumeric(HText1) Then
                    Z4 = Z4 + 1
                End If
            Next

            If Z4 = 0 Then
                MsgBox("keine Zahlung zum Löschen markiert !" & vbNewLine &
                       "Die Zahlung wird in der Datums-Zeile zum Löschen markiert !",
                        MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            '-------------------------------------------------------------------------
            HText1 = Space(1) & Z4 & " Zahlungen löschen ?"
            ' Answering No leaves the file and the list untouched.
            Select Case MsgBox(HText1, MsgBoxStyle.YesNo + MsgBoxStyle.Question, HProgBez)
                Case MsgBoxResult.No
                    Exit Sub
            End Select
            '-------------------------------------------------------------------------
            Z2 = ListViewAnzeige.SelectedItems.Count

            ' Makes one pass per selected row. Each pass rescans the list from the top, deletes
            ' the first selected payment row it finds and removes that row. Removing the row
            ' shifts the indexes, so the scan restarts after every deletion. For example, with
            ' three selected rows of which two are payments, passes one and two delete those two,
            ' and pass three finds nothing.
            For Z3 = 1 To Z2

110:
                For Z1 = 0 To ListViewAnzeige.Items.Count - 1
                    If ListViewAnzeige.Items(Z1).Selected = True Then
                        LVItemAnzeige = ListViewAnzeige.Items(Z1)

                        '-----------------------------------------------------------------
180:
                        '-----------------------------------------------------------------
                        HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                        If IsNumeric(HText1) Then
                            HZalSatzNr = HText1
                            ' SubZAL61626364Loeschen works on the record that HZalSatzNr names, so
                            ' HZalSatzNr must be set first. The record number comes from the
                            ' display row and not from any position in the list.
                            SubZAL61626364Loeschen()
                            ListViewAnzeige.Items(Z1).Remove()
                            Exit For
                        End If
                    End If
                Next
            Next
            '-------------------------------------------------------------------------
            SubListViewAnzeigeAufbauStart()
            '-------------------------------------------------------------------------

        Catch ex As Exception
            ' Err.Erl gives the most recent numeric line label, here 100, 107, 110 or 180.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubEinzLoe !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The menu entry and the Delete key in the display both go through the same deletion routine.
    ''' </summary>
    Private Sub MnuEinzMLoe_Click(sender As Object, e As System.EventArgs) Handles MnuEinzMLoe.Click
        SubEinzLoe()
    End Sub

    Private Sub ListViewAnzeige_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ListViewAnzeige.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                SubEinzLoe()
        End Select
    End Sub

    Private Sub RadioEinzMVorj_CheckedChanged(sender As Object, e As System.EventArgs) Handles RadioEinzMVorj.CheckedChanged
        ' CheckedChanged also fires when the button is unchecked, so the display is rebuilt only
        ' once, when it becomes checked. Reading sender.Checked is late-bound on Object.
        If sender.Checked = True Then
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    ''' <summary>
    ''' Changing any range picker invalidates the shown payments, so the display is cleared until it
    ''' is rebuilt. The house handler also triggers these clears when it presets the pickers.
    ''' </summary>
    Private Sub DTPEinzMAbMoVon_TextChanged(sender As Object, e As System.EventArgs) Handles DTPEinzMAbMoVon.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub DTPEinzDatumBis_TextChanged(sender As Object, e As System.EventArgs) Handles DTPEinzMDatumBis.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub DTPEinzMDatumVon_TextChanged(sender As Object, e As System.EventArgs) Handles DTPEinzMDatumVon.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub DTPEinzMAbMoBis_TextChanged(sender As Object, e As System.EventArgs) Handles DTPEinzMAbMoBis.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub MnuAusEinzE_Click(sender As Object, e As System.EventArgs) Handles MnuAusEinzE.Click
        ' All open files are closed before this form closes and the single-family screen opens in
        ' its place.
        FileClose()
        Close()
        H5PEinzE.Show()
    End Sub

    Private Sub MnuAbrWPla_Click(sender As Object, e As System.EventArgs) Handles MnuAbrWPla.Click
        ' The same switch pattern, leading to the H5PWPla1 form.
        FileClose()
        Close()
        '-----------------------------------------------------------------
        H5PWPla1.Show()
        '-----------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' The hover colours come from two labels on Haus6Start, so all forms share one colour scheme
    ''' that is set there.
    ''' </summary>
    Private Sub ButtonAnzNeuAbMo_MouseEnter(sender As Object, e As System.EventArgs) Handles ButtonAnzNeuAbMo.MouseEnter
        ButtonAnzNeuAbMo.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonAnzNeuAbMo_MouseLeave(sender As Object, e As System.EventArgs) Handles ButtonAnzNeuAbMo.MouseLeave
        ButtonAnzNeuAbMo.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonAnzNeuDatum_MouseEnter(sender As Object, e As System.EventArgs) Handles ButtonAnzNeuDatum.MouseEnter
        ButtonAnzNeuDatum.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonAnzNeuDatum_MouseLeave(sender As Object, e As System.EventArgs) Handles ButtonAnzNeuDatum.MouseLeave
        ButtonAnzNeuDatum.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblEinzAbrjHilfe_MouseEnter(sender As Object, e As System.EventArgs) Handles LblEinzMAbrjHilfe.MouseEnter
        LblEinzMAbrjHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEinzVorjHilfe_MouseEnter(sender As Object, e As System.EventArgs) Handles LblEinzMVorjHilfe.MouseEnter
        LblEinzMVorjHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblEinzAbrjHilfe_MouseLeave(sender As Object, e As System.EventArgs) Handles LblEinzMAbrjHilfe.MouseLeave
        LblEinzMAbrjHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblEinzVorjHilfe_MouseLeave(sender As Object, e As System.EventArgs) Handles LblEinzMVorjHilfe.MouseLeave
        LblEinzMVorjHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' The radio buttons get the "leave" colour back both when the mouse leaves and when focus
    ''' moves away.
    ''' </summary>
    Private Sub RadioEinzAbMo_Leave(sender As Object, e As System.EventArgs) Handles RadioEinzMAbMo.Leave
        RadioEinzMAbMo.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEinzAbMo_MouseEnter(sender As Object, e As System.EventArgs) Handles RadioEinzMAbMo.MouseEnter
        RadioEinzMAbMo.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzMAbrj_Leave(sender As Object, e As System.EventArgs) Handles RadioEinzMAbrj.Leave
        RadioEinzMAbrj.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEinzMAbrj_MouseEnter(sender As Object, e As System.EventArgs) Handles RadioEinzMAbrj.MouseEnter
        RadioEinzMAbrj.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzMDatum_Leave(sender As Object, e As System.EventArgs) Handles RadioEinzMDatum.Leave
        RadioEinzMDatum.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEinzMDatum_MouseEnter(sender As Object, e As System.EventArgs) Handles RadioEinzMDatum.MouseEnter
        RadioEinzMDatum.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzMVorj_Leave(sender As Object, e As System.EventArgs) Handles RadioEinzMVorj.Leave
        RadioEinzMVorj.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEinzMVorj_MouseEnter(sender As Object, e As System.EventArgs) Handles RadioEinzMVorj.MouseEnter
        RadioEinzMVorj.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzMAbMo_MouseLeave(sender As Object, e As System.EventArgs) Handles RadioEinzMAbMo.MouseLeave
        RadioEinzMAbMo.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEinzMAbrj_MouseLeave(sender As Object, e As System.EventArgs) Handles RadioEinzMAbrj.MouseLeave
        RadioEinzMAbrj.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEinzMDatum_MouseLeave(sender As Object, e As System.EventArgs) Handles RadioEinzMDatum.MouseLeave
        RadioEinzMDatum.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEinzMVorj_MouseLeave(sender As Object, e As System.EventArgs) Handles RadioEinzMVorj.MouseLeave
        RadioEinzMVorj.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Loads the data of the selected unit into the shared H-fields. It only reads and changes no
    ''' display.
    ''' </summary>
    Private Sub ListViewEhtNr_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged

        Try
            '---------------------------------------------------------------------
500:
            '---------------------------------------------------------------------
            If ListViewEhtNr.Items.Count = 0 Then
                Exit Sub
            End If
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If
            ' Sets the same "►" marker logic as in the house list, so only the selected unit row
            ' is marked.
            For Each LVItemEhtNr In ListViewEhtNr.Items
                If LVItemEhtNr.Selected = False Then
                    LVItemEhtNr.SubItems(0).Text = Nothing
                Else
                    LVItemEhtNr.SubItems(0).Text = "►"
                End If
            Next

            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems 'ist eigentlich nur 1 Item möglich
                '-------------------------------------------------------------------
                'Wenn Satznr bekannt, dann geht eine Satznr - Suche schneller,
                'als eine Suche über 2 Suchfelder
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(HText1) Then
                    ' The last column of the unit list holds the unit's record number. That number
                    ' is used for a direct read by record, and the file is closed straight after.
                    HEhtSatzNr = HText1
                    SubEht6Open()
                    SubEht6GetH()
                    FileClose(DNr6Eht)
                Else
                    '-------------------------------------------------------
                    MsgBox("interner Fehler in Routine H5PEinzM.SubListViewEhtNr.SelecetedIndex für HEhtNr1 !",
                           MsgBoxStyle.Critical, HProgBez)
                    ' A non-numeric record number ends the handler after the message and leaves
                    ' the previously loaded unit fields unchanged.
                    Exit Sub
                    '-------------------------------------------------------
                End If

            Next LVItemEhtNr

            '-------------------------------------------------------------------
        Catch ex As Exception
            ' Reports the failing label through Err.Erl, closes every file and ends the program,
            ' as the other handlers do.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewEhtNr.Selected !" & vbNewLine &
                               "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


End Class
