' Makes this form copy its colours, size, icon, menu texts and menu-bar settings from the start
' form Haus6Start, then lays out an object list, two rows of date pickers with labels, and a
' button, and fills the list through SubListViewObjNrFuellen. Most positions are chained from the
' control placed just before, so moving or resizing one control shifts every control placed after
' it. Most other handlers switch screens: they close all open files with FileClose, close this
' form and show another form. Several handlers first refuse when Haus6Start.ListViewObjNr has no
' entries, and MnuBuch and MnuAus do nothing but that check. Errors caught here are reported
' through HSubFehlerText1 and SubFehlermeldung, and then the whole program ends.
Partial Friend Class H5PWPla1
    Inherits System.Windows.Forms.Form

#Region "Form1_Load"
    ''' <summary>
    ''' The order matters: appearance comes first, then layout, then the house check, and the list
    ''' is filled only at the very end. An early exit therefore leaves a fully laid-out form with an
    ''' empty ListViewObjNr.
    ''' </summary>
    Private Sub H5PWPla1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Used only to build the routine name in the error text of the Catch block.
        Const HSubName As String = "Form.Load"
142:
        Try

            'Das Formular wird so formatiert wie das Formular Haus6Start!
            ForeColor = Haus6Start.ForeColor
            BackColor = Haus6Start.BackColor
            Width = Haus6Start.Width
            Height = Haus6Start.Height
            ' SetBounds places the form at the top-left corner (0, 0) with the start form's width
            ' and height, so the two forms cover the same area.
            SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            KeyPreview = True 'KeyDown-Abfrage möglich!
            SubBsFelderAkt()        'Ausgangsbild A4

            'Menue-Texte zuweisen, damit z.B. alte Programmversionen sofort erkennbar sind!
            MnuSt.Text = Haus6Start.MnuSt.Text
            MnuStObj.Text = Haus6Start.MnuStObj.Text
            MnuStVKto.Text = Haus6Start.MnuStVKto.Text
            MnuStEht.Text = Haus6Start.MnuStEht.Text
            MnuStAnw.Text = Haus6Start.MnuStAnw.Text
            MnuStAnz.Text = Haus6Start.MnuStAnz.Text
            MnuStWordgO.Text = Haus6Start.MnuStWordgO.Text
            MnuStTermigO.Text = Haus6Start.MnuStTermigO.Text
            MnuBuch.Text = Haus6Start.MnuBuch.Text
            MnuBuchSolla.Text = Haus6Start.MnuBuchSolla.Text
            MnuBuchSollO.Text = Haus6Start.MnuBuchSollO.Text
            MnuBuchSollm.Text = Haus6Start.MnuBuchSollm.Text
            MnuBuchSollKaut.Text = Haus6Start.MnuBuchSollKaut.Text
            MnuBuchZahl.Text = Haus6Start.MnuBuchZahl.Text
            ' The source here is Haus6Start.MnuBuchBuLoe, whose name differs from the local
            ' MnuBuchLoe, so renaming either item means updating this line.
            MnuBuchLoe.Text = Haus6Start.MnuBuchBuLoe.Text
            MnuBuchAltDatLoe.Text = Haus6Start.MnuBuchAltDatLoe.Text
            MnuAus.Text = Haus6Start.MnuAus.Text
            MnuAusJour.Text = Haus6Start.MnuAusJour.Text
            MnuAusEinzM.Text = Haus6Start.MnuAusEinzM.Text
            MnuAusEinzE.Text = Haus6Start.MnuAusEinzE.Text
            MnuAusAusl.Text = Haus6Start.MnuAusAusl.Text
            MnuAusKaut.Text = Haus6Start.MnuAusKaut.Text
            MnuAusObjAu.Text = Haus6Start.MnuAusObjAu.Text
            MnuAusEinUeb.Text = Haus6Start.MnuAusEinUeb.Text
            MnuAusVorSt.Text = Haus6Start.MnuAusVorSt.Text
            MnuAusMWSt.Text = Haus6Start.MnuAusMwSt.Text
            MnuAusKonto.Text = Haus6Start.MnuAusKonto.Text
            MnuAusSaldogO.Text = Haus6Start.MnuAusSaldogO.Text
            MnuAusSaldoaO.Text = Haus6Start.MnuAusSaldoaO.Text
            MnuAusMahn.Text = Haus6Start.MnuAusMahn.Text
            MnuAusVermo.Text = Haus6Start.MnuAusVermo.Text
            MnuAbr.Text = Haus6Start.MnuAbr.Text
            MnuAbrManA.Text = Haus6Start.MnuAbrManA.Text
            MnuAbrAbr.Text = Haus6Start.MnuAbrAbr.Text
            MnuAbrWPla.Text = Haus6Start.MnuAbrWPla.Text
            MnuSich.Text = Haus6Start.MnuSich.Text
            MnuSichSich1.Text = Haus6Start.MnuSichSich1.Text
            MnuSichSich2.Text = Haus6Start.MnuSichSich2.Text

            'Menüleisten-Eigenschaften zuweisen!
            MenuStrip1.Left = Haus6Start.MenuStrip1.Left
            MenuStrip1.Top = Haus6Start.MenuStrip1.Top
            MenuStrip1.Height = Haus6Start.MenuStrip1.Height
            MenuStrip1.Width = Haus6Start.MenuStrip1.Width
            MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
            MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            ' With this set, each menu item's ToolTipText is shown on hover.
            MenuStrip1.ShowItemToolTips = True

            'Menüleisten-Eigenschaften zuweisen!
            MenuStrip2.Left = Haus6Start.MenuStrip2.Left
            MenuStrip2.Top = Haus6Start.MenuStrip2.Top
            MenuStrip2.Height = Haus6Start.MenuStrip2.Height
            MenuStrip2.Width = Haus6Start.MenuStrip2.Width
            MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
            MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.ShowItemToolTips = True

            'Prozedur für Fehlerbehandlung
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAbrWPla.Text
            SubMeTextProgBezAnw()           'Prozedur für Fehlerbehandlung

            ' The title is read only after SubMeTextProgBezAnw has run, so it shows whatever text
            ' that call leaves in HMeTextProgBezAnw.
            Me.Text = HMeTextProgBezAnw     'Text der Titelleiste enthält Mandant und aktiviertes Wirtschaftsjahr!
            Icon = Haus6Start.Icon

            'Die Hintergrundstruktur des Formulares wird sichtbar (silver)!
            MnuSt.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuBuch.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAus.BackColor = Haus6Start.MenuStrip1.BackColor
            ' MnuAbr is the one top-level menu coloured from LblFarbeGelbH6Logo instead of the
            ' menu-bar colour. It is also the group whose MnuAbrWPla text goes into HProgBez.
            MnuAbr.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor

150:
            'Menu-Logo Objektnummern einrichten
            LblWPla1Oben1.Left = 0
            ' The logo label sits HH3 below the bottom edge of MenuStrip2, and every control down
            ' to the second date row stacks from here. A change to MenuStrip2's height therefore
            ' moves all of them.
            LblWPla1Oben1.Top = MenuStrip2.Top + MenuStrip2.Height + HH3
            LblWPla1Oben1.Height = HH24
            LblWPla1Oben1.Width = MenuStrip2.Width
            LblWPla1Oben1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblWPla1Oben1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            'Listview ListViewObjNr einrichten
            ListViewObjNr.Left = 0
            ' The list starts HH3 below the logo label and matches its width, which is the width
            ' of MenuStrip2.
            ListViewObjNr.Top = LblWPla1Oben1.Top + LblWPla1Oben1.Height + HH3
            ListViewObjNr.Height = HH360
            ListViewObjNr.Width = LblWPla1Oben1.Width

            'LBLWPla1 Von einrichten
            LblWPla1Von.Left = 0
            ' The first date row leaves a gap of HH24 below the list, whose height is fixed at
            ' HH360.
            LblWPla1Von.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH24
            LblWPla1Von.Height = HH24
            LblWPla1Von.Width = HW360
            LblWPla1Von.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            'Datetimepicker Von einrichten
            DTPWPla1Von.Left = LblWPla1Von.Left + LblWPla1Von.Width
            DTPWPla1Von.Top = LblWPla1Von.Top
            DTPWPla1Von.Height = HH24
            DTPWPla1Von.Width = HW105
            ' ShowCheckBox lets the user leave the date unticked, so code that reads this picker
            ' can tell whether a date was actually chosen.
            DTPWPla1Von.ShowCheckBox = True
            ' The pattern holds only month and four-digit year, with no day.
            DTPWPla1Von.CustomFormat = "MM.yyyy"

            'LBLWPla1 Vonhilfe einrichten
            LblWPla1VonHilfe.Left = DTPWPla1Von.Left + DTPWPla1Von.Width
            LblWPla1VonHilfe.Top = DTPWPla1Von.Top
            LblWPla1VonHilfe.Height = DTPWPla1Von.Height
            LblWPla1VonHilfe.Width = HW18

            'LBLWPla1 Bis einrichten
            LblWPla1Bis.Left = LblWPla1VonHilfe.Left + LblWPla1VonHilfe.Width
            LblWPla1Bis.Top = LblWPla1Von.Top
            LblWPla1Bis.Height = DTPWPla1Von.Height
            LblWPla1Bis.Width = HW57
            LblWPla1Bis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            'Datetimepicker Bis einrichten
            DTPWPla1Bis.Left = LblWPla1Bis.Left + LblWPla1Bis.Width
            DTPWPla1Bis.Top = LblWPla1Bis.Top
            DTPWPla1Bis.Height = DTPWPla1Von.Height
            DTPWPla1Bis.Width = DTPWPla1Von.Width
            DTPWPla1Bis.ShowCheckBox = True
            DTPWPla1Bis.CustomFormat = "MM.yyyy"

            'LBLWPla1 Bishilfe einrichten
            LblWPla1BisHilfe.Left = DTPWPla1Bis.Left + DTPWPla1Bis.Width
            LblWPla1BisHilfe.Top = DTPWPla1Bis.Top
            LblWPla1BisHilfe.Height = DTPWPla1Bis.Height
            LblWPla1BisHilfe.Width = HW18

            'LBLWPla1AltVon einrichten
            LblWPla1AltVon.Left = 0
            ' The second row starts at LblWPla1Von.Top + HH24 + HH6, which is HH6 below the bottom
            ' of the first row.
            LblWPla1AltVon.Top = LblWPla1Von.Top + LblWPla1Von.Height + HH6
            LblWPla1AltVon.Height = HH24
            LblWPla1AltVon.Width = LblWPla1Von.Width
            LblWPla1AltVon.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            'Datetimepicker AltVon einrichten
            DTPWPla1AltVon.Left = DTPWPla1Von.Left
            DTPWPla1AltVon.Top = LblWPla1AltVon.Top
            DTPWPla1AltVon.Height = DTPWPla1Von.Height
            DTPWPla1AltVon.Width = DTPWPla1Von.Width
            DTPWPla1AltVon.ShowCheckBox = True
            DTPWPla1AltVon.CustomFormat = "MM.yyyy"

            'LBLWPla1AltVonhilfe einrichten
            LblWPla1AltVonHilfe.Left = LblWPla1VonHilfe.Left
            LblWPla1AltVonHilfe.Top = DTPWPla1AltVon.Top
            LblWPla1AltVonHilfe.Height = DTPWPla1AltVon.Height
            LblWPla1AltVonHilfe.Width = HW18

            'LBLWPla1AltBis einrichten
            LblWPla1AltBis.Left = LblWPla1Bis.Left
            LblWPla1AltBis.Top = LblWPla1AltVon.Top
            LblWPla1AltBis.Height = DTPWPla1Von.Height
            LblWPla1AltBis.Width = LblWPla1Bis.Width
            LblWPla1AltBis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

            'Datetimepicker AltBis einrichten
            DTPWPla1AltBis.Left = DTPWPla1Bis.Left
            DTPWPla1AltBis.Top = LblWPla1AltBis.Top
            DTPWPla1AltBis.Height = DTPWPla1Von.Height
            DTPWPla1AltBis.Width = DTPWPla1Von.Width
            DTPWPla1AltBis.ShowCheckBox = True
            DTPWPla1AltBis.CustomFormat = "MM.yyyy"

            'LBLWPla1AltBishilfe einrichten
            LblWPla1AltBisHilfe.Left = LblWPla1BisHilfe.Left
            LblWPla1AltBisHilfe.Top = DTPWPla1AltBis.Top
            LblWPla1AltBisHilfe.Height = DTPWPla1AltBis.Height
            LblWPla1AltBisHilfe.Width = HW18

            'OK-Button anlegen
            ButtonWPla1Vor.Left = HW480
            ButtonWPla1Vor.Top = HH600
            ButtonWPla1Vor.Height = HH30
            ButtonWPla1Vor.Width = HW165

            'Wenn kein Haus gespeichert ist, kann kein Wirtschaftsplan erstellt werden!
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                & "Nur Aufruf" & vbCrLf _
                & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
                & ">Häuser bearbeiten<" & vbCrLf _
                & ">Haus erfassen< " & vbCrLf _
                & "möglich !", MsgBoxStyle.Exclamation, HProgBez)
                Exit Sub
            End If
            ' This call is reached only when Haus6Start has at least one object entry.
            SubListViewObjNrFuellen()

        Catch ex As Exception
            ' Err.Erl gives the most recent numbered line label reached before the failure, so the
            ' message shows which labelled section was running.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & "." & HSubName & "!" & vbCrLf _
            & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            ' FileClose with no arguments closes every file opened through FileOpen. End then
            ' stops the whole application at once, so no other form gets a chance to handle the
            ' error.
            FileClose()
            End
        End Try
    End Sub
#End Region
#Region "MnuWPla1Ende_Click"
    Public Sub MnuWPla1Ende_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuWPla1Ende.Click

        ' Files are closed before the form, so nothing opened while this form was in use stays
        ' open after it closes.
        FileClose()
        Me.Close()
    End Sub
#End Region
#Region "MnuStObj_Click"
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click

        ' Going to the object master data needs no existing house, because that is where a house
        ' is first entered.
        FileClose()
        Me.Close()
        H5PObj1.Show()
    End Sub
#End Region
#Region "MnuStVKto_Click"
    ''' <summary>
    ''' Switches screens only when Haus6Start lists at least one house. Otherwise it warns with a
    ''' Critical icon and this form stays open.
    ''' </summary>
    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        'Meldung, dass zuerst ein Haus/Eigentumswohnung erfasst werden muss.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
            & "Nur Aufruf" & vbCrLf _
            & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
            & ">Häuser bearbeiten<" & vbCrLf _
            & ">Haus erfassen< " & vbCrLf _
            & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            ' Runs in the same order as every switch here: close files, close this form, then show
            ' the target form.
            FileClose()
            Me.Close()
            H5PVKto1.Show()
        End If

    End Sub
#End Region
#Region "MnuStEht_Click"
    ''' <summary>
    ''' Same gate as MnuStVKto_Click. Without a stored house the target form is never shown.
    ''' </summary>
    Private Sub MnuStEht_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStEht.Click
        'Meldung, dass zuerst ein Haus/Eigentumswohnung erfasst werden muss.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
            & "Nur Aufruf" & vbCrLf _
            & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
            & ">Häuser bearbeiten<" & vbCrLf _
            & ">Haus erfassen< " & vbCrLf _
            & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()
            Me.Close()
            H5PEht1.Show()
        End If

    End Sub
