Option Strict Off
Option Explicit On

Partial Class H5PAusl
    Inherits System.Windows.Forms.Form

    Private Sub H5PAusl_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
100:    Try
            Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            ' KeyPreview lets H5PAusl_KeyPress see each key before the focused control does. That
            ' is how Escape shrinks an enlarged list and Enter is turned into a Tab anywhere on
            ' the form.
            Me.KeyPreview = True

            SubBsFelderAkt()

            '****** Statik der Menueleiste: ******
            Me.MnuSt.Text = Haus6Start.MnuSt.Text
            Me.MnuStObj.Text = Haus6Start.MnuStObj.Text
            Me.MnuStVKto.Text = Haus6Start.MnuStVKto.Text
            Me.MnuStEht.Text = Haus6Start.MnuStEht.Text
            Me.MnuStAnw.Text = Haus6Start.MnuStAnw.Text
            Me.MnuStAnz.Text = Haus6Start.MnuStAnz.Text
            Me.MnuStTermigO.Text = Haus6Start.MnuStTermigO.Text
            Me.MnuStWordgO.Text = Haus6Start.MnuStWordgO.Text
            Me.MnuBuch.Text = Haus6Start.MnuBuch.Text
            Me.MnuBuchSolla.Text = Haus6Start.MnuBuchSolla.Text
            Me.MnuBuchSollO.Text = Haus6Start.MnuBuchSollO.Text
            Me.MnuBuchSollm.Text = Haus6Start.MnuBuchSollm.Text
            Me.MnuBuchSollKaut.Text = Haus6Start.MnuBuchSollKaut.Text
            Me.MnuBuchZahl.Text = Haus6Start.MnuBuchZahl.Text
            Me.MnuBuchLoe.Text = Haus6Start.MnuBuchBuLoe.Text
            Me.MnuBuchAltDatLoe.Text = Haus6Start.MnuBuchAltDatLoe.Text
            Me.MnuAus.Text = Haus6Start.MnuAus.Text
            Me.MnuAusJour.Text = Haus6Start.MnuAusJour.Text
            Me.MnuAusEinzM.Text = Haus6Start.MnuAusEinzM.Text
            Me.MnuAusEinzE.Text = Haus6Start.MnuAusEinzE.Text
            Me.MnuAusAusl.Text = Haus6Start.MnuAusAusl.Text
            Me.MnuAusKaut.Text = Haus6Start.MnuAusKaut.Text
            Me.MnuAusObjAu.Text = Haus6Start.MnuAusObjAu.Text
            Me.MnuAusEinUeb.Text = Haus6Start.MnuAusEinUeb.Text
            Me.MnuAusVorSt.Text = Haus6Start.MnuAusVorSt.Text
            Me.MnuAusMWSt.Text = Haus6Start.MnuAusMwSt.Text
            Me.MnuAusKonto.Text = Haus6Start.MnuAusKonto.Text
            Me.MnuAusSaldogO.Text = Haus6Start.MnuAusSaldogO.Text
            Me.MnuAusSaldoaO.Text = Haus6Start.MnuAusSaldoaO.Text
            Me.MnuAusMahn.Text = Haus6Start.MnuAusMahn.Text
            Me.MnuAusVermo.Text = Haus6Start.MnuAusVermo.Text
            Me.MnuAbr.Text = Haus6Start.MnuAbr.Text
            Me.MnuAbrManA.Text = Haus6Start.MnuAbrManA.Text
            Me.MnuAbrAbr.Text = Haus6Start.MnuAbrAbr.Text
            Me.MnuAbrWPla.Text = Haus6Start.MnuAbrWPla.Text
            Me.MnuSich.Text = Haus6Start.MnuSich.Text
            Me.MnuSichSich1.Text = Haus6Start.MnuSichSich1.Text
            Me.MnuSichSich2.Text = Haus6Start.MnuSichSich2.Text

            Me.MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
            Me.MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
            Me.MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            Me.MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
            Me.MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor
            Me.MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            Me.MnuAus.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            ' HProgBez is the caption of every message box on this form. It must be set before
            ' SubListViewObjNrFuellen runs, because that method can already show the "no house
            ' saved" box.
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAusAusl.Text
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon

            Me.LblAuslUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            Me.LblAuslUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            '** Aufbau wie H5PEinzM: Menüs, Überschrift, Haus/Wohnung, Auswahlrahmen, Anzeige
            MenuStrip1.SetBounds(Haus6Start.MenuStrip1.Left, Haus6Start.MenuStrip1.Top, Haus6Start.MenuStrip1.Width, Haus6Start.MenuStrip1.Height)
            MenuStrip2.SetBounds(Haus6Start.MenuStrip2.Left, Haus6Start.MenuStrip2.Top, Haus6Start.MenuStrip2.Width, Haus6Start.MenuStrip2.Height)
            ' The controls are stacked from the top, each HH6 below the one before. Every
            ' SetBounds reads the bounds set just before it, so these calls must keep their order.
            LblAuslUeb1.SetBounds(0, MenuStrip2.Top + MenuStrip2.Height + HH6, MenuStrip2.Width, HH24)
            LblAuslUeb1.Text = Haus6Start.MnuAusAusl.Text

            '** Objektnummer-Liste:
