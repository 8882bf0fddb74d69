' Lists the payment records that belong to the house's accounts, filtered by booking date or by
' settlement month, and lets the user leave this form through its menus or print the list. Most
' menu entries close every open file, close this form and show another one, and several first
' check whether any house exists. SubListViewObjNrFuellen copies the house list from Haus6Start
' into ListViewObjNr. The four radio buttons rebuild ListViewAnzeige through
' SubListViewAufbauStart, which reads each record into shared H-globals. The print handlers set
' HDruAlleSeiten and the counters SZ and HDruZ2, which PrintPage and SubDruListViewSeite read on
' every page.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Partial Public Class H5PObjAu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' False: Drucken1/Druckvorschau1 give only the first page; True: all pages.
    ''' </summary>
    Private HDruAlleSeiten As Boolean
    Private Const HZeroI16 As Short = 0

    ''' <summary>
    ''' Every navigation entry follows the same order: close the files, close this form, then show
    ''' the target form, so no file stays open while the next form runs.
    ''' </summary>
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        ' FileClose without arguments closes all files opened through the Visual Basic file
        ' functions, including DNr6Zal if a read was interrupted.
        FileClose()
        Me.Close()
        H5PObj1.Show()
    End Sub

    ''' <summary>
    ''' This guard and those of MnuStEht and MnuStAnz test Haus6Start's house list, while the later
    ''' guards test this form's copy. Both counts match once SubListViewObjNrFuellen has run.
    ''' </summary>
    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            ' Leaving here keeps this form open and its files untouched, so the user stays where
            ' they were after the message.
            Exit Sub
        Else
            FileClose()
            Me.Close()
            H5PVKto1.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same guard as MnuStVKto: with no house stored, H5PEht1 is never opened.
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
    ''' No house check here, so H5PAnw can be reached even when the house list is empty.
    ''' </summary>
    Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        H5PAnw.Show()
    End Sub

    ''' <summary>
    ''' Guarded like the other master-data entries; only a non-empty house list in Haus6Start leads
    ''' to H5PAnzSt.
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
    ''' The short form of the navigation pattern, with the same close-files, close-form, show-target
    ''' order.
    ''' </summary>
    Private Sub MnuStTermigO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStTermigO.Click

        FileClose() : Close() : H5PTermigO.Show()
    End Sub

    ''' <summary>
    ''' Click on the top-level booking menu: it only warns when this form's house list is empty and
    ''' otherwise does nothing. Navigation happens in the submenu entries.
    ''' </summary>
    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                   Handles MnuBuch.Click
112:    On Error GoTo Fehler_Three
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Aufruf" & vbCrLf & _
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                   ">Häuser bearbeiten<" & vbCrLf & _
                   ">Haus erfassen< " & vbCrLf & _
                   "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        ' Without this exit, control would run on into the error label and end the program after a
        ' normal click.
        Exit Sub
' Shared error path: the routine name and Err.Erl, the last line label passed before the error, go
' to SubFehlermeldung. After that all files are closed and End stops the whole application.
Fehler_Three:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                                 ".MnuBuch !" & vbCrLf & _
                                 "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' This entry and the other booking entries switch forms without any house check of their own.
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

    ''' <summary>
    ''' Opens H5PSollm in the same way; this form is closed before the target is shown.
    ''' </summary>
    Public Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
        FileClose()
        Me.Close()
        H5PSollm.Show()
    End Sub

    Private Sub MnuBuchSollKaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click

        FileClose() : Close() : H5PSollKaut.Show()
    End Sub

    Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Me.Close()
        H5PZahl.Show()
    End Sub

    ''' <summary>
    ''' H5PBuLoe is opened like the other booking forms, with every file closed first.
    ''' </summary>
    Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Me.Close()
        H5PBuLoe.Show()
    End Sub

    ''' <summary>
    ''' Top-level evaluation menu: same empty-list warning as MnuBuch and nothing else on success.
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
        ' Keeps a normal run out of the Fehler_ExitAus handler below.
        Exit Sub
Fehler_ExitAus:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
                               ".MnuAus" & vbCrLf & _
                               "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' This entry points to the current form, so it only shows an information box and neither
    ''' closes files nor closes the form.
    ''' </summary>
    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub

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

    Public Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
        FileClose()
        Me.Close()
        H5PJour.Show()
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

    ''' <summary>
    ''' Opens H5PKonto, the form whose partial class builds the payment rows per flat.
    ''' </summary>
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

    ''' <summary>
    ''' Evaluation entries from MnuAusEinzM to here use no house check.
    ''' </summary>
    Public Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
        FileClose()
        Me.Close()
        H5PMahn.Show()
    End Sub

    ''' <summary>
    ''' Warns on an empty house list but never navigates. Because there is no Exit Sub, the handler
    ''' simply ends either way.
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

    ''' <summary>
    ''' H5PManA opens without a house check, unlike MnuAbrAbr below.
    ''' </summary>
    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Me.Close()
        H5PManA.Show()
    End Sub

    ''' <summary>
    ''' Only with at least one house in this form's list is H5PAbr1 shown; otherwise this form stays
    ''' open.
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
    ''' The first backup entry needs a stored house, but MnuSichSich2 below does not.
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
    ''' H5PSich2 opens even when no house is stored.
    ''' </summary>
    Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Me.Close()
        H5PSich2.Show()
    End Sub

    ''' <summary>
    ''' Closes the files and this form without showing another one.
    ''' </summary>
    Private Sub MnuObjAuEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuObjAuEnde.Click
        FileClose()
        Close()
    End Sub

    ''' <summary>
    ''' All delete work is left to SubObjAuLoe, and this handler adds no checks.
    ''' </summary>
    Public Sub MnuObjAuLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuObjAuLoe.Click
        SubObjAuLoe()
    End Sub

    ''' <summary>
    ''' Toggles the house list between a full and a small height. Any height other than exactly
    ''' HListViewObjNrHoeheVoll counts as small, so a resize to some third height also leads to the
    ''' expand branch.
    ''' </summary>
    Private Sub ListViewObjNr_Click(sender As Object, e As EventArgs) Handles ListViewObjNr.Click