#End Region
#Region "MnuStAnw_Click"
    ''' <summary>
    ''' Opens H5PAnw without the house check, so it is reachable even when no house exists.
    ''' </summary>
    Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click

        FileClose()
        Me.Close()
        H5PAnw.Show()
    End Sub
#End Region
#Region "MnuStAnz_Click"
    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
        'Meldung, dass zuerst ein Haus/Eigentumswohnung erfasst werden muss.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
            & "Nur Aufruf" & vbCrLf _
            & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
            & ">Häuser bearbeiten<" & vbCrLf _
            & ">Haus erfassen< " & vbCrLf _
            & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()
            Me.Close()
            H5PAnzSt.Show()
        End If

    End Sub
#End Region
#Region "MnuStWordgO_Click"
    ''' <summary>
    ''' The same house check guards this menu item before its form is shown.
    ''' </summary>
    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
            & "Nur Aufruf" & vbCrLf _
            & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
            & ">Häuser bearbeiten<" & vbCrLf _
            & ">Haus erfassen< " & vbCrLf _
            & "möglich !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()
            Me.Close()
            H5PWordgO.Show()
        End If

    End Sub
#End Region
#Region "MnuBuch_Click"
    ''' <summary>
    ''' Clicking the top-level Buchungen menu only shows the warning when there is no house; it
    ''' never changes screens. Its sub-items below open their forms without any check.
    ''' </summary>
    Private Sub MnuBuch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuch.Click
        Const HSubname As String = ".MnuBuch"
