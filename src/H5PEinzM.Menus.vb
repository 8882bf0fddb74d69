' Menu handlers for this form, each of which either switches to another form or runs a print
' function. A switching handler closes all open files with FileClose(), closes this form and then
' shows the target form. Several handlers first require at least one entry in
' Haus6Start.ListViewObjNr and otherwise only show a critical message. Printing and preview route
' PrintDocument1 through a dialog, and BeginPrint zeroes the counters SZ and HDruZ2 at the start
' of every print job. Page setup converts stored margins to hundredths of an inch for the dialog
' and writes the converted values back.
Imports System.Drawing.Printing
Imports System.Windows.Forms

Partial Friend Class H5PEinzM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the master data display, but only after the same house-count guard used by the other
    ''' guarded handlers.
    ''' </summary>
    Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click

        ' An empty ListViewObjNr on the start form is taken to mean that no house has been saved
        ' yet, so the target form is not opened at all.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                    & "Nur Aufruf" & vbCrLf _
                    & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", _
                    MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
        Else
            ' FileClose with no argument closes every file opened through the Visual Basic file
            ' functions, so the next form starts with no file handles left over from this one.
            FileClose()
            ' This form is closed before the next form is shown, so the user works in one form at
            ' a time.
            Close()
            H5PAnzSt.Show()  ' Anzeige Stammdatei

        End If

    End Sub
    ''' <summary>
    ''' Same guard-then-switch sequence as MnuStAnz_Click, with H5PTermigO as the target form.
    ''' </summary>
    Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click

        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                    & "Nur Aufruf" & vbCrLf _
                    & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", _
                    MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
        Else
            FileClose()
            Close()
            H5PTermigO.Show()
        End If

    End Sub
    ''' <summary>
    ''' Same guard-then-switch sequence, with H5PWordgO as the target form.
    ''' </summary>
    Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click

        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                    & "Nur Aufruf" & vbCrLf _
                    & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", _
                    MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
        Else
            FileClose()
            Close()
            H5PWordgO.Show()
        End If

    End Sub
    ''' <summary>
    ''' Click on the top-level MnuBuch item only runs the house-count check and shows the warning;
    ''' it opens no form itself.
    ''' </summary>
    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click

111:
        ' If anything fails during the check, the catch block reports the error and ends the
        ' program.
        Try

            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                        & "Nur Aufruf" & vbCrLf _
                        & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", _
                        MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
                ' Leaves the handler right after the warning, so nothing else in this routine runs
                ' when no house exists.
                Exit Sub
            End If

        Catch ex As Exception
            ' The error text is stored in the global HSubFehlerText1 before SubFehlermeldung is
            ' called, so the text must be assigned first; it names this form and routine and
            ' appends Err.Erl.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuBuch !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            ' All files are closed before the End statement, which stops the whole application at
            ' once.
            FileClose()
            End

        End Try


    End Sub
    ''' <summary>
    ''' Unlike the guarded handlers, the handlers under MnuBuch switch forms with no house check of
    ''' their own.
    ''' </summary>
    Private Sub MnuBuchSolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click

        FileClose()
        Close()
        H5PSolla.Show()

    End Sub
    Private Sub MnuBuchSollO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click

        FileClose()
        Close()
        H5PSollO.Show()   ' Offene Sollstellungen bearbeiten

    End Sub
    Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click

        FileClose()
        Close()
        H5PSollm.Show()

    End Sub
    ''' <summary>
    ''' Switches to H5PZahl with the usual close-files, close-form, show sequence.
    ''' </summary>
    Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click

        FileClose()
        Close()
        H5PZahl.Show()

    End Sub
    Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click

        FileClose()
        Close()
        H5PBuLoe.Show()

    End Sub
    ''' <summary>
    ''' Same check-only pattern as MnuBuch_Click, here for the top-level MnuAus item; its submenu
    ''' handlers below switch forms with no check.
    ''' </summary>
    Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click

111:
        Try
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                        & "Nur Aufruf" & vbCrLf _
                        & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", _
                        MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If
        Catch ex As Exception
            ' The error text names the routine literally rather than using Me.Name.
            HSubFehlerText1 = "Fehler in H5PEinzM.MnuAus" & vbCrLf _
                               & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()

            FileClose()
            End

        End Try


    End Sub
    Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click


        FileClose()
        Close()
        H5PJour.Show()

    End Sub
    ''' <summary>
    ''' H5PEinzM is this form itself, so choosing it only tells the user, via HProgBez, that they
    ''' are already in it; no files or forms are closed.
    ''' </summary>
    Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click

        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf _
               & HProgBez, _
                    MsgBoxStyle.Information, HProgBez)
    End Sub
    ''' <summary>
    ''' Each of the MnuAus sub-items from here on switches to its own form with the usual
    ''' close-files, close-form, show sequence.
    ''' </summary>
    Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click


        FileClose()
        Close()
        H5PAusl.Show()

    End Sub
    Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click


        FileClose()
        Close()
        H5PKaut.Show()

    End Sub
    Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click


        FileClose()
        Close()
        H5PObjAu.Show()

    End Sub
    Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click


        FileClose()
        Close()
        H5PEinUeb.Show()

    End Sub
    Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click


        FileClose()
        Close()
        H5PVorSt.Show()

    End Sub
    Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click


        FileClose()
        Close()
        H5PMwSt.Show()

    End Sub
    Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click


        FileClose()
        Close()
        H5PKonto.Show()

    End Sub
    Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click


        FileClose()
        Close()
        H5PSaldogO.Show()

    End Sub
    Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click


        FileClose()
        Close()
        H5PSaldoaO.Show()

    End Sub
    Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click


        FileClose()
        Close()
        H5PMahn.Show()

    End Sub
    ''' <summary>
    ''' Shows the warning when no house exists; when one exists, it does nothing.
    ''' </summary>
    Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click

        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                    & "Nur Aufruf" & vbCrLf _
                    & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", _
                    MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
        Else

        End If


    End Sub
    ''' <summary>
    ''' Opens H5PManA without a house check, while MnuAbrAbr below is guarded.
    ''' </summary>
    Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click

        FileClose()
        Close()
        H5PManA.Show()
    End Sub
    Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click


        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                    & "Nur Aufruf" & vbCrLf _
                    & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", _
                    MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
        Else
            FileClose()
            Close()
            H5PAbr1.Show()
        End If

    End Sub

    Private Sub MnuSich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSich.Click

    End Sub
    ''' <summary>
    ''' The guarded one of the two MnuSich sub-items; MnuSichSich2 switches forms with no check.
    ''' </summary>
    Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click

        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                    & "Nur Aufruf" & vbCrLf _
                    & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", _
                    MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
        Else
            FileClose()
            Close()
            H5PSich1.Show()
        End If

    End Sub
    Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click

        FileClose()
        Close()
        H5PSich2.Show()

    End Sub
    ''' <summary>
    ''' Prints PrintDocument1 after the user confirms the standard print dialog; this form and its
    ''' files stay open.
    ''' </summary>
    Private Sub Drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drucken.Click

