' Gives the controls of the H5PAbr4 form a hover and focus colour scheme, and handles the invoice
' number box, two menu commands and the resizable list of unit numbers. Almost every handler
' copies BackColor from one of two labels on Haus6Start: LblColorEnter when the pointer enters,
' LblColorLeave when the pointer or the focus leaves. The palette therefore lives in those two
' labels. The invoice number handlers tie TxtAbr4RechNr to its yes/no radio pair, so the box holds
' a number while RadioAbr4RechNrJ is checked and is emptied otherwise. The menu handlers pass
' H6ObjNr to another form through shared variables, disable this form and show the other one, and
' any exception in them or in the list handlers is reported and ends the program.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form
#Region "Events"
    ''' <summary>
    ''' Runs when focus leaves the invoice number box. It first drops the highlight. If numbering is
    ''' on, typed digits go into HRechNr, and text that IsNumeric rejects restarts numbering at 1
    ''' and rewrites the box. If numbering is off, the box is emptied so no earlier number stays
    ''' visible.
    ''' </summary>
    Private Sub TxtAbr4RechNr_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4RechNr.Leave
        TxtAbr4RechNr.BackColor = Haus6Start.LblColorLeave.BackColor
        ' The Checked state of the yes button alone picks the branch. The no button's own handlers
        ' also clear the box, so both routes leave an empty field when numbering is off.
        If RadioAbr4RechNrJ.Checked Then
            ' For "42" HRechNr becomes 42. An empty box also fails IsNumeric, so clearing the box
            ' and tabbing away takes the reset branch below instead of keeping an old number.
            If IsNumeric(TxtAbr4RechNr.Text) Then
                    ' Option Strict is Off, so the text is converted implicitly to the type of
                    ' HRechNr. A number beyond the Long range leaves HRechNr as it was, and
                    ' printing reports it as a wrong number.
                    Try
                        HRechNr = TxtAbr4RechNr.Text
                    Catch exOv As OverflowException
                    End Try
            Else
                'now FUN anzeigen
                    HRechNr = 1
                    ' Input such as "abc" or an empty box sets HRechNr to 1, copies it into
                    ' HFunAnz1 and replaces the box text with whatever FunAnz2N returns for that
                    ' value.
                    HFunAnz1 = HRechNr
                    TxtAbr4RechNr.Text = FunAnz2N(HFunAnz1)
                End If
        Else
            ' Only the box text is cleared here. HRechNr keeps whatever value it held before.
            TxtAbr4RechNr.Text = vbNullString
        End If
    End Sub
    ''' <summary>
    ''' Hover pair for the back button: entering paints it with the shared enter colour and the
    ''' MouseLeave handler below restores the leave colour. Most controls in this file follow the
    ''' same two-handler pattern.
    ''' </summary>
    Private Sub ButtonAbr4Zurueck_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonAbr4Zurueck.MouseEnter
        ButtonAbr4Zurueck.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonAbr4Zurueck_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonAbr4Zurueck.MouseLeave
        ButtonAbr4Zurueck.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Same hover pair for ButtonListViewZusEnde, using the same two Haus6Start labels.
    ''' </summary>
    Private Sub ButtonListViewZusEnde_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonListViewZusEnde.MouseEnter
        ButtonListViewZusEnde.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonListViewZusEnde_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonListViewZusEnde.MouseLeave
        ButtonListViewZusEnde.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' The method name differs from the label it serves; the Handles clause, not the name, wires it
    ''' to LblGroupAbr4RechNrJNHilfe. It is the only help label with a Click handler in this file.
    ''' </summary>
    Private Sub LblAbr4RechNrJNHilfe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LblGroupAbr4RechNrJNHilfe.Click
        ' Hilfe is shared, so any earlier help text in it is overwritten before the popup is
        ' shown.
        Hilfe = "Sie können eine lfd. Rechnungs-Nr. vergeben."
        ' PointToScreen converts the point 10,40 inside GroupAbr4RechNrJN into screen coordinates,
        ' so the popup opens near that group wherever the form sits on screen.
        Help.ShowPopup(Me, Hilfe, GroupAbr4RechNrJN.PointToScreen(New System.Drawing.Point(10, 40)))
    End Sub
    ''' <summary>
    ''' Help labels light up on hover just like the inputs; their MouseLeave handlers further down
    ''' restore the leave colour.
    ''' </summary>
    Private Sub LblGroupAbr4IhreEinzJNHilfe_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LblGroupAbr4IhreEinzJNHilfe.MouseEnter
        LblGroupAbr4IhreEinzJNHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblGroupAbr4IhreZaehlerJNHilfe_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LblGroupAbr4IhreZaehlerJNHilfe.MouseEnter
        LblGroupAbr4IhreZaehlerJNHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblGroupAbr4LohnAntJNHilfe_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LblGroupAbr4LohnAntJNHilfe.MouseEnter
        LblGroupAbr4LohnAntJNHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblGroupAbr4NeueVorausJNHilfe_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LblGroupAbr4NeueVorausJNHilfe.MouseEnter
        LblGroupAbr4NeueVorausJNHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblGroupAbr4RechNrJNHilfe_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LblGroupAbr4RechNrJNHilfe.MouseEnter
        LblGroupAbr4RechNrJNHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblTxtAbr4Z1Hilfe_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LblTxtAbr4Z1Hilfe.MouseEnter
        LblTxtAbr4Z1Hilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Radio buttons are reset both on focus Leave and on MouseLeave. Tabbing away therefore
    ''' removes the highlight even while the pointer still rests on the button.
    ''' </summary>
    Private Sub RadioAbr4IhrAnsprechDruJ_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4IhrAnsprechDruJ.Leave
        RadioAbr4IhrAnsprechDruJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Enter colour for this radio button; the pointer handlers and the focus handler above share
    ''' the two Haus6Start colours.
    ''' </summary>
    Private Sub RadioAbr4IhrAnsprechDruJ_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4IhrAnsprechDruJ.MouseEnter
        RadioAbr4IhrAnsprechDruJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr4IhrAnsprechDruN_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4IhrAnsprechDruN.Leave
        RadioAbr4IhrAnsprechDruN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4IhrAnsprechDruN_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4IhrAnsprechDruN.MouseEnter
        RadioAbr4IhrAnsprechDruN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' The yes/no pairs below all follow this scheme. Checking or unchecking them changes nothing
    ''' else in this file.
    ''' </summary>
    Private Sub RadioAbr4IhreEinzJ_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4IhreEinzJ.Leave
        RadioAbr4IhreEinzJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4IhreEinzJ_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4IhreEinzJ.MouseEnter
        RadioAbr4IhreEinzJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr4IhreEinzN_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4IhreEinzN.Leave
        RadioAbr4IhreEinzN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4IhreEinzN_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4IhreEinzN.MouseEnter
        RadioAbr4IhreEinzN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr4LohnAntJ_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4LohnAntJ.Leave
        RadioAbr4LohnAntJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4LohnAntJ_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4LohnAntJ.MouseEnter
        RadioAbr4LohnAntJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr4LohnAntN_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4LohnAntN.Leave
        RadioAbr4LohnAntN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4LohnAntN_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4LohnAntN.MouseEnter
        RadioAbr4LohnAntN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr4NeueVorausJ_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4NeueVorausJ.Leave
        RadioAbr4NeueVorausJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4NeueVorausJ_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4NeueVorausJ.MouseEnter
        RadioAbr4NeueVorausJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr4NeueVorausN_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4NeueVorausN.Leave
        RadioAbr4NeueVorausN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4NeueVorausN_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4NeueVorausN.MouseEnter
        RadioAbr4NeueVorausN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Leaving the yes button only resets its colour. The box itself is checked when focus leaves
    ''' TxtAbr4RechNr.
    ''' </summary>
    Private Sub RadioAbr4RechNrJ_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4RechNrJ.Leave
        RadioAbr4RechNrJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4RechNrJ_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4RechNrJ.MouseEnter
        RadioAbr4RechNrJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' CheckedChanged fires both when the button becomes checked and when it becomes unchecked, and
    ''' only the first case clears the box. After switching back to yes the box stays empty until
    ''' the user types or leaves it, when TxtAbr4RechNr_Leave fills in a number.
    ''' </summary>
    Private Sub RadioAbr4RechNrN_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4RechNrN.CheckedChanged
        If RadioAbr4RechNrN.Checked Then
            TxtAbr4RechNr.Text = vbNullString
        End If
    End Sub
    ''' <summary>
    ''' Unlike the CheckedChanged handler, this clears the box without looking at Checked, each time
    ''' focus leaves the no button.
    ''' </summary>
    Private Sub RadioAbr4RechNrN_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4RechNrN.Leave
        RadioAbr4RechNrN.BackColor = Haus6Start.LblColorLeave.BackColor
        TxtAbr4RechNr.Text = vbNullString
    End Sub
    Private Sub RadioAbr4RechNrN_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4RechNrN.MouseEnter
        RadioAbr4RechNrN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' The counter radio pair only gets colour handling here.
    ''' </summary>
    Private Sub RadioAbr4ZaehlerDruJ_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4ZaehlerDruJ.Leave
        RadioAbr4ZaehlerDruJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4ZaehlerDruJ_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4ZaehlerDruJ.MouseEnter
        RadioAbr4ZaehlerDruJ.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr4ZaehlerDruN_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4ZaehlerDruN.Leave
        RadioAbr4ZaehlerDruN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4ZaehlerDruN_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4ZaehlerDruN.MouseEnter
        RadioAbr4ZaehlerDruN.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' The three contact text lines and the four TxtAbr4Z lines below only get colour handling;
    ''' their text is not read in this file.
    ''' </summary>
    Private Sub TxtAbr4IhrAnsprechZ1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4IhrAnsprechZ1.Leave
        TxtAbr4IhrAnsprechZ1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4IhrAnsprechZ1_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4IhrAnsprechZ1.MouseEnter
        TxtAbr4IhrAnsprechZ1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtAbr4IhrAnsprechZ2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4IhrAnsprechZ2.Leave
        TxtAbr4IhrAnsprechZ2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4IhrAnsprechZ2_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4IhrAnsprechZ2.MouseEnter
        TxtAbr4IhrAnsprechZ2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtAbr4IhrAnsprechZ3_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4IhrAnsprechZ3.Leave
        TxtAbr4IhrAnsprechZ3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4IhrAnsprechZ3_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4IhrAnsprechZ3.MouseEnter
        TxtAbr4IhrAnsprechZ3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Enter colour for the invoice box. Its focus Leave is handled by TxtAbr4RechNr_Leave at the
    ''' top, which also restores the colour.
    ''' </summary>
    Private Sub TxtAbr4RechNr_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4RechNr.MouseEnter
        TxtAbr4RechNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Focus Leave for the first free text line; the Z2 to Z4 handlers below repeat it for the
    ''' other lines.
    ''' </summary>
    Private Sub TxtAbr4Z1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4Z1.Leave
        TxtAbr4Z1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4Z1_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4Z1.MouseEnter
        TxtAbr4Z1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtAbr4Z2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4Z2.Leave
        TxtAbr4Z2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4Z2_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4Z2.MouseEnter
        TxtAbr4Z2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtAbr4Z3_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4Z3.Leave
        TxtAbr4Z3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4Z3_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4Z3.MouseEnter
        TxtAbr4Z3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtAbr4Z4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4Z4.Leave
        TxtAbr4Z4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4Z4_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4Z4.MouseEnter
        TxtAbr4Z4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' MouseLeave counterparts of the help label MouseEnter handlers above. Each restores the
    ''' shared leave colour, so a label never keeps the highlight after the pointer moves off.
    ''' </summary>
    Private Sub LblGroupAbr4IhreEinzJNHilfe_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LblGroupAbr4IhreEinzJNHilfe.MouseLeave
        LblGroupAbr4IhreEinzJNHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblGroupAbr4IhreZaehlerJNHilfe_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LblGroupAbr4IhreZaehlerJNHilfe.MouseLeave
        LblGroupAbr4IhreZaehlerJNHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblGroupAbr4LohnAntJNHilfe_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LblGroupAbr4LohnAntJNHilfe.MouseLeave
        LblGroupAbr4LohnAntJNHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblGroupAbr4NeueVorausJNHilfe_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LblGroupAbr4NeueVorausJNHilfe.MouseLeave
        LblGroupAbr4NeueVorausJNHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblGroupAbr4RechNrJNHilfe_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LblGroupAbr4RechNrJNHilfe.MouseLeave
        LblGroupAbr4RechNrJNHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblTxtAbr4Z1Hilfe_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LblTxtAbr4Z1Hilfe.MouseLeave
        LblTxtAbr4Z1Hilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' MouseLeave halves of the radio button pairs. The focus Leave handlers above set the same
    ''' colour, so whichever event comes last gives the same result.
    ''' </summary>
    Private Sub RadioAbr4IhrAnsprechDruJ_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4IhrAnsprechDruJ.MouseLeave
        RadioAbr4IhrAnsprechDruJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4IhrAnsprechDruN_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4IhrAnsprechDruN.MouseLeave
        RadioAbr4IhrAnsprechDruN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4IhreEinzJ_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4IhreEinzJ.MouseLeave
        RadioAbr4IhreEinzJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4IhreEinzN_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4IhreEinzN.MouseLeave
        RadioAbr4IhreEinzN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4LohnAntJ_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4LohnAntJ.MouseLeave
        RadioAbr4LohnAntJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4LohnAntN_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4LohnAntN.MouseLeave
        RadioAbr4LohnAntN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4NeueVorausJ_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4NeueVorausJ.MouseLeave
        RadioAbr4NeueVorausJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4NeueVorausN_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4NeueVorausN.MouseLeave
        RadioAbr4NeueVorausN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4RechNrJ_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4RechNrJ.MouseLeave
        RadioAbr4RechNrJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4RechNrN_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4RechNrN.MouseLeave
        RadioAbr4RechNrN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4ZaehlerDruJ_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4ZaehlerDruJ.MouseLeave
        RadioAbr4ZaehlerDruJ.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4ZaehlerDruN_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioAbr4ZaehlerDruN.MouseLeave
        RadioAbr4ZaehlerDruN.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' MouseLeave halves for the text boxes, completing each enter/leave pair.
    ''' </summary>
    Private Sub TxtAbr4IhrAnsprechZ1_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4IhrAnsprechZ1.MouseLeave
        TxtAbr4IhrAnsprechZ1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4IhrAnsprechZ2_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4IhrAnsprechZ2.MouseLeave
        TxtAbr4IhrAnsprechZ2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4IhrAnsprechZ3_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4IhrAnsprechZ3.MouseLeave
        TxtAbr4IhrAnsprechZ3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Only the colour is reset on pointer leave. The number check runs on focus Leave, not here.
    ''' </summary>
    Private Sub TxtAbr4RechNr_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4RechNr.MouseLeave
        TxtAbr4RechNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4Z1_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4Z1.MouseLeave
        TxtAbr4Z1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4Z2_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4Z2.MouseLeave
        TxtAbr4Z2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4Z3_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4Z3.MouseLeave
        TxtAbr4Z3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4Z4_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAbr4Z4.MouseLeave
        TxtAbr4Z4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