111:
        Try
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                & "Nur Aufruf" & vbCrLf _
                & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
                & ">Häuser bearbeiten<" & vbCrLf _
                & ">Haus erfassen< " & vbCrLf _
                & "möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

        Catch ex As Exception
            ' HSubname already starts with a dot, so the text reads Me.Name followed directly by
            ' .MnuBuch.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & HSubname & " !" & vbCrLf _
            & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region
#Region "MnuBuchSolla_Click"
    ''' <summary>
    ''' Like every other booking sub-item, this one opens its form directly with no house check.
    ''' </summary>
    Private Sub MnuBuchSolla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSolla.Click
        FileClose()
        Me.Close()
        H5PSolla.Show()
    End Sub
#End Region
#Region "MnuBuchSollo_Click"
    Private Sub MnuBuchSollO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollO.Click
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
    ''' <summary>
    ''' Works like MnuBuch_Click: the top-level Auswertungen menu only warns when no house exists
    ''' and stays on this form.
    ''' </summary>
    Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
        Const HSubname As String = ".MnuAus"
111:
        Try
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                & "Nur Aufruf" & vbCrLf _
                & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
                & ">Häuser bearbeiten<" & vbCrLf _
                & ">Haus erfassen< " & vbCrLf _
                & "möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in H5PEht1.MnuAus" & vbCrLf _
            & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region
#Region "MnuAusJour_Click"
    ''' <summary>
    ''' Each report item below follows the same close-then-show order with no house check, so any of
    ''' them can open even when Haus6Start holds no objects.
    ''' </summary>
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
    ''' <summary>
    ''' H5PObjAu opens through the same close-files, close-form, show-form sequence.
    ''' </summary>
    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click

        FileClose()
        Me.Close()
        H5PObjAu.Show()
    End Sub
