' Fills the ListViewVKtoNr list with one row per qualifying account and copies fonts from the form
' Haus6Start onto this form's controls. SubListViewVKtoNrFuellen first rebuilds the columns: seven
' visible ones and nine zero-width sort helper columns. It then calls SubVKtoTLaden to load the
' account arrays (TVKto...) and adds a row for each account index 1 to 99 that passes the filters.
' Each row holds the display texts plus pre-formatted sort keys built by helpers that take their
' input and return their output through shared fields. Both routines report any exception through
' SubFehlermeldung, close open files and end the whole program.
Partial Friend Class H5PWPla3
    Inherits System.Windows.Forms.Form

    Public WithEvents MnuAnzEhtSuAbr As System.Windows.Forms.ToolStripMenuItem

#Region "Unterroutinen Unterprogramme"

    Public Sub SubListViewVKtoNrFuellen() 'Für die Listview "ListViewVKtoNr" die Überschriften und Datensätze erstellen (Neu1.V6.1998)

        Try

120:
            ListViewVKtoNr.Columns.Clear()
            ListViewVKtoNr.Items.Clear()
            ' The sorter is removed before rows are added, so the ListView does not re-sort on
            ' every Items.Add while the list is being rebuilt.
            ListViewVKtoNr.ListViewItemSorter = Nothing

140:

            ListViewVKtoNr.Columns.Clear()

            ListViewVKtoNr.Columns.Add(Nothing, HW18) '0
            ListViewVKtoNr.Columns.Add("Nr." & HPfeilSortAuf, HW45, HorizontalAlignment.Right) '1
            ListViewVKtoNr.Columns.Add("Kurzbezeichnung", HW150, HorizontalAlignment.Left) '2
            ListViewVKtoNr.Columns.Add("Verarbeitungsart", HW250, HorizontalAlignment.Left) '3
            ListViewVKtoNr.Columns.Add("MwSt. %", HW90 - HW6, HorizontalAlignment.Right) '4
            ' With HObjEM other than "E", column 5 gets no header, but it still exists and is
            ' still filled, so the sub-item positions stay the same in both cases.
            If HObjEM = "E" Then '(Neu1.V6.1998)
                ListViewVKtoNr.Columns.Add("Ausgaben tragen ", HW150, HorizontalAlignment.Left) '5
            Else '(Neu1.V6.1998)
                ListViewVKtoNr.Columns.Add(Nothing, HW165, HorizontalAlignment.Left) '5
            End If '(Neu1.V6.1998)
            ListViewVKtoNr.Columns.Add("Bemerkung", HW240, HorizontalAlignment.Left) '6

            ' These zero-width columns are never seen. They hold sort keys, and their positions 7
            ' to 15 must match the order of the SubItems.Add calls below.
            ListViewVKtoNr.Columns.Add(Nothing, 0) '(7) Sortierhilfsspalten
            ListViewVKtoNr.Columns.Add(Nothing, 0) '(8)
            ListViewVKtoNr.Columns.Add(Nothing, 0) '(9)
            ListViewVKtoNr.Columns.Add(Nothing, 0) '(10)
            ListViewVKtoNr.Columns.Add(Nothing, 0) '(11)
            ListViewVKtoNr.Columns.Add(Nothing, 0) '(12)
            ListViewVKtoNr.Columns.Add(Nothing, 0) '(13)
            ListViewVKtoNr.Columns.Add(Nothing, 0) '(14)
            ListViewVKtoNr.Columns.Add(Nothing, 0) '(15)

            ListViewVKtoNr.Items.Clear()
            ListViewVKtoNr.ListViewItemSorter = Nothing

            ' The check below relies on HTVKtoGeladen as it stands after this load call. On
            ' failure the sub exits with the columns built but no rows.
            SubVKtoTLaden()  'Die Stammdaten für die HAUS6-Konten einlesen

            If Not HTVKtoGeladen Then 'Die Stammdaten konnten nicht geladen werden !
                MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" + Chr(13) + Chr(10) + "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub 'Sprung zum Ende
            End If