22:
        Try
            Select Case ListViewObjNr.Height
                Case Is = HListViewObjNrHoeheVoll
                    ListViewObjNr.Height = HListViewObjNrHoeheKlein
                    ' Reset first, so that with nothing selected no stale index from an earlier
                    ' click is scrolled to.
                    HListViewObjNrIndex = -1
                    If ListViewObjNr.SelectedIndices.Count > 0 Then HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                    If HListViewObjNrIndex >= 0 Then
                        ' After shrinking, the selected house would otherwise scroll out of view
                        ' in the short list.
                        ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                    End If
                    ' Raised in front of neighbouring controls in both branches, so the grown list
                    ' covers them instead of being clipped.
                    ListViewObjNr.BringToFront()
                Case Else
                    ' The list grows only when it holds more houses than HListViewObjNrMaxAnz. If
                    ' that limit were 5, a list of 3 houses would stay small on every click.
                    If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                        ListViewObjNr.Height = HListViewObjNrHoeheVoll
                        ListViewObjNr.BringToFront()
                    End If
            End Select
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Click !" &
                                   vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Losing focus always returns the list to its small height, whatever its state was, and
    ''' restores the normal colour.
    ''' </summary>
    Private Sub ListViewObjNr_Leave(sender As Object, e As EventArgs) Handles ListViewObjNr.Leave
