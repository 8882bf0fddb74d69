Option Strict Off
Option Explicit On
Imports HAUS6Test.H5PALLG2
Imports VB = Microsoft.VisualBasic
Imports System.IO
Partial Friend Class H5PAnw
    Inherits System.Windows.Forms.Form

    '-----------------15.07.2008 Neu !
    Public Sub MnuAnwLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAnwLoe.Click
        ' Loeb receives the number read from each row in the two search loops below and is
        ' compared with H6AnwNr there. It is reset to 0 before each search.
        Dim Loeb As Short

        ' The numbered labels in this block exist only so the Catch can report the position
        ' through Err.Erl.
        Try
100:            If ListViewAnwNr.Items.Count = 0 Then
                ' An empty list returns silently. The one-entry check below is never reached, so
                ' no message appears when there is nothing to delete.
                Exit Sub
            End If
            ' At least one manager entry must remain, because all lists print the manager's
            ' address. The user can change the name instead.
            If ListViewAnwNr.Items.Count = 1 Then
                ' This message comes before the selection check, so a list with a single entry
                ' shows it even when that entry is not selected.
                MsgBox("Löschung nicht möglich !" & vbCrLf & "Mindestens eine einzige Hausverwaltung muss vorhanden sein !" & vbCrLf & "Sie können den vorhandenen Hausverwalternamen ändern !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            ' With two or more entries but none selected, the routine also returns without a
            ' message. The For Each below therefore always has at least one item to work on.
            If ListViewAnwNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If

120:        For Each LVItemAnwNr In ListViewAnwNr.SelectedItems
                ' The manager number is taken from sub item 1, the second column. Both search
                ' loops below read the same column, so all three places must change together if
                ' the column layout changes.
                HText1 = (LVItemAnwNr.SubItems.Item(1).Text)
                If IsNumeric(HText1) = False Then
                    MsgBox(LblAnwNr.Text & "falsch, interner Fehler Nr. 1 in Routine MnuAnwLoe !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                ' IsNumeric also accepts values such as "1.5", which CShort rounds to 2. Values
                ' outside -32768..32767 throw, and the Catch then ends the program.
                H6AnwNr = CShort(HText1)

                ' H6AnwNr is set above, before these calls run.
                SubAnw6Open()
                ' Both calls rely on the shared H6AnwNr set just above. The FileClose after them
                ' runs before SubAnwAufbau and before the question, so no file from this read is
                ' still open while the user decides.
                SubAnw6GetH()
                ' FileClose with no arguments closes every file opened through FileOpen.
                FileClose()

                ' HAnwErfAend is declared outside this routine and is set to one blank before
                ' SubAnwAufbau runs. The form is then rebuilt for the entry just read before the
                ' user is asked to confirm its deletion.
                HAnwErfAend = Space(1)
                SubAnwAufbau()

                ' Answering No ends the whole routine. Later selected entries are skipped and
                ' neither list is changed.
                If MsgBox("Hausverwaltung-Nr. " & H6AnwNr & " löschen ?", MsgBoxStyle.YesNo + vbQuestion, HProgBez) = vbNo Then
                    Exit Sub
                End If

                ' HDatei1 carries the manager number into FunDatei6Name. Its result, kept in
                ' HDatei36, supplies the three characters that form the file extension below.
                HDatei1 = H6AnwNr
                HDatei36 = FunDatei6Name(HDatei1)

                ' The file name is "H6DANW." plus characters 4 to 6 of the FunDatei6Name result.
                ' For "ABC123" the name is "H6DANW.123".
                HFileInfo = New FileInfo(Haus6DatenLw & "H6DANW." & VB.Mid$(HDatei36, 4, 3))
                ' If the file is already missing, the message below still reports the entry as
                ' deleted.
                If HFileInfo.Exists Then
                    ' The path is built a second time from the same parts instead of taking it
                    ' from HFileInfo. Both expressions must be changed together, or the existence
                    ' check and the delete would name different files.
                    File.Delete(Haus6DatenLw & "H6DANW." & Mid(HDatei36, 4, 3))
                End If

                ' Each confirmed entry gets its own message inside the loop. Rows are removed from
                ' the two lists only after the loop has finished.
                MsgBox("Hausverwaltung-Nr. " & H6AnwNr & " ist gelöscht !", MsgBoxStyle.Information, HProgBez)
            Next LVItemAnwNr

200:        Loeb = 0
            ' This search compares against H6AnwNr as the last pass of the loop above left it.
            ' With entries 3 and 5 selected and both confirmed, H6AnwNr is 5 here, so this loop
            ' looks for the row holding 5. Rows are checked in list order until the first match.
            For Z1 = 0 To ListViewAnwNr.Items.Count - 1
222:            LVItemAnwNr = ListViewAnwNr.Items.Item(Z1)
                HText1 = (LVItemAnwNr.SubItems.Item(1).Text)
                ' Unlike the loop above, this check also covers rows that were not selected. A
                ' non-numeric row reached before the match ends the routine here, before any row
                ' is removed from either list.
                If IsNumeric(HText1) = False Then
                    MsgBox(LblAnwNr.Text & " falsch, interner Fehler in Routine MnuAnwLoe !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                Loeb = CShort(HText1)
                ' Only the first row whose number equals H6AnwNr is removed. If no row matches,
                ' the loop runs to the end and this list is left unchanged.
                If Loeb = H6AnwNr Then
                    ListViewAnwNr.Items.Item(Z1).Remove()
                    ' Removing an item shifts the later ones down, while the loop's upper bound
                    ' was fixed at the start. Leaving the loop right after the removal keeps Z1
                    ' from running past the end.
                    Exit For
                End If
            Next Z1

            Loeb = 0
            ' The start form keeps its own list of managers. The same number is removed there so
            ' both lists stay in step.
            For Z1 = 0 To Haus6Start.ListViewAnwNr.Items.Count - 1
240:            Haus6Start.LVItemAnwNr = Haus6Start.ListViewAnwNr.Items.Item(Z1)
                ' The start form's list is read through its own LVItemAnwNr member, with the
                ' number again in sub item 1. If no row there matches, nothing is removed and the
                ' routine goes on to the selection below.
                HText1 = (Haus6Start.LVItemAnwNr.SubItems.Item(1).Text)
                If IsNumeric(HText1) = False Then
                    MsgBox(LblAnwNr.Text & "falsch, interner Fehler in Routine MnuAnwLoe !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                Loeb = CShort(HText1)
                If Loeb = H6AnwNr Then
                    Haus6Start.ListViewAnwNr.Items.Item(Z1).Remove()
                    Exit For
                End If
            Next Z1

            ' Deletion is refused while only one entry exists, and only one item is removed here,
            ' so at least one item is left to select.
            ListViewAnwNr.Items(0).Selected = True

            Exit Sub
        Catch EX As Exception
            ' Err.Erl reports the last numbered label reached (100, 120, 200, 222 or 240). It is 0
            ' if none was passed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnwLoe !" & "Fehlerzeile = " & Err.Erl
            ' HSubFehlerText1 must be assigned before SubFehlermeldung is called. FileClose and
            ' End then follow, and End stops the whole application instead of returning to the
            ' menu.
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Sub

    Private Sub TxtAnwName1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAnwName1.Enter
        ' Text is trimmed on entry, so padded stored values edit without leading or trailing
        ' blanks. The highlight colour comes from a label on the start form, so one setting serves
        ' every form.
        TxtAnwName1.Text = VB.Trim$(TxtAnwName1.Text)
        TxtAnwName1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The remaining Enter handlers repeat the pattern of TxtAnwName1_Enter. Trimming and colouring
    ''' set separate properties, so the order of the two lines differs between handlers without any
    ''' effect.
    ''' </summary>
    Private Sub TxtAnwName2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAnwName2.Enter
        TxtAnwName2.Text = VB.Trim$(TxtAnwName2.Text)
        TxtAnwName2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAnwOrt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAnwOrt.Enter
        TxtAnwOrt.BackColor = Haus6Start.LblColorEnter.BackColor
        TxtAnwOrt.Text = VB.Trim$(TxtAnwOrt.Text)
    End Sub

    Private Sub TxtAnwPLZ_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAnwPLZ.Enter
        TxtAnwPLZ.BackColor = Haus6Start.LblColorEnter.BackColor
        TxtAnwPLZ.Text = VB.Trim$(TxtAnwPLZ.Text)
    End Sub

    Private Sub TxtAnwStr_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAnwStr.Enter
        TxtAnwStr.BackColor = Haus6Start.LblColorEnter.BackColor
        TxtAnwStr.Text = VB.Trim$(TxtAnwStr.Text)
    End Sub
    Private Sub TxtAnwTel_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAnwTel.Enter
        TxtAnwTel.BackColor = Haus6Start.LblColorEnter.BackColor
        TxtAnwTel.Text = VB.Trim$(TxtAnwTel.Text)
    End Sub

    Private Sub TxtAnwEMail_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAnwEMail.Enter
        TxtAnwEMail.BackColor = Haus6Start.LblColorEnter.BackColor
        TxtAnwEMail.Text = VB.Trim$(TxtAnwEMail.Text)
    End Sub

    ''' <summary>
    ''' Every navigation handler in this file follows the same steps: release files, close this
    ''' form, then show the target form only if the close actually happened.
    ''' </summary>
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        ' Open file numbers are released before this form closes, so the next module does not find
        ' them held.
        FileClose()

        Me.Close()
        ' Close can be cancelled by a FormClosing handler. The form then stays visible and this
        ' handler returns without opening the next form, so the two forms are not shown side by
        ' side.
        If Me.Visible Then Exit Sub
        H5PObj1.Show()
    End Sub

    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        ' Account, flat, report, settlement and backup modules need at least one saved house. The
        ' check uses the start form's house list.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            ' The same message text is repeated in every house check in this file, so a change to
            ' the wording has to be made in each copy.
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            ' Files are closed only in the Else branch. With no saved house, this form stays open
            ' and its files are left as they are.
            FileClose()
            Me.Close()
            If Me.Visible Then Exit Sub
            H5PVKto1.Show()
        End If
    End Sub

    ''' <summary>
    ''' This uses the same guard and form switch as MnuStVKto_Click and leads to H5PEht1.
    ''' </summary>
    Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()
            Me.Close()
            If Me.Visible Then Exit Sub
            H5PEht1.Show()
        End If
    End Sub

    Private Sub MnuStAnw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStAnw.Click
        ' This form is already the manager module, so only an information message is shown.
        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub

    ''' <summary>
    ''' This uses the same guard and form switch, leading to H5PAnzSt.
    ''' </summary>
    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()
            Me.Close()
            If Me.Visible Then Exit Sub
            H5PAnzSt.Show()
        End If
    End Sub

    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click

111:    Try
            ' These parent menu items only warn when no house exists. Their sub items open their
            ' forms without this check.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
        Catch EX As Exception
            ' Err.Erl can only report 111 here, because that is the single numbered label in this
            ' routine and it sits before every statement inside the Try.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuBuch !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' As in MnuAnwLoe, the open files are closed and the application ends after the
            ' message.
            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' H5PSolla is opened with the common switch steps. The close-then-visible test decides whether
    ''' it appears.
    ''' </summary>
    Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click
        FileClose()

        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSolla.Show()
    End Sub

    Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click
        FileClose()

        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSollO.Show()
    End Sub

    Public Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
        FileClose()

        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSollm.Show()
    End Sub

    Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()

        Me.Close()
        If Me.Visible Then Exit Sub
        H5PZahl.Show()
    End Sub

    Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PBuLoe.Show()
    End Sub


    ''' <summary>
    ''' Only the warning is handled here. When a house exists, the routine ends without any action,
    ''' and opening a report is left to the sub items.
    ''' </summary>
    Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click

111:    Try
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
        Catch EX As Exception
            ' Unlike the other error texts, this one names only the routine and not Me.Name.
            ' Err.Erl again can only be 111.
            HSubFehlerText1 = "Fehler in MnuAus" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Sub

    ''' <summary>
    ''' The report handlers from here to MnuAusMahn_Click differ only in the form they show. None of
    ''' them repeats the house check.
    ''' </summary>
    Public Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
        FileClose()

        Me.Close()
        If Me.Visible Then Exit Sub
        H5PJour.Show()
    End Sub

    Public Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click
        FileClose()

        Me.Close()
        If Me.Visible Then Exit Sub
        H5PEinzM.Show()
    End Sub
    Public Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click
        FileClose()

        Me.Close()
        If Me.Visible Then Exit Sub
        H5PAusl.Show()
    End Sub

    Public Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click
        FileClose()

        Me.Close()
        If Me.Visible Then Exit Sub
        H5PKaut.Show()
    End Sub

    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PObjAu.Show()

    End Sub

    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PEinUeb.Show()
    End Sub

    Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PVorSt.Show()
    End Sub

    Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PMwSt.Show()
    End Sub

    Public Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PKonto.Show()

    End Sub

    Public Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSaldogO.Show()

    End Sub

    Public Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSaldoaO.Show()

    End Sub

    Public Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
        FileClose()

        Me.Close()
        If Me.Visible Then Exit Sub
        H5PMahn.Show()
    End Sub

    ''' <summary>
    ''' This gives the same warning as MnuBuch_Click and MnuAus_Click but has no Try block, so an
    ''' exception here does not go through SubFehlermeldung or End.
    ''' </summary>
    Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' H5PManA opens without a house check. MnuAbrAbr_Click below keeps that check before it opens
    ''' H5PAbr1.
    ''' </summary>
    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()

        Me.Close()
        If Me.Visible Then Exit Sub
        H5PManA.Show()
    End Sub
    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        ' The check is repeated here, even though the parent entry already warns, because this is
        ' the entry that actually opens a form.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else

            FileClose()
            Me.Close()
            If Me.Visible Then Exit Sub
            H5PAbr1.Show()
        End If
    End Sub
    Public Sub MnuAbrWPla_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrWPla.Click
        'Musss immer vorhanden sein
        FileClose()
        ' H5PWPla1 opens without the house check that guards H5PAbr1 above.
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PWPla1.Show()
    End Sub
    ''' <summary>
    ''' H5PSich1 requires at least one saved house. MnuSichSich2_Click below opens H5PSich2 without
    ''' this check.
    ''' </summary>
    Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else

            FileClose()
            Me.Close()
            If Me.Visible Then Exit Sub
            H5PSich1.Show()
        End If
    End Sub

    Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        'Musss immer vorhanden sein
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSich2.Show()
    End Sub

    Private Sub LblAnwTxtAnwNrHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAnwTxtAnwNrHilfe.Click

        ' Hilfe is declared outside this routine. It is overwritten from its first line on every
        ' click, and each further line is appended after vbCrLf, so earlier text never builds up.
        Hilfe = "Hier erfassen Sie Ihre eigenen Daten als Hausverwaltung."
        Hilfe = Hilfe & vbCrLf & "Alle Listen werden mit dieser Verwalteranschrift gedruckt."
        Hilfe = Hilfe & vbCrLf & "Die Angaben gelten für alle Häuser."
        Hilfe = Hilfe & vbCrLf & "Es gibt keine feste Verbindung von der Hausverwaltung-Nr. zum Objekt."
        Hilfe = Hilfe & vbCrLf & "Bei Bildschirmarbeiten ohne Druckausgabe müssen Sie die gewählte Hausverwaltung nicht beachten."
        ' The popup is placed 100 pixels right and 20 pixels below the top left corner of the
        ' number field, in screen coordinates.
        Call Help.ShowPopup(Me, Hilfe, TxtAnwNr.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub H5PAnw_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Any mouse movement over the form hides this label.
        LblAnwSpEnde.Visible = False

    End Sub

    ''' <summary>
    ''' Like the other booking sub items, H5PSollKaut opens without a house check.
    ''' </summary>
    Private Sub MnuBuchSollKaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
        FileClose()

        Me.Close()
        If Me.Visible Then Exit Sub
        H5PSollKaut.Show()
    End Sub

    ''' <summary>
    ''' H5PEinzE likewise opens with only the common switch steps and no house check.
    ''' </summary>
    Private Sub MnuAusEinzE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusEinzE.Click
        FileClose()

        Me.Close()
        If Me.Visible Then Exit Sub
        H5PEinzE.Show()
    End Sub

    ''' <summary>
    ''' This entry keeps the house check, like the master data entries that need a saved house. With
    ''' none, the form stays open and no file is closed.
    ''' </summary>
    Private Sub MnuStWordgO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStWordgO.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()
            Me.Close()
            If Me.Visible Then Exit Sub
            H5PWordgO.Show()
        End If


    End Sub

End Class
