' Shows a bank journal for one of six banks. On load the form copies the main window's look and
' fills the title and date pickers for the bank given in HUebergabeBk. It then reads every record
' of the payment file and lists the ZAL61 and ZAL62 records of that bank in ListViewAnzeige, with
' extra rows for second and third booking texts and two closing rows for the opening amount and
' the resulting balance. Each row carries hidden zero-width columns of sort keys, and a header
' click switches the shared index HSortSpalte between an ascending and a descending key before
' CompareByColumnA sorts by text. Data passes through module-level H... variables that the helper
' routines fill and read, so the call order in Load and inside the record loop matters, and every
' error handler reports the routine, closes all files and ends the application.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class H5PJourAnz
	Inherits System.Windows.Forms.Form
	'Programm ruft auf:H5PJour, H5PObj1, H5PBuLoe, H5PZahl, H5PAltDatLoe, H5PEinUeb
	
	Dim LVItemAnzeige As System.Windows.Forms.ListViewItem
	
	''' <summary>
	''' Running totals of the MwSt and VorSt amounts of the listed records, reset on each rebuild
	''' and shown in the balance row.
	''' </summary>
	Dim HSuMWStBetr, HSuVStBetr As Decimal
	
    ''' <summary>
    ''' Applies the shared field font from Haus6Start.LblBsFontFelder to both header labels, both
    ''' date pickers, the list and the count label; Load calls it before the layout is set.
    ''' </summary>
    Private Sub SubBsFelderAkt()
55:     On Error GoTo ErrorHandler

        LblJourAnzUeb1.Font = Haus6Start.LblBsFontFelder.Font
        LblJourAnzUeb2.Font = Haus6Start.LblBsFontFelder.Font

        DTPJourVon.Font = Haus6Start.LblBsFontFelder.Font
        DTPJourBis.Font = Haus6Start.LblBsFontFelder.Font

        'Änderung V06.04.00
        ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font
        LblJourAnzZal.Font = Haus6Start.LblBsFontFelder.Font

        Exit Sub
ErrorHandler:
        ' Reports the routine name and Err.Erl through SubFehlermeldung, closes every open file
        ' and ends the whole application; the other routines handle errors the same way.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbNewLine & _
       "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

	''' <summary>
	''' With KeyPreview set in Load the form sees keys before its controls: Enter is swallowed and
	''' replaced by a Tab keystroke, so it moves focus to the next control, while Escape is matched
	''' but left alone and reaches the control as usual.
	''' </summary>
	Private Sub H5PJour_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
111:    On Error GoTo ErrorHandler
		Select Case Asc(eventArgs.KeyChar)
			Case 27
			Case 13
                eventArgs.KeyChar = ChrW(0)
                eventArgs.Handled = True
                SendKeys.Send("{TAB}")
		End Select
		
        Exit Sub
ErrorHandler: 
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbNewLine & _
       "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub
	
	''' <summary>
	''' Sets the layout from Haus6Start, checks the account master data and the bank number, then
	''' fills the dates and the list; a failed check leaves the form open with its layout but
	''' without dates or list.
	''' </summary>
	Private Sub H5PJourAnz_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
400:    On Error GoTo ErrorHandler

        'Bildschirmdaten entspr. Haus6start-Bildschirm
        Me.ForeColor = Haus6Start.ForeColor
        Me.BackColor = Haus6Start.BackColor
        Me.Width = Haus6Start.Width - HW45
        Me.Height = Haus6Start.Height - HH120
        ' SetBounds receives Me.Width - HW45, so the form ends HW45 narrower than the width set
        ' two lines above and is placed at HW45 from the left and HH60 from the top.
        Me.SetBounds(HW45, HH60, Me.Width - HW45, Me.Height)

        ' Needed for the Enter-to-Tab handling in H5PJour_KeyPress.
        Me.KeyPreview = True

        SubBsFelderAkt()

        'MenuStrip2 an MenuStrip1 anpassen
        MenuStrip2.Left = Haus6Start.MenuStrip1.Left
        MenuStrip2.Top = Haus6Start.MenuStrip1.Top
        MenuStrip2.Height = Haus6Start.MenuStrip1.Height
        ' The two header labels and the list copy this width further down, so a change here
        ' resizes them too.
        MenuStrip2.Width = Me.Width - HW24
        MenuStrip2.ForeColor = Haus6Start.MenuStrip1.ForeColor
        MenuStrip2.BackColor = Haus6Start.MenuStrip1.BackColor
        MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        MenuStrip2.ShowItemToolTips = True

        'Programmbezeichnung beim Start vorbelegen
        HProgBez = "HAUS6.17.1 Test  "

        SubMeTextProgBezAnw()
        Me.Text = HMeTextProgBezAnw
        Me.Icon = Haus6Start.Icon 'gleiches Icon wie Haus6Start