#End Region
#Region "Menu"
    ''' <summary>
    ''' Opens H5PObj1Anz for the current house. The number is checked first: H6ObjNr 0 or 1000 gives
    ''' a critical message box and nothing else happens, while 1 to 999 pass. HUebergabeObjNr and
    ''' HAufrufObj1Anz are both set before Show, so the other form is shown with them already in
    ''' place.
    ''' </summary>
    Private Sub MnuAnzStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAnzStObj.Click
        Try
30:         If H6ObjNr < 1 Or H6ObjNr > 999 Then
                ' HProgBez serves as the message box title. Exit Sub leaves this form enabled and
                ' the other form unopened.
                MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            HUebergabeObjNr = H6ObjNr
133:        HAufrufObj1Anz = "Abr4"
            ' Disabling before Show means the other form opens while this one is already locked.
            ' Show returns at once, so this form stays disabled until its Enabled property is set
            ' back to True.
            Me.Enabled = False
            H5PObj1Anz.Show()
        Catch ex As Exception
            ' Any failure here is fatal. The text names the routine and appends Err.Erl, which
            ' relates to numeric labels such as 30 or 133. SubFehlermeldung reports it, FileClose
            ' closes every file opened with FileOpen, and End stops the whole application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                            & ".MnuAnzStObj !" & vbNewLine _
                            & "Fehler in Zeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Same hand-over as MnuAnzStObj, but for H5PEhtSuAbr and without the 1 to 999 check, so any
    ''' H6ObjNr, including 0, is passed on.
    ''' </summary>
    Private Sub MnuAnzEhtSuAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAnzEhtSuAbr.Click
