' Handles the menus and list actions of the deletion form. Each navigation handler closes the open
' files with FileClose, closes this form and shows another form, and several first refuse with a
' message when a house list is empty. SubBuLoeLoe deletes the rows selected in ListViewAnzeige one
' at a time. For each row it reads the record number from the list's last column, loads that
' record, runs the deposit handling its code calls for, deletes it and removes the row, then
' rebuilds the display once at the end. The radio buttons and the refresh button all rebuild the
' display through SubListViewAnzeigeAufbauStart. State passes between these routines through
' shared variables such as Z1, Z2, Z3, HZalSatzNr, HZalSKZ and HZalKaut, not through parameters,
' so the order of calls inside the deletion loop matters.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Drawing
Partial Friend Class H5PBuLoe
    Inherits System.Windows.Forms.Form

    '=================================================================
    Public Sub MnuBuLoeEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuLoeEnde.Click
        '=================================================================

        Call FileClose()
        ' FileClose without arguments closes every file opened through the VB file functions, so
        ' none stays open once this form is gone.
        Me.Close()

    End Sub

    '=================================================================
    Private Sub SubBuLoeLoe()
        '=================================================================
        Try
90:
            ' With nothing selected the routine warns and leaves before any file is touched; the
            ' cursor reset at the end is not reached on this path, nor when the user answers No
            ' below.
            If ListViewAnzeige.SelectedItems.Count = 0 Then
                VB.MsgBox("keine " & HTextZahloderSoll & " zum Löschen markiert !" & vbCrLf & "Sie können auch mehrere " & HTextZahloderSoll & " markieren!", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            ' Z2 is fixed to the selection count before any row is removed; it sets how many
            ' passes the outer loop makes, and each pass deletes at most one row.
            Z2 = ListViewAnzeige.SelectedItems.Count
            If VB.MsgBox(CStr(Z2) & Space(1) & HTextZahloderSoll & " löschen ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, HProgBez) = MsgBoxResult.No Then Exit Sub
            HZalGeloescht = 0
            ' Each outer pass scans from index 0 for the first row still selected, processes it,
            ' removes it and leaves the inner loop, so the shifting indices after a removal never
            ' matter. Example: rows 2 and 5 of 7 are selected, so Z2 = 2; pass 1 removes row 2,
            ' the former row 5 becomes row 4, and pass 2 finds and removes it.
            For Z3 = 1 To Z2
                For Z1 = 0 To ListViewAnzeige.Items.Count - 1
                    If ListViewAnzeige.Items(Z1).Selected Then
                        LVItemAnzeige = ListViewAnzeige.Items(Z1)

107:
                        '--- Zal-Satznummer feststellen und Zal-Satz überprüfen ---
                        HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                        ' A row whose last-column text is not numeric is neither deleted nor
                        ' deselected; the scan moves on to the next selected row, and later passes
                        ' step past it again.
                        If IsNumeric(HText1) Then
                            HZalSatzNr = CInt(HText1)
                            If HZalSatzNr < 1 Then
                                VB.MsgBox(" falsche ZAL-SatzNr = " & HZalSatzNr & vbCrLf & "keine Löschung möglich !", MsgBoxStyle.Information, HProgBez)
                                ' Ends the deletion loop at the first record number below 1. The
                                ' summary message, the rebuild and the cursor reset below still
                                ' run, and entries deleted earlier in the run stay deleted.
                                Z3 = Z2
                                Exit For
                            End If
                            ' The open, read and close come before the tests below, which read
                            ' HZalSKZ, HZalVKtoNr and HZalKaut; the file with number DNr6Zal is
                            ' closed again before any deletion routine runs.
                            SubZal6Open()
                            SubZal6GetH()
                            FileClose(DNr6Zal)


120:
                            '---- löschen Kautionskonto!
                            If HZalSKZ = "ZAL62" Then
                                '....Kautionsobjekt VK
                                If TVKtoVer(HZalVKtoNr) = 33 Then
                                    ' For code ZAL62 the deposit routine runs only when TVKtoVer
                                    ' for the record's account number equals 33; other ZAL62
                                    ' records skip it.
                                    SubBuLoeLoeKautionen()
                                End If
                            End If

130:
                            If HZalSKZ = "ZAL64" Then
                                ' For ZAL64 the shared amount is negated before the same deposit
                                ' routine runs, so an HZalKaut of 250 arrives as -250, whereas the
                                ' ZAL62 case passes the amount unchanged.
                                HZalKaut = HZalKaut * -1
                                SubBuLoeLoeKautionen()
135:
                            End If

                            ' The record deletion runs for every row that reaches this point,
                            ' whatever its code, and always after any deposit handling above.
                            SubZAL61626364Loeschen()

137:
                            ' The row is removed only after the record work above, and Exit For
                            ' ends the inner scan at once, so the next outer pass restarts from
                            ' index 0 over the shortened list.
                            ListViewAnzeige.Items(Z1).Remove()
                            ' The counter is a Short, so each increment is converted back with
                            ' CShort; it feeds both the summary message and the rebuild check
                            ' below.
                            HZalGeloescht = CShort(HZalGeloescht + 1)
                            Exit For
                        End If

                    End If
                Next Z1
            Next Z3

            ' The summary appears even when zero rows were deleted, for example when the first row
            ' processed had a record number below 1.
            VB.MsgBox(CStr(HZalGeloescht) & Space(1) & HTextZahloderSoll & " gelöscht!", MsgBoxStyle.Information, HProgBez)

            '--- Anzeige neu aufbauen und ohne Anzeigenummern ---
            If HZalGeloescht > 0 Then
                ' Rebuilding runs only after at least one deletion; the data file step comes
                ' before the list is refilled, and the count label is set last so it shows the
                ' rebuilt list's size.
                SubZalNeueH6DZALDatei() '#145
                SubListViewAnzeigeAufbauStart()
140:
                LblBuLoeAnzahl.Text = "Anzahl der Buchungen = " & CStr(ListViewAnzeige.Items.Count)
            End If

            ' Reached only after a completed run; the early exits above leave the cursor as it
            ' was.
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Err.Erl gives the most recent numeric label passed before the error, such as 107 or
            ' 130, so the message points to a section of the routine rather than to an exact
            ' statement.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBuLoeLoe !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            ' After the message all open files are closed and End stops the whole application, not
            ' just this form.
            FileClose()
            End
        End Try
    End Sub
    '=================================================================
    Private Sub RadioAlleBanken_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAlleBanken.CheckedChanged
        '=================================================================
        '---- neue Anzeige aufbauen ----
        If eventSender.Checked = True Then
            ' CheckedChanged fires both for the button being cleared and for the one being set;
            ' rebuilding only when Checked is True keeps a switch from rebuilding twice.
            ' eventSender is an Object, so Checked is resolved late-bound at run time.
            SubListViewAnzeigeAufbauStart()
        End If

    End Sub
    '=================================================================
    Private Sub RadioAlleSoll_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAlleSoll.CheckedChanged
        '=================================================================
        '---- neue Anzeige aufbauen ----
        If eventSender.Checked = True Then
            ' Same rule as for RadioAlleBanken: only the newly checked button triggers the
            ' rebuild.
            SubListViewAnzeigeAufbauStart()
        End If

    End Sub

    '=================================================================
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        '=================================================================

        Call FileClose()
        ' Each navigation handler keeps this order: files closed, this form closed, then the
        ' target form shown.
        Me.Close()
        H5PObj1.Show()

    End Sub

    '=================================================================
    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        '=================================================================

        '--- Kein Haus gespeichert ! ---
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            ' The check reads the house list on Haus6Start; when it is empty, nothing is closed
            ' and the account form is not opened.
            VB.MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            Call FileClose()
            Me.Close()
            H5PVKto1.Show()
        End If

    End Sub

    '=================================================================
    Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click
        '=================================================================

        '--- Kein Haus gespeichert ! ---
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            ' Same guard on Haus6Start as for the account form; this form stays open when the list
            ' is empty.
            VB.MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            Call FileClose()
            Me.Close()
            H5PEht1.Show()
        End If

    End Sub

    '=================================================================
    Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click
        '=================================================================

        Call FileClose()
        Me.Close()
        H5PAnw.Show()

    End Sub

    '=================================================================
    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
        '=================================================================

        '--- Kein Haus gespeichert ! ---
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            ' Same guard as above before the display settings form may open.
            VB.MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            Call FileClose()
            Me.Close()
            H5PAnzSt.Show()
        End If

    End Sub

    '=================================================================
    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
        '=================================================================

        '--- Kein Haus gespeichert ! ---
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            ' Same guard as above; only a non-empty house list on Haus6Start lets this form open.
            VB.MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            Call FileClose()
            Me.Close()
            H5PWordgO.Show()
        End If

    End Sub

    '=================================================================
    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click
        '=================================================================
        Try
111:
            ' Unlike the handlers above, this reads ListViewObjNr on this form itself; the handler
            ' only warns and never opens another form.
            If ListViewObjNr.Items.Count = 0 Then
                VB.MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

        Catch ex As Exception
            ' Any failure here is reported, all files are closed and End stops the application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuBuch !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    '=================================================================
    Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click
        '=================================================================

        FileClose()
        ' No house check here: the target form opens even when the house list is empty.
        Me.Close()
        H5PSolla.Show()

    End Sub

    '=================================================================
    Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click
        '=================================================================

        FileClose()
        Me.Close()
        ' Like the previous entry, this opens its form without a house check.
        H5PSollO.Show()

    End Sub

    '=================================================================
    Public Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
        '=================================================================

        Call FileClose()
        Me.Close()
        H5PSollm.Show()

    End Sub

    '=================================================================
    Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        '=================================================================

        Call FileClose()
        Me.Close()
        H5PZahl.Show()

    End Sub

    '=================================================================
    Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        '=================================================================

        VB.MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & HProgBez, MsgBoxStyle.Information, HProgBez)

    End Sub

    '=================================================================
    Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
        '=================================================================
        Try
111:
            ' This parent menu handler only warns when this form's own house list is empty; it
            ' opens nothing either way.
            If ListViewObjNr.Items.Count = 0 Then
                VB.MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

        Catch ex As Exception
            ' Err.Erl reports label 111 when the failure happened after that label was passed.
            HSubFehlerText1 = "Fehler in H5PSolla.MnuAus" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    '=================================================================
    Public Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
        '=================================================================

        Call FileClose()
        ' The report forms under this menu open without any house check.
        Me.Close()
        H5PJour.Show()

    End Sub

    '=================================================================
    Public Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click
        '=================================================================

        Call FileClose()
        Me.Close()
        H5PEinzM.Show()

    End Sub


    '=================================================================
    Public Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click
        '=================================================================

        Call FileClose()
        Me.Close()
        H5PAusl.Show()

    End Sub

    '=================================================================
    Public Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click
        '=================================================================

        FileClose()
        Me.Close()
        H5PKaut.Show()

    End Sub

    '=================================================================
    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        '=================================================================

        Call FileClose()
        Me.Close()
        H5PObjAu.Show()

    End Sub

    '=================================================================
    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        '=================================================================

        FileClose()
        Me.Close()
        H5PEinUeb.Show()

    End Sub

    '=================================================================
    Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        '=================================================================

        Call FileClose()
        Me.Close()
        H5PVorSt.Show()

    End Sub

    '=================================================================
    Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMwSt.Click
        '=================================================================

        Call FileClose()
        Me.Close()
        H5PMwSt.Show()

    End Sub

    '=================================================================
    Public Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
        '=================================================================

        Call FileClose()
        Me.Close()
        H5PKonto.Show()

    End Sub

    '=================================================================
    Public Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click
        '=================================================================

        Call FileClose()
        Me.Close()
        H5PSaldogO.Show()

    End Sub

    '=================================================================
    Public Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click
        '=================================================================

        Call FileClose()
        Me.Close()
        H5PSaldoaO.Show()

    End Sub

    '=================================================================
    Public Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
        '=================================================================

        Call FileClose()
        Me.Close()
        H5PMahn.Show()

    End Sub

    '=================================================================
    Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click
        '=================================================================

        If ListViewObjNr.Items.Count = 0 Then
            ' Both branches leave this form open; only the empty-list case shows a message.
            VB.MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
        End If

    End Sub

    '=================================================================
    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        '=================================================================

        Call FileClose()
        Me.Close()
        H5PManA.Show()

    End Sub

    '=================================================================
    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        '=================================================================

        If ListViewObjNr.Items.Count = 0 Then
            ' Only this billing entry is guarded; MnuAbrManA and MnuAbrWPla open their forms
            ' without the check.
            VB.MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            Call FileClose()
            Me.Close()
            H5PAbr1.Show()
        End If

    End Sub

    '=================================================================
    Public Sub MnuAbrWPla_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrWPla.Click
        '=================================================================

        Call FileClose()
        Me.Close()
        H5PWPla1.Show()

    End Sub

    '=================================================================
    Private Sub MnuSich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSich.Click
        '=================================================================

    End Sub

    '=================================================================
    Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        '=================================================================

        If ListViewObjNr.Items.Count = 0 Then
            ' With an empty house list on this form, the first backup form is not opened and this
            ' form stays open.
            VB.MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            Call FileClose()
            Me.Close()
            H5PSich1.Show()
        End If

    End Sub

    '=================================================================
    Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        '=================================================================

        Call FileClose()
        Me.Close()
        ' The second backup form opens with no house check, unlike the first.
        H5PSich2.Show()

    End Sub

    '=================================================================
    Private Sub LblAlleSollHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAlleSollHilfe.Click
        '=================================================================

        Hilfe = "Hier finden Sie alle Sollstellungen im gewählten Zeitraum." & vbCrLf
        ' The help text is built up in the shared variable Hilfe, which is overwritten on every
        ' click.
        Hilfe += "Zum Löschen werden die Sollstellungen markiert, d.h. angeklickt." & vbCrLf
        Hilfe += "Die Abrechnungsmonate von-bis können Sie ändern."
        ' The popup is placed at point (100, 20) inside DTPAlleSollBis, converted to screen
        ' coordinates so it lands beside that date picker wherever the form sits.
        Help.ShowPopup(Me, Hilfe, DTPAlleSollBis.PointToScreen(New Point(100, 20)))

    End Sub

    '=================================================================
    Private Sub ButtonAlleSollAnzNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAlleSollAnzNeu.Click
        '=================================================================

        '---- Anzeige ohne Anzeigenummer aufbauen, falls noch nicht aufgebaut ----
        If RadioAlleSoll.Checked = False Then
            ' Setting Checked raises RadioAlleSoll_CheckedChanged, which performs the rebuild, so
            ' the display is rebuilt exactly once in either branch.
            RadioAlleSoll.Checked = True
        Else
            ' The button is already checked, so setting Checked again would raise no event; the
            ' rebuild is called directly instead.
            SubListViewAnzeigeAufbauStart()
        End If

    End Sub

    '=================================================================
    Private Sub MnuBuchSollKaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
        '=================================================================

        FileClose()
        Me.Close()
        ' Opens the deposit entry form without a house check, after closing the files and this
        ' form.
        H5PSollKaut.Show()

    End Sub

    '=================================================================
    Private Sub MnuAusEinzE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusEinzE.Click
        '=================================================================

        Call FileClose()
        Me.Close()
        H5PEinzE.Show()

    End Sub

    '=================================================================
    Private Sub MnuStTermigO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStTermigO.Click
        '=================================================================

        Call FileClose()
        Me.Close()
        ' Like the other navigation handlers, this closes the files before this form and shows the
        ' target form last.
        H5PTermigO.Show()

    End Sub

End Class