423:    LblJourAnzUeb1.Left = 0
        ' Stacked below the menu with a gap of HH6; the second header, the list and the count
        ' label are positioned relative to this label.
        LblJourAnzUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
        LblJourAnzUeb1.Height = HH24
        LblJourAnzUeb1.Width = MenuStrip2.Width

        LblJourAnzUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblJourAnzUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

        'Label im Bildschirmkopf
        LblJourAnzUeb2.Left = 0
        LblJourAnzUeb2.Top = LblJourAnzUeb1.Top + LblJourAnzUeb1.Height
        LblJourAnzUeb2.Height = LblJourAnzUeb1.Height
        LblJourAnzUeb2.Width = LblJourAnzUeb1.Width
        LblJourAnzUeb2.BackColor = LblJourAnzUeb1.BackColor
        LblJourAnzUeb2.ForeColor = LblJourAnzUeb1.ForeColor
        ' The hint reads the menu texts from Haus6Start, so it follows any change to those menu
        ' captions.
        LblJourAnzUeb2.Text = "Beachten Sie auch den Bildschirm im Programm >" & Haus6Start.MnuAus.Text & " / " & Haus6Start.MnuAusJour.Text & "<"

        DTPJourVon.CustomFormat = "dd.MM.yyyy"
        DTPJourVon.Visible = True

445:    DTPJourBis.CustomFormat = "dd.MM.yyyy"
        DTPJourBis.Visible = True

        ListViewAnzeige.Left = 0
        ListViewAnzeige.Top = LblJourAnzUeb2.Top + LblJourAnzUeb2.Height + HH3
        ListViewAnzeige.Height = HH450
        ListViewAnzeige.Width = LblJourAnzUeb1.Width

        'Label Anzahl
        LblJourAnzZal.Left = 0
        LblJourAnzZal.Top = ListViewAnzeige.Top + ListViewAnzeige.Height + HH3
        LblJourAnzZal.Height = HH21
        ' A quarter of the list width plus HW18; with Option Strict Off the division result is
        ' converted back for the Width property.
        LblJourAnzZal.Width = ListViewAnzeige.Width / 4 + HW18
        LblJourAnzZal.BackColor = Color.WhiteSmoke
        LblJourAnzZal.ForeColor = Color.Black

520:    SubVKtoTLaden()
        ' HTVKtoGeladen is checked right after SubVKtoTLaden; when it is False loading stops,
        ' since every list row reads account names from TVKtoKurz.
        If HTVKtoGeladen = False Then
            MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbNewLine & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
		End If
		
        ' Only banks 1 to 6 have name, IBAN, date range and opening amount in the routines below;
        ' any other value stops loading before HBK is set.
        If HUebergabeBk < 1 Or HUebergabeBk > 6 Then
            MsgBox("falsche Vorgabe für das Programm H5PJourAnz !, HUebergabeBk = " & CStr(HUebergabeBk), MsgBoxStyle.Critical, HProgBez)
            Exit Sub
		End If
		
600:    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Runs under a wait cursor and comes before HBK is set and before the routines that read
        ' the per-bank variables HObjBk... and HBk...Zahl...String.
        SubBkAkt16Teil1()
        Me.Cursor = System.Windows.Forms.Cursors.Default

        ' HBK must be set before both calls below, which branch on it.
        HBK = HUebergabeBk 'Vorbelegen Bank

        'Von, bis, Text vorbelegen und anzeigen
680:    SubJourVonBisDatumAnzeigen()

        'ListView aufbauen und schon Datensätze anzeigen
        SubListViewAnzeigeAufbau()

        Me.Cursor = System.Windows.Forms.Cursors.Default

        Exit Sub
ErrorHandler: 
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load" & vbNewLine & _
       "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub
	
	''' <summary>
	''' Sets both pickers to the stored range of bank HBK, or to today when that bank's from-date
	''' string is ten spaces, and writes the title from bank name and IBAN. Example: HBK = 3 with
	''' HBkVonDatumZahl3String of ten spaces shows HTagesDatumTTMMJJJJ in both pickers. A filled
	''' string that CDate cannot parse goes to the error handler and ends the application.
	''' </summary>
	Private Sub SubJourVonBisDatumAnzeigen()