#End Region
#Region "MnuAusEinUeb_Click"
    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click

        FileClose()
        Me.Close()
        H5PEinUeb.Show()
    End Sub
#End Region
#Region "MnuAusVorSt_Click"
    Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click

        FileClose()
        Me.Close()
        H5PVorSt.Show()
    End Sub
#End Region
#Region "MnuAusMWSt_Click"
    ''' <summary>
    ''' Note the casing of the target form, H5PMwSt, which differs from the menu item MnuAusMWSt.
    ''' </summary>
    Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click

        FileClose()
        Me.Close()
        H5PMwSt.Show()
    End Sub
#End Region
#Region "MnuAusKonto_Click"
    Public Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click

        FileClose()
        Me.Close()
        ' After this form closes, H5PKonto is the form that is shown.
        H5PKonto.Show()

    End Sub
#End Region
#Region "MnuAusSaldogO_Click"
    ''' <summary>
    ''' Shows H5PSaldogO after the files and this form are closed.
    ''' </summary>
    Public Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click

        FileClose()
        Me.Close()
        H5PSaldogO.Show()
    End Sub
#End Region
#Region "MnuAusSaldoaO_Click"
    ''' <summary>
    ''' This is the last navigation handler in the file and uses the same close-files, close-form,
    ''' show-form order as the others.
    ''' </summary>
    Public Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click

        FileClose()
        Me.Close()
        H5PSaldoaO.Show()
    End Sub
#End Region
End Class
