' Event handlers for the H5PObj1 form: hover and focus colouring of its input controls, appearance
' changes taken over from Haus6Start, the collapsible object list, and closing the form in favour
' of H5PVermo. Colours and fonts are not stored here; each handler reads them at the moment it
' runs from the labels LblColorEnter, LblColorLeave and LblBsFontMenus on Haus6Start, so a change
' made there shows up at the next event. Focus entry paints a box with the enter colour, while
' leaving it with the mouse paints the leave colour even if it keeps the focus. The handlers
' wrapped in Try all end the program after reporting the error through HSubFehlerText1 and
' SubFehlermeldung.
Partial Friend Class H5PObj1
    Inherits System.Windows.Forms.Form

    '###########################################################
    Private Sub TxtObj1Tab1BkIBAN4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN4.MouseLeave
        ' Every MouseLeave handler in this block works the same way: it copies the current
        ' BackColor of Haus6Start.LblColorLeave onto its own control, so that label is the single
        ' place the leave colour is kept. The handlers take no notice of sender, so each control
        ' needs its own handler, and a new box only gets the colour once it is added to this list
        ' with a Handles clause.
        Me.TxtObj1Tab1BkIBAN4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkIBAN5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN5.MouseLeave
        Me.TxtObj1Tab1BkIBAN5.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkIBAN6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkIBAN6.MouseLeave
        Me.TxtObj1Tab1BkIBAN6.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' The account holder boxes 1 to 6 follow the same pattern as the IBAN boxes above; the colour
    ''' is read on each event, not cached, so a colour changed at run time on Haus6Start applies at
    ''' once.
    ''' </summary>
    Private Sub TxtObj1Tab1BkKtoInh1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh1.MouseLeave
        Me.TxtObj1Tab1BkKtoInh1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkKtoInh2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh2.MouseLeave
        Me.TxtObj1Tab1BkKtoInh2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkKtoInh3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh3.MouseLeave
        Me.TxtObj1Tab1BkKtoInh3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkKtoInh4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh4.MouseLeave
        Me.TxtObj1Tab1BkKtoInh4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkKtoInh5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh5.MouseLeave
        Me.TxtObj1Tab1BkKtoInh5.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab1BkKtoInh6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab1BkKtoInh6.MouseLeave
        Me.TxtObj1Tab1BkKtoInh6.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' The Tab2 boxes (counts, the GA groups with their Kurz and Name fields, area and square-metre
    ''' fields) reset only their own BackColor here; the enter colour for several of them is set by
    ''' the Enter handlers further down.
    ''' </summary>
    Private Sub TxtObj1Tab2EhtAnz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2EhtAnz.MouseLeave
        Me.TxtObj1Tab2EhtAnz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab2GA1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA1.MouseLeave
        Me.TxtObj1Tab2GA1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab2GA1Kurz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA1Kurz.MouseLeave
        Me.TxtObj1Tab2GA1Kurz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab2GA1Name_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA1Name.MouseLeave
        Me.TxtObj1Tab2GA1Name.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab2GA2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA2.MouseLeave
        Me.TxtObj1Tab2GA2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab2GA2Kurz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA2Kurz.MouseLeave
        Me.TxtObj1Tab2GA2Kurz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab2GA2Name_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA2Name.MouseLeave
        Me.TxtObj1Tab2GA2Name.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab2GA3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA3.MouseLeave
        Me.TxtObj1Tab2GA3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab2GA3Kurz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA3Kurz.MouseLeave
        Me.TxtObj1Tab2GA3Kurz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab2GA3Name_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA3Name.MouseLeave
        Me.TxtObj1Tab2GA3Name.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab2GA4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA4.MouseLeave
        Me.TxtObj1Tab2GA4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab2GA4Kurz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA4Kurz.MouseLeave
        Me.TxtObj1Tab2GA4Kurz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab2GA4Name_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA4Name.MouseLeave
        Me.TxtObj1Tab2GA4Name.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab2GA5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA5.MouseLeave
        Me.TxtObj1Tab2GA5.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab2GA5Kurz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA5Kurz.MouseLeave
        Me.TxtObj1Tab2GA5Kurz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab2GA5Name_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GA5Name.MouseLeave
        Me.TxtObj1Tab2GA5Name.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab2GarAnz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2GarAnz.MouseLeave
        Me.TxtObj1Tab2GarAnz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' The KBezZ boxes, including the combined ones 123, 234 and 345, are each wired separately;
    ''' the numbers in the names are kept as they stand and carry no meaning in this code.
    ''' </summary>
    Private Sub TxtObj1Tab2KBezZ1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2KBezZ1.MouseLeave
        Me.TxtObj1Tab2KBezZ1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab2KBezZ123_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2KBezZ123.MouseLeave
        Me.TxtObj1Tab2KBezZ123.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab2KBezZ2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2KBezZ2.MouseLeave
        Me.TxtObj1Tab2KBezZ2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab2KBezZ234_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2KBezZ234.MouseLeave
        Me.TxtObj1Tab2KBezZ234.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab2KBezZ3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2KBezZ3.MouseLeave
        Me.TxtObj1Tab2KBezZ3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab2KBezZ345_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2KBezZ345.MouseLeave
        Me.TxtObj1Tab2KBezZ345.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab2KBezZ4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2KBezZ4.MouseLeave
        Me.TxtObj1Tab2KBezZ4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab2KBezZ5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2KBezZ5.MouseLeave
        Me.TxtObj1Tab2KBezZ5.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab2NFl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2NFl.MouseLeave
        Me.TxtObj1Tab2NFl.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab2QM_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2QM.MouseLeave
        Me.TxtObj1Tab2QM.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab2StpAnz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab2StpAnz.MouseLeave
        Me.TxtObj1Tab2StpAnz.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' From here the Tab3 handlers declare e as EventArgs without the System prefix; this resolves
    ''' to the same System.EventArgs type, so the signature matches the MouseLeave event just like
    ''' the handlers above.
    ''' </summary>
    Private Sub TxtObj1Tab3KBezZus1_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3KBezZus1.MouseLeave
        Me.TxtObj1Tab3KBezZus1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab3KBezZus2_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3KBezZus2.MouseLeave
        Me.TxtObj1Tab3KBezZus2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab3KBezZus3_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3KBezZus3.MouseLeave
        Me.TxtObj1Tab3KBezZus3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab3KBezZus4_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3KBezZus4.MouseLeave
        Me.TxtObj1Tab3KBezZus4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab3KBezZus5_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3KBezZus5.MouseLeave
        Me.TxtObj1Tab3KBezZus5.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab3KBezZus6_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3KBezZus6.MouseLeave
        Me.TxtObj1Tab3KBezZus6.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab3KBezZus7_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3KBezZus7.MouseLeave
        Me.TxtObj1Tab3KBezZus7.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab3Zus1_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3Zus1.MouseLeave
        Me.TxtObj1Tab3Zus1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab3Zus2_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3Zus2.MouseLeave
        Me.TxtObj1Tab3Zus2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab3Zus3_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3Zus3.MouseLeave
        Me.TxtObj1Tab3Zus3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab3Zus4_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3Zus4.MouseLeave
        Me.TxtObj1Tab3Zus4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab3Zus5_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3Zus5.MouseLeave
        Me.TxtObj1Tab3Zus5.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab3Zus6_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3Zus6.MouseLeave
        Me.TxtObj1Tab3Zus6.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab3Zus7_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab3Zus7.MouseLeave
        Me.TxtObj1Tab3Zus7.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' The sixteen Tab4 Bem boxes, numbered 01 to 16 with a leading zero, each have their own
    ''' handler; a box without an entry here keeps whatever colour it last had when the mouse leaves
    ''' it.
    ''' </summary>
    Private Sub TxtObj1Tab4Bem01_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab4Bem01.MouseLeave
        Me.TxtObj1Tab4Bem01.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab4Bem02_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab4Bem02.MouseLeave
        Me.TxtObj1Tab4Bem02.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab4Bem03_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab4Bem03.MouseLeave
        Me.TxtObj1Tab4Bem03.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab4Bem04_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab4Bem04.MouseLeave
        Me.TxtObj1Tab4Bem04.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab4Bem05_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab4Bem05.MouseLeave
        Me.TxtObj1Tab4Bem05.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab4Bem06_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab4Bem06.MouseLeave
        Me.TxtObj1Tab4Bem06.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab4Bem07_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab4Bem07.MouseLeave
        Me.TxtObj1Tab4Bem07.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub TxtObj1Tab4Bem08_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab4Bem08.MouseLeave
        Me.TxtObj1Tab4Bem08.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab4Bem09_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab4Bem09.MouseLeave
        Me.TxtObj1Tab4Bem09.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab4Bem10_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab4Bem10.MouseLeave
        Me.TxtObj1Tab4Bem10.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab4Bem11_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab4Bem11.MouseLeave
        Me.TxtObj1Tab4Bem11.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab4Bem12_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab4Bem12.MouseLeave
        Me.TxtObj1Tab4Bem12.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab4Bem13_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab4Bem13.MouseLeave
        Me.TxtObj1Tab4Bem13.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab4Bem14_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab4Bem14.MouseLeave
        Me.TxtObj1Tab4Bem14.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab4Bem15_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab4Bem15.MouseLeave
        Me.TxtObj1Tab4Bem15.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtObj1Tab4Bem16_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtObj1Tab4Bem16.MouseLeave
        Me.TxtObj1Tab4Bem16.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    '#############################################
    Private Sub RadioObj1Tab0E_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioObj1Tab0E.MouseLeave
        ' The two radio buttons on Tab0 use the same leave colour as the text boxes, so all input
        ' controls on the form return to one common background.
        Me.RadioObj1Tab0E.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioObj1Tab0M_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioObj1Tab0M.MouseLeave
        Me.RadioObj1Tab0M.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Lets the user pick a new background colour through Haus6Start and then copies it onto this
    ''' form and its five tab pages.
    ''' </summary>
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsBackColor.Click
34:
        ' The numeric label above the Try marks this routine's line for Err.Erl, whose value is
        ' put into the Fehlerzeile text of the error message in the Catch block.
        Try
            ' This must run first: the lines below read Haus6Start.BackColor, so only after this
            ' call do they pick up the new value.
            Haus6Start.SubBsBackColor()
            ' The tab pages hold their own BackColor, so setting only the form's colour would
            ' leave TabPage0 to TabPage4 in the old colour; each one is set explicitly.
            Me.BackColor = Haus6Start.BackColor
            Me.TabPage0.BackColor = Haus6Start.BackColor
            Me.TabPage1.BackColor = Haus6Start.BackColor
            Me.TabPage2.BackColor = Haus6Start.BackColor
            Me.TabPage3.BackColor = Haus6Start.BackColor
            Me.TabPage4.BackColor = Haus6Start.BackColor

        Catch ex As Exception
            ' Every Catch block in this file follows one sequence: build the text with the form
            ' name and the routine, show it, close all files opened with the Visual Basic FileOpen
            ' functions, then end the whole application with End, so no error here lets the
            ' program keep running.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsBackColor !" & vbNewLine &
                              "Fehlerzeile = " & CType(Err.Erl, String)
            SubFehlermeldung()
            ' FileClose with no arguments closes every file opened through FileOpen, so nothing is
            ' left open when End stops the process on the next line.
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Lets Haus6Start change the font for input fields, then has this form refresh its own fields
    ''' through SubBsFelderAkt; the order matters, since the refresh must see the new setting.
    ''' </summary>
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsFontFelder.Click
50:
        Try

            Haus6Start.SubBsSchriftFelder()
            Me.SubBsFelderAkt()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontFelder !" & vbNewLine &
                              "Fehlerzeile = " & CType(Err.Erl, String)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Applies the menu font chosen through Haus6Start to both menu strips of this form.
    ''' </summary>
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAnsichtBsFontMenus.Click
40:
        Try
            Haus6Start.SubBsSchriftMenus()
            ' The chosen font is kept as the Font of the label LblBsFontMenus on Haus6Start, and
            ' both MenuStrip1 and MenuStrip2 take it from there so the two menus stay alike.
            Me.MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            Me.MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnsichtBsFontMenus !" & vbNewLine &
                              "Fehlerzeile = " & CType(Err.Erl, String)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Guards the print menu: while ListViewObjNr holds no item, the user is told that no house has
    ''' been saved yet and which menu path allows entering one.
    ''' </summary>
    Private Sub MnuObj1DruStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuObj1DruStart.Click
        If Me.ListViewObjNr.Items.Count = 0 Then
            ' vbCritical shows the message with the error icon, and HProgBez supplies the title of
            ' the message box.
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine &
                   "Nur Aufruf" & vbNewLine &
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine &
                   ">Häuser bearbeiten<" & vbNewLine &
                   ">Haus erfassen< " & vbNewLine &
                   "möglich !", vbCritical, HProgBez)
        Else

        End If
    End Sub

    ''' <summary>
    ''' Keeps the heading label in step with the date picker; the Date value is turned into text by
    ''' string concatenation, so its format follows the current culture.
    ''' </summary>
    Private Sub DTPObj1Tab0lNKAbr_ValueChanged(sender As Object, e As EventArgs) Handles DTPObj1Tab0lNKAbr.ValueChanged
        Me.LblObj1Tab0Ueb3R1234Anf.Text = "Endstand am " & Me.DTPObj1Tab0lNKAbr.Value & " in EUR "
    End Sub

    ''' <summary>
    ''' A click toggles the object list between its small height and its full height, acting like a
    ''' drop-down.
    ''' </summary>
    Private Sub ListViewObjNr_Click(sender As Object, e As EventArgs) Handles ListViewObjNr.Click
22:
        Try
            ' Example: with the list at full height, a click shrinks it to
            ' HListViewObjNrHoeheKlein; with the list small, it grows only if it holds more items
            ' than HListViewObjNrMaxAnz, so with a maximum of 5 and 3 items it stays small.
            If Me.ListViewObjNr.Height = Me.HListViewObjNrHoeheVoll Then
                Me.ListViewObjNr.Height = Me.HListViewObjNrHoeheKlein
                ' Shrinking may scroll the selected row out of view; the first selected index is
                ' fetched again and that row scrolled back into sight. Without a selection,
                ' SelectedIndices(0) would fail, hence the count check.
                If Me.ListViewObjNr.SelectedItems.Count > 0 Then
                    ' HListViewObjNrIndex is shared state outside this method, so this click also
                    ' updates the index that other code reads for the current object.
                    HListViewObjNrIndex = Me.ListViewObjNr.SelectedIndices(0)   ' HListView Index neu beziehen
                    If HListViewObjNrIndex >= 0 Then
                        Me.ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                    End If
                End If
            Else
                ' When all items already fit at the small height, the list is not expanded.
                If Me.ListViewObjNr.Items.Count > Me.HListViewObjNrMaxAnz Then
                    Me.ListViewObjNr.Height = Me.HListViewObjNrHoeheVoll
                End If
            End If
            ' At full height the list can overlap neighbouring controls, so it is brought to the
            ' top of the z-order to stay visible over them; this runs in both branches.
            Me.ListViewObjNr.BringToFront()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Click !" & vbNewLine &
                              "Fehlerzeile = " & CType(Err.Erl, String)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' When focus leaves the list it always collapses to its small height, keeps the current object
    ''' in view and takes back the leave colour.
    ''' </summary>
    Private Sub ListViewObjNr_Leave(sender As Object, e As EventArgs) Handles ListViewObjNr.Leave
33:
        Try
            ' Focus wird auch gesetzt, wenn das 1. Objekt geladen wird
            Me.ListViewObjNr.Height = Me.HListViewObjNrHoeheKlein
            ' The same selection check as in the Click handler: SelectedIndices(0) is read only
            ' when at least one item is selected, since an empty selection would raise an error
            ' and end the program through the Catch block.
            If Me.ListViewObjNr.SelectedItems.Count > 0 Then
                HListViewObjNrIndex = Me.ListViewObjNr.SelectedIndices(0)   ' H Index neu beziehen
                If HListViewObjNrIndex >= 0 Then
                    Me.ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            End If
            ' The colour is reset here as well as on MouseLeave, because the Enter handler below
            ' gives the list the enter colour on focus.
            Me.ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Leave !" & vbNewLine &
                              "Fehlerzeile = " & CType(Err.Erl, String)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The list takes the enter colour both on mouse hover and on keyboard focus; either MouseLeave
    ''' or Leave then sets it back to the leave colour.
    ''' </summary>
    Private Sub ListViewObjNr_MouseEnter(sender As Object, e As EventArgs) Handles ListViewObjNr.MouseEnter
        Me.ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_MouseLeave(sender As Object, e As EventArgs) Handles ListViewObjNr.MouseLeave
        Me.ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Focus can come from the Tab key as well as from the mouse, so this handler covers the
    ''' keyboard path that MouseEnter does not.
    ''' </summary>
    Private Sub ListViewObjNr_Enter(sender As Object, e As EventArgs) Handles ListViewObjNr.Enter
        Me.ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Closes this form and opens H5PVermo in its place; the existing comment limits this to the
    ''' menu button.
    ''' </summary>
    Private Sub MnuAusVermo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusVermo.Click
        ' nur aufrufen, über Button, nicht KeyAus
        FileClose()
        ' FileClose above has already closed all open files before the form is asked to close.
        Me.Close()
        ' If a closing handler cancels the Close, the form stays visible; the routine then stops
        ' so that H5PVermo is not opened next to a form still in use.
        If Me.Visible Then Exit Sub
        ' H5PVermo is called through the Visual Basic default form instance, so the same instance
        ' is shown each time.
        H5PVermo.Show()
    End Sub

    '############################################################
    Private Sub TabPage0_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPage0.MouseMove
        ' Any mouse movement over one of the five tab pages hides LblObj1SpEnde; each page needs
        ' its own handler because the MouseMove of a page does not fire while the pointer is over
        ' its child controls.
        Me.LblObj1SpEnde.Visible = False
    End Sub

    Private Sub TabPage1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPage1.MouseMove
        Me.LblObj1SpEnde.Visible = False
    End Sub

    Private Sub TabPage2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPage2.MouseMove
        Me.LblObj1SpEnde.Visible = False
    End Sub

    Private Sub TabPage3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPage3.MouseMove
        Me.LblObj1SpEnde.Visible = False
    End Sub

    Private Sub TabPage4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPage4.MouseMove
        Me.LblObj1SpEnde.Visible = False
    End Sub

    '############################################################
    '############################################################
    ' Reihenfolge
    Private Sub TxtObj1Tab0ObjNr_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab0ObjNr.Enter
        ' The Enter handlers below set the focus colour, taken like the leave colour from a label
        ' on Haus6Start, when a box gets the focus by mouse or by keyboard.
        Me.TxtObj1Tab0ObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The BkAnf boxes of Tab1 take the enter colour on focus; a box not listed in these Enter
    ''' handlers keeps its current colour when it gets the focus.
    ''' </summary>
    Private Sub TxtObj1Tab1BkAnf1_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab1BkAnf1.Enter
        Me.TxtObj1Tab1BkAnf1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkAnf2_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab1BkAnf2.Enter
        Me.TxtObj1Tab1BkAnf2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkAnf3_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab1BkAnf3.Enter
        Me.TxtObj1Tab1BkAnf3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkAnf4_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab1BkAnf4.Enter
        Me.TxtObj1Tab1BkAnf4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab1BkAnf6_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab1BkAnf6.Enter
        Me.TxtObj1Tab1BkAnf6.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The five GA boxes of Tab2 are coloured on focus; the matching MouseLeave handlers further up
    ''' are what later set them back to the leave colour.
    ''' </summary>
    Private Sub TxtObj1Tab2GA1_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab2GA1.Enter
        Me.TxtObj1Tab2GA1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab2GA2_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab2GA2.Enter
        Me.TxtObj1Tab2GA2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab2GA3_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab2GA3.Enter
        Me.TxtObj1Tab2GA3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab2GA4_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab2GA4.Enter
        Me.TxtObj1Tab2GA4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab2GA5_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab2GA5.Enter
        Me.TxtObj1Tab2GA5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab2GarAnz_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab2GarAnz.Enter
        Me.TxtObj1Tab2GarAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' The remaining Tab2 fields follow the same pattern; the colour stays until the mouse leaves
    ''' the box, which can happen while the box still has the focus.
    ''' </summary>
    Private Sub TxtObj1Tab2NFl_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab2NFl.Enter
        Me.TxtObj1Tab2NFl.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab2EhtAnz_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab2EhtAnz.Enter
        Me.TxtObj1Tab2EhtAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab2QM_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab2QM.Enter
        Me.TxtObj1Tab2QM.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

End Class