112:
        Try
            HUebergabeObjNr = H6ObjNr
133:        HAufrufEhtSuAbr = "Abr4"
            ' Show comes before disabling, so the other form appears while this one is still
            ' enabled. If Show throws, this form is never disabled and the catch block ends the
            ' program.
            H5PEhtSuAbr.Show()
            Me.Enabled = False
        Catch ex As Exception
            ' Same fatal path as in MnuAnzStObj: report, close all FileOpen files, End.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                            & ".MnuAnzEhtSuAbr !" & vbNewLine _
                            & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region
#Region "ListView"
    ''' <summary>
    ''' A click toggles the unit list between two heights. A full list shrinks to the small height
    ''' and scrolls the selected row into view. A small list grows only when it has more rows than
    ''' HListViewEhtNrMaxAnz: with a limit of 5, 8 rows make it grow and 4 rows leave it small.
    ''' </summary>
    Private Sub ListViewEhtNr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewEhtNr.Click
12:
        Try
            ' Only a height exactly equal to HListViewEhtNrHoeheVoll counts as expanded. Any other
            ' height, the small one included, takes the growing branch.
            If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                ' With no selection nothing is scrolled and HListViewEhtNrIndex keeps its previous
                ' value.
                If ListViewEhtNr.SelectedItems.Count > 0 Then
                    ' The first selected index goes into the shared HListViewEhtNrIndex; the Leave
                    ' handler writes the same field the same way.
                    HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                    If HListViewEhtNrIndex >= 0 Then
                        ' EnsureVisible scrolls the shrunken list so the chosen row is not hidden
                        ' above or below the smaller visible area.
                        ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                    End If
                End If
            Else
                If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                    ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                End If
            End If
            ' BringToFront puts the list at the top of the z-order, so a grown list covers
            ' neighbouring controls instead of being covered by them.
            ListViewEhtNr.BringToFront()
        Catch ex As Exception
            ' Same fatal error path as the menu handlers, with the routine named as
            ' ListViewEhtNr.Click.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                            & ".ListViewEhtNr.Click !" & vbNewLine _
                            & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Focus Enter paints the list, unlike most controls here, which take the enter colour only
    ''' from the pointer.
    ''' </summary>
    Private Sub ListViewEhtNr_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ListViewEhtNr.Enter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Losing focus always returns the list to the small height, whatever its size, and scrolls the
    ''' selected row into view. A list grown by a click therefore never stays large once the user
    ''' moves on.
    ''' </summary>
    Private Sub ListViewEhtNr_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewEhtNr.Leave
