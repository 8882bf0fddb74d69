' Routes clicks on the main form's menus and help labels to other forms, help popups and an
' embedded browser. Most handlers only call Show on another form. Several first refuse with a
' critical message box while ListViewObjNr has no items, and many call SubH6TestFelderFalse before
' acting. Four handlers make WebBrowser1 and its close button visible and load a page;
' ButtonWebBrowser1Ende hides both again. Exceptions either end the whole program after
' SubFehlermeldung and FileClose, or are only shown in a message box while the program keeps
' running.
Option Explicit On
Option Strict Off
Imports VB = Microsoft.VisualBasic
Partial Friend Class Haus6Start
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Show opens the target form modeless, so this handler returns at once and the main form stays
    ''' usable; the same holds for every plain Show call in this class.
    ''' </summary>
    Private Sub MnuAbrWPla_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrWPla.Click
        H5PWPla1.Show()
    End Sub

    Private Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click
        H5PAusl.Show()
    End Sub

    Private Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click
        H5PEinzM.Show()
    End Sub

    Private Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click

        H5PEinUeb.Show()

    End Sub

    Private Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click
        H5PKaut.Show()
    End Sub

    Private Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
        H5PKonto.Show()
    End Sub

    Private Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
        H5PMahn.Show()
    End Sub

    Private Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        H5PObjAu.Show()
    End Sub

    Private Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click
        H5PSaldogO.Show()
    End Sub

    Private Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click
        H5PSaldoaO.Show()
    End Sub

    Private Sub MnuAusMwSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMwSt.Click
        H5PMwSt.Show()
    End Sub

    Private Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        H5PVorSt.Show()
    End Sub

    Private Sub MnuBuchBuLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchBuLoe.Click

        H5PBuLoe.Show()

    End Sub

    Private Sub MnuBuchSolla_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSolla.Click
        H5PSolla.Show()
    End Sub

    ''' <summary>
    ''' Clicking the top-level menu itself runs the empty-list check, so the warning appears before
    ''' any submenu is chosen.
    ''' </summary>
    Private Sub MnuAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbr.Click
111:    Try
            SubH6TestFelderFalse()
            ' The check is on the list's item count only. With zero items the message names the
            ' menu path for entering a house; its title comes from the shared HProgBez.
            If ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Else

            End If
        Catch ex As Exception
            ' Any exception here ends the program. The error text is passed to SubFehlermeldung
            ' through the shared HSubFehlerText1, so it must be set before that call.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAbr !" & vbCrLf & "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened with FileOpen, and the End that
            ' follows stops the process without raising further form events.
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        H5PManA.Show()
    End Sub

    Private Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        H5PAbr1.Show()
    End Sub

    ''' <summary>
    ''' This repeats the MnuAbr check but has no Try block, so an exception here is not routed to
    ''' SubFehlermeldung.
    ''' </summary>
    Private Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
        SubH6TestFelderFalse()
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else

        End If
    End Sub

    Private Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
        H5PJour.Show()
    End Sub

    Private Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
        H5PSollm.Show()
    End Sub

    Private Sub MnuBuchSollO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollO.Click
        H5PSollO.Show()
    End Sub

    Private Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        H5PZahl.Show()
    End Sub

    ''' <summary>
    ''' The gate comes before Show, so H5PSich1 can only open once at least one house is listed.
    ''' </summary>
    Private Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        SubH6TestFelderFalse()
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PSich1.Show()
        End If
    End Sub

    ''' <summary>
    ''' Unlike MnuSichSich1, this path has no empty-list gate, so H5PSich2 opens even when
    ''' ListViewObjNr is empty.
    ''' </summary>
    Private Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click

        SubH6TestFelderFalse()
        H5PSich2.Show()

    End Sub

    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click
        SubH6TestFelderFalse()
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else

        End If
    End Sub

    ''' <summary>
    ''' The order matters. Files are closed before the form closes, and End then terminates the
    ''' process even if other forms are still open.
    ''' </summary>
    Private Sub MnuEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuEnde.Click
        SubH6TestFelderFalse()
        FileClose()
        Me.Close()
        End
    End Sub

    ''' <summary>
    ''' The browser is overlaid on the main form rather than opened in a separate window, and
    ''' ButtonWebBrowser1Ende is the only control here that hides it again.
    ''' </summary>
    Private Sub MnuBestellung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBestellung.Click

55:     Try

            SubH6TestFelderFalse()

59:         WebBrowser1.Visible = True
            ' BringToFront runs after Visible so the browser lies above the other controls. The
            ' button is raised after the browser so it sits on top of the browser and stays
            ' clickable.
            WebBrowser1.BringToFront()
            ButtonWebBrowser1Ende.Visible = True
            ButtonWebBrowser1Ende.BringToFront()
            WebBrowser1.Navigate("https://www.software-vendor.example/software-hausverwaltung-bestellung.php")
        Catch ex As Exception
            ' Errors are only shown by message text and the program continues, unlike the MnuAbr
            ' handler, which ends it.
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub LblAnwNrHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAnwNrHilfe.Click
        ' Inserting MnuStAnw.Text makes the help text name that menu entry by its current caption,
        ' so the two stay in step if the caption changes.
        Hilfe = "Ihren Hausverwalternamen bearbeiten Sie über das Programm >Stammdaten Häuser und Wohnungen/" & MnuStAnw.Text & "<" & vbCrLf &
            "Sie können dieses Programm auch über einen Doppelklick auf den Hausverwalternamen erreichen."
        Hilfe = Hilfe & vbCrLf & "Ihre Hausverwalteranschrift steht im Blattkopf der Druckausgaben. "
        ' PointToScreen turns the offset (400, 100), taken relative to LblAnwNr's top-left corner,
        ' into screen coordinates. The popup therefore appears 400 pixels right of and 100 pixels
        ' below that corner, wherever the form is placed.
        Help.ShowPopup(Me, Hilfe, LblAnwNr.PointToScreen(New System.Drawing.Point(400, 100)))
    End Sub

    Private Sub LblObjNrHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblObjNrHilfe.Click
        ' The shared Hilfe field is overwritten here by a plain assignment, so text left from an
        ' earlier help click never carries over; the following lines append to it with vbCrLf
        ' separators.
        Hilfe = "Hier sehen Sie die bereits gespeicherten Häuser."
        Hilfe = Hilfe & vbCrLf & "Die Sortierung ist über alle Spalten möglich."
        Hilfe = Hilfe & vbCrLf & "Sollte noch kein Haus erfasst sein, beginnen Sie mit den Aufrufen:"
        Hilfe = Hilfe & vbCrLf & ">Stammdaten Häuser / Häuser bearbeiten / Haus erfassen< "
        Hilfe = Hilfe & vbCrLf & "Sie können zur Bearbeitung gespeicherter Häuser dieses Programm auch "
        Hilfe = Hilfe & vbCrLf & "über einen Doppelklick auf ein bereits gespeichertes Haus erreichen."
        ' Same positioning as the other help label, but 120 pixels down and relative to LblObjNr.
        Help.ShowPopup(Me, Hilfe, LblObjNr.PointToScreen(New System.Drawing.Point(400, 120)))
    End Sub
    Private Sub MnuHilf1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHilf1.Click
33:     Try
            ' Only an exception from Show is caught here, and it is displayed without ending the
            ' program.
            H5PHilf1.Show()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only visibility changes. The last loaded page stays in WebBrowser1 until the next Navigate
    ''' call replaces it.
    ''' </summary>
    Private Sub ButtonWebBrowser1Ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWebBrowser1Ende.Click
        WebBrowser1.Visible = False
        ButtonWebBrowser1Ende.Visible = False
    End Sub

    ''' <summary>
    ''' Follows the same show, raise and navigate sequence as MnuBestellung, with a different page.
    ''' </summary>
    Private Sub MnuHandbuchNews_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHandbuchNews.Click
