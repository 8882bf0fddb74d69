' Handles the start form's menu commands, its activation check and list highlighting, and supplies
' a text comparer for sorting its list views. Each display menu takes the house number from column
' 1 of the selected ListViewObjNr rows and checks that it lies between 1 and 999. It then leaves
' the number in HUebergabeObjNr with a "Start" marker, disables this form and shows the called
' form. Activated refuses to run unless the system date text reads TT.MM.JJJJ. Every error path
' shows SubFehlermeldung, closes open files and ends the whole application.
Imports VB = Microsoft.VisualBasic

Partial Friend Class Haus6Start
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Orders ListView items by the text of the sub-item whose index is in HSortSpalte, which is
    ''' read at each comparison, so it must be set before sorting starts.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer
        Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
                              Implements IComparer.Compare
22:
            Try
                ' Compares as culture-aware text, not as numbers, so "10" sorts before "9". A
                ' non-ListViewItem argument or a column index beyond the sub-items throws into the
                ' Catch.
                Return String.Compare(DirectCast(x, ListViewItem). _
                      SubItems(HSortSpalte).Text, DirectCast(y, ListViewItem). _
                      SubItems(HSortSpalte).Text)
            Catch excf As Exception
                ' Fehlerzeile comes from Err.Erl, the numeric label last passed, here 22.
                HSubFehlerText1 = "Fehler in der Routine Haus6Start.Sortierung Function Compare() !" & vbNewLine & _
                            "Fehlerzeile = " & CStr(Err.Erl)
                SubFehlermeldung()
                FileClose()
                End
            End Try
        End Function
    End Class

    'Button Ehtsenustoffe Abrechnung = Haus Nr Selected im Objektausschnitt
    Private Sub MnuAnzEhtSuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtSuAbr.Click
10:
        Try
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

20:
            For Each LVItemObjNr In ListViewObjNr.SelectedItems

                ' Column 1 holds the house number, and text such as "12a" stops the whole command
                ' before any form opens.
                If IsNumeric(LVItemObjNr.SubItems(1).Text) = False Then
                    MsgBox("Haus Nr. von 1 - 999 !", vbCritical, HProgBez)
                    Exit Sub
                End If

                ' IsNumeric accepts values outside the Short range, such as 40000, which make
                ' CShort throw so the Catch ends the application. Values like 0 or 1000 convert
                ' and are rejected on the next line.
                H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", vbCritical, HProgBez)
                    Exit Sub
                End If

                ' Hands the number over through a shared field rather than a parameter.
                HUebergabeObjNr = H6ObjNr

133:
                HAufrufEhtSuAbr = "Start"
                ' This form stays disabled while the called form is open. With several rows
                ' selected, each pass overwrites HUebergabeObjNr and calls Show again.
                Me.Enabled = False
                H5PEhtSuAbr.Show()
            Next
        Catch excf As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnzEhtSuAbr !" & vbNewLine & _
                        "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            'Anwendung schließen
            End
        End Try
    End Sub

    ''' <summary>
    ''' Runs each time the form is activated, so the date check repeats, for example when focus
    ''' returns from a called form.
    ''' </summary>
    Private Sub Haus6Start_Activated(sender As Object, e As EventArgs) Handles Me.Activated
70:
        ' Left(Now, 10) takes the first ten characters of the culture's date-time text. A
        ' month-first culture or one with a two-digit year gives text that fails the round trip.
        Try

            'Systemdatum muss TT.MM.YYYY sein !!!!!
            HStartText1 = VB.Left(Now, 10)
            ' IsDate checks that the text parses; the parsed date must also give back the same
            ' text in TT.MM.JJJJ form.
            If IsDate(HStartText1) AndAlso HStartText1 = CDate(HStartText1).ToString("dd.MM.yyyy") Then
                ' Set only after the round-trip check, so it always has the TT.MM.JJJJ layout.
                HTagesDatumTTMMJJJJ = HStartText1
            Else
                MsgBox("Das Programm kann nicht gestartet werden !" & vbNewLine &
                "Das Tagesdatum  " & HStartText1 & "  aus der Anlage hat das falsche Format !" & vbNewLine &
                "Das Datumsformat muss über WINDOWS Systemsteuerung/Ländereinstellungen/Datum geändert werden !" & vbNewLine &
                "Das richtige Format lautet TT.MM.JJJJ ",
                vbCritical, HProgBez)
                FileClose()
                'Anwendung schließen
                End
            End If

        Catch excf As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Activated !" & vbNewLine &
                        "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()

            FileClose()
            'Anwendung schließen
            End
        End Try
    End Sub

    ''' <summary>
    ''' Same checks as MnuAnzEhtSuAbr, but hands the number to H5PObj1Anz, marked through
    ''' HAufrufObj1Anz.
    ''' </summary>
    Private Sub MnuAnzStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
10:
        Try
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

20:
            For Each LVItemObjNr In ListViewObjNr.SelectedItems

                If IsNumeric(LVItemObjNr.SubItems(1).Text) = False Then
                    MsgBox("Haus Nr. von 1 - 999 !", vbCritical, HProgBez)
                    Exit Sub
                End If

                H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", vbCritical, HProgBez)
                    Exit Sub
                End If

                HUebergabeObjNr = H6ObjNr

133:
                HAufrufObj1Anz = "Start"
                Me.Enabled = False
                H5PObj1Anz.Show()
            Next
        Catch excf As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnzStObj !" & vbNewLine & _
                        "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            'Anwendung schließen
            End
        End Try
    End Sub

    ''' <summary>
    ''' The highlight colors are taken from the BackColor of the two label controls, so changing
    ''' those labels in the designer changes the highlight.
    ''' </summary>
    Private Sub ListViewObjNr_MouseEnter(sender As Object, e As EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_MouseLeave(sender As Object, e As EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = LblColorLeave.BackColor
    End Sub

    Private Sub ListViewAnwNr_MouseEnter(sender As Object, e As EventArgs) Handles ListViewAnwNr.MouseEnter
        ListViewAnwNr.BackColor = LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnwNr_MouseLeave(sender As Object, e As EventArgs) Handles ListViewAnwNr.MouseLeave
        ListViewAnwNr.BackColor = LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Keyboard focus gives the same highlight as the mouse, and leaving by either route restores
    ''' the leave color.
    ''' </summary>
    Private Sub ListViewObjNr_Enter(sender As Object, e As EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_Leave(sender As Object, e As EventArgs) Handles ListViewObjNr.Leave
        ListViewObjNr.BackColor = LblColorLeave.BackColor
    End Sub

    Private Sub ListViewAnwNr_Leave(sender As Object, e As EventArgs) Handles ListViewAnwNr.Leave
        ListViewAnwNr.BackColor = LblColorLeave.BackColor
    End Sub

    Private Sub ListViewAnwNr_Enter(sender As Object, e As EventArgs) Handles ListViewAnwNr.Enter
        ListViewAnwNr.BackColor = LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Opens the form without disabling this one, unlike the display menus.
    ''' </summary>
    Private Sub MnuAusVermo_Click(sender As Object, e As EventArgs) Handles MnuAusVermo.Click
        H5PVermo.Show()
    End Sub

    Private Sub MnuVersion_Click(sender As Object, e As EventArgs) Handles MnuVersion.Click
        MsgBox("HAUS6.17.1 Test  " & vbNewLine &
               "Testversion vom 25.06.2023" & vbNewLine &
               "Software für Hausverwaltung",
               vbInformation, HProgBez)
    End Sub

    Private Sub MnuBuchAltDatLoe_Click(sender As Object, e As EventArgs) Handles MnuBuchAltDatLoe.Click
        H5PAltDatLoe.Show()
    End Sub

End Class