22:     On Error GoTo ErrorHandler
		
        ' Today's date is set first, so the from-picker has a value even on the Case Else path.
        DTPJourVon.Value = CDate(HTagesDatumTTMMJJJJ)
        HText1 = "Bank-Journal aller gespeicherten Zahlungen für  "
        Select Case HBK
            Case 1
                ' Only the from-string decides; when it is filled, the to-string is passed to
                ' CDate as well.
                If HBkVonDatumZahl1String = Space(10) Then
                    DTPJourVon.Value = CDate(HTagesDatumTTMMJJJJ)
                    DTPJourBis.Value = CDate(HTagesDatumTTMMJJJJ)
                Else
                    DTPJourVon.Value = CDate(HBkVonDatumZahl1String)
                    DTPJourBis.Value = CDate(HBkBisDatumZahl1String)
                End If

                ' Bank 1 separates name and IBAN with one space and trims the IBAN; banks 2 to 6
                ' use two spaces and the IBAN as stored.
                HText2 = HText1 & Trim(HObjBkBez1) & Space(1) & Trim(HObjBkIBAN1)
                LblJourAnzUeb1.Text = HText2

            Case 2
                If HBkVonDatumZahl2String = Space(10) Then
                    DTPJourVon.Value = CDate(HTagesDatumTTMMJJJJ)
                    DTPJourBis.Value = CDate(HTagesDatumTTMMJJJJ)
                Else
                    DTPJourVon.Value = CDate(HBkVonDatumZahl2String)
                    DTPJourBis.Value = CDate(HBkBisDatumZahl2String)
                End If

                HText2 = HText1 & Trim(HObjBkBez2) & Space(2) & HObjBkIBAN2
                LblJourAnzUeb1.Text = HText2

            Case 3
                If HBkVonDatumZahl3String = Space(10) Then
                    DTPJourVon.Value = CDate(HTagesDatumTTMMJJJJ)
                    DTPJourBis.Value = CDate(HTagesDatumTTMMJJJJ)
                Else
                    DTPJourVon.Value = CDate(HBkVonDatumZahl3String)
                    DTPJourBis.Value = CDate(HBkBisDatumZahl3String)
                End If

                HText2 = HText1 & Trim(HObjBkBez3) & Space(2) & HObjBkIBAN3
                LblJourAnzUeb1.Text = HText2

            Case 4
                If HBkVonDatumZahl4String = Space(10) Then
                    DTPJourVon.Value = CDate(HTagesDatumTTMMJJJJ)
                    DTPJourBis.Value = CDate(HTagesDatumTTMMJJJJ)
                Else
                    DTPJourVon.Value = CDate(HBkVonDatumZahl4String)
                    DTPJourBis.Value = CDate(HBkBisDatumZahl4String)
                End If

                HText2 = HText1 & Trim(HObjBkBez4) & Space(2) & HObjBkIBAN4
                LblJourAnzUeb1.Text = HText2

            Case 5
                If HBkVonDatumZahl5String = Space(10) Then
                    DTPJourVon.Value = CDate(HTagesDatumTTMMJJJJ)
                    DTPJourBis.Value = CDate(HTagesDatumTTMMJJJJ)
                Else
                    DTPJourVon.Value = CDate(HBkVonDatumZahl5String)
                    DTPJourBis.Value = CDate(HBkBisDatumZahl5String)
                End If

                HText2 = HText1 & Trim(HObjBkBez5) & Space(2) & HObjBkIBAN5
                LblJourAnzUeb1.Text = HText2

            Case 6
                If HBkVonDatumZahl6String = Space(10) Then
                    DTPJourVon.Value = CDate(HTagesDatumTTMMJJJJ)
                    DTPJourBis.Value = CDate(HTagesDatumTTMMJJJJ)
                Else
                    DTPJourVon.Value = CDate(HBkVonDatumZahl6String)
                    DTPJourBis.Value = CDate(HBkBisDatumZahl6String)
                End If

                HText2 = HText1 & Trim(HObjBkBez6) & Space(2) & HObjBkIBAN6
                LblJourAnzUeb1.Text = HText2

            Case Else
                ' Load only gets here with HBK from 1 to 6, so this branch covers other values of
                ' HBK; the title label keeps its previous text.
                MsgBox("Routine SubJourVonBisDatumAnzeigen, Vorgabe für die Bank fehlt !", MsgBoxStyle.Information, HProgBez) 'ohne Konsequenz  -END-
                Exit Sub
        End Select
		