200:        HListViewObjNrHoeheVoll = CShort(HH300)
            ' Klein is each list's normal height. Voll is the enlarged height, used once a list
            ' holds more than its MaxAnz rows.
            HListViewObjNrHoeheKlein = CShort(HH120)
            HListViewObjNrMaxAnz = 4 'Nur 4 Zeilen sichtbar.
            ' ListViewEhtNr_ColumnClick enlarges the unit list to Voll, and the Escape handler
            ' compares Height with Voll exactly. The two values must therefore differ, or Escape
            ' would shrink the wrong list or none.
            HListViewEhtNrHoeheVoll = CShort(HH300)
            HListViewEhtNrHoeheKlein = CShort(HH120)
            HListViewEhtNrMaxAnz = 4
            ListViewObjNr.SetBounds(0, LblAuslUeb1.Top + LblAuslUeb1.Height + HH6, HW330 + HW6, HListViewObjNrHoeheKlein)
            ' The unit list sits HW3 to the right of the house list. It takes whatever width of
            ' the heading is left, so widening the house list narrows this one.
            ListViewEhtNr.SetBounds(ListViewObjNr.Width + HW3, ListViewObjNr.Top, LblAuslUeb1.Width - ListViewObjNr.Width - HW3, HListViewEhtNrHoeheKlein)
            GroupAuslAlleEine.SetBounds(0, ListViewObjNr.Top + ListViewObjNr.Height + HH6, LblAuslUeb1.Width, GroupAuslAlleEine.Height)
            GroupAuslDatumAbMo.SetBounds(0, GroupAuslAlleEine.Top + GroupAuslAlleEine.Height + HH6, LblAuslUeb1.Width, GroupAuslDatumAbMo.Height)
            ' The display list fills the client height below the date group, leaving HH12 free at
            ' the bottom.
            ListViewAnzeige.SetBounds(0, GroupAuslDatumAbMo.Top + GroupAuslDatumAbMo.Height + HH6, LblAuslUeb1.Width,
                                      Me.ClientSize.Height - GroupAuslDatumAbMo.Top - GroupAuslDatumAbMo.Height - HH12)
            ' These formats match the texts written into the pickers when a house is chosen. The
            ' month pickers receive only the "MM.JJJJ" tail of the day's date.
            DTPAuslDatumVon.CustomFormat = "dd.MM.yyyy"
            DTPAuslDatumBis.CustomFormat = "dd.MM.yyyy"
            DTPAuslAbMoVon.CustomFormat = "MM.yyyy"
            DTPAuslAbMoBis.CustomFormat = "MM.yyyy"

            ' The house list is filled last, after fonts, layout and HProgBez are ready. Choosing
            ' a house then fills the unit list and the report.
            SubListViewObjNrFuellen()

        Catch ex As Exception
            ' Err.Erl reports label 100 or 200, whichever was passed last. All files are then
            ' closed, and End stops the program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Adds Text2 or Text3 of the outlay just listed as a row of its own, with the outlay's sort
    ''' keys so that it stays beneath it, and without a record number, so it is never deleted.
    ''' </summary>
    Private Sub SubListViewAufbauText23()
10:     Try
            ' Each subitem is placed by position, and the sorter compares the column given in
            ' HSortSpalte. Every Add below must therefore keep its index, even the empty ones.
            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwZalDatSortAuf)
            ' Columns 1 to 4 stay empty, so only the text in column 5 shows on this row.
            For Z4 = 1 To 4
                LVItemAnzeige.SubItems.Add(vbNullString)
            Next
            LVItemAnzeige.SubItems.Add(HZalText2oder3)
            ' Columns 6 to 10 are left blank as well.
            For Z4 = 6 To 10
                LVItemAnzeige.SubItems.Add(vbNullString)
            Next
20:         LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
            LVItemAnzeige.SubItems.Add(HZwAlphaCode)
            LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAuf)
            LVItemAnzeige.SubItems.Add(HZalText1)
            HSortBetrAuf = HZalAusl
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            HSortBetrAuf = HZalAusVSt
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            ' The third amount key is the sum of three work fields. For example, 10 + 20 + 5 sorts
            ' as 35.
            HSortBetrAuf = HZalArbeit2 + HZalArbeit3 + HZalArbeit4
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            HFunAnz1 = HZalVKtoNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
30:         LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)
            LVItemAnzeige.SubItems.Add(HZwAlphaCodeSortAb)
            LVItemAnzeige.SubItems.Add(HZwZalDatSortAb)
            LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAb)
            HSortAlphaFeldAbVorgabe = HZalText1
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
            HSortBetrAb = HZalAusl
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            HSortBetrAb = HZalAusVSt
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            HSortBetrAb = HZalArbeit2 + HZalArbeit3 + HZalArbeit4
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            ' Subtracting from 100 inverts the account order. Accounts 30 and 45 give 70 and 55,
            ' so an ascending sort lists account 45 first.
            HFunAnz1 = 100 - HZalVKtoNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
            ' The IBAN goes in twice: first as a sort key, then as plain text. The last subitem is
            ' left empty on purpose.
            HSortAlphaFeldAbVorgabe = HGewBkIBAN
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
            LVItemAnzeige.SubItems.Add(HGewBkIBAN)
            LVItemAnzeige.SubItems.Add(vbNullString)
        Catch ex As Exception
            ' The message names this routine and the last label passed, 10, 20 or 30. After that,
            ' files are closed and the program ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAufbauText23 !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
End Class
