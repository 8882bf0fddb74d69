' Partial form class that holds this window's menu handlers, its print page setup and print-start
' reset, and a routine that builds the owner and house address lines for printing. All data moves
' through shared fields in H5PKonst rather than through parameters or return values. Most menu
' handlers follow the same order: close every open file, close this form, then show the target
' form. Several entries first require at least one house in a house list and otherwise stay on
' this form with an error message. Errors in the two routines wrapped in Try end the whole
' application after a message.
Partial Friend Class H5PEinUeb
    Inherits System.Windows.Forms.Form

#Region "AnschriftHauseigentuemer"

    Private Sub SubAnschriftHauseigentuemer()

233:
        ' The numeric label just above gives Err.Erl a number to put in the error text built in
        ' the Catch block.
        Try

            ' Each line is first copied from its source field and then trimmed in place, so
            ' leading and trailing blanks never reach the printout.
            H5PKonst.HDruAnschriftLi1 = H5PKonst.HObjEigen1
            H5PKonst.HDruAnschriftLi1 = Trim(H5PKonst.HDruAnschriftLi1)

            H5PKonst.HDruAnschriftLi2 = H5PKonst.HObjEigen2
            H5PKonst.HDruAnschriftLi2 = Trim(H5PKonst.HDruAnschriftLi2)

            H5PKonst.HDruAnschriftLi3 = H5PKonst.HObjEigenStr
            H5PKonst.HDruAnschriftLi3 = Trim(H5PKonst.HDruAnschriftLi3)

            ' The country field goes through the shared HZwAlphaFeld slot because
            ' FunAlphaFeldPruefen takes that slot, and its result decides whether a country prefix
            ' is written.
            H5PKonst.HZwAlphaFeld = H5PKonst.HObjEigenLand
            If H5PALLG2.FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) Then
                ' With a country prefix, country "AB", postcode "1234" and place "Nord" give
                ' "AB-1234 Nord". Only the country is trimmed before joining.
                H5PKonst.HDruAnschriftLi4 = Trim(H5PKonst.HObjEigenLand) & "-" & H5PKonst.HObjEigenPLZ & Space(1) & H5PKonst.HObjEigenOrt
            Else
                ' Without a country prefix the same data gives "1234 Nord".
                H5PKonst.HDruAnschriftLi4 = H5PKonst.HObjEigenPLZ & Space(1) & H5PKonst.HObjEigenOrt
            End If
            ' The final Trim removes blanks left at either end, for example when the postcode or
            ' place is empty.
            H5PKonst.HDruAnschriftLi4 = Trim(H5PKonst.HDruAnschriftLi4)

            ' CInt turns the stored house number into an integer before it becomes text, so "007"
            ' prints as "Haus Nr. 7". A value CInt cannot convert raises an exception and lands in
            ' the Catch block.
            H5PKonst.HDruAnschriftObjNrRe1 = "Haus Nr. " & CStr(CInt(H5PKonst.H6ObjNr))

            H5PKonst.HDruAnschriftObjStrRe2 = H5PKonst.HObjStr
            H5PKonst.HDruAnschriftObjStrRe2 = Trim(H5PKonst.HDruAnschriftObjStrRe2)

            ' The postcode and place are joined with one space and then trimmed as a whole, as on
            ' the left side.
            H5PKonst.HDruAnschriftObjPLZOrtRe3 = H5PKonst.HObjPLZ & Space(1) & H5PKonst.HObjOrt
            H5PKonst.HDruAnschriftObjPLZOrtRe3 = Trim(H5PKonst.HDruAnschriftObjPLZOrtRe3)

            H5PKonst.HDruAnschriftEhtNr12LageRe4 = Nothing

        Catch ex As Exception
            ' Builds the error text with the form name and the Err.Erl number, shows it through
            ' SubFehlermeldung, closes all open files and then stops the whole program with End.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubDruAnschriftHauseigentuemer !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

#End Region

#Region "MnuEnde_Click"

    ''' <summary>
    ''' Closes all open files and this form without opening another one.
    ''' </summary>
    Public Sub MnuEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuEnde.Click

        FileClose()
        Me.Close()

    End Sub

#End Region

#Region "MnuStObj_Click"

    ''' <summary>
    ''' Closes all files and this form before showing the house master form, so no file handle stays
    ''' open while the next form runs.
    ''' </summary>
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click

        FileClose()
        Me.Close()
        H5PObj1.Show()

    End Sub

#End Region

#Region "MnuStVKto_Click"

    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        ' Checks the house list on the Haus6Start form, not on this form. If it is empty, a
        ' message names the only menu path that is allowed, and Exit Sub leaves files and form
        ' untouched.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), H5PKonst.HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PVKto1.Show()
    End Sub

#End Region

#Region "MnuStEht_Click"

    Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click
        ' Same empty-list guard as above: without a saved house the next form is not opened.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), H5PKonst.HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PEht1.Show()
    End Sub

#End Region

#Region "MnuStAnw_Click"

    ''' <summary>
    ''' Navigates with no house check, unlike its neighbours under the same menu.
    ''' </summary>
    Private Sub MnuStAnw_Click(sender As Object, e As EventArgs) Handles MnuStAnw.Click

        FileClose()
        Me.Close()
        H5PAnw.Show()

    End Sub