33:     Exit Sub
ErrorHandler: 
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubJourVonBisDatumAnzeigen !" & vbNewLine & _
       "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub
	
	''' <summary>
	''' Rebuilds the whole list: checks the picker range, takes bank HBK's opening amount, defines
	''' 31 columns, adds a row per matching payment record plus rows for its further texts, then
	''' appends an opening-amount row and a balance row and sorts by the ascending date key.
	''' </summary>
	Private Sub SubListViewAnzeigeAufbau()
        'ListView aufbauen anz.
        On Error GoTo ErrorHandler
10:     HEingabeDatumVonDate = CDate(VB.Left(CStr(DTPJourVon.Value), 10))
        HEingabeDatumBisDate = CDate(VB.Left(CStr(DTPJourBis.Value), 10))
        ' A reversed range shows a message and leaves the list as it was, since nothing has been
        ' cleared yet.
        If HEingabeDatumBisDate < HEingabeDatumVonDate Then
            MsgBox("Buchungsdatum von-bis prüfen !", MsgBoxStyle.Information, HProgBez) 'ohne Konsequenz  -END-
            Exit Sub
		End If
		
        'Anfangsbetrag in Hilf1 stellen
15:     Select Case HBK
            Case 1
                Hilf1 = HObjBkAnf1
            Case 2
                Hilf1 = HObjBkAnf2
            Case 3
                Hilf1 = HObjBkAnf3
            Case 4
                Hilf1 = HObjBkAnf4
            Case 5
                Hilf1 = HObjBkAnf5
            Case 6
                Hilf1 = HObjBkAnf6
            Case Else
                MsgBox("Routine SubListViewAnzeigeAufbau, Vorgabe für die Bank fehlt !", MsgBoxStyle.Information, HProgBez) 'ohne Konsequenz  -END-
                Exit Sub
        End Select
		
        ' Totals and the record counter restart at zero on every rebuild; Hilf4 accumulates Hilf2
        ' of each listed record.
        HSuMWStBetr = 0 'Summe MwSt
        HSuVStBetr = 0 'Summe VorSt
        Hilf4 = 0 'kumulierter Betrag
        Z3 = 0 'Zähler Anzahl Posten

        'diverse Spalten einfügen
20:     ListViewAnzeige.Columns.Clear()
        'A  0 Sortierung Datum
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        'A  1 Datum
        ListViewAnzeige.Columns.Add("Datum ", HW90, HorizontalAlignment.Left)
        'A  2 Sortierung Abrech-Monat
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        'A  3 Abrech-Monat
        ListViewAnzeige.Columns.Add("Ab-Mo ", HW75, HorizontalAlignment.Left)
        'A  4 Text
        ListViewAnzeige.Columns.Add("Text ", HW165, HorizontalAlignment.Left)
        'A  5 Sortierung Betrag
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        'A  6 Betrag
        ListViewAnzeige.Columns.Add("Betrag EUR ", HW105, HorizontalAlignment.Right)
        'A  7 Sortierung MwSt
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        'A  8 MwSt
        ListViewAnzeige.Columns.Add("MwSt. ", HW90, HorizontalAlignment.Right)
        'A  9 Sortierung VorSt
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        'A 10 VorSt
        ListViewAnzeige.Columns.Add("VorSt. ", HW90, HorizontalAlignment.Right)
        'A 11 Sortierung Wohnung
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        'A 12 Wohnung
        ListViewAnzeige.Columns.Add("Woh. ", HW57 + HW9, HorizontalAlignment.Right)

        'A 13 bis 15
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        ' Record rows fill four entries from column 11 with dwelling data: column 11 is the
        ' ascending dwelling key and the visible column 12 shows a value only for ZAL62 records.
        ' Column 15 is the hidden ascending account key.
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        ListViewAnzeige.Columns.Add(vbNullString, 0)

        'A 16 Konto
        ListViewAnzeige.Columns.Add("Kto. ", HW45 + HW6, HorizontalAlignment.Right)

        'A 17
        ListViewAnzeige.Columns.Add(vbNullString, 0)

        'A 18 Kontobezeichnung
        ListViewAnzeige.Columns.Add("Kontobez. ", HW126 - HW3, HorizontalAlignment.Left)

        'A 19 bis 30 Sortierfelder und Satznummer
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        ' Hidden columns 19 to 30 hold a plain copy of the first text, the descending keys for the
        ' sortable columns and the record number; ListViewAnzeige_ColumnClick maps each visible
        ' column to an ascending key, mostly the hidden column just before it, and to a descending
        ' key in this range.
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        ListViewAnzeige.Columns.Add(vbNullString, 0)
        ListViewAnzeige.Columns.Add(vbNullString, 0)

        ' Clearing the sorter keeps the rows in insertion order while they are added; the one sort
        ' happens when a new CompareByColumnA is assigned at the end.
        ListViewAnzeige.Items.Clear()
        ListViewAnzeige.ListViewItemSorter = Nothing
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
30:     SubZal6Open()
        ' Record count from file length divided by HZal6SatzLen; for example 5120 bytes at 512
        ' bytes per record gives 10. A count of 0 means the loop body never runs and only the two
        ' closing rows appear.
        IndZalEnd = FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen 'Dateiende der Zahlungsdatei
        FileClose(DNr6Zal)
        ' Record numbers start at 1; each pass sets HZalSatzNr, opens the payment file, calls
        ' SubZal6GetH and closes the file again, and the HZal... fields examined afterwards are
        ' taken as that record's data.
        For IndZalAnf = 1 To IndZalEnd
            HZalSatzNr = IndZalAnf
            SubZal6Open()
            SubZal6GetH()
            FileClose(DNr6Zal)
            ' Only record types ZAL61 and ZAL62 are listed; any other type jumps to the label
            ' before Next.
            If HZalSKZ = "ZAL61" Or HZalSKZ = "ZAL62" Then
            Else
                GoTo LblPosAweisungLoeschenNext_Handler
            End If
            ' Records of other banks are skipped, so they are neither counted nor added to any
            ' total.
            If HZalBk = HBK Then
                ' Hilf2 is the record's total as the sum of its thirteen amount fields; it is both
                ' the shown Betrag and the amount added to the balance.
                Hilf2 = HZalAus + HZalENK + HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4 + HZalEHz + HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz + HZalAusl + HZalKaut
                If IsDate(HZalDat) = False Then
                    HZalDatumDate = CDate(HTagesDatumTTMMJJJJ)
                Else
                    HZalDatumDate = CDate(HZalDat)
                End If
                ' Example: opening amount 1000 with record totals 200 and -50 leaves Hilf4 at 150
                ' and the balance row at 1150.
                Hilf4 = Hilf4 + Hilf2
                HSuMWStBetr = HSuMWStBetr + HZalMMwSt
                HSuVStBetr = HSuVStBetr + HZalAusVSt

                'Sortierung Spalte 1 erg. Teil 1
                HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
170:            HZwZalDatSortAuf = (FunNumDru60(HNumI))
                'Listitem-Zeile Einfügen
                LVItemAnzeige = ListViewAnzeige.Items.Add(HZwZalDatSortAuf)
                ' Column 0, added just before, holds the day count since HDate1900 formatted by
                ' FunNumDru60; CompareByColumnA compares text, so these keys follow date order
                ' only when their texts have equal width.
                LVItemAnzeige.SubItems.Add(HZalDat)
                'A  3 AbrechMonat
                'Sortierung Spalte abrechMonat erg. Teil 1
                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HZalAbMo))
                ' Same for the billing month, counted in months since HDate1900, so two dates in
                ' the same calendar month get the same key.
                HZwZalAbMoSortAuf = (FunNumDru60(HNumI))

                LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAuf)
                LVItemAnzeige.SubItems.Add(HZalAbMo)
                LVItemAnzeige.SubItems.Add(HZalText1)

                'A  6 BetragMitVSt
                HSortBetrAuf = Hilf2
                ' SubSortBetrAuf leaves its sort text in HSortBetrAusgabeStr, which is read at
                ' once before the next call overwrites it; the extra parentheses pass the argument
                ' as a copy even if the parameter is ByRef.
                Call SubSortBetrAuf((HSortBetrAuf))
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                HNumD = Hilf2
                ' Visible amount text from FunNumDru72, while column 5 keeps the sortable form of
                ' the same value.
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                'A  8 MwSt
                HSortBetrAuf = HZalMMwSt
                Call SubSortBetrAuf((HSortBetrAuf))

                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                HNumD = HZalMMwSt
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                'A 10 VorsSt
                HSortBetrAuf = HZalAusVSt
                Call SubSortBetrAuf((HSortBetrAuf))

                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                HNumD = HZalAusVSt
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                'A 12 Wohnung
                If HZalSKZ = "ZAL61" Then
                    ' ZAL61 records have no dwelling: the first slot gets HZwSortEndeString and
                    ' the others stay empty. Both branches add four entries, so all later columns
                    ' keep their positions.
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString) 'HZalEhtNr1
                    LVItemAnzeige.SubItems.Add(vbNullString) 'HZalEhtNr2
                    LVItemAnzeige.SubItems.Add(vbNullString) 'HZalEhtNr3
                    LVItemAnzeige.SubItems.Add(vbNullString) 'HZalEhtNr4
                End If

                ' Wohnung hat Zwischenzeile (vom Typ 'ZAL62')
                If HZalSKZ = "ZAL62" Then
                    ' Ascending key from both dwelling numbers; the descending key uses 1000 -
                    ' HZalEhtNr1 and 100 - HZalEhtNr2, so numbers 3 and 7 give 997 and 93 and
                    ' higher numbers produce smaller keys.
                    HFunAnz1 = HZalEhtNr1
                    HFunAnz2 = HZalEhtNr2
                    HZwZalEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                    HFunAnz1 = 1000 - HZalEhtNr1
                    HFunAnz2 = 100 - HZalEhtNr2
                    HZwZalEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                    LVItemAnzeige.SubItems.Add(vbNullString) 'HZalEhtNr3
                    LVItemAnzeige.SubItems.Add(vbNullString) 'HZalEhtNr4
                End If

                'ZalVKtoNr 3 Fremd-Konto
                HFunAnz1 = HZalVKtoNr
                ' The account number goes to columns 15 (hidden key) and 16 (shown), the short
                ' name from TVKtoKurz to 17 and 18; ascending sort on these columns therefore uses
                ' the shown text itself.
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                HFunAnz1 = HZalVKtoNr
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

                LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr)) 'VKtoNr
                LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr)) 'VKtoNr
                LVItemAnzeige.SubItems.Add(HZalText1)

                'Sortierung Spalte 1 absteigend
                HNumI = DateDiff(DateInterval.Day, CDate(HZalDat), HDate2100)
                ' Descending date key: days from the payment date to HDate2100, so a later date
                ' gives a smaller number; two dates ten days apart differ by ten in the opposite
                ' direction.
                HZwZalDatSortAb = (FunNumDru60(HNumI))

                LVItemAnzeige.SubItems.Add(HZwZalDatSortAb)
                'Sortierung Spalte 3 absteigend
                HNumI = DateDiff(DateInterval.Month, CDate(HZalAbMo), HDate2100)
                ' Descending month key, built the same way from the billing month.
                HZwZalAbMoSortAb = (FunNumDru60(HNumI))

                LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAb)

                'Sortierung Spalte 4 Text absteigend
                HSortAlphaFeldAbVorgabe = HZalText1
                ' SubSortAlphaFeldAb takes HSortAlphaFeldAbVorgabe and returns
                ' HSortAlphaFeldAbAusgabe, which is read at once for column 22.
                Call SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                'A  6 BetragMitVSt
                HSortBetrAb = Hilf2
                ' Descending amount keys for columns 23 to 25 come from SubSortBetrAb through the
                ' same output variable HSortBetrAusgabeStr.
                Call SubSortBetrAb((HSortBetrAb))
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                'A  8 MwSt
                HSortBetrAb = HZalMMwSt
                Call SubSortBetrAb((HSortBetrAb))
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                'A 10 VorSt
                HSortBetrAb = HZalAusVSt
                Call SubSortBetrAb((HSortBetrAb))
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                ' Columns 26 and 27: the descending dwelling key, or HZwSortEndeString for records
                ' without dwelling.
                If HZalSKZ = "ZAL61" Then
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                End If

                If HZalSKZ = "ZAL62" Then
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                End If

                'A 16 Konto
                'ZalVKtoNr 3 Fremd-Konto
                HFunAnz1 = 100 - HZalVKtoNr
                ' Descending account key 100 - HZalVKtoNr; accounts 5 and 12 give 95 and 88, so
                ' account 12 sorts first.
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1)) 'VKtoNr

                'A 18 Kontobez
                HSortAlphaFeldAbVorgabe = TVKtoKurz(HZalVKtoNr)
                Call SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                ' Column 30 keeps the record number; the extra text rows leave it empty.
                LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)

                ' Z3 counts records only; the extra text rows and the two closing rows are not
                ' included.
                Z3 = Z3 + 1

                'zweiten BuchText einfügen
                HZwAlphaFeld = HZalText2
                ' A second or third booking text gets its own row when FunAlphaFeldPruefen returns
                ' True for it; that row reuses the keys and amounts just computed for this record,
                ' so these calls must stay after them.
                If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                    HZalText2oder3 = HZalText2
                    SubListViewAnzeigeAufbauText23()
                End If
                'dritten BuchText einfügen
                HZwAlphaFeld = HZalText3
                If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                    HZalText2oder3 = HZalText3
                    SubListViewAnzeigeAufbauText23()
                End If
            End If
' Skipped record types land here directly.
LblPosAweisungLoeschenNext_Handler:
        Next  'Zahlungssatz
        LblJourAnzZal.Text = "Anzahl der Zahlungen = " & Z3.ToString
250:    LVItemAnzeige = ListViewAnzeige.Items.Add(vbNullString)
        ' Opening-amount row: its column 0 key is empty, so in the ascending date order it comes
        ' before every row with a non-empty key; Hilf1 is shown in the amount column 6.
        LVItemAnzeige.SubItems.Add(vbNullString)
        LVItemAnzeige.SubItems.Add(vbNullString)
        LVItemAnzeige.SubItems.Add(vbNullString)
        LVItemAnzeige.SubItems.Add("Vortrag EUR")
        LVItemAnzeige.SubItems.Add(vbNullString)
        HNumD = Hilf1
        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

        ' Empty columns 7 to 19 so that the two HZwSortEndeString entries land in the descending
        ' date and month key columns 20 and 21.
        For Z4 = 7 To 19
            LVItemAnzeige.SubItems.Add(vbNullString)
        Next Z4

        LVItemAnzeige.SubItems.Add(HZwSortEndeString) 'VKtoNr
        LVItemAnzeige.SubItems.Add(HZwSortEndeString) 'VKtoNr
        ' Pads the row up to the last column, so CompareByColumnA finds every sort column in it.
        For Z4 = 22 To ListViewAnzeige.Columns.Count - 1
            LVItemAnzeige.SubItems.Add(vbNullString)
        Next Z4

        ' Balance row with grey background: HZwSortEndeString in column 0 and in most key columns,
        ' while the descending date and month keys in columns 20 and 21 are left empty.
        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString)
        LVItemAnzeige.BackColor = Color.WhiteSmoke
        LVItemAnzeige.ForeColor = Color.Black
        LVItemAnzeige.SubItems.Add(vbNullString)
        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
        LVItemAnzeige.SubItems.Add(vbNullString)
        LVItemAnzeige.SubItems.Add("Kontostand EUR")
        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
        ' Balance as opening amount plus the sum of all listed record totals.
        HNumD = Hilf1 + Hilf4
        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
        HNumD = HSuMWStBetr
        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
        HNumD = HSuVStBetr
        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

        LVItemAnzeige.SubItems.Add(HZwSortEndeString) 'Wohnung
        LVItemAnzeige.SubItems.Add(vbNullString)
        LVItemAnzeige.SubItems.Add(vbNullString)
        LVItemAnzeige.SubItems.Add(vbNullString)

        'A 16 Konto
        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
        LVItemAnzeige.SubItems.Add(vbNullString)

        'A 18 Konto-Bezeichnung
        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
        LVItemAnzeige.SubItems.Add(vbNullString)

        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
        LVItemAnzeige.SubItems.Add(vbNullString)
        LVItemAnzeige.SubItems.Add(vbNullString)
        'leere Felder einfügen
        For Z4 = 22 To ListViewAnzeige.Columns.Count - 1
            ' Columns 22 to 30 of the balance row all get HZwSortEndeString.
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
        Next Z4

        'Sortierung kein Click --> Sortierung Spalte 1
        HSortSpalte = 0
        ' HSortSpalte is set before the sorter is assigned, because the assignment sorts at once
        ' and CompareByColumnA reads the shared index during that sort; this gives the default
        ' ascending date order.
        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
        ' Marks the date header with the ascending arrow, which ListViewAnzeige_ColumnClick reads
        ' back as the header's last character.
        ListViewAnzeige.Columns.Item(1).Text = ListViewAnzeige.Columns.Item(1).Text & HPfeilSortAuf
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Exit Sub
ErrorHandler: 
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbau !" & vbNewLine & _
       "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub
	
    ''' <summary>
    ''' Adds one row for HZalText2oder3 from the values the caller left in the shared H... variables
    ''' for the current record. Visible date, month and amount columns stay empty while their hidden
    ''' keys match the record's, and the row gets 31 entries like a record row, so every sort column
    ''' exists.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauText23()
        'weiterer Text wird als eigene Zeile ausgegeben
