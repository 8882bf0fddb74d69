' Menu, help-popup, hover and house-selection handlers for the H5PWPla1 form, with shared state
' passed through H5PKonst fields rather than parameters. Many menu items close all open files,
' close this form and show another form, and several first refuse when Haus6Start's house list is
' empty. Selecting a house in ListViewObjNr marks the row, reads the house record, switches menu
' items by HObjEM, loads account data and presets the four date pickers from HObjlNKAbr. Each Try
' block records the routine name and the Err.Erl label in HSubFehlerText1, calls
' H5PALLG2.SubFehlermeldung, closes all files and ends the program.
Partial Class H5PWPla1
    Inherits System.Windows.Forms.Form

#Region "Menu MnuAbr.Click ..."
    ''' <summary>
    ''' Closes all files and this form, then shows H5PMahn, with no check of how many houses are
    ''' saved.
    ''' </summary>
    Public Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
        FileClose() ' General.FileClose()  -  alle offenen Dateien schließen 
        Me.Close()
        H5PMahn.Show()
    End Sub
    ''' <summary>
    ''' Only reacts to an empty house list by showing the warning; with at least one house saved
    ''' nothing happens.
    ''' </summary>
    Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click
        ' The guard counts Haus6Start's list, not this form's ListViewObjNr.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox(
   "Noch kein Haus gespeichert !" & vbCrLf _
   & "Nur Aufruf" & vbCrLf _
   & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
   & ">Häuser bearbeiten<" & vbCrLf _
   & ">Haus erfassen< " & vbCrLf _
   & "möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
        Else
        End If
    End Sub
    ''' <summary>
    ''' Guarded navigation: with zero saved houses only a critical message naming the menu path for
    ''' entering a house appears; otherwise files and this form are closed and H5PManA is shown.
    ''' </summary>
    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox(
   "Noch kein Haus gespeichert !" & vbCrLf _
   & "Nur Aufruf" & vbCrLf _
   & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
   & ">Häuser bearbeiten<" & vbCrLf _
   & ">Haus erfassen< " & vbCrLf _
   & "möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
        Else
            FileClose() ' General.FileClose()  -  alle offenen Dateien schließen 
            Me.Close()
            H5PManA.Show()
        End If
    End Sub
    ''' <summary>
    ''' Same guard as MnuAbrManA, leading to H5PAbr1.
    ''' </summary>
    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox(
   "Noch kein Haus gespeichert !" & vbCrLf _
   & "Nur Aufruf" & vbCrLf _
   & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
   & ">Häuser bearbeiten<" & vbCrLf _
   & ">Haus erfassen< " & vbCrLf _
   & "möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
        Else
            FileClose() ' General.FileClose()  -  alle offenen Dateien schließen 
            Me.Close()
            H5PAbr1.Show()
        End If
    End Sub
    ''' <summary>
    ''' Selecting this form's own menu entry only shows an information box with HProgBez.
    ''' </summary>
    Public Sub MnuAbrWPla_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrWPla.Click
        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf & H5PKonst.HProgBez, MsgBoxStyle.Information, H5PKonst.HProgBez)
    End Sub