160:

            'Monatmiete-Konten für das Listview "ListViewVKtoNr" aufarbeiten

            ListViewVKtoNr.Items.Clear()

            ' Only indices 1 to 99 are read, so slot 0 of the TVKto arrays is never shown.
            For IndVKtoAnf = 1 To 99

                ' Rows are built only in the Else branch, so accounts whose TVKto51 flag is False
                ' add no row.
                If Not TVKto51(IndVKtoAnf) Then 'Kto = Monatsmiete und monatlicher Anteil  (Neu1.V6.1998)

                Else

                    HVKtoVer = TVKtoVer(IndVKtoAnf) 'Verarbeitungsart

                    ' A row is added only when the Verarbeitungsart is 22 to 27 or above 56. For
                    ' example, 25 and 57 are listed, while 21 and 30 jump to the loop end.
                    If HVKtoVer > 21 Then
                        If HVKtoVer >= 28 And HVKtoVer <= 56 Then
                            GoTo KtoWeiterListView1
                        End If
                    Else
                        GoTo KtoWeiterListView1
                    End If

                    ' The main item's text stays empty, and SubItems.Add appends in call order.
                    ' Moving or dropping any add below therefore shifts every later column.
                    LVItemVKtoNr = ListViewVKtoNr.Items.Add(CStr(Nothing)) 'LVItemVKtoNr = Haupt-Eintragung in der Listview "ListViewVKtoNr" (Neu1.V6.1998)

                    HFunAnz1 = IndVKtoAnf
                    LVItemVKtoNr.SubItems.Add(FunAnz2N(HFunAnz1)) '(1=Spalte) Nr

                    LVItemVKtoNr.SubItems.Add(TVKtoKurz(IndVKtoAnf)) '(2=Spalte) Kurzbezeichnung      (Neu1.V6.1998)

                    HVKtoVer = TVKtoVer(IndVKtoAnf) 'Verarbeitungsart = Verbrauchsart
                    LVItemVKtoNr.SubItems.Add(TVerText(HVKtoVer)) '(3=Spalte) Verarbeitungsart

                    HNumD = TVKtoMwStProz(IndVKtoAnf) 'Mehrwertsteuer in %
                    LVItemVKtoNr.SubItems.Add(FunNumDru22(HNumD)) '(4=Spalte) Mwst = Mehrwertsteuer in %

                    HVKtoE1M2 = TVKtoE1M2(IndVKtoAnf) 'E = HVKto1M2 gibt an, ob die Mitmieter = 2 die Ausgaben tragen (für Eigentumsverw.)
                    ' Values other than 1 and 2 show a single space, so the cell stays blank.
                    Select Case HVKtoE1M2
                        Case 1
                            HText1 = "Woh.-Eigentümer"
                        Case 2
                            HText1 = "Mieter"
                        Case Else
                            HText1 = Space(1)
                    End Select
                    LVItemVKtoNr.SubItems.Add(HText1) '(5=Spalte) E-Wert = HVKto1M2

                    LVItemVKtoNr.SubItems.Add(Trim(TVKtoBem(IndVKtoAnf))) '(6=Spalte) Bemerkung      (Neu1.V6.1998)

                    ' The number is stored inverted so that it sorts in reverse. For example,
                    ' index 3 gives 97 and index 40 gives 60.
                    HFunAnz1 = 100 - IndVKtoAnf
                    LVItemVKtoNr.SubItems.Add(FunAnz2N(HFunAnz1)) '(7=Spalte) Sort nach Nr

                    ' SubSortAlphaFeldAb takes HSortAlphaFeldAbVorgabe as input and writes
                    ' HSortAlphaFeldAbAusgabe. The input must be set before each call, and the
                    ' output read before the next call.
                    HSortAlphaFeldAbVorgabe = TVKtoKurz(IndVKtoAnf)
                    SubSortAlphaFeldAb()
                    LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe) '(8=Spalte) Kurzbezeichnung=Sort nach Alphabet

                    HVKtoVer = TVKtoVer(IndVKtoAnf)
                    HSortAlphaFeldAbVorgabe = TVerText(HVKtoVer)
                    SubSortAlphaFeldAb()
                    LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe) '(9=Spalte) Verarbeitungsart=Sort nach Alphabet

                    ' SubSortBetrAuf and SubSortBetrAb both write HSortBetrAusgabeStr, so each
                    ' result is added right after its own call, before the next call overwrites
                    ' it.
                    HSortBetrAuf = TVKtoMwStProz(IndVKtoAnf)
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemVKtoNr.SubItems.Add(HSortBetrAusgabeStr) '(10=Spalte) MwSt=Sort nach Betrag aufsteigend

                    HSortBetrAb = TVKtoMwStProz(IndVKtoAnf)
                    SubSortBetrAb(HSortBetrAb)
                    LVItemVKtoNr.SubItems.Add(HSortBetrAusgabeStr) '(11=Spalte) MwSt=Sort nach Betrag absteigend

                    HVKtoE1M2 = TVKtoE1M2(IndVKtoAnf)
                    ' Unlike column 5, an unset value here gets HZwSortEndeString instead of a
                    ' space as its sort key.
                    Select Case HVKtoE1M2
                        Case 1
                            HText1 = "Woh.-Eigentümer"
                        Case 2
                            HText1 = "Mieter"
                        Case Else
                            HText1 = HZwSortEndeString
                    End Select
                    LVItemVKtoNr.SubItems.Add(HText1) '(12=Spalte) Ausgaben tragen

                    HVKtoE1M2 = TVKtoE1M2(IndVKtoAnf)
                    Select Case HVKtoE1M2
                        Case 1
                            HSortAlphaFeldAbVorgabe = "Woh.-Eigentümer"
                            SubSortAlphaFeldAb()
                            HText1 = HSortAlphaFeldAbAusgabe
                        Case 2
                            HSortAlphaFeldAbVorgabe = "Mieter"
                            SubSortAlphaFeldAb()
                            HText1 = HSortAlphaFeldAbAusgabe
                        Case Else
                            HText1 = HZwSortEndeString
                    End Select
                    LVItemVKtoNr.SubItems.Add(HText1) '(13=Spalte) Ausgaben tragen=Sort nach Alphabet

                    ' Bemerkung is copied unchanged into a helper column, next to its alphabetic
                    ' sort key in column 15.
                    LVItemVKtoNr.SubItems.Add(Trim(TVKtoBem(IndVKtoAnf))) '(14=Spalte) Bemerkung

                    HSortAlphaFeldAbVorgabe = Trim(TVKtoBem(IndVKtoAnf))
                    SubSortAlphaFeldAb()
                    LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe) '(15=Spalte) Bemerkung=Sort nach Alphabet

                End If 'Sonst ... If Not TVKto51(IndVKtoAnf) Then ... (Neu1.V6.1998)

