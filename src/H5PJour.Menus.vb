' Handles the menu of the H5PJour form by switching screens: most items close every file opened
' through the VB runtime, close this form and show another form, so screens replace each other
' instead of stacking. Several items first require at least one stored house and otherwise show a
' critical message naming the menu path for entering a house, leaving this form open. Some of
' these checks read Haus6Start's ListViewObjNr, others this form's own ListViewObjNr. Two handlers
' install an error trap that reports the failing label, closes files and ends the program. The
' print handler resets shared values when a print job begins.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Partial Friend Class H5PJour
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletion is done on this form by SubJourLoe, so unlike the other items this one neither
    ''' closes files nor leaves the form.
    ''' </summary>
    Public Sub MnuJourLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuJourLoe.Click
        SubJourLoe()
    End Sub
    ''' <summary>
    ''' FileClose with no arguments closes every file opened with FileOpen; doing it before Me.Close
    ''' means the next form can reopen the same data files without a sharing conflict.
    ''' </summary>
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        FileClose()
        Me.Close()
        H5PObj1.Show()
    End Sub

    ''' <summary>
    ''' Guarded switch: with zero entries in Haus6Start's list the user gets the message and stays
    ''' here; with one or more entries the form is swapped for H5PVKto1.
    ''' </summary>
    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        ' This reads the list on the Haus6Start form, not this form's own ListViewObjNr, so the
        ' result depends on that form's contents.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            ' Same close-then-show order as the unguarded items, reached only after the house
            ' check passed.
            FileClose()
            Me.Close()
            H5PVKto1.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same guard as the account item, leading to H5PEht1; it also reads Haus6Start's list.
    ''' </summary>
    Private Sub MnuStEht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStEht.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                     ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            FileClose()
            Me.Close()
            H5PEht1.Show()
        End If
    End Sub

    ''' <summary>
    ''' Unguarded: the switch happens even when no house is stored.
    ''' </summary>
    Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        H5PAnw.Show()
    End Sub

    ''' <summary>
    ''' Guarded by Haus6Start's list like the other master-data items; zero entries show the message
    ''' and keep this form open.
    ''' </summary>
    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            FileClose()
            Me.Close()
            H5PAnzSt.Show()
        End If

    End Sub

    ''' <summary>
    ''' Guarded like the preceding items; only with at least one entry in Haus6Start's list is
    ''' H5PWordgO shown.
    ''' </summary>
    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            FileClose()
            Me.Close()
            H5PWordgO.Show()
        End If
    End Sub
    ''' <summary>
    ''' Checks this form's own list: with zero entries it shows the no-house message, with any
    ''' entries it returns without doing anything else.
    ''' </summary>
    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                   Handles MnuBuch.Click
112:    On Error GoTo Fehler_Three
        ' Unlike the master-data items, the count comes from this form's ListViewObjNr.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        ' Stops normal flow before the error label so the error block runs only after a trapped
        ' error.
        Exit Sub
Fehler_Three:
        ' Err.Erl gives the numeric label of the last labelled statement reached before the error,
        ' so the message shows which labelled step failed.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                                 ".MnuBuch !" & vbCrLf & _
                                 "Fehlerzeile = " & Err.Erl
        ' The text is passed through the shared HSubFehlerText1 variable, so it must be set before
        ' SubFehlermeldung is called.
        SubFehlermeldung()
        ' Open files are closed before End, because End stops the program at once and no later
        ' cleanup on this form runs.
        FileClose()
        End
    End Sub
    ''' <summary>
    ''' Unguarded switch to H5PSolla; the other booking items likewise skip the house check.
    ''' </summary>
    Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                     Handles MnuBuchSolla.Click
        FileClose()
        Me.Close()
        H5PSolla.Show()
    End Sub
    Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                     Handles MnuBuchSollO.Click
        FileClose()
        Me.Close()
        H5PSollO.Show()
    End Sub

    Public Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
        FileClose()
        Me.Close()
        H5PSollm.Show()
    End Sub

    Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Me.Close()
        H5PZahl.Show()
    End Sub

    Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Me.Close()
        H5PBuLoe.Show()
    End Sub
    ''' <summary>
    ''' Same pattern as MnuBuch: error trap, check of this form's list, message on zero entries,
    ''' otherwise no action.
    ''' </summary>
    Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
112:    On Error GoTo Fehler_ExitAus
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        ' Keeps the success path from falling into the error block.
        Exit Sub
Fehler_ExitAus:
        ' The routine name in the message is built from Me.Name, so it follows the form's runtime
        ' name.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                               ".MnuAus" & vbCrLf & _
                               "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Choosing the current program only informs the user; files stay open and the form stays
    ''' shown.
    ''' </summary>
    Public Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub

    ''' <summary>
    ''' Every report item from here to MnuAusMahn closes files and this form and then shows its own
    ''' form, with no house check.
    ''' </summary>
    Public Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click
        FileClose()
        Me.Close()
        H5PEinzM.Show()
    End Sub
    Public Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click
        FileClose()
        Me.Close()
        H5PAusl.Show()
    End Sub
    Public Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click
        FileClose()
        Me.Close()
        H5PKaut.Show()
    End Sub
    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Me.Close()
        H5PObjAu.Show()
    End Sub
    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Me.Close()
        H5PEinUeb.Show()
    End Sub
    Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Me.Close()
        H5PVorSt.Show()
    End Sub
    Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click
        FileClose()
        Me.Close()
        H5PMwSt.Show()
    End Sub
    Public Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
        FileClose()
        Me.Close()
        H5PKonto.Show()
    End Sub
    Public Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click
        FileClose()
        Me.Close()
        H5PSaldogO.Show()
    End Sub
    Public Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click
        FileClose()
        Me.Close()
        H5PSaldoaO.Show()
    End Sub
    Public Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
        FileClose()
        Me.Close()
        H5PMahn.Show()
    End Sub
    ''' <summary>
    ''' Only warns when this form's list is empty; with entries it does nothing.
    ''' </summary>
    Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
        End If
    End Sub
    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Me.Close()
        H5PManA.Show()
    End Sub
    ''' <summary>
    ''' Guarded version of the accounting item: zero entries in this form's list keep the user here,
    ''' otherwise H5PAbr1 replaces this form.
    ''' </summary>
    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            FileClose()
            Me.Close()
            H5PAbr1.Show()
        End If
    End Sub
    ''' <summary>
    ''' Unguarded; H5PWPla1 opens even with an empty house list.
    ''' </summary>
    Public Sub MnuAbrWPla_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrWPla.Click
        FileClose()
        Me.Close()
        H5PWPla1.Show()
    End Sub

    ''' <summary>
    ''' The first backup item is guarded by this form's list, while the second one below is not.
    ''' </summary>
    Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
            FileClose()
            Me.Close()
            H5PSich1.Show()
        End If
    End Sub
    ''' <summary>
    ''' No house check here, so H5PSich2 is reachable with an empty list.
    ''' </summary>
    Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Me.Close()
        H5PSich2.Show()
    End Sub

    ''' <summary>
    ''' BeginPrint fires once per print job before the first page is requested, so setting both
    ''' H5PKonst values to zero here makes every job start from the same values, whatever a previous
    ''' job left in them.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        H5PKonst.SZ = 0
        H5PKonst.HDruZ2 = 0
    End Sub

End Class
