' Highlights each text box handled here with a shared entry color when it gains focus, closes this
' form and opens H5PAltDatLoe from a menu command, and supplies a ListView comparer that orders
' rows by the text of one column. Every Enter handler copies the BackColor of LblColorEnter on
' Haus6Start, so that label is the single source of the highlight color. The comparer takes its
' column index from HSortSpalte, which must be set before a sort starts. On any error inside a
' comparison, it reports through H5PALLG2 and ends the program.
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

    'Befehl-Buttons, TextBoxen, Checkboxen
    '-------------------------------------------------------
    Private Sub TxtEht1Tab2GarAnz_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab2GarAnz.Enter
        ' The color is read from Haus6Start.LblColorEnter each time the box is entered, not
        ' stored, so a change to that label's BackColor shows at the next entry. This handler only
        ' sets the color and never resets it.
        TxtEht1Tab2GarAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2NFl_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab2NFl.Enter
        ' Each box is bound to its own handler by its Handles clause. A new text box gets no
        ' highlight unless it gets a handler like these with its own name in the Handles clause.
        TxtEht1Tab2NFl.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Proz1_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab2Proz1.Enter
        ' Proz1 and Proz2 each have their own handler with the same one-line body. Changing the
        ' highlight behaviour therefore means editing every handler in this file, not just one.
        TxtEht1Tab2Proz1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Proz2_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab2Proz2.Enter
        TxtEht1Tab2Proz2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2QM_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab2QM.Enter
        TxtEht1Tab2QM.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2StpAnz_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab2StpAnz.Enter
        TxtEht1Tab2StpAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1MKMiete1_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab1MKMiete1.Enter
        ' The Tab1 boxes form three series, MK, MS and MG, each numbered 1 to 5. The MK handlers
        ' for 2 to 5 sit at the end of this list, but handler order here has no effect on
        ' behaviour.
        TxtEht1Tab1MKMiete1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1MSMiete1_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab1MSMiete1.Enter
        TxtEht1Tab1MSMiete1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1MSMiete2_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab1MSMiete2.Enter
        TxtEht1Tab1MSMiete2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1MSMiete3_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab1MSMiete3.Enter
        TxtEht1Tab1MSMiete3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1MSMiete4_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab1MSMiete4.Enter
        TxtEht1Tab1MSMiete4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1MSMiete5_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab1MSMiete5.Enter
        TxtEht1Tab1MSMiete5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1MGMiete1_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab1MGMiete1.Enter
        TxtEht1Tab1MGMiete1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1MGMiete2_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab1MGMiete2.Enter
        TxtEht1Tab1MGMiete2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1MGMiete3_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab1MGMiete3.Enter
        TxtEht1Tab1MGMiete3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1MGMiete4_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab1MGMiete4.Enter
        TxtEht1Tab1MGMiete4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1MGMiete5_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab1MGMiete5.Enter
        TxtEht1Tab1MGMiete5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z1End_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab2Z1End.Enter
        ' The Z boxes come in Anf and End pairs. Each one is wired separately, so the mix of Anf
        ' and End handlers in this stretch depends only on the controls named in the Handles
        ' clauses.
        TxtEht1Tab2Z1End.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z1Anf_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab2Z1Anf.Enter
        TxtEht1Tab2Z1Anf.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z2Anf_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab2Z2Anf.Enter
        TxtEht1Tab2Z2Anf.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z3Anf_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab2Z3Anf.Enter
        TxtEht1Tab2Z3Anf.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z4Anf_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab2Z4Anf.Enter
        TxtEht1Tab2Z4Anf.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z2End_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab2Z2End.Enter
        TxtEht1Tab2Z2End.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z3End_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab2Z3End.Enter
        TxtEht1Tab2Z3End.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z4End_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab2Z4End.Enter
        TxtEht1Tab2Z4End.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z5End_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab2Z5End.Enter
        TxtEht1Tab2Z5End.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab3Pers1aAnz_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab3Pers1aAnz.Enter
        ' The Pers boxes follow a grid of groups 1 to 3, each with variants a, b and c, which
        ' makes nine handlers with the same body.
        TxtEht1Tab3Pers1aAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab3Pers1bAnz_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab3Pers1bAnz.Enter
        TxtEht1Tab3Pers1bAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab3Pers1cAnz_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab3Pers1cAnz.Enter
        TxtEht1Tab3Pers1cAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab3Pers2aAnz_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab3Pers2aAnz.Enter
        TxtEht1Tab3Pers2aAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab3Pers2bAnz_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab3Pers2bAnz.Enter
        TxtEht1Tab3Pers2bAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab3Pers2cAnz_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab3Pers2cAnz.Enter
        TxtEht1Tab3Pers2cAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab3Pers3aAnz_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab3Pers3aAnz.Enter
        TxtEht1Tab3Pers3aAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab3Pers3bAnz_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab3Pers3bAnz.Enter
        TxtEht1Tab3Pers3bAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab3Pers3cAnz_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab3Pers3cAnz.Enter
        TxtEht1Tab3Pers3cAnz.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab4Zus1_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab4Zus1.Enter
        ' Zus1 to Zus7 on Tab4 follow the same single-assignment pattern as the boxes above.
        TxtEht1Tab4Zus1.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab4Zus2_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab4Zus2.Enter
        TxtEht1Tab4Zus2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab4Zus3_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab4Zus3.Enter
        TxtEht1Tab4Zus3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab4Zus4_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab4Zus4.Enter
        TxtEht1Tab4Zus4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab4Zus5_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab4Zus5.Enter
        TxtEht1Tab4Zus5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab4Zus6_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab4Zus6.Enter
        TxtEht1Tab4Zus6.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab4Zus7_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab4Zus7.Enter
        TxtEht1Tab4Zus7.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1MKMiete2_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab1MKMiete2.Enter
        TxtEht1Tab1MKMiete2.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1MKMiete3_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab1MKMiete3.Enter
        TxtEht1Tab1MKMiete3.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1MKMiete4_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab1MKMiete4.Enter
        TxtEht1Tab1MKMiete4.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1MKMiete5_Enter(sender As System.Object, e As System.EventArgs) Handles TxtEht1Tab1MKMiete5.Enter
        TxtEht1Tab1MKMiete5.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    '************************************************************************************************
    '                       Menüeinträge: {Buchung => Alten Datensatz löschen}
    '************************************************************************************************
    Private Sub MnuBuchAltDatLoe_Click(sender As System.Object, e As System.EventArgs) Handles MnuBuchAltDatLoe.Click
        ' FileClose with no arguments closes every file opened through the Visual Basic FileOpen
        ' functions. Calling it first means no file number is still open when the form goes away.
        FileClose()
        ' Close raises the form's closing events. A handler that sets Cancel keeps the form on
        ' screen, and the next line relies on that.
        Close()
        ' If closing was cancelled, the form is still visible and the method stops here, so
        ' H5PAltDatLoe is opened only after this form has really closed.
        If Visible Then Exit Sub
        ' Show opens H5PAltDatLoe without blocking, so this method returns right after the form
        ' appears.
        H5PAltDatLoe.Show()
    End Sub

    '###################################################################################################################
    '#########################################   Code für die Sortierung   #############################################
    '###################################################################################################################
    Friend Class CompareByColumnA : Implements System.Collections.IComparer
        ''' <summary>
        ''' Returns a negative, zero or positive value for a ListView sort by comparing the Text of
        ''' SubItems(HSortSpalte) of both rows. String.Compare is culture-aware and compares
        ''' characters, not numbers. For example, with column texts "10" and "9" it returns a
        ''' negative value because '1' sorts before '9', so "10" is placed above "9".
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' c keeps its default of 0 until the comparison succeeds, and the error path never
            ' reaches the Return below.
            Dim c As Integer
22:         Try
23:             c = String.Compare(DirectCast(x, ListViewItem).SubItems(HSortSpalte).Text, DirectCast(y, ListViewItem).SubItems(HSortSpalte).Text)
            Catch ex As System.Exception
                ' Both items are cast to ListViewItem. A non-ListViewItem argument, or an
                ' HSortSpalte at or past a row's subitem count, throws and ends up here. Err.Erl
                ' adds the nearest numbered line label to the message.
                HSubFehlerText1 = "Fehler in der Routine H5PEht1.Sortierung Function Compare() !" & vbNewLine & _
                    "Fehlerzeile = " & Err.Erl
                ' HSubFehlerText1 is assigned just before this call so the error text is in place
                ' when H5PALLG2.SubFehlermeldung runs.
                H5PALLG2.SubFehlermeldung()
                ' Open files are closed first because End on the next line stops the whole program
                ' at once, with no further form events.
                FileClose()
                End
            End Try
            ' Reached only when String.Compare succeeded. The ListView uses the sign of c to
            ' decide which of the two rows comes first.
            Return c
        End Function
    End Class

End Class