20:     On Error GoTo ErrorHandler

        'Listitem-Zeile Einfügen
        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwZalDatSortAuf)
        LVItemAnzeige.SubItems.Add(vbNullString)
        LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAuf)
        LVItemAnzeige.SubItems.Add(vbNullString)
        LVItemAnzeige.SubItems.Add(HZalText2oder3)

        HSortBetrAuf = Hilf2
        Call SubSortBetrAuf((HSortBetrAuf))
        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
        LVItemAnzeige.SubItems.Add(vbNullString)

        HSortBetrAuf = HZalMMwSt
        Call SubSortBetrAuf((HSortBetrAuf))
        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
        LVItemAnzeige.SubItems.Add(vbNullString)

        HSortBetrAuf = HZalAusVSt
        Call SubSortBetrAuf((HSortBetrAuf))
        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
        LVItemAnzeige.SubItems.Add(vbNullString)

        'A 12 Wohnung
        If HZalSKZ = "ZAL61" Then
            LVItemAnzeige.SubItems.Add(HZwSortEndeString) 'HZalEhtNr1
            LVItemAnzeige.SubItems.Add(vbNullString) 'HZalEhtNr2
            LVItemAnzeige.SubItems.Add(vbNullString) 'HZalEhtNr3
            LVItemAnzeige.SubItems.Add(vbNullString) 'HZalEhtNr4
		End If
		
        If HZalSKZ = "ZAL62" Then
            LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
            LVItemAnzeige.SubItems.Add(vbNullString) 'HZalEhtNr2
            LVItemAnzeige.SubItems.Add(vbNullString) 'HZalEhtNr3
            LVItemAnzeige.SubItems.Add(vbNullString) 'HZalEhtNr4
		End If

        'ZalVKtoNr 3 Fremd-Konto
        HFunAnz1 = HZalVKtoNr
        ' Keeps the hidden account and account-name keys in columns 15 and 17 while the shown
        ' columns 16 and 18 stay empty.
        LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1)) 'VKtoNr
        LVItemAnzeige.SubItems.Add(vbNullString)
        LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr)) 'VKtoNr
        LVItemAnzeige.SubItems.Add(vbNullString)

        ' Column 19 gets the record's first text rather than HZalText2oder3, so sorting by the
        ' text column groups this row with its record's text.
        LVItemAnzeige.SubItems.Add(HZalText1)
        LVItemAnzeige.SubItems.Add(HZwZalDatSortAb)
        LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAb)

        'Sortierung Text absteigend
        HSortAlphaFeldAbVorgabe = HZalText1
        Call SubSortAlphaFeldAb()
        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

        'Sortierung Betrag absteigend
        HSortBetrAb = Hilf2
        Call SubSortBetrAb((HSortBetrAb))
        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

        'Sortierung Mehrwertsteuer absteigend
        HSortBetrAb = HZalMMwSt
        Call SubSortBetrAb((HSortBetrAb))
        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

        'Sortierung Vorsteuer absteigend
        HSortBetrAb = HZalAusVSt
        Call SubSortBetrAb((HSortBetrAb))
        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

        If HZalSKZ = "ZAL61" Then
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            LVItemAnzeige.SubItems.Add(vbNullString)
		End If
		
        If HZalSKZ = "ZAL62" Then
            LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)
            LVItemAnzeige.SubItems.Add(vbNullString)
		End If

        'ZalVKtoNr 3 Fremd-Konto
        HFunAnz1 = 100 - HZalVKtoNr
        LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1)) 'VKtoNr

        'Kontobez
        HSortAlphaFeldAbVorgabe = TVKtoKurz(HZalVKtoNr)
        Call SubSortAlphaFeldAb()
        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

        'A 30 Satznummer
        LVItemAnzeige.SubItems.Add(vbNullString)

        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbauText23 !" & vbNewLine & _
       "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub
	
	''' <summary>
	''' FileClose without arguments closes every file opened with FileOpen; Close then raises
	''' FormClosing, which re-enables the calling window.
	''' </summary>
	Public Sub MnuJourAnzEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuJourAnzEnde.Click
        FileClose()
        Me.Close()
	End Sub
	
	''' <summary>
	''' Toggles sorting for the nine sortable visible columns. A header ending in the ascending
	''' arrow switches to that column's descending key; one ending in the descending arrow, or
	''' without an arrow, switches to the ascending key. Example: a first click on 'Betrag EUR '
	''' sorts by column 5 and appends the ascending arrow, and the next click sorts by column 23 and
	''' shows the descending arrow.
	''' </summary>
	Private Sub ListViewAnzeige_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick
        On Error GoTo ErrorHandler
6:      HColTextGes = ListViewAnzeige.Columns.Item(e.Column).Text
7:      HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
8:      HColZeichenRechts = VB.Right(HColTextGes, 1) 'CHR(9660) od. (9650)
10:     Select Case e.Column
            ' Each case sets HSortSpalte before assigning a new CompareByColumnA, since the
            ' assignment starts the sort that reads it.
            Case 1
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 20 'Datum
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 0 'Datum
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    ' No arrow yet: the whole header is kept, because HColTextOhneSortPfeil would
                    ' have cut its last character, and the ascending arrow is appended.
                    Case Else
                        HSortSpalte = 0 'Datum
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
12:
            Case 3
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 21 'ab-mon
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 2 'ab-mon
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 2 'ab-mon
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            Case 4
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 22 'text1
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 19 'text1
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 19 'text1
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            Case 6
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 23 'betrag
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 5 'betrag
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 5 'betrag
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            Case 8
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 24 'MwSt
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 7 'MwSt
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 7 'MwSt
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            Case 10
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 25 'VorSt
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 9 'VorSt
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 9 'VorSt
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            Case 12
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 26 'Wohnung
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 11 'Wohnung
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 11 'Wohnung
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            Case 16
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 28 'Konto
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 15 'Konto
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 15 'Konto
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            Case 18
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 29 'Konto-Bez
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 17 'Konto-Bez
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 17 'Konto-Bez
                        ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            ' Clicks on other columns change neither the sort nor any header.
            Case Else
                Exit Sub
        End Select

        'Sortierpfeile in allen Spalten entfernen
20:     For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
            ' Removes a trailing arrow from every header, the clicked one included, before its new
            ' text is set below, so only one header shows an arrow at a time.
            HSortSpalte1 = ListViewAnzeige.Columns.Item(Z1).Text
            HSortSpalte2 = VB.Right(HSortSpalte1, 1)
            If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                ListViewAnzeige.Columns.Item(Z1).Text = HSortSpalte1
            End If
        Next Z1

110:    ListViewAnzeige.Columns.Item(e.Column).Text = HColTextGes

        Exit Sub
ErrorHandler: 
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeigeColumnClick !" & vbNewLine & _
      "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Re-enables the window named by HAufrufJourAnz and hides and reshows its journal menu item;
    ''' an unknown value only shows a message, and the form still closes because e.Cancel is never
    ''' set.
    ''' </summary>
    Private Sub H5PJourAnz_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
