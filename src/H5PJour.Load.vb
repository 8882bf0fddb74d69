Option Strict Off
Option Explicit On

Partial Friend Class H5PJour
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes this form look like Haus6Start by copying its colours, size, menu captions and menu
    ''' fonts. It then lays out the controls from top to bottom, each placed relative to the one
    ''' above it, and finally fills the house-number list. Any exception shows a message naming the
    ''' last line label reached, closes all files and ends the program.
    ''' </summary>
    Private Sub H5PJour_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
100:    Try
            Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            ' The form is placed at (0,0) with exactly the width and height of Haus6Start.
            Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            ' With KeyPreview on, the form receives key presses before the focused control does.
            Me.KeyPreview = True

            SubBsFelderAkt()

            '****** Statik der Menueleiste: ******
            Me.MnuSt.Text = Haus6Start.MnuSt.Text
            ' Each caption is copied from the item of the same name on Haus6Start, so a caption
            ' changed there shows here the next time this form loads. MnuBuchLoe is the one
            ' exception: it takes its text from MnuBuchBuLoe.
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

            ' Both menu strips take their font from the label LblBsFontMenus, not from another
            ' menu strip.
            Me.MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
            Me.MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
            Me.MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            Me.MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
            Me.MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor
            Me.MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            ' Only MnuAus gets this back colour, which sets that menu apart from the others in the
            ' strip.
            Me.MnuAus.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            ' HProgBez is set before SubMeTextProgBezAnw runs, and Me.Text reads HMeTextProgBezAnw
            ' only after that call. HProgBez is also the caption of every message box in this
            ' file.
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAusJour.Text
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon

            Me.LblJourUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            Me.LblJourUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            '** Aufbau wie H5PEinUeb: Menüs, Überschrift, Haus/Bank/Wohnung, von-bis, Journal, USt-Summen
            MenuStrip1.SetBounds(Haus6Start.MenuStrip1.Left, Haus6Start.MenuStrip1.Top, Haus6Start.MenuStrip1.Width, Haus6Start.MenuStrip1.Height)
            ' The heading sits HH6 below MenuStrip2 and is exactly as wide as it. Every later
            ' width is derived from the heading's width.
            MenuStrip2.SetBounds(Haus6Start.MenuStrip2.Left, Haus6Start.MenuStrip2.Top, Haus6Start.MenuStrip2.Width, Haus6Start.MenuStrip2.Height)
            LblJourUeb1.SetBounds(0, MenuStrip2.Top + MenuStrip2.Height + HH6, MenuStrip2.Width, HH24)

            '** Objektnummer-Liste:
