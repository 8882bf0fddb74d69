' Menu handlers and help labels for the form that records debit entries ("Sollstellung"). Most
' menu items use the same sequence to switch forms: close every file the VB runtime has open,
' close this form, then show the target form. The items for billing ("Abrechnung") and for backup
' 1 ("Sicherung") first require at least one house in ListViewObjNr. If that list is empty, they
' show a critical message and this form stays open. The two help labels write their text into the
' shared Hilfe variable and show it as a popup next to the label.
Option Strict Off
Option Explicit On
Partial Friend Class H5PSolla
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code "
#End Region

    ''' <summary>
    ''' FileClose() without arguments closes all files opened through FileOpen, so no file handle
    ''' stays open on the next form; Me.Close runs before the target form is shown.
    ''' </summary>
    Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
        FileClose()
        Me.Close()
        H5PKonto.Show()
    End Sub

    Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click
        FileClose()
        Me.Close()
        H5PSaldogO.Show()
    End Sub

    Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click
        FileClose()
        Me.Close()
        H5PSaldoaO.Show()
    End Sub

    Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
        FileClose()
        Me.Close()
        H5PMahn.Show()
    End Sub


    Private Sub MnuAbr_Click(sender As Object, e As EventArgs) Handles MnuAbr.Click
        ' An empty ListViewObjNr means no house has been saved yet, and the message points the
        ' user to the master-data menu path where a house can be created.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf _
                   & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
                   & ">Häuser bearbeiten<" & vbCrLf _
                   & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            ' When houses exist, this handler does nothing further; navigation happens in its
            ' submenu items.
            Exit Sub
        End If
    End Sub


    Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Me.Close()
        H5PManA.Show()
    End Sub


    Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        ' Unlike the other navigation handlers, this one checks first, so FileClose and Me.Close
        ' run only when at least one house exists.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf _
                   & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
                   & ">Häuser bearbeiten<" & vbCrLf _
                   & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PAbr1.Show()
    End Sub

    Sub MnuAbrWPla_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrWPla.Click
        FileClose()
        Me.Close()
        H5PWPla1.Show()
    End Sub


    Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        ' Same house check as for billing, applied before opening backup 1; backup 2 below has no
        ' such check.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf _
                   & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf _
                   & ">Häuser bearbeiten<" & vbCrLf _
                   & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PSich1.Show()
    End Sub


    Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Me.Close()
        H5PSich2.Show()
    End Sub


    Private Sub LblSollaDatumHilfe_Click(sender As Object, e As EventArgs) Handles LblSollaDatumHilfe.Click
        Hilfe = "Über diese Eingabe wird entschieden, welche Wohnungen belastet werden."
        ' HObjEM equal to "E" picks the owner date fields for the comparison; any other value,
        ' including empty, picks the move-in and move-out fields.
        If HObjEM = "E" Then
            Hilfe = Hilfe & vbCrLf & "Der Vergleich erfolgt über die Felder 'Eigentümer ab'" _
            & " und 'Eigentümer bis' in den Wohnungs-Stammdaten."
        Else
            Hilfe = Hilfe & vbCrLf & "Der Vergleich erfolgt über die Felder 'Einzug am'" _
            & " und 'Auszug am' in den Wohnungs-Stammdaten."
        End If
        Hilfe = Hilfe & vbCrLf _
        & "Sie können das Datum über die Tastatur oder über den Terminkalender erfassen, Format TT.MM.JJJJ"
        ' The popup is placed 100 pixels right of and 20 pixels below the label's top-left corner,
        ' converted to screen coordinates.
        Help.ShowPopup(Me, Hilfe, LblSollaDatumHilfe.PointToScreen(New Point(100, 20)))
    End Sub


    Private Sub LblSollaAbMoHilfe_Click(sender As Object, e As EventArgs) Handles LblSollaAbMoHilfe.Click
        ' Hilfe is assigned here rather than appended to, so text left over from the other help
        ' label never shows up in this popup.
        Hilfe = "Über diese Eingabe wird die Einbeziehung dieser Sollstellung in den Auswertungen gesteuert."
        Help.ShowPopup(Me, Hilfe, LblSollaAbMoHilfe.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub MnuBuchSollKaut_Click(sender As Object, e As EventArgs) Handles MnuBuchSollKaut.Click
        FileClose()
        Me.Close()
        H5PSollKaut.Show()
    End Sub

    Private Sub MnuAusEinzE_Click(sender As Object, e As EventArgs) Handles MnuAusEinzE.Click
        FileClose()
        Me.Close()
        H5PEinzE.Show()
    End Sub

    ''' <summary>
    ''' Like the items above, this one has no house check and switches forms unconditionally.
    ''' </summary>
    Private Sub MnuStTermigO_Click(sender As Object, e As EventArgs) Handles MnuStTermigO.Click
        FileClose()
        Me.Close()
        H5PTermigO.Show()
    End Sub


End Class