120:    On Error GoTo ErrorHandler

133:    Select Case HAufrufJourAnz
            Case "Obj1" ' aufgerufen von H5PObj1
                H5PObj1.Enabled = True
                Exit Sub
            Case "Zahl" ' aufgerufen von H5PZahl
                H5PZahl.Enabled = True
                H5PZahl.MnuAnzJour.Visible = False 'Journal
                H5PZahl.MnuAnzJour.Visible = True 'Journal
                Exit Sub
            Case "BuLoe" ' aufgerufen von H5PBuLoe
                H5PBuLoe.Enabled = True
                H5PBuLoe.MnuAnzJour.Visible = False 'Journal
                H5PBuLoe.MnuAnzJour.Visible = True 'Journal
                Exit Sub
            Case "AltDat" ' aufgerufen von H5PAltDatLoe
                H5PAltDatLoe.Enabled = True
                H5PAltDatLoe.MnuAltDatLoeAnzJour.Visible = False 'Journal
                H5PAltDatLoe.MnuAltDatLoeAnzJour.Visible = True 'Journal
                Exit Sub
            Case "EinUeb" ' aufgerufen von H5PEinUeb
                H5PEinUeb.Enabled = True
                H5PEinUeb.MnuAnzJour.Visible = False 'Journal
                H5PEinUeb.MnuAnzJour.Visible = True 'Journal
                Exit Sub
            Case Else
                MsgBox("Fehler:falsche Vorgabe für H5PJourAnz, Vorgabe = " & HAufrufJourAnz, MsgBoxStyle.Critical, HProgBez)
                Exit Sub
        End Select

        Exit Sub
ErrorHandler: 
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing" & vbNewLine & _
       "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Orders two rows by the text of subitem HSortSpalte, read anew on every comparison, so the
    ''' order depends on the key texts, not on numeric or date values.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements System.Collections.IComparer

        'Sortierung nach der Spalte HSortSpalte
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
22:         On Error GoTo ErrorHandler
            ' String.Compare here is culture-sensitive, and an empty key compares smaller than any
            ' non-empty one.
            Compare = String.Compare(CType(x, _
                System.Windows.Forms.ListViewItem).SubItems(HSortSpalte).Text, _
                CType(y, System.Windows.Forms.ListViewItem).SubItems(HSortSpalte).Text)

            Exit Function
ErrorHandler: 
            HSubFehlerText1 = "Fehler in der Routine H5PJourAnz.Sortierung Function Compare() !" & vbNewLine & _
         "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Function
    End Class
End Class