200:        HListViewObjNrHoeheVoll = CShort(HH300)
            ' Both heights are stored as Short. Only the small height is used here, as the
            ' starting height of ListViewObjNr.
            HListViewObjNrHoeheKlein = CShort(HH120)
            HListViewObjNrMaxAnz = 4 'Nur 4 Zeilen sichtbar.
            ' Three lists share one row. The house list is a third of the heading width, which
            ' Option Strict Off rounds to an integer, e.g. 1000 / 3 = 333.33 → 333. The bank list
            ' has the fixed width HW250 + HW24. The unit list gets the heading width minus the
            ' bank list's right edge minus HW3, so its right edge lands exactly on the heading's
            ' right edge.
            ListViewObjNr.SetBounds(0, LblJourUeb1.Top + LblJourUeb1.Height + HH6, LblJourUeb1.Width / 3, HListViewObjNrHoeheKlein)
            ListViewBanken.SetBounds(ListViewObjNr.Left + ListViewObjNr.Width + HW3, ListViewObjNr.Top, HW250 + HW24, ListViewObjNr.Height)
            ListViewEhtNr.SetBounds(ListViewBanken.Left + ListViewBanken.Width + HW3, ListViewObjNr.Top,
                                    LblJourUeb1.Width - ListViewBanken.Left - ListViewBanken.Width - HW3, ListViewObjNr.Height)
            ' The date row lines up under the bank list. DTPJourVon starts at ListViewBanken.Left,
            ' and each later control starts where the one before it ends, plus HW3 where a gap is
            ' added.
            LblJourDatumVon.SetBounds(0, ListViewObjNr.Top + ListViewObjNr.Height + HH6, ListViewObjNr.Width, HH30)
            DTPJourVon.SetBounds(ListViewBanken.Left, LblJourDatumVon.Top, HW105 + HW24, HH30)
            LblJourVonHilfe.SetBounds(DTPJourVon.Left + DTPJourVon.Width, LblJourDatumVon.Top, HW18, HH30)
            LblJourBis.SetBounds(LblJourVonHilfe.Left + LblJourVonHilfe.Width + HW3, LblJourDatumVon.Top, HW45, HH30)
            DTPJourBis.SetBounds(LblJourBis.Left + LblJourBis.Width + HW3, LblJourDatumVon.Top, DTPJourVon.Width, HH30)
            ButtonJourAnzNeu.SetBounds(DTPJourBis.Left + DTPJourBis.Width + HW3, LblJourDatumVon.Top, HW105, HH30)
            LblJourBisHilfe.SetBounds(ButtonJourAnzNeu.Left + ButtonJourAnzNeu.Width, LblJourDatumVon.Top, HW18, HH30)
            ' The journal list spans the full heading width. Every element below is placed from
            ' its bottom edge, so changing this height moves everything beneath it.
            ListViewAnzeige.SetBounds(0, LblJourDatumVon.Top + LblJourDatumVon.Height + HH6, LblJourUeb1.Width, HH300 + HH30)
            ' The help labels sit HW33 in from the right edge of their lists and overlap them.
            ' BringToFront keeps them drawn on top.
            LblListViewAnzeigeHilfe.SetBounds(ListViewAnzeige.Width - HW33, ListViewAnzeige.Top, HW18, HH21)
            LblJourAnzahl.SetBounds(0, ListViewAnzeige.Top + ListViewAnzeige.Height + HH3, ListViewObjNr.Width, HH24)
            ' The two labels split the space from the bank list to the right edge in half. For
            ' example, (1200 − 403) / 2 = 398.5, which rounds to the even value 398.
            LblJourVorVonDatum.SetBounds(ListViewBanken.Left, LblJourAnzahl.Top, (LblJourUeb1.Width - ListViewBanken.Left) / 2, HH24)
            LblJourNachBisDatum.SetBounds(LblJourVorVonDatum.Left + LblJourVorVonDatum.Width, LblJourAnzahl.Top, LblJourVorVonDatum.Width, HH24)
            ListViewUSt.SetBounds(0, LblJourAnzahl.Top + LblJourAnzahl.Height + HH3, LblJourUeb1.Width, HH75 + HH45)
            LblListViewUStHilfe.SetBounds(ListViewUSt.Width - HW33, ListViewUSt.Top, HW18, HH21)
            LblListViewAnzeigeHilfe.BringToFront()
            LblListViewUStHilfe.BringToFront()
            ' CustomFormat takes effect only while a picker's Format is
            ' DateTimePickerFormat.Custom.
            DTPJourVon.CustomFormat = "dd.MM.yyyy"
            DTPJourBis.CustomFormat = "dd.MM.yyyy"

            ' The house-number list is filled last, after every control has its bounds.
            SubListViewObjNrFuellen()

        Catch ex As Exception
            ' Err.Erl gives the last numeric line label passed, here 100 or 200, which tells
            ' whether the failure came before or after the list section. End then terminates the
            ' whole application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Sets the heading and both date pickers to the stored date range of the bank HBK (1 to 6).
    ''' </summary>
    Private Sub SubJourVonBisDatumAnzeigen()
        ' Every case from 1 to 6 overwrites all four strings. Any other HBK value shows a message
        ' and leaves the pickers and the heading unchanged.
        Dim HVon As String = Space(10), HBis As String = Space(10), HBez As String = vbNullString, HIBAN As String = vbNullString
10:     Try
            ' Each bank has its own numbered set of global fields. A seventh bank would need both
            ' a new set of fields and a new Case.
            Select Case HBK
                Case 1
                    HVon = HBkVonDatumZahl1String : HBis = HBkBisDatumZahl1String : HBez = HObjBkBez1 : HIBAN = HObjBkIBAN1
                Case 2
                    HVon = HBkVonDatumZahl2String : HBis = HBkBisDatumZahl2String : HBez = HObjBkBez2 : HIBAN = HObjBkIBAN2
                Case 3
                    HVon = HBkVonDatumZahl3String : HBis = HBkBisDatumZahl3String : HBez = HObjBkBez3 : HIBAN = HObjBkIBAN3
                Case 4
                    HVon = HBkVonDatumZahl4String : HBis = HBkBisDatumZahl4String : HBez = HObjBkBez4 : HIBAN = HObjBkIBAN4
                Case 5
                    HVon = HBkVonDatumZahl5String : HBis = HBkBisDatumZahl5String : HBez = HObjBkBez5 : HIBAN = HObjBkIBAN5
                Case 6
                    HVon = HBkVonDatumZahl6String : HBis = HBkBisDatumZahl6String : HBez = HObjBkBez6 : HIBAN = HObjBkIBAN6
                Case Else
                    MsgBox("Routine SubJourVonBisDatumAnzeigen, Vorgabe für die Bank fehlt !", MsgBoxStyle.Information, HProgBez)
                    Exit Sub
            End Select
20:         ' Ten spaces mean no payment is stored for this bank, so both pickers show today.
            ' And evaluates both tests, and both strings must be valid dates. If only one of them
            ' is a date, both pickers fall back to today.
            If IsDate(HVon) And IsDate(HBis) Then
                DTPJourVon.Value = CDate(HVon)
                DTPJourBis.Value = CDate(HBis)
            Else
                ' CDate parses the date string using the current culture's date rules.
                DTPJourVon.Value = CDate(HTagesDatumTTMMJJJJ)
                DTPJourBis.Value = CDate(HTagesDatumTTMMJJJJ)
            End If
            ' Trim removes the padding around the bank name and IBAN before they are joined with
            ' two spaces.
            LblJourUeb1.Text = "Bank-Journal für  " & Trim(HBez) & Space(2) & Trim(HIBAN)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubJourVonBisDatumAnzeigen !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Adds Text2 or Text3 of the payment just listed as a row of its own. It takes the payment's
    ''' ascending and descending sort keys, so it stays beneath its payment, and no record number.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauText23()