68:     Try

            SubH6TestFelderFalse()
            WebBrowser1.Visible = True
            WebBrowser1.BringToFront()
            ButtonWebBrowser1Ende.Visible = True
            ButtonWebBrowser1Ende.BringToFront()
            WebBrowser1.Navigate("https://www.software-vendor.example/software-hausverwaltung-news.php")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The same browser control is used to load a PDF document instead of a web page.
    ''' </summary>
    Private Sub MnuHandbuchDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHandbuchDownload.Click
67:     Try

            SubH6TestFelderFalse()
            WebBrowser1.Visible = True
            WebBrowser1.BringToFront()
            ButtonWebBrowser1Ende.Visible = True
            ButtonWebBrowser1Ende.BringToFront()
            WebBrowser1.Navigate("https://www.software-vendor.example/haus6handbuch.pdf")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The label gives a second entry point to the same page that MnuBestellung loads, using the
    ''' identical sequence.
    ''' </summary>
    Private Sub LblTestBestellung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTestBestellung.Click
        Try

            SubH6TestFelderFalse()
            WebBrowser1.Visible = True
            WebBrowser1.BringToFront()
            ButtonWebBrowser1Ende.Visible = True
            ButtonWebBrowser1Ende.BringToFront()
            WebBrowser1.Navigate("https://www.software-vendor.example/software-hausverwaltung-bestellung.php")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub MnuBuchSollKaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
        H5PSollKaut.Show()
    End Sub

    Private Sub MnuAusEinzE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusEinzE.Click
        H5PEinzE.Show()
    End Sub

    ''' <summary>
    ''' This gate runs without first calling SubH6TestFelderFalse, unlike the gated handlers in the
    ''' other menu groups.
    ''' </summary>
    Private Sub MnuStAnz_(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStAnz.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PAnzSt.Show()
        End If
    End Sub

    ''' <summary>
    ''' No gate here, so H5PAnw can open before any house is listed.
    ''' </summary>
    Private Sub MnuStAnw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStAnw.Click

        H5PAnw.Show()

    End Sub

    ''' <summary>
    ''' H5PEht1 opens only when ListViewObjNr has at least one item; the same gate guards MnuStVKto
    ''' and MnuStWordgO below.
    ''' </summary>
    Private Sub MnuStEht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStEht.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PEht1.Show()
        End If
    End Sub

    ''' <summary>
    ''' MnuStObj has no gate, so it stays reachable while ListViewObjNr is empty.
    ''' </summary>
    Private Sub MnuStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStObj.Click
        H5PObj1.Show()
    End Sub

    Private Sub MnuStVKto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStVKto.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PVKto1.Show()
        End If
    End Sub

    Private Sub MnuStWordgO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStWordgO.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PWordgO.Show()
        End If
    End Sub

    ''' <summary>
    ''' This handler is Public, unlike the others, so code outside the form can call it directly.
    ''' Its error path ends the program, the same as MnuAbr.
    ''' </summary>
    Public Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsBackColor.Click
34:     Try

            SubBsBackColor()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsBackColor !" & vbCrLf & "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsFontFelder.Click
50:     Try

            ' An exception from SubBsSchriftFelder ends the program by the same path as the
            ' BackColor handler above.
            SubBsSchriftFelder()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontFelder !" & vbCrLf & "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsFontMenus.Click
40:     Try

            ' An exception from SubBsSchriftMenus is handled like those in the two handlers above,
            ' with only the routine name in the error text changed.
            SubBsSchriftMenus()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontMenus !" & vbCrLf & "Fehlerzeile = " & Err().Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
End Class