112:
        Try

            ' The dialog must be bound to the document first, so the printer and page range the
            ' user chooses go into PrintDocument1's settings.
            PrintDialog1.Document = PrintDocument1
            PrintDialog1.AllowSelection = True
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = True

            If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                ' HDruZ2 is zeroed here, and BeginPrint zeroes it again when Print starts the job.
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
    ''' HComDia1 is set to "DS" before H5PComDia1 is shown, so the value is in place when that form
    ''' opens; this form stays open.
    ''' </summary>
    Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click

        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub
    ''' <summary>
    ''' Shows PrintDocument1 in the preview dialog and prints it only when the dialog returns OK.
    ''' </summary>
    Private Sub Druckvorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click

33:
        Try


            PrintPreviewDialog1.Document = PrintDocument1
            ' The dialog is placed at 10,10 on the screen, with width and height taken from the
            ' globals HW900 and HH540.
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
    ''' Loads the stored margins, shows the page setup dialog and saves the changed margins back.
    ''' </summary>
    Private Sub SeiteEinrichten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click

        Try
        ' SubSys6Open and SubSys6GetH run before the margins are read, so the HSysDruRand values
        ' used below come from that step.
        SubSys6Open()
        SubSys6GetH()

        PageSetupDialog1.Document = PrintDocument1
        ' The user can change only the paper and the margins; orientation and printer are locked.
        PageSetupDialog1.AllowOrientation = False
        PageSetupDialog1.AllowMargins = True
        PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False

        PageSetupDialog1.EnableMetric = True                                    'metric bewirkt: mm 

        ' Margins in PageSettings are in hundredths of an inch and the stored values are in
        ' millimetres, so each is multiplied by 100/25.4; for example, 20 mm becomes CInt(78.74) =
        ' 79.
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = CInt(HSysDruRandLinks * 3.937007874015748)   '/ 10 : 2.54  cm --> Zoll

        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = CInt(HSysDruRandRechts * 3.937007874015748)
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = CInt(HSysDruRandUnten * 3.937007874015748)
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = CInt(HSysDruRandOben * 3.937007874015748)

        If PageSetupDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' * 0,254  bzw. / 3.94 (ergibt mm)  
            PageSetupDialog1.PageSettings.Margins.Left = CInt(PageSetupDialog1.PageSettings.Margins.Left * 0.254)
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left

            PageSetupDialog1.PageSettings.Margins.Right = CInt(PageSetupDialog1.PageSettings.Margins.Right * 0.254)    ' v5 --> v6 
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right

            PageSetupDialog1.PageSettings.Margins.Bottom = CInt(PageSetupDialog1.PageSettings.Margins.Bottom * 0.254)
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom

            PageSetupDialog1.PageSettings.Margins.Top = CInt(PageSetupDialog1.PageSettings.Margins.Top * 0.254)
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top

            ' SubSys6PutH is called only after all four HSysDruRand globals hold the new
            ' millimetre values; if the user cancels, nothing is saved.
            SubSys6PutH()

        End If

        ' Closes only the file number DNr6Sys rather than all files, because this form stays open.
        FileClose(DNr6Sys)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SeiteEinrichten !" & vbCrLf _
                              & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
    ''' <summary>
    ''' BeginPrint fires once per print job before the first page, so the page counter SZ and HDruZ2
    ''' start at zero for every job, including a print started from preview.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        SZ = 0                          ' seitenzähler
        HDruZ2 = 0
    End Sub
End Class