#End Region

    ''' <summary>
    ''' Same empty-list guard as the MnuAbr items, leading to H5PSich1.
    ''' </summary>
    Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox(
   "Noch kein Haus gespeichert !" & vbCrLf _
   & "Nur Aufruf" & vbCrLf _
   & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
   & ">Häuser bearbeiten<" & vbCrLf _
   & ">Haus erfassen< " & vbCrLf _
   & "möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
        Else
            FileClose() ' General.FileClose()  -  alle offenen Dateien schließen 
            Me.Close()
            H5PSich1.Show()
        End If
    End Sub

    ''' <summary>
    ''' Unlike MnuSichSich1, no house-count check is made before switching to H5PSich2.
    ''' </summary>
    Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        FileClose() ' General.FileClose()  -  alle offenen Dateien schließen 
        Me.Close()
        H5PSich2.Show()
    End Sub
    ''' <summary>
    ''' The help text goes into shared H5PKonst.Hilfe and pops up 100/20 pixels right of and below
    ''' the picker's top-left corner in screen coordinates; the described default matches the
    ''' one-month offset from HObjlNKAbr applied on house selection.
    ''' </summary>
    Private Sub LblWPla1VonHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblWPla1VonHilfe.Click
        H5PKonst.Hilfe = "Die Vorgabe für den von-Abrechnungsmonat richtet sich nach dem Feld >letzte Abrechnung< in den Haus-Stammdaten, Register Allgemein."
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbCrLf & "Der von-Abrechnungsmonat kann geändert werden."
        Help.ShowPopup(Me, H5PKonst.Hilfe, DTPWPla1Von.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub
    ''' <summary>
    ''' Same popup pattern, anchored at DTPWPla1Bis.
    ''' </summary>
    Private Sub LblWPla1BisHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblWPla1BisHilfe.Click
        H5PKonst.Hilfe = "Der bis-Abrechnungsmonat kann von Ihnen verändert werden."
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbCrLf & "Sie können jede beliebige Anzahl von Monaten wählen."
        Help.ShowPopup(Me, H5PKonst.Hilfe, DTPWPla1Bis.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    ''' <summary>
    ''' Plain navigation to H5PSollKaut after closing all files and this form.
    ''' </summary>
    Private Sub MnuBuchSollKaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
        FileClose() ' General.FileClose()  -  alle offenen Dateien schließen 
        Me.Close()
        H5PSollKaut.Show()
    End Sub

    ''' <summary>
    ''' Plain navigation to H5PEinzE; this item is enabled only for HObjEM "E" houses by the
    ''' selection handler.
    ''' </summary>
    Private Sub MnuAusEinzE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusEinzE.Click
        FileClose() ' General.FileClose()  -  alle offenen Dateien schließen 
        Me.Close()
        H5PEinzE.Show()
    End Sub
    ''' <summary>
    ''' Plain navigation to H5PTermigO.
    ''' </summary>
    Private Sub MnuStTermigO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStTermigO.Click
        FileClose() ' General.FileClose()  -  alle offenen Dateien schließen 
        Me.Close()
        H5PTermigO.Show()
    End Sub
    ''' <summary>
    ''' On selection, loads the chosen house and prepares the plan dates; the numeric labels inside
    ''' let Err.Erl report where a failure happened.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        Try
100:        If Me.ListViewObjNr.Items.Count = 0 Then
                ' An empty list leaves menus, heading and pickers untouched.
                Exit Sub
            End If

            ' Column 0 is cleared on every row and set to "►" on selected rows, so the arrow
            ' always mirrors the current selection.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

            ' Each selected row overwrites H6ObjNr and the house fields, so with several rows
            ' selected the last one wins; non-numeric text in column 1 makes CShort throw and ends
            ' the program through the Catch.
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
120:            H5PKonst.H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
130:            If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
                    ' Leaving the whole Sub here also skips the account load and date presets.
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                Else
                    ' Open, read and close run in this order, and only file DNr6Obj is closed, by
                    ' its number.
                    SubObj6Open()
                    SubObj6GetH()
                    FileClose(DNr6Obj)
140:                If H5PKonst.HObjEM = "E" Then
                        ' "E" enables EinzE and Vermo, disables EinzM and uses the E text for
                        ' MnuAusKonto; "M" does the opposite, and any other value leaves the menus
                        ' as the previous selection left them.
                        MnuAusEinzE.Enabled = True
                        MnuAusEinzM.Enabled = False
                        MnuAusKonto.Text = H5PKonst.HMnuAusKontoTextE
                        MnuAusVermo.Enabled = True
                    End If
142:                If H5PKonst.HObjEM = "M" Then
                        MnuAusEinzE.Enabled = False
                        MnuAusEinzM.Enabled = True
                        MnuAusKonto.Text = H5PKonst.HMnuAusKontoTextM
                        MnuAusVermo.Enabled = False
                    End If
                End If
            Next

            ' If SubVKtoTLaden leaves HTVKtoGeladen False, the method stops and the date pickers
            ' keep their earlier values.
            SubVKtoTLaden()
            If HTVKtoGeladen = False Then
                MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbCrLf _
                  & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

            ' The heading combines the house number with the trimmed HObjStr.
            LblWPla1Oben1.Text = "Wirtschaftsplan für das Haus Nr. " & CStr(H5PKonst.H6ObjNr) & Space(1) & Trim(H5PKonst.HObjStr)

            ' Von is one month after HObjlNKAbr and Bis twelve months after it, a twelve-month
            ' span; DateAdd clamps the day, so day 31 plus one month into a 30-day month yields
            ' day 30.
            H5PKonst.HDateHilfTTMMJJJJ = DateAdd(DateInterval.Month, 1, CDate(H5PKonst.HObjlNKAbr))
            DTPWPla1Von.Value = H5PKonst.HDateHilfTTMMJJJJ

            H5PKonst.HDateHilfTTMMJJJJ = DateAdd(DateInterval.Month, 12, CDate(H5PKonst.HObjlNKAbr))
            DTPWPla1Bis.Value = H5PKonst.HDateHilfTTMMJJJJ

            ' The comparison period is the new period moved back one year; with a dd.MM.yyyy short
            ' date format, Right(…, 7) keeps the MM.yyyy part, e.g. "01.02.2024" gives "02.2024".
            H5PKonst.HDateHilfTTMMJJJJ = DateAdd(DateInterval.Year, -1, DTPWPla1Von.Value)
            H5PKonst.HWPlaAltAbMoVonString = Microsoft.VisualBasic.Right(CStr(H5PKonst.HDateHilfTTMMJJJJ), 7)
            DTPWPla1AltVon.Value = H5PKonst.HDateHilfTTMMJJJJ

            H5PKonst.HDateHilfTTMMJJJJ = DateAdd(DateInterval.Year, -1, DTPWPla1Bis.Value)
            H5PKonst.HWPlaAltAbMoBisString = Microsoft.VisualBasic.Right(CStr(H5PKonst.HDateHilfTTMMJJJJ), 7)
            DTPWPla1AltBis.Value = H5PKonst.HDateHilfTTMMJJJJ

            ' Only "E" houses copy the four AltBetr/AltVer pairs into HAbr2RueckSu1–4 and
            ' HRueckAuft1–4; for "M" houses those fields keep whatever values they had before.
            If H5PKonst.HObjEM = "E" Then
                H5PKonst.HAbr2RueckSu1 = H5PKonst.HObjR1AltBetr
                H5PKonst.HRueckAuft1 = H5PKonst.HObjR1AltVer
                H5PKonst.HAbr2RueckSu2 = H5PKonst.HObjR2AltBetr
                H5PKonst.HRueckAuft2 = H5PKonst.HObjR2AltVer
                H5PKonst.HAbr2RueckSu3 = H5PKonst.HObjR3AltBetr
                H5PKonst.HRueckAuft3 = H5PKonst.HObjR3AltVer
                H5PKonst.HAbr2RueckSu4 = H5PKonst.HObjR4AltBetr
                H5PKonst.HRueckAuft4 = H5PKonst.HObjR4AltVer
            End If

        Catch ex As Exception
            ' Err.Erl returns the last numeric label passed (100, 120, 130, 140 or 142), locating
            ' the failing step; after the message, all files are closed and End stops the program.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrSelected !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose() ' alle Dateien schliessen
            End  ' Programmabbruch
        End Try
    End Sub
#Region "Sortierung SrtSatz ..."
    ''' <summary>
    ''' IComparer for ListView sorting that compares the subitem texts at column index
    ''' H5PKonst.HSortSpalte, so that shared field must be set before a sort runs.
    ''' </summary>
    Class CompareByColumnA
        Implements IComparer

        ''' <summary>  
        ''' Vergleich zweier Einträge nach der Spalte H5PKonst.HSortSpalte  
        ''' </summary>  
        ''' <param name="x">1. Sortierschlüssel</param>  
        ''' <param name="y">2. Sortierschlüssel</param>  
        ''' <returns>0=gleich, größer 0 = x größer als y, kleiner 0 = y größer als x</returns>  
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' String.Compare compares text culture-sensitively, so numbers sort as strings ("10"
            ' before "9"); an index beyond an item's subitems throws and ends the program.
            Try
22:             Compare = String.Compare(CType(x, System.Windows.Forms.ListViewItem).SubItems.Item(H5PKonst.HSortSpalte).Text,
                CType(y, System.Windows.Forms.ListViewItem).SubItems.Item(H5PKonst.HSortSpalte).Text)

            Catch ex As Exception
                ' A failure inside a sort ends the whole program, the same as in the event
                ' handlers.
                H5PKonst.HSubFehlerText1 = "Fehler in der Routine H5PWPla1.Sortierung Function Compare() !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
                H5PALLG2.SubFehlermeldung()
                FileClose() ' alle Dateien schliessen
                End
            End Try
        End Function

    End Class

#End Region

    ''' <summary>
    ''' Hover colours come from Haus6Start's LblColorEnter and LblColorLeave labels, so all forms
    ''' share one colour pair.
    ''' </summary>
    Private Sub ButtonWPla1Vor_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWPla1Vor.MouseEnter
        ButtonWPla1Vor.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonWPla1Vor_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWPla1Vor.MouseLeave
        ButtonWPla1Vor.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Popup for the comparison period, anchored at DTPWPla1AltVon; the picker is preset one year
    ''' before the new from-month.
    ''' </summary>
    Private Sub LblWPla1AltVonHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblWPla1AltVonHilfe.Click
        H5PKonst.Hilfe = "Den Vergleichszeitraum des Vorjahres wird von Ihen erfasst."
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbCrLf & "Die alten Werte der Ausgaben erscheinen im Folgebildschirm in der Spalte >Ausgaben alt EUR<"
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbCrLf & "Der alte von-Abrechnungsmonat kann geändert werden."
        Help.ShowPopup(Me, H5PKonst.Hilfe, DTPWPla1AltVon.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    ''' <summary>
    ''' Same text as the AltVon popup except for the last line, anchored at DTPWPla1AltBis.
    ''' </summary>
    Private Sub LblWPla1AltBisHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblWPla1AltBisHilfe.Click
        H5PKonst.Hilfe = "Den Vergleichszeitraum des Vorjahres wird von Ihen erfasst."
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbCrLf & "Die alten Werte der Ausgaben erscheinen im Folgebildschirm in der Spalte >Ausgaben alt EUR<"
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbCrLf & "Der alte bis-Abrechnungsmonat kann geändert werden."
        Help.ShowPopup(Me, H5PKonst.Hilfe, DTPWPla1AltBis.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub
    ''' <summary>
    ''' Help labels use the same enter/leave colour pair as the button and list.
    ''' </summary>
    Private Sub LblWPla1AltBisHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblWPla1AltBisHilfe.MouseEnter
        LblWPla1AltBisHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblWPla1AltVonHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblWPla1AltVonHilfe.MouseEnter
        LblWPla1AltVonHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblWPla1BisHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblWPla1BisHilfe.MouseEnter
        LblWPla1BisHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblWPla1VonHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblWPla1VonHilfe.MouseEnter
        LblWPla1VonHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblWPla1AltBisHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblWPla1AltBisHilfe.MouseLeave
        LblWPla1AltBisHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblWPla1AltVonHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblWPla1AltVonHilfe.MouseLeave
        LblWPla1AltVonHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblWPla1BisHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblWPla1BisHilfe.MouseLeave
        LblWPla1BisHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblWPla1VonHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblWPla1VonHilfe.MouseLeave
        LblWPla1VonHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
#Region "Ansicht BackColor, Font Felder Schrift, Art Schrift ..."
    ''' <summary>
    ''' Haus6Start.BackColor is read after SubBsBackColor returns, so this form takes on whatever
    ''' colour that call leaves there.
    ''' </summary>
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        Try
34:         Haus6Start.SubBsBackColor()
            BackColor = Haus6Start.BackColor

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsBackColor !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose() ' alle Dateien schliessen
            End  ' Programmabbruch
        End Try

    End Sub

    ''' <summary>
    ''' SubBsFelderAkt runs after the shared font call to apply the field font to this form's
    ''' controls.
    ''' </summary>
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        Try
50:         Haus6Start.SubBsSchriftFelder()
            SubBsFelderAkt()
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontFelder !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose() ' alle Dateien schliessen
            End  ' Programmabbruch
        End Try
    End Sub

    ''' <summary>
    ''' Both menu strips take the font held on Haus6Start.LblBsFontMenus after SubBsSchriftMenus
    ''' runs.
    ''' </summary>
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        Try
40:         Haus6Start.SubBsSchriftMenus()
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontMenus !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose() ' alle Dateien schliessen
            End  ' Programmabbruch
        End Try

    End Sub
#End Region
#Region "Objektstammdaten anzeigen - Mnu ..."

    ''' <summary>
    ''' Unlike the MnuAbr guards, this checks this form's own list and uses an exclamation icon; the
    ''' house number and the caller tag "WPla1" are handed over through H5PKonst.
    ''' </summary>
    Private Sub MnuAnzStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        Try
111:        If Me.ListViewObjNr.Items.Count = 0 Then
                MsgBox(
       "Noch kein Haus gespeichert !" & vbCrLf _
       & "Nur Aufruf" & vbCrLf _
       & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
       & ">Häuser bearbeiten<" & vbCrLf _
       & ">Haus erfassen< " & vbCrLf _
       & "möglich !", MsgBoxStyle.Exclamation, H5PKonst.HProgBez) : Exit Sub
            End If

            H5PKonst.HUebergabeObjNr = H5PKonst.H6ObjNr
133:        H5PKonst.HAufrufObj1Anz = "WPla1"
            ' This form is disabled before H5PObj1Anz appears and stays disabled until something
            ' re-enables it.
            Me.Enabled = False
            H5PObj1Anz.Show()

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuWPla1AnzeigeObjStamm !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose() ' alle Dateien schliessen
            End  ' Programmabbruch
        End Try

    End Sub

    ''' <summary>
    ''' Hands over the same house number with caller tag "WPla1", but without an empty-list check,
    ''' and shows H5PEhtSuAbr before disabling this form.
    ''' </summary>
    Private Sub MnuAnzEhtSuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtSuAbr.Click
        Try
112:        H5PKonst.HUebergabeObjNr = H5PKonst.H6ObjNr
133:        H5PKonst.HAufrufEhtSuAbr = "WPla1"
            H5PEhtSuAbr.Show()
            Me.Enabled = False

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtSuAbr !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlermeldung()
            FileClose() ' alle Dateien schliessen
            End  ' Programmabbruch
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' The list uses the enter colour while the mouse is over it and the leave colour once it moves
    ''' away.
    ''' </summary>
    Private Sub ListViewObjNr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Focus changes use the same colours as mouse movement, so the last of the two events decides
    ''' the colour.
    ''' </summary>
    Private Sub ListViewObjNr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewObjNr_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Navigation to H5PVermo; the selection handler enables this item only for "E" houses.
    ''' </summary>
    Private Sub MnuAusVermo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click
        FileClose() ' General.FileClose()  -  alle offenen Dateien schließen 
        Me.Close()
        H5PVermo.Show()
    End Sub

    ''' <summary>
    ''' Plain navigation to H5PAltDatLoe after closing all files and this form.
    ''' </summary>
    Private Sub MnuBuchAltDatLoe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchAltDatLoe.Click
        FileClose() ' General.FileClose()  -  alle offenen Dateien schließen 
        Me.Close()
        H5PAltDatLoe.Show()
    End Sub
End Class