KtoWeiterListView1:
            Next IndVKtoAnf

        Catch ex As Exception

            ' Err.Erl gives the last numeric label passed before the error, such as 160 when the
            ' failure happens while rows are being filled. After the message, End stops the whole
            ' application rather than just leaving this routine.
            HSubFehlerText1 = "Fehler in der Routine " + Name + ".SubListViewVKtoNrFuellen !" + Chr(13) + Chr(10) + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try


    End Sub

    ''' <summary>
    ''' The menu strip takes the menu font from Haus6Start, while every label, text box, list view
    ''' and button listed takes the field font. A control added to the form keeps its own font
    ''' unless it is added here.
    ''' </summary>
    Private Sub SubBsFelderAkt()

        'Setzen der aktuellen Schriften für das Formular aus der Form  Haus6Start (Neu1.V7.1998)

55:

        Try

            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font

            LblWPla3Oben1.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla3Oben2.Font = Haus6Start.LblBsFontFelder.Font
            ListViewVKtoNr.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla3Su.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla3Bereits.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla3Rest.Font = Haus6Start.LblBsFontFelder.Font

            LblWPla3EhtNr.Font = Haus6Start.LblBsFontFelder.Font

            LblWPla3AlphaCode.Font = Haus6Start.LblBsFontFelder.Font

            LblWPla3NeuerAnteil.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla3EhtNrAnzeige.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla3AlphaCodeAnzeige.Font = Haus6Start.LblBsFontFelder.Font
            TxtWPla3NeuerAnteil.Font = Haus6Start.LblBsFontFelder.Font

            LblWPla3ListViewEhtNr.Font = Haus6Start.LblBsFontFelder.Font
            ListViewEhtNr.Font = Haus6Start.LblBsFontFelder.Font

            LblWPla3Eingabe.Font = Haus6Start.LblBsFontFelder.Font

            ButtonWPla3Sp.Font = Haus6Start.LblBsFontFelder.Font
            ButtonWPla3Zurueck.Font = Haus6Start.LblBsFontFelder.Font
            ButtonWPla3Vor.Font = Haus6Start.LblBsFontFelder.Font

        Catch ex As Exception

            ' An error while setting fonts ends the program in the same way as the list-filling
            ' routine: a message, FileClose, then End.
            HSubFehlerText1 = "Fehler in der Routine " + Name + ".SubBsFelderAkt() !" + Chr(13) + Chr(10) + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try


    End Sub

#End Region

End Class