20:     Try
            ' Column 0 holds the payment's ascending date key. The values that follow alternate
            ' with empty columns up to the account short name. After HZalText1 come the descending
            ' counterparts of the same keys.
            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwZalDatSortAuf)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAuf)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(HZalText2oder3)
            ' SubSortBetrAuf leaves its result in the shared HSortBetrAusgabeStr, and each call
            ' overwrites it. Every Add must therefore follow its own call directly.
            HSortBetrAuf = Hilf2
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            LVItemAnzeige.SubItems.Add(vbNullString)
            HSortBetrAuf = HZalMMwSt
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            LVItemAnzeige.SubItems.Add(vbNullString)
            HSortBetrAuf = HZalAusVSt
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            LVItemAnzeige.SubItems.Add(vbNullString)
            ' For ZAL61 payments, the unit-number and alpha-code columns both get
            ' HZwSortEndeString instead of a value.
            If HZalSKZ = "ZAL61" Then
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                LVItemAnzeige.SubItems.Add(vbNullString)
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                LVItemAnzeige.SubItems.Add(vbNullString)
            Else
                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                LVItemAnzeige.SubItems.Add(vbNullString)
                LVItemAnzeige.SubItems.Add(HZwAlphaCode)
                LVItemAnzeige.SubItems.Add(vbNullString)
            End If
            ' HFunAnz1 is the argument passed to FunAnz3N. It must be set right before each call.
            HFunAnz1 = HZalVKtoNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(HZalText1)
            LVItemAnzeige.SubItems.Add(HZwZalDatSortAb)
            LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAb)
            ' Text1 also gets a descending key, so sorting by text in reverse keeps this row
            ' together with its payment.
            HSortAlphaFeldAbVorgabe = HZalText1
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
            HSortBetrAb = Hilf2
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            HSortBetrAb = HZalMMwSt
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            HSortBetrAb = HZalAusVSt
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            If HZalSKZ = "ZAL61" Then
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            Else
                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)
                LVItemAnzeige.SubItems.Add(HZwAlphaCodeSortAb)
            End If
            ' Subtracting from 100 reverses the account order. For example, account 5 gives 95 and
            ' account 12 gives 88, so sorting ascending on this key lists the higher account
            ' numbers first.
            HFunAnz1 = 100 - HZalVKtoNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
            HSortAlphaFeldAbVorgabe = TVKtoKurz(HZalVKtoNr)
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
            'A 30 Satznummer: Textzeilen werden nicht gelöscht
            LVItemAnzeige.SubItems.Add(vbNullString)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbauText23 !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected payments (rows with a record number in the last column) after a Yes,
    ''' then rebuilds the journal.
    ''' </summary>
    Private Sub SubJourLoe()
        Try
100:        Z4 = 0
            ' Only rows whose last column is numeric are counted. Text rows added by
            ' SubListViewAnzeigeAufbauText23 leave that column empty, so selecting only those rows
            ' leads to the message.
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
                If IsNumeric(LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text) Then Z4 = Z4 + 1
            Next
            If Z4 = 0 Then
                MsgBox("keine Zahlung zum Löschen markiert !" & vbCrLf &
                        "Die Zahlung wird in der Datums-Zeile zum Löschen markiert !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            ' The count in the question covers payment rows only, not selected text rows.
            HText1 = Space(1) & Z4 & " Zahlungen löschen ?"
            If MsgBox(HText1, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, HProgBez) = MsgBoxResult.No Then
                Exit Sub
            End If
110:        For Each LVItemAnzeige In New List(Of ListViewItem)(ListViewAnzeige.SelectedItems.Cast(Of ListViewItem))
                ' The loop runs over a copy of the selection, so its iteration is not affected if
                ' the deletion changes the list view.
                HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                If IsNumeric(HText1) Then
                    ' HZalSatzNr is the global input for SubZAL61626364Loeschen and must be set
                    ' before each call. CInt rounds numeric text that has decimals.
                    HZalSatzNr = CInt(HText1)
135:                SubZAL61626364Loeschen()
                End If
            Next
148:        SubListViewAnzeigeAufbau()
        Catch ex As Exception
            ' The message names SubJourLoe and the last line label reached: 100 for counting, 110
            ' or 135 for deleting, 148 for the rebuild. The program then closes all files and
            ' ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubJourLoe !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
End Class