#End Region

#Region "MnuStAnz_Click"

    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
        ' Same guard on Haus6Start's house list before any files are closed.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), H5PKonst.HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PAnzSt.Show()
    End Sub

#End Region

#Region "MnuStWordgO_Click"

    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
        ' Same guard; only with at least one house does the handler close files and this form.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), H5PKonst.HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PWordgO.Show()
    End Sub

#End Region

#Region "MnuBuch_Click"

    Private Sub MnuBuch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuBuch.Click
        ' Checks this form's own ListViewObjNr and only warns. It never navigates, even when
        ' houses exist.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), H5PKonst.HProgBez)
            Exit Sub
        End If
    End Sub

#End Region

#Region "MnuBuchSolla_Click"

    ''' <summary>
    ''' The posting menu's entries from here on switch forms without any house check.
    ''' </summary>
    Private Sub MnuBuchSolla_Click(sender As Object, e As EventArgs) Handles MnuBuchSolla.Click

        FileClose()
        Me.Close()
        H5PSolla.Show()

    End Sub

#End Region

#Region "MnuBuchSollO_Click"

    Private Sub MnuBuchSollO_Click(sender As Object, e As EventArgs) Handles MnuBuchSollO.Click

        FileClose()
        Me.Close()
        H5PSollO.Show()

    End Sub

#End Region

#Region "MnuBuchSollm_Click"

    Public Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
        FileClose()
        Me.Close()
        H5PSollm.Show()
    End Sub

#End Region

#Region "MnuBuchZahl_Click"

    Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Me.Close()
        H5PZahl.Show()
    End Sub

#End Region

#Region "MnuBuchLoe_Click"

    Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Me.Close()
        H5PBuLoe.Show()
    End Sub

#End Region

#Region "MnuAus_Click"

    Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
        ' Like MnuBuch, this handler only shows the warning when this form's list is empty and
        ' does nothing otherwise.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), H5PKonst.HProgBez)
            Exit Sub
        End If
    End Sub

#End Region

#Region "MnuAusJour_Click"

    Public Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
        FileClose()
        Me.Close()
        H5PJour.Show()
    End Sub

#End Region

#Region "MnuAusEinzM_Click"

    Public Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click
        FileClose()
        Me.Close()
        H5PEinzM.Show()
    End Sub

#End Region

#Region "MnuAusAusl_Click"

    Public Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click
        FileClose()
        Me.Close()
        H5PAusl.Show()
    End Sub

#End Region

#Region "MnuAusKaut_Click"

    Public Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click
        FileClose()
        Me.Close()
        H5PKaut.Show()
    End Sub

#End Region

#Region "MnuAusObjAu_Click"

    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Me.Close()
        H5PObjAu.Show()
    End Sub

#End Region

#Region "MnuAusEinUeb_Click"

    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        ' Picking the entry for the program that is already running only shows an information box.
        ' No files are closed and the form stays open.
        MsgBox("Sie befinden sich bereits im Programm :" & vbNewLine & H5PKonst.HProgBez, CType(MsgBoxStyle.Information + MsgBoxStyle.OkOnly, MsgBoxStyle), H5PKonst.HProgBez)
    End Sub

#End Region

#Region "MnuAusVorSt_Click"

    Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Me.Close()
        H5PVorSt.Show()
    End Sub

#End Region

#Region "MnuAusMwSt_Click"

    Public Sub MnuAusMwSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click
        FileClose()
        Me.Close()
        H5PMwSt.Show()
    End Sub

#End Region

#Region "MnuAusKonto_Click"

    Public Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
        FileClose()
        Me.Close()
        H5PKonto.Show()
    End Sub

#End Region

#Region "MnuAusSaldogO_Click"

    Public Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click
        FileClose()
        Me.Close()
        H5PSaldogO.Show()
    End Sub

#End Region

#Region "MnuAusSaldoaO_Click"

    Public Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click
        FileClose()
        Me.Close()
        H5PSaldoaO.Show()
    End Sub

#End Region

#Region "MnuAusMahn_Click"

    Public Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
        FileClose()
        Me.Close()
        H5PMahn.Show()
    End Sub

#End Region

#Region "MnuAbr_Click"

    Private Sub MnuAbr_Click(sender As Object, e As EventArgs) Handles MnuAbr.Click

        ' Checks this form's list and only warns. It never opens another form.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), H5PKonst.HProgBez)
            Exit Sub
        End If

    End Sub

#End Region

#Region "MnuAbrManA_Click"

    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click

        FileClose()
        Me.Close()
        H5PManA.Show()

    End Sub

#End Region

#Region "MnuAbrAbr_Click"

    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click

        ' The billing form opens only when Haus6Start's house list holds at least one entry.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), H5PKonst.HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PAbr1.Show()

    End Sub

#End Region

#Region "MnuAbrWPla_Click"

    Public Sub MnuAbrWPla_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrWPla.Click

        FileClose()
        Me.Close()
        H5PWPla1.Show()

    End Sub

#End Region

#Region "MnuSichSich1_Click"

    Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click

        ' The guard uses Haus6Start's list, so this entry stays blocked until a house is saved.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Aufruf" & vbNewLine & ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & ">Häuser bearbeiten<" & vbNewLine & ">Haus erfassen< " & vbNewLine & "möglich !", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), H5PKonst.HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PSich1.Show()

    End Sub

#End Region

#Region "MnuSichSich2_Click"

    Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click

        FileClose()
        Me.Close()
        H5PSich2.Show()

    End Sub

#End Region

#Region "SeiteEinrichten_Click"

    ''' <summary>
    ''' Lets the user change paper and margins for PrintDocument1. The margins are loaded from the
    ''' Sys6 record and written back to it when the dialog ends with OK.
    ''' </summary>
    Private Sub SeiteEinrichten_Click(sender As Object, e As EventArgs) Handles SeiteEinrichten.Click

12:
        ' The numeric label before Try is the value Err.Erl can report in the Catch block.
        Try

            'Drucker_Seite einstellen, Sys6-Satz
            H5PALLG2.SubSys6Open()
            ' SubSys6GetH must run after SubSys6Open, because the margins it loads into H5PKonst
            ' are used just below.
            H5PALLG2.SubSys6GetH()  'Achtung: die "H" voraus in der Unterroutine sind Lese und Schreib-Routinen je nach Programm verschieden

            PageSetupDialog1.Document = PrintDocument1
            ' The dialog lets the user change only the paper and the margins. Orientation and
            ' printer choice are switched off.
            PageSetupDialog1.AllowOrientation = False
            PageSetupDialog1.AllowMargins = True
            PageSetupDialog1.AllowPaper = True
            PageSetupDialog1.AllowPrinter = False
            ' Stored margins are treated as millimetres. Multiplying by 100/25.4 gives the
            ' hundredths of an inch that PageSettings uses, so 20 mm becomes CInt(78.74) = 79.
            PageSetupDialog1.EnableMetric = True

            'nach Einlesen
            'Seite einrichten, PageSetupDialog1 erhält die richtigen Werte, laut "Sys6"
            PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = CInt(H5PKonst.HSysDruRandLinks * 3.937007874015748)
            ' The right, bottom and top margins get the same millimetre-to-hundredths conversion
            ' as the left one.
            PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = CInt(H5PKonst.HSysDruRandRechts * 3.937007874015748)
            PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = CInt(H5PKonst.HSysDruRandUnten * 3.937007874015748)
            PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = CInt(H5PKonst.HSysDruRandOben * 3.937007874015748)

            'Seite einrichten
            If PageSetupDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                'Abfrage nach OK, d.h. Werte PageSetupDialog1 sind richtig, bzw. geändert und müssen noch verändert werden, laut "Sys6"
                PageSetupDialog1.PageSettings.Margins.Left = CInt(CDbl(PageSetupDialog1.PageSettings.Margins.Left) * 0.254)
                ' The left margin, converted back just above by ×0.254, is kept in H5PKonst as
                ' millimetres (79 × 0.254 = 20.066, CInt → 20). The round trip can shift a value
                ' by one millimetre through rounding.
                H5PKonst.HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left

                PageSetupDialog1.PageSettings.Margins.Right = CInt(CDbl(PageSetupDialog1.PageSettings.Margins.Right) * 0.254)
                ' The right, bottom and top margins are converted back and kept the same way. All
                ' four must be set before SubSys6PutH writes the record.
                H5PKonst.HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right

                PageSetupDialog1.PageSettings.Margins.Bottom = CInt(CDbl(PageSetupDialog1.PageSettings.Margins.Bottom) * 0.254)
                H5PKonst.HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom

                PageSetupDialog1.PageSettings.Margins.Top = CInt(CDbl(PageSetupDialog1.PageSettings.Margins.Top) * 0.254)
                H5PKonst.HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top

                'Speichern in der Sys6-Datei
                H5PALLG2.SubSys6PutH()  'Achtung: die "H" voraus in der Unterroutine sind Lese und Schreib-Routinen je nach Programm verschieden

            End If

            ' Runs after the If, so the Sys6 file is closed whether the dialog ended with OK or
            ' Cancel.
            FileClose(H5PKonst.DNr6Sys)

        Catch ex As Exception
            ' Builds the error text with Err.Erl and shows it, closes every open file and ends the
            ' application.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SeiteEinrichten.Click !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

#End Region

#Region "Druckerschrift_Click"

    Private Sub Druckerschrift_Click(sender As Object, e As EventArgs) Handles Druckerschrift.Click

        ' Sets the shared HComDia1 field to "DS" before H5PComDia1 is shown. This handler leaves
        ' the current form open, unlike the menu handlers.
        H5PKonst.HComDia1 = "DS"
        H5PComDia1.Show()

    End Sub

#End Region

#Region "PrintDocument1_BeginPrint"

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Resets both shared print counters when a print job starts, so values left by an earlier
        ' job are not carried into the new one.
        H5PKonst.SZ = 0
        H5PKonst.HDruZ2 = 0
    End Sub

#End Region

End Class