55:
        Try
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            If ListViewObjNr.SelectedItems.Count > 0 Then
                ' SelectedItems.Count above zero guarantees SelectedIndices(0) exists, so the
                ' index here is never negative.
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                If HListViewObjNrIndex >= 0 Then
                    ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            End If
            ' Uses the shared leave colour from Haus6Start, the same one MouseLeave sets.
            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Leave !" &
                                    vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewObjNr_MouseEnter(sender As Object, e As EventArgs) Handles ListViewObjNr.MouseEnter
        ' Highlight colours are taken from labels on Haus6Start, so all forms show the same enter
        ' and leave colours.
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_MouseLeave(sender As Object, e As EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Sets the same colour as MouseEnter, so keyboard focus and mouse hover look alike.
    ''' </summary>
    Private Sub ListViewObjNr_Enter(sender As Object, e As EventArgs) Handles ListViewObjNr.Enter
        '20211009 eingebaut nachdem *kein* lvObjAtr.MouseEnter beim Alt-Tab eintritt, aber *immer* lvObjNr.Enter !!!
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub MnuSich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSich.Click

    End Sub

    ''' <summary>
    ''' HComDia1 receives "DS" before H5PComDia1 is shown, and this form stays open behind it.
    ''' </summary>
    Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click

        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub

    Private Sub SeiteEinrichten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        ' Page setup is delegated, with both the dialog and PrintDocument1, so the chosen settings
        ' belong to the document used by all print entries.
        SubSeiteEinrichten(PageSetupDialog1, PrintDocument1)
    End Sub

    ''' <summary>
    ''' BeginPrint fires at the start of every print run, whether preview or printer, so page count
    ''' SZ and HDruZ2 restart at zero each time.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        SZ = 0                          ' seitenzähler
        HDruZ2 = 0
    End Sub

    ''' <summary>
    ''' Called once per page. The heading is rebuilt on every call from the current controls, so a
    ''' change between preview and print shows up in the printout.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
10:
            ' With no rows, the handler returns without setting HasMorePages, so the job ends
            ' after this single page.
            If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            ' The heading starts with the trimmed label text and a comma, followed by the range of
            ' whichever radio button is checked.
            HTextUeb1 = Trim(LblObjAuUeb1.Text) + ", "
            ' Takes the first ten characters of the date's string form; under a dd.MM.yyyy format
            ' that is the date without its time part.
            If RadioObjAuDatum.Checked Then HTextUeb1 += Strings.Left(DTPObjAuDatumVon.Value, 10) + " - " + Strings.Left(DTPObjAuDatumBis.Value, 10)
            ' Characters 4 to 10 of the date string; under a dd.MM.yyyy format that is the month
            ' and year only, matching the settlement-month filter.
            If RadioObjAuAbMo.Checked Then HTextUeb1 += Mid(DTPObjAuAbMoVon.Value, 4, 7) + " - " + Mid(DTPObjAuAbMoBis.Value, 4, 7)

            ' SubDruListViewSeite draws the rows and decides about further pages, reading
            ' HDruAlleSeiten as set by the menu entry that started the job.
            SubDruListViewSeite(e, ListViewAnzeige, PrintDocument1, HDruAlleSeiten)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " + Name + ".PrintDocument1.PrintPage !" + vbNewLine + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Printing to a printer with the first-page-only setting.
    ''' </summary>
    Private Sub Drucken1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drucken1.Click

112:
        Try
            ' The flag is a form field, so it must be set here before Print; PrintPage reads it on
            ' every page.
            HDruAlleSeiten = False

            ' Setting Document makes the dialog write the chosen printer and page range into
            ' PrintDocument1.PrinterSettings.
            PrintDialog1.Document = PrintDocument1
            PrintDialog1.AllowSelection = True
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = True

            If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                ' HDruZ2 is reset here as well as in BeginPrint, so it is zero whichever event
                ' runs first.
                HDruZ2 = 0

                ' Print is called only after OK; Cancel leaves the document untouched.
                PrintDocument1.Print()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken.Click !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' Preview with the first-page-only setting; the dialog is placed at 10,10 with the size HW900
    ''' by HH540.
    ''' </summary>
    Private Sub Druckvorschau1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckvorschau1.Click

33:
        Try
            HDruAlleSeiten = False


            PrintPreviewDialog1.Document = PrintDocument1
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)

            ' A separate Print call follows only if the preview dialog returns OK.
            If PrintPreviewDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                HDruZ2 = 0
                PrintDocument1.Print()

            End If
        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Druckvorschau !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Same as Drucken1 except that all pages are requested.
    ''' </summary>
    Private Sub DruckenAlle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenAlle.Click

112:
        Try
            ' True makes SubDruListViewSeite continue past the first page.
            HDruAlleSeiten = True

            PrintDialog1.Document = PrintDocument1
            PrintDialog1.AllowSelection = True
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = True

            If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                HDruZ2 = 0

                PrintDocument1.Print()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken.Click !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' Preview counterpart of DruckenAlle, also with all pages.
    ''' </summary>
    Private Sub DruckvorschauAlle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckvorschauAlle.Click

33:
        Try
            HDruAlleSeiten = True


            PrintPreviewDialog1.Document = PrintDocument1
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)

            If PrintPreviewDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                HDruZ2 = 0
                PrintDocument1.Print()

            End If
        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Druckvorschau !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Lists the expenses (ZAL61) of the chosen account, or of all accounts of the house, that lie
    ''' in the date range or in the months from - to, with a sum row per account and a total row.
    ''' Column 0 holds account and date as sort key, the last column the payment record number.
    ''' </summary>
    Private Sub SubListViewAufbauStart()
        ' Account numbers to scan: either every account in ListViewVKtoNr, taken from its second
        ' column, or only the selected one.
        Dim VKtoListe As New List(Of Short)
        Dim VKto, VKtoIndex As Integer
        ' Grand total of the Betrag column only; the other money columns have no total across
        ' accounts.
        Dim HSuGes As Decimal = 0D
        Try
10:         ListViewAnzeige.Items.Clear()
            ' The display is cleared before these checks, so an early exit leaves an empty list
            ' with the previous columns still in place.
            If ListViewObjNr.SelectedItems.Count = 0 Or ListViewVKtoNr.Items.Count = 0 Then Exit Sub
            ' Neither filter checked means nothing can be filtered, so nothing is built.
            If RadioObjAuDatum.Checked = False And RadioObjAuAbMo.Checked = False Then Exit Sub
            If RadioObjAuDatum.Checked = True Then
                ' .Date drops the time part, so both bounds cover whole days, and a payment dated
                ' on the to-day is kept because only dates after it are skipped.
                HEingabeDatumVonDate = DTPObjAuDatumVon.Value.Date
                HEingabeDatumBisDate = DTPObjAuDatumBis.Value.Date
                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    MsgBox("Buchungsdatum von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
            Else
                ' Both month bounds are taken from characters 4 to 10 of the pickers and turned
                ' back into dates with CDate, so the range check below compares like values.
                HEingabeAbMoVonDate = CDate(Mid(DTPObjAuAbMoVon.Value, 4, 7))
                HEingabeAbMoBisDate = CDate(Mid(DTPObjAuAbMoBis.Value, 4, 7))
                If HEingabeAbMoBisDate < HEingabeAbMoVonDate Then
                    MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
            End If
20:         If RadioObjAuAlleKonten.Checked = True Then
                For Each LVItemVKtoNr In ListViewVKtoNr.Items
                    ' A non-numeric text in that column makes CShort raise an error, which the
                    ' Catch turns into the program-ending error message.
                    VKtoListe.Add(CShort(LVItemVKtoNr.SubItems(1).Text))
                Next
            Else
                ' Until an account is marked, the list stays empty.
                If ListViewVKtoNr.SelectedItems.Count = 0 Then Exit Sub
                ' Only the first marked account is used, even when several rows are selected.
                VKtoListe.Add(CShort(ListViewVKtoNr.SelectedItems(0).SubItems(1).Text))
            End If

30:         ListViewAnzeige.Columns.Clear()
            ' Fourteen columns in all. Each data row adds its key plus 13 subitems, so cells line
            ' up with these headers, and both zero-width columns stay hidden.
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Kto.", HW45, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Bezeichnung", HW126, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Ab-Mo", HW75, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Text", HW250, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Betrag EUR", HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("VorSt. EUR", HW90, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Anstellung", HW90, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Dienstl.", HW90, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Handwerker", HW90, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("KESt.", HW75, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Soli", HW75, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ' Sorting is off while rows are added; setting the sorter at the end sorts all rows
            ' once.
            ListViewAnzeige.ListViewItemSorter = Nothing
            ' Restored to the default cursor after the build; on an error the program ends, so
            ' there is no path that leaves it waiting.
            Cursor = Cursors.WaitCursor

40:         For Each VKto In VKtoListe
                ' Per-account sums and the row counter Z3 restart for each account, so every sum
                ' row covers only its own account.
                HSuVKtoBetr = 0 : HSuVKtoVSt = 0 : HSuArbeit2 = 0 : HSuArbeit3 = 0 : HSuArbeit4 = 0
                HSuVKtoKESt = 0 : HSuVKtoSoli = 0
                Z3 = 0
                ' Every slot up to HTVKtoMaxAnzahl is tested. A slot holding 0 has no record and
                ' is skipped.
                For VKtoIndex = 1 To HTVKtoMaxAnzahl
                    If TVKtoZALSatzNr(VKto, VKtoIndex) = 0 Then Continue For
                    HZalSatzNr = TVKtoZALSatzNr(VKto, VKtoIndex)
                    ' The file is opened, record HZalSatzNr is read into the HZal globals, and the
                    ' file is closed again for every record, so none stays open between reads.
                    SubZal6Open()
                    SubZal6GetH()
                    FileClose(DNr6Zal)
50:                 If RadioObjAuDatum.Checked = True Then
                        ' The payment is kept only when its booking date lies inside the range,
                        ' with both ends included.
                        If CDate(HZalDat) < HEingabeDatumVonDate Or CDate(HZalDat) > HEingabeDatumBisDate Then Continue For
                    Else
                        ' In month mode, HZalAbMo is compared instead, again with both bounds
                        ' included.
                        If CDate(HZalAbMo) < HEingabeAbMoVonDate Or CDate(HZalAbMo) > HEingabeAbMoBisDate Then Continue For
                    End If
                    ' Day count since HDate1900. Put behind the three-digit account, it forms the
                    ' hidden key, so account 7 rows start with "007" and sort before account 8's
                    ' "008" rows, and then by day.
                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
60:                 LVItemAnzeige = ListViewAnzeige.Items.Add(Format(VKto, "000") & FunNumDru60(HNumI))
                    HFunAnz1 = VKto
                    LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                    LVItemAnzeige.SubItems.Add(TVKtoKurz(VKto))
                    LVItemAnzeige.SubItems.Add(HZalDat)
                    LVItemAnzeige.SubItems.Add(HZalAbMo)
                    ' The three texts are joined with single spaces. An empty text still adds its
                    ' space, so gaps can appear.
                    LVItemAnzeige.SubItems.Add(Trim(HZalText1) & Space(1) & Trim(HZalText2) & Space(1) & Trim(HZalText3))
                    ' Each amount goes through HNumD and FunNumDru72, the same formatting the sum
                    ' row uses.
                    HNumD = HZalAus : LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = HZalAusVSt : LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = HZalArbeit2 : LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = HZalArbeit3 : LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = HZalArbeit4 : LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = HZalKESt : LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = HZalSoli : LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    ' The record number in the hidden last column lets any row be traced back to
                    ' its payment record.
                    LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)
                    ' Sums grow only for rows that passed the filter, so they match the rows
                    ' shown.
                    HSuVKtoBetr += HZalAus : HSuVKtoVSt += HZalAusVSt
                    HSuArbeit2 += HZalArbeit2 : HSuArbeit3 += HZalArbeit3 : HSuArbeit4 += HZalArbeit4
                    HSuVKtoKESt += HZalKESt : HSuVKtoSoli += HZalSoli
                    Z3 = Z3 + 1
                Next
                ' Accounts without a payment in the range get no sum row.
                If Z3 = 0 Then Continue For
70:             LVItemAnzeige = ListViewAnzeige.Items.Add(Format(VKto, "000") & HZwSortEndeString)
                ' The sum row uses the same three-digit account prefix with HZwSortEndeString, so
                ' after sorting it stays in that account's block, placed by that suffix.
                LVItemAnzeige.BackColor = Color.WhiteSmoke
                HFunAnz1 = VKto
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemAnzeige.SubItems.Add(TVKtoKurz(VKto))
                LVItemAnzeige.SubItems.Add(vbNullString)
                LVItemAnzeige.SubItems.Add(vbNullString)
                LVItemAnzeige.SubItems.Add("Summe EUR")
                HNumD = HSuVKtoBetr : LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HSuVKtoVSt : LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HSuArbeit2 : LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HSuArbeit3 : LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HSuArbeit4 : LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HSuVKtoKESt : LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HSuVKtoSoli : LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                LVItemAnzeige.SubItems.Add(vbNullString)
                ' Only the Betrag sum flows into the grand total.
                HSuGes += HSuVKtoBetr
            Next
80:         If VKtoListe.Count > 1 Then
                ' The total row appears whenever more than one account was scanned, even if only
                ' one of them had rows. With all accounts chosen and payments in a single account,
                ' it repeats that account's sum.
                LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString)
                LVItemAnzeige.BackColor = Color.LightGray
                ' Four empty cells for account, name, date and month, then the label in the text
                ' column and the total in the Betrag column.
                For Z4 = 1 To 4
                    LVItemAnzeige.SubItems.Add(vbNullString)
                Next
                LVItemAnzeige.SubItems.Add("Summe aller Konten EUR")
                HNumD = HSuGes : LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                ' Fills the columns after Betrag up to the last, so the total row also has 14
                ' cells.
                For Z4 = 7 To ListViewAnzeige.Columns.Count - 1
                    LVItemAnzeige.SubItems.Add(vbNullString)
                Next
            End If
            ' CompareByColumnA reads HSortSpalte, so it must be 0 before the sorter is assigned
            ' and the rows are sorted by the hidden key.
            HSortSpalte = 0
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            Cursor = Cursors.Default
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAufbauStart !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' One handler for both filter buttons and both account buttons. sender is late-bound under
    ''' Option Strict Off, so Checked is resolved at run time.
    ''' </summary>
    Private Sub RadioObjAuDatum_CheckedChanged(sender As Object, e As EventArgs) Handles RadioObjAuDatum.CheckedChanged, RadioObjAuAbMo.CheckedChanged, RadioObjAuEinKonto.CheckedChanged, RadioObjAuAlleKonten.CheckedChanged
        ' Each switch fires for the button losing its check too; only the checked one rebuilds.
        If sender.Checked = True Then SubListViewAufbauStart()
    End Sub

    ''' <summary>
    ''' Focus and mouse hover both give the enter colour, for the radio buttons and the two help
    ''' labels alike.
    ''' </summary>
    Private Sub RadioObjAu_Enter(sender As Object, e As EventArgs) Handles RadioObjAuDatum.Enter, RadioObjAuAbMo.Enter, RadioObjAuEinKonto.Enter, RadioObjAuAlleKonten.Enter, RadioObjAuDatum.MouseEnter, RadioObjAuAbMo.MouseEnter, RadioObjAuEinKonto.MouseEnter, RadioObjAuAlleKonten.MouseEnter, LblObjAuAbMoBisHilfe.MouseEnter, LblObjAuDatumBisHilfe.MouseEnter
        sender.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioObjAu_Leave(sender As Object, e As EventArgs) Handles RadioObjAuDatum.Leave, RadioObjAuAbMo.Leave, RadioObjAuEinKonto.Leave, RadioObjAuAlleKonten.Leave, RadioObjAuDatum.MouseLeave, RadioObjAuAbMo.MouseLeave, RadioObjAuEinKonto.MouseLeave, RadioObjAuAlleKonten.MouseLeave, LblObjAuAbMoBisHilfe.MouseLeave, LblObjAuDatumBisHilfe.MouseLeave
        sender.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblObjAuAbMoBisHilfe_Click(sender As Object, e As EventArgs) Handles LblObjAuAbMoBisHilfe.Click
        Hilfe = "Alle Ausgaben für das Haus mit einem Abrechnungsmonat von - bis."
        ' The popup opens 100 to the right of and 20 below the top-left corner of the month
        ' button, in screen coordinates.
        Help.ShowPopup(Me, Hilfe, RadioObjAuAbMo.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblObjAuDatumBisHilfe_Click(sender As Object, e As EventArgs) Handles LblObjAuDatumBisHilfe.Click
        Hilfe = "Alle Ausgaben für das Haus mit einem Buchungsdatum von - bis."
        ' Same popup placement, anchored to the date button.
        Help.ShowPopup(Me, Hilfe, RadioObjAuDatum.PointToScreen(New Point(100, 20)))
    End Sub

    ''' <summary>
    ''' Copies the house list from Haus6Start into this form: columns first, then the rows, then the
    ''' selection.
    ''' </summary>
    Private Sub SubListViewObjNrFuellen()
89:     On Error GoTo FEHLER

        ' Columns, items and sorter are cleared first, so a repeated call does not duplicate
        ' anything and no sort runs while rows are added.
        ListViewObjNr.Columns.Clear()
        ListViewObjNr.Items.Clear()
        ListViewObjNr.ListViewItemSorter = Nothing

115:    For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
            ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, _
                Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
        Next Z1

        ' Columns from index 4 onward keep their data but get width 0, so only the first four
        ' show.
        For Z1 = 4 To Haus6Start.ListViewObjNr.Columns.Count - 1
            ListViewObjNr.Columns.Item(Z1).Width = 0
        Next Z1

        ' With no houses, the columns are already set up, but the list stays empty and a message
        ' explains where houses are entered.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            Dim Anweisung As String = "Noch kein Haus gespeichert !" & vbCrLf _
                & "Nur Aufruf" & vbCrLf _
                & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
                & ">Häuser bearbeiten<" & vbCrLf _
                & ">Haus erfassen< " & vbCrLf _
                & "möglich !"
            MsgBox(Anweisung, MsgBoxStyle.Information, HProgBez)
            Exit Sub
        End If

180:    For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
            ' Haus6Start's own LVItemObjNr field serves as the reading variable, so this loop
            ' overwrites it.
            Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Item(Z1)
            HText1 = CStr(Haus6Start.LVItemObjNr.SubItems.Item(0).Text)
            LVItemObjNr = ListViewObjNr.Items.Add(HText1)
            ' Each source row must have a subitem for every column; a shorter row raises an error
            ' that ends the program through the handler.
            For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                HText1 = CStr(Haus6Start.LVItemObjNr.SubItems.Item(Z2).Text)
                LVItemObjNr.SubItems.Add(HText1)
            Next Z2
        Next Z1 ' von Z1 = 0 bis Haus6Start.ListView...

190:    For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
            ' Rows were copied in the same order, so the same index selects the same house. Only
            ' the first selected house is carried over.
            If Haus6Start.ListViewObjNr.Items(Z1).Selected = True Then
                ListViewObjNr.Items(Z1).Selected = True
                Exit For
            End If
        Next Z1
        ' Reset to -1, so with no selection nothing is scrolled.
        HListViewObjNrIndex = -1
        If ListViewObjNr.SelectedIndices.Count > 0 Then HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
        If HListViewObjNrIndex >= 0 Then ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
        Exit Sub
FEHLER:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewObjNrFuellen !" _
            & vbCrLf _
            & "Fehlerzeile = " _
            & Err.Erl
        SubFehlermeldung()
        FileClose()
        End ' Programm beenden
    End Sub


    ''' <summary>
    ''' Comparer for ListViewAnzeige that compares the texts of column HSortSpalte, a shared global,
    ''' with culture-aware String.Compare.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
22:
            Try
                ' The comparison is by text, not by number, so "10" sorts before "9". Numeric
                ' parts of the keys therefore need equal width, as the "000" account format gives.
                Return String.Compare(DirectCast(x, ListViewItem).SubItems(HSortSpalte).Text, DirectCast(y, ListViewItem).SubItems(HSortSpalte).Text)
            Catch ex As Exception
                ' An error during sorting takes the same program-ending path as the form's
                ' routines.
                HSubFehlerText1 = "Fehler in der Routine H5PObjAu.Sortierung Function Compare() !" &
                                        vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
                SubFehlermeldung()
                FileClose()
                End
            End Try
        End Function
    End Class
End Class