45:
        Try
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            If ListViewEhtNr.SelectedItems.Count > 0 Then
                HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                If HListViewEhtNrIndex >= 0 Then
                    ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                End If
            End If
            ' The leave colour is set after resizing, undoing the enter colour from
            ' ListViewEhtNr_Enter.
            ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
        Catch ex As Exception
            ' Same fatal error path as above, naming ListViewEhtNr.Leave.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                            & ".ListViewEhtNr.Leave !" & vbNewLine _
                            & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Pointer hover pair for the unit list. With Enter and Leave above, its colour follows both
    ''' the focus and the pointer.
    ''' </summary>
    Private Sub ListViewEhtNr_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewEhtNr.MouseEnter
        ListViewEhtNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewEhtNr_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewEhtNr.MouseLeave
        ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' The remaining lists only get hover colours; their contents are not touched in this file.
    ''' </summary>
    Private Sub ListViewHausgeld_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewHausgeld.MouseEnter
        ListViewHausgeld.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewIhreEinzEM_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewIhreEinzEM.MouseEnter
        ListViewIhreEinzEM.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewNKAbr_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewNKAbr.MouseEnter
        ListViewNKAbr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewRueck1_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewRueck1.MouseEnter
        ListViewRueck1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' The handler names carry an Abr suffix the lists do not have; the Handles clause decides
    ''' which list is served.
    ''' </summary>
    Private Sub ListViewRueck2Abr_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewRueck2.MouseEnter
        ListViewRueck2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewRueck3Abr_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewRueck3.MouseEnter
        ListViewRueck3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewRueck4Abr_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewRueck4.MouseEnter
        ListViewRueck4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewZus_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewZus.MouseEnter
        ListViewZus.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' MouseLeave halves for the lists above, each restoring the shared leave colour.
    ''' </summary>
    Private Sub ListViewHausgeld_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewHausgeld.MouseLeave
        ListViewHausgeld.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewIhreEinzEM_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewIhreEinzEM.MouseLeave
        ListViewIhreEinzEM.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewNKAbr_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewNKAbr.MouseLeave
        ListViewNKAbr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewRueck1_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewRueck1.MouseLeave
        ListViewRueck1.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewRueck2Abr_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewRueck2.MouseLeave
        ListViewRueck2.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewRueck3Abr_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewRueck3.MouseLeave
        ListViewRueck3.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewRueck4Abr_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewRueck4.MouseLeave
        ListViewRueck4.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewZus_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewZus.MouseLeave
        ListViewZus.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
#End Region
#Region "ComboBoxen"
    ''' <summary>
    ''' The bank combo box gets the same hover pair as the other controls and nothing else in this
    ''' file.
    ''' </summary>
    Private Sub CboAbr4Banken_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboAbr4Banken.MouseEnter
        CboAbr4Banken.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub CboAbr4Banken_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboAbr4Banken.MouseLeave
        CboAbr4Banken.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
#End Region
End Class
