Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
''' <summary>
''' Takes its inputs from H5PKonst (object number, unit numbers, owner/tenant flag, carry-forward
''' balances, settlement date) and writes its running sums and sort column back there, so those
''' fields must be filled before the form loads.
''' </summary>
Friend Class H5PKontoAnz
	Inherits System.Windows.Forms.Form
	'#########################
	'### H5PKontoAnz      ###
	'#########################
	'### Anzeigen aller Buchungen zu einem Konto aus dem Stammsatz der Ehts ###
	'#########################################################################
	'Änderungen:
	' Startjahr ändern:          nur Suchen ZAL Kto.-Nummer *, also alle bis jetzt
	'
	
	'#### Allgemeine Felder
	Dim TWohZalSatzNr(500, 1002) As Integer
	
	'#### Anzeigefelder
	Dim LVItemAnzeige As System.Windows.Forms.ListViewItem
	
	'#### Allgemeine Rechenfelder
	Dim HEhtERueck1234 As Decimal 
	''' <summary>
	''' Absolute value of the final overall balance of the last build; it is set only when debits
	''' and credits differ, so an equal result leaves the earlier value in place.
	''' </summary>
	Dim HGesSaldo As Decimal
	'#### Ende der Feldervereinbarungen
	
	Private Sub SubBsFelderAkt()
		'aktualisieren der Bildschirmanzeigefelder
		LblKontoAnzUeb1.Font = Haus6Start.LblBsFontFelder.Font
		LblKontoAnzUeb2.Font = Haus6Start.LblBsFontFelder.Font
		ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font
	End Sub
	
	Private Sub H5PKontoAnz_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' On a runtime error the handler reports through Err.Erl the last numeric label passed,
        ' here the one right below.
        On Error GoTo ERR_H5PKontoAnz_KeyPress
111:    'Fehlerzeile merken
        ' Keys.Escape and Keys.Enter have the values 27 and 13, the same as the character codes of
        ' Esc and carriage return, so the enum members can be compared with KeyAscii.
        Select Case KeyAscii
            ' Escape is recognised but left to normal processing.
            Case System.Windows.Forms.Keys.Escape    'Abbruch Eingabe
            ' Enter is swallowed and resent as TAB, so it moves focus to the next control; the
            ' form sees the key before the control does because Load sets KeyPreview.
            Case System.Windows.Forms.Keys.Enter     'Enter_Taste(Mauszeiger muß im Formular stehen !)
                eventArgs.KeyChar = Chr(0) 'Taste(keiner) behandelt
                eventArgs.Handled = True
                System.Windows.Forms.SendKeys.Send("{TAB}")
                Exit Sub
        End Select
        ' Any other key falls through unchanged.
        Exit Sub
ERR_H5PKontoAnz_KeyPress:
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & VB.Information.Err.Erl
        H5PALLG2.SubFehlermeldung()
        ' After the message all open files are closed and End stops the whole application, not
        ' only this form.
        Call VB.FileClose()
        End
	End Sub
	
	
	Private Sub H5PKontoAnz_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'aktualisiert 26.03.2006
		On Error GoTo ERR_H5PKontoAnz_Load
		
		
70:		'Fehlerzeile merken
		' Colours, size and position follow the main form Haus6Start, shrunk and shifted by the
		' width/height offsets in H5PKonst.
		Me.ForeColor = Haus6Start.ForeColor
		Me.BackColor = Haus6Start.BackColor
		Me.Width = Haus6Start.Width - H5PKonst.HW90
		Me.Height = Haus6Start.Height - H5PKonst.HH150
		Me.SetBounds(H5PKonst.HW57, H5PKonst.HH60, Me.Width, Me.Height)
		' Lets the form's KeyPress handler get keys before the focused control, which the
		' Enter-to-Tab handling needs.
		KeyPreview = True
		Call SubBsFelderAkt()
		
		' MenuStrip2 takes position, size and colours from the main form's menu, with its width
		' fitted to this form.
		MenuStrip2.Left = Haus6Start.MenuStrip1.Left
		MenuStrip2.Top = Haus6Start.MenuStrip1.Top 
		MenuStrip2.Height = Haus6Start.MenuStrip1.Height
		MenuStrip2.Width = Me.Width - H5PKonst.HW24
		MenuStrip2.ForeColor = Haus6Start.MenuStrip1.ForeColor
		MenuStrip2.BackColor = Haus6Start.MenuStrip1.BackColor
		
		'#### Allgemeine Bildschirmfeldvorgaben
		MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font 
		'auf True, wenn Multilin
		MenuStrip2.ShowItemToolTips = True
		
		' HProgBez has to be set before SubMeTextProgBezAnw, whose result in HMeTextProgBezAnw
		' then becomes the window title.
		H5PKonst.HProgBez = "HAUS6.17.1 Test  "
		Call H5PALLG2.SubMeTextProgBezAnw()
		Me.Text = H5PKonst.HMeTextProgBezAnw
		Me.Icon = Haus6Start.Icon
		
		
		' The two caption labels and then the list are stacked downward below the menu: each Top
		' is the previous control's Top plus its Height, with small gaps from H5PKonst.
		LblKontoAnzUeb1.Left = 0
		LblKontoAnzUeb1.Top = MenuStrip2.Height + H5PKonst.HH3
		LblKontoAnzUeb1.Height = H5PKonst.HH24 
		LblKontoAnzUeb1.Width = MenuStrip2.Width 
		LblKontoAnzUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
		LblKontoAnzUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
		LblKontoAnzUeb1.Text = "Kontoauszug der Wohnung " & H5PKonst.HEhtNr1 & "/" & H5PKonst.HEhtNr2 & Space(1) & H5PKonst.HEhtAlphaCode
		LblKontoAnzUeb2.Left = 0
		LblKontoAnzUeb2.Top = LblKontoAnzUeb1.Top + LblKontoAnzUeb1.Height
		LblKontoAnzUeb2.Height = LblKontoAnzUeb1.Height
		LblKontoAnzUeb2.Width = LblKontoAnzUeb1.Width
		LblKontoAnzUeb2.BackColor = LblKontoAnzUeb1.BackColor
		LblKontoAnzUeb2.ForeColor = LblKontoAnzUeb1.ForeColor
		LblKontoAnzUeb2.Text = "Den vollständigen Bildschirm finden Sie im Menu >" & Haus6Start.MnuAus.Text & " / " & Haus6Start.MnuAusKonto.Text & "<"
		
		ListViewAnzeige.Left = 0
		ListViewAnzeige.Top = LblKontoAnzUeb2.Top + LblKontoAnzUeb2.Height + H5PKonst.HH6
		ListViewAnzeige.Height = H5PKonst.HH510
		ListViewAnzeige.Width = MenuStrip2.Width
		
		'##### öffnen der Obj6-Datei H5P20, Systemsaätze lesen
		If (H5PKonst.H6ObjNr < 1) Or (H5PKonst.H6ObjNr > 999) Then
			' An object number outside 1 to 999 stops loading here, before the ZAL scan and the
			' list build, so the form stays open with an empty list.
			Call Microsoft.VisualBasic.Interaction.MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
			Exit Sub
		End If
		
		' Files are opened only for a single read and closed right after, here as in the ZAL loop
		' below, so no handle stays open between steps.
		Call H5PALLG2.SubObj6Open()
		Call H5PALLG2.SubObj6GetH()
		Call VB.FileClose(H5PKonst.DNr6Obj)
		
		
		Call H5PALLG2.SubVKtoTLaden()        'Vereinb. HAUS6-Konten in Array TVKto51(i)
		' Without loaded account master data nothing more is done; SubListViewAnzeigeAufbauStart
		' checks the same flag again.
		If H5PKonst.HTVKtoGeladen = False Then
			Call Microsoft.VisualBasic.Interaction.MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
			Exit Sub
		End If
		
		' The range starts one month after the last settlement date HObjlNKAbr; DateAdd by months
		' keeps the day or drops to the last day of a shorter month, and only month and year are
		' used afterwards.
		H5PKonst.HDateHilfTTMMJJJJ = VB.DateAdd(Microsoft.VisualBasic.DateInterval.Month, 1, CDate(H5PKonst.HObjlNKAbr))
		DTPKontoAlleVon.CustomFormat = "MM.yyyy"
		' Right(…, 7) keeps the last seven characters of the date text, which for a dd.MM.yyyy
		' string is MM.yyyy; CDate turns it back into a date for the picker.
		DTPKontoAlleVon.Value = CDate(VB.Right(H5PKonst.HDateHilfTTMMJJJJ, 7))
		DTPKontoAlleBis.CustomFormat = "MM.yyyy"
		' The end of the range is the current month, taken the same way from the text of
		' HTagesDatumTTMMJJJJ and converted implicitly under Option Strict Off.
		DTPKontoAlleBis.Value = VB.Right(H5PKonst.HTagesDatumTTMMJJJJ, 7)
		' Both pickers stay hidden, so the user cannot change the range; they only carry the
		' bounds that SubListViewAnzeigeAufbauStart reads back.
		DTPKontoAlleVon.Visible = False
		DTPKontoAlleBis.Visible = False
		
		'##### Eates/Mates-ZAL-Sätze in Feld merken                 
100:
		' The cursor is reset only on normal completion; the early exits above run before it is
		' set.
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		' TWohZalSatzNr has one row per unit (1 to 500): columns 1001 and 1002 hold the two-part
		' unit number, columns 1 to 1000 the ZAL record numbers found for it, and 0 marks a free
		' slot; index 0 of both dimensions is not used.
		ReDim TWohZalSatzNr(500, 1002)    'Vorbelegung mit Null
		
		H5PKonst.ZEhtNr1 = H5PKonst.HUebergabeEht1Nr
		H5PKonst.ZEhtNr2 = H5PKonst.HUebergabeEht2Nr
		
		' Because the array was just cleared, this loop always takes row 1 for the handed-over
		' unit, so only that unit gets collected.
		For H5PKonst.Z2 = 1 To 500   'Wohnungen = 500
			If TWohZalSatzNr(H5PKonst.Z2, 1001) = 0 Then     'Wohnung noch nicht gemerkt
				TWohZalSatzNr(H5PKonst.Z2, 1001) = H5PKonst.ZEhtNr1          'Ehts-Nummer
				TWohZalSatzNr(H5PKonst.Z2, 1002) = H5PKonst.ZEhtNr2
				Exit For
			End If
		Next H5PKonst.Z2
		
200:
		Call H5PALLG2.SubZal6Open()
		' Record count is the file length divided by the record length, rounded by CInt; for
		' example 12000 bytes at a record length of 120 give records 1 to 100.
		H5PKonst.IndZalEnd = CInt(VB.FileLen(H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & "ZAL") / H5PKonst.HZal6SatzLen)   'IndZalEnd = Größe ZAL-Datei / Satzlänge
		Call VB.FileClose(H5PKonst.DNr6Zal)
		' Each record gets its own open/read/close cycle, with HZalSatzNr set first so the read
		' picks record IndZalAnf.
		For H5PKonst.IndZalAnf = 1 To H5PKonst.IndZalEnd Step 1
			H5PKonst.HZalSatzNr = H5PKonst.IndZalAnf
			Call H5PALLG2.SubZal6Open()
			Call H5PALLG2.SubZal6GetH()
			Call VB.FileClose(H5PKonst.DNr6Zal)
			
			' Only ZAL62 and ZAL63 records are collected and all others are skipped; ZAL62 records
			' must also pass the account checks below, ZAL63 records do not.
			If (H5PKonst.HZalSKZ = "ZAL62") Or (H5PKonst.HZalSKZ = "ZAL63") Then
				If H5PKonst.HZalSKZ = "ZAL62" Then
					' An account number not marked in TVKto51 brings a message for this record and
					' skips it; the scan goes on with the next record.
					If H5PKonst.TVKto51(H5PKonst.HZalVKtoNr) = False Then
						Call Microsoft.VisualBasic.Interaction.MsgBox("Konto Nr. " & H5PKonst.HZalVKtoNr & " fehlt !" & vbCrLf & "siehe Stammdaten/HAUS6-Konten bearbeiten!" & vbCrLf & "kein Kontoauszug für diesen Mieter möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
						GoTo LDoLoopAnf 
					End If
					H5PKonst.HVKtoVer = H5PKonst.TVKtoVer(CInt(H5PKonst.HZalVKtoNr))
					' A processing type outside 1 to KVerMax is reported and skipped the same way.
					If ((H5PKonst.HVKtoVer < 1) Or (H5PKonst.HVKtoVer > H5PKonst.KVerMax)) Then
						Call Microsoft.VisualBasic.Interaction.MsgBox("Falsche Verarbeitungsart im HAUS6-Konto Nr. " & H5PKonst.HZalVKtoNr & vbCrLf & "siehe Stammdaten/HAUS6-Konten bearbeiten!" & vbCrLf & "kein Kontoauszug für diesen Mieter möglich !", MsgBoxStyle.Exclamation, H5PKonst.HProgBez)
						GoTo LDoLoopAnf 
					End If
					' Of the valid processing types only 30, 31 and 32 are kept; any other is
					' skipped without a message.
					Select Case H5PKonst.HVKtoVer
						Case 32   '32 = Gewerbekonto
						Case 31   '31 = MietpreiseKaution
						Case 30   '30 = WEG-Konto
						Case Else
							GoTo LDoLoopAnf 
					End Select
				End If
				
				' Looks for the row whose stored unit number equals the record's
				' HZalEhtNr1/HZalEhtNr2 and puts the record number into that row's first free
				' column; a record whose unit number matches no row is not stored.
				H5PKonst.Z1 = 1
				Do Until H5PKonst.Z1 > 500
					If TWohZalSatzNr(H5PKonst.Z1, 1001) = H5PKonst.HZalEhtNr1 And TWohZalSatzNr(H5PKonst.Z1, 1002) = H5PKonst.HZalEhtNr2 Then
						'Eht/WEG-Objekt gefunden, jetzt freien Platz suchen
						H5PKonst.Z2 = 1
						' When all 1000 slots of the row are in use, further records for the unit
						' are not stored.
						Do Until H5PKonst.Z2 > 1000
							If TWohZalSatzNr(H5PKonst.Z1, H5PKonst.Z2) = 0 Then
								TWohZalSatzNr(H5PKonst.Z1, H5PKonst.Z2) = H5PKonst.HZalSatzNr
								Exit Do 
							End If
							H5PKonst.Z2 = H5PKonst.Z2 + 1
						Loop 
						Exit Do 
					End If
					H5PKonst.Z1 = H5PKonst.Z1 + 1
				Loop 
			End If
' The GoTo jumps land here so that a skipped record goes straight on to the next record number.
LDoLoopAnf: 
		Next H5PKonst.IndZalAnf
        ' The list is built only after the scan has filled TWohZalSatzNr.
        SubListViewAnzeigeAufbauStart()
		'#####Ende Aufbau ListView Anzeige
		
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Exit Sub
ERR_H5PKontoAnz_Load: 
		H5PKonst.HSubFehlerText1 = "Fehler In der Routine " & Me.Name & ".Load !" & vbCrLf & "Fehlerzeile = " & VB.Information.Err.Erl
		Call H5PALLG2.SubFehlermeldung()
		Call VB.FileClose()
		End
	End Sub
	
	
	''' <summary>
	''' Adds the carry-forward row and one row per collected booking for the owner or the tenant
	''' view, adding each amount to HEhtSu1 (debit) or HEhtSu2 (credit) for the first amount pair
	''' and to HEhtSu3 or HEhtSu4 for the second; the caller must reset these sums and set the month
	''' range first.
	''' </summary>
	Private Sub SubListViewAnzeigeAufbauAlle()
		'aktualisiert 21.11.2005   Stand 24.06.10
		'Übertrag(Alternative) Soll
		'wenn Sachverhalt erfaßt, in dieser Routine voll verarbeiten
		On Error GoTo ERR_SubListViewAnzeigeAufbauAlle
3:		'Markierung Fehlerzeile
		' Without a sorter the rows are not sorted while they are added; the sorter set at the end
		' of the build sorts them once.
		ListViewAnzeige.ListViewItemSorter = Nothing
        '##### Eigentümer
5:
		' Owner view: the carry-forward row takes the four reserve balances HEhtEVRueck1–4 for the
		' first pair and HEhtEVNK + HEhtEVHz for the second.
		If H5PKonst.HEhtEM = "E" Then
			LVItemAnzeige = ListViewAnzeige.Items.Add(vbNullString)
			LVItemAnzeige.SubItems.Add(H5PKonst.HObjlNKAbr)
			LVItemAnzeige.SubItems.Add(vbNullString)
			LVItemAnzeige.SubItems.Add("Vortrag")
			LVItemAnzeige.SubItems.Add("|")
			
			' A negative sum is shown as a positive debit (Belastung) and added to HEhtSu1; zero
			' or more goes to the credit (Gutschrift) cell and HEhtSu2. Example: -150 gives
			' Belastung 150, while +80 gives Gutschrift 80.
			HEhtERueck1234 = H5PKonst.HEhtEVRueck1 + H5PKonst.HEhtEVRueck2 + H5PKonst.HEhtEVRueck3 + H5PKonst.HEhtEVRueck4
			If HEhtERueck1234 < 0 Then
				H5PKonst.HNumD = HEhtERueck1234 * (-1)
				LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
				H5PKonst.HEhtSu1 = H5PKonst.HEhtSu1 + H5PKonst.HNumD
				LVItemAnzeige.SubItems.Add(vbNullString)
			Else
				LVItemAnzeige.SubItems.Add(vbNullString)
				H5PKonst.HNumD = HEhtERueck1234
				LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
				H5PKonst.HEhtSu2 = H5PKonst.HEhtSu2 + H5PKonst.HNumD
			End If
			LVItemAnzeige.SubItems.Add("|")
			
			'######
10:
			' The same split for the NK and Hz carry-forward, feeding HEhtSu3 and HEhtSu4.
			If (H5PKonst.HEhtEVNK + H5PKonst.HEhtEVHz) < 0 Then
				H5PKonst.HNumD = (H5PKonst.HEhtEVNK + H5PKonst.HEhtEVHz) * (-1)
				LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
				H5PKonst.HEhtSu3 = H5PKonst.HEhtSu3 + H5PKonst.HNumD
				LVItemAnzeige.SubItems.Add(vbNullString)
			Else
				LVItemAnzeige.SubItems.Add(vbNullString)
				H5PKonst.HNumD = H5PKonst.HEhtEVNK + H5PKonst.HEhtEVHz
				LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
				H5PKonst.HEhtSu4 = H5PKonst.HEhtSu4 + H5PKonst.HNumD
			End If
			LVItemAnzeige.SubItems.Add("|")
			' The carry-forward row ends with empty IBAN and account cells, giving twelve
			' sub-items after the key to match the thirteen columns.
			LVItemAnzeige.SubItems.Add(vbNullString)
			LVItemAnzeige.SubItems.Add(vbNullString)
			
196:
			
            ' Only the row whose stored unit number equals HEhtNr1/HEhtNr2 is read; Load filled it
            ' from HUebergabeEht1Nr/2Nr, so both pairs must name the same unit for booking rows to
            ' appear.
            For H5PKonst.IndWoh1 = 1 To 500
197:
                If TWohZalSatzNr(H5PKonst.IndWoh1, 1001) = H5PKonst.HEhtNr1 And TWohZalSatzNr(H5PKonst.IndWoh1, 1002) = H5PKonst.HEhtNr2 Then
                    For H5PKonst.IndZal = 1 To 1000
200:
                        ' Free slots (0) are passed over; a stored record is read again from the
                        ' file by its number.
                        If TWohZalSatzNr(H5PKonst.IndWoh1, H5PKonst.IndZal) = 0 Then
                        Else
210:
                            H5PKonst.HZalSatzNr = TWohZalSatzNr(H5PKonst.IndWoh1, H5PKonst.IndZal)
                            Call H5PALLG2.SubZal6Open()
                            Call H5PALLG2.SubZal6GetH()
                            Call VB.FileClose(H5PKonst.DNr6Zal)
                            ' ZAL60 records and bookings whose billing month lies outside the
                            ' range are skipped; both bounds are inclusive.
                            If H5PKonst.HZalSKZ = "ZAL60" Then GoTo LNaechIndZal
                            H5PKonst.HZalAbMoDate = CDate(H5PKonst.HZalAbMo)
                            If H5PKonst.HZalAbMoDate < H5PKonst.HEingabeAbMoVonDate Then GoTo LNaechIndZal
                            If H5PKonst.HZalAbMoDate > H5PKonst.HEingabeAbMoBisDate Then GoTo LNaechIndZal

                            ' Sort key: the number of month boundaries between HDate1900 and the
                            ' billing month, so a billing month 14 months after HDate1900 gives
                            ' 14; the week arguments have no effect with DateInterval.Month.
                            ' Formatted by FunNumDru60, it groups all rows of one month.
                            H5PKonst.HNumI = VB.DateDiff(Microsoft.VisualBasic.DateInterval.Month, H5PKonst.HDate1900, CDate(H5PKonst.HZalAbMo), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                            LVItemAnzeige = ListViewAnzeige.Items.Add(H5PALLG2.FunNumDru60(H5PKonst.HNumI))
                            LVItemAnzeige.SubItems.Add(H5PKonst.HZalDat)
                            LVItemAnzeige.SubItems.Add(H5PKonst.HZalAbMo)
                            LVItemAnzeige.SubItems.Add(H5PKonst.HZalText1)
                            LVItemAnzeige.SubItems.Add("|")

                            ' The four reserve parts are summed; a zero sum leaves both amount
                            ' cells empty.
                            HEhtERueck1234 = (H5PKonst.HZalERueck1 + H5PKonst.HZalERueck2 + H5PKonst.HZalERueck3 + H5PKonst.HZalERueck4)
                            If HEhtERueck1234 = 0 Then
                                LVItemAnzeige.SubItems.Add(vbNullString)
                                LVItemAnzeige.SubItems.Add(vbNullString)
                            Else
300:
                                ' ZAL63 bookings count with reversed sign. The sum is not zero
                                ' here, so exactly one branch below adds a cell pair; a ZAL63 sum
                                ' of 200 becomes -200 and appears as Belastung 200, added to
                                ' HEhtSu1.
                                If H5PKonst.HZalSKZ = "ZAL63" Then
                                    HEhtERueck1234 = HEhtERueck1234 * (-1)
                                End If

                                If HEhtERueck1234 < 0 Then
                                    H5PKonst.HNumD = HEhtERueck1234 * (-1)
                                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
                                    H5PKonst.HEhtSu1 = H5PKonst.HEhtSu1 + H5PKonst.HNumD
                                    LVItemAnzeige.SubItems.Add(vbNullString)
                                End If

                                If HEhtERueck1234 > 0 Then
                                    LVItemAnzeige.SubItems.Add(vbNullString)
                                    H5PKonst.HNumD = (HEhtERueck1234)
                                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
                                    H5PKonst.HEhtSu2 = H5PKonst.HEhtSu2 + H5PKonst.HNumD
                                End If
                            End If
                            LVItemAnzeige.SubItems.Add("|")

310:
                            ' A zero sum of the three parts leaves both cells empty.
                            If (H5PKonst.HZalENK + H5PKonst.HZalEHz + H5PKonst.HZalAusl) = 0 Then
                                LVItemAnzeige.SubItems.Add(vbNullString)
                                LVItemAnzeige.SubItems.Add(vbNullString)
                            Else
                                ' ZAL63 reverses HZalENK and HZalEHz in the shared fields but not
                                ' HZalAusl. Example: ENK 40, EHz 10, Ausl 5 gives -40 - 10 + 5 =
                                ' -45, shown as Belastung 45 and added to HEhtSu3.
                                If H5PKonst.HZalSKZ = "ZAL63" Then
                                    H5PKonst.HZalEHz = H5PKonst.HZalEHz * (-1)
                                    H5PKonst.HZalENK = H5PKonst.HZalENK * (-1)
                                End If

                                If (H5PKonst.HZalENK + H5PKonst.HZalEHz + H5PKonst.HZalAusl) < 0 Then
                                    H5PKonst.HNumD = (H5PKonst.HZalENK + H5PKonst.HZalEHz + H5PKonst.HZalAusl) * (-1)
                                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
                                    H5PKonst.HEhtSu3 = H5PKonst.HEhtSu3 + H5PKonst.HNumD
                                    LVItemAnzeige.SubItems.Add(vbNullString)
                                End If

                                If (H5PKonst.HZalENK + H5PKonst.HZalEHz + H5PKonst.HZalAusl) > 0 Then
                                    LVItemAnzeige.SubItems.Add(vbNullString)
                                    H5PKonst.HNumD = H5PKonst.HZalENK + H5PKonst.HZalEHz + H5PKonst.HZalAusl
                                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
                                    H5PKonst.HEhtSu4 = H5PKonst.HEhtSu4 + H5PKonst.HNumD
                                End If

                            End If

                            LVItemAnzeige.SubItems.Add("|")
                            'Bankkonto Lastschriftmandat vorhanden ?
                            H5PKonst.HBK = H5PKonst.HZalBk
                            ' HZalBk is handed over in HBK, and SubBkAkt16Teil4 supplies
                            ' HGewBkIBAN for the IBAN cell.
                            Call H5PALLG2.SubBkAkt16Teil4()
                            LVItemAnzeige.SubItems.Add(H5PKonst.HGewBkIBAN)
                            'Kontonr. Texte einsetzen
                            If H5PKonst.HZalVKtoNr > 0 Then
                                ' In the owner view an account number of 0 leaves the account cell
                                ' empty.
                                H5PKonst.HFunAnz1 = H5PKonst.HZalVKtoNr
                                LVItemAnzeige.SubItems.Add(H5PALLG2.FunAnz3N(H5PKonst.HFunAnz1))
                            Else
                                LVItemAnzeige.SubItems.Add(vbNullString)
                            End If

                            ' Text2 and Text3, when FunAlphaFeldPruefen accepts them, each add a
                            ' continuation row right after the booking row, with the same month
                            ' key.
                            H5PKonst.HZwAlphaFeld = H5PKonst.HZalText2     'Text2 evtl. mehrzeig darstellen
                            If H5PALLG2.FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) Then
                                H5PKonst.HZalText2oder3 = H5PKonst.HZalText2
                                SubListViewAnzeigeAufbauText23()
                            End If

                            H5PKonst.HZwAlphaFeld = H5PKonst.HZalText3     'Text3 evtl. mehrzeilig darstellen
                            If H5PALLG2.FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) Then
                                H5PKonst.HZalText2oder3 = H5PKonst.HZalText3
                                SubListViewAnzeigeAufbauText23()
                            End If
                        End If
' Skipped records jump here to go on with the next slot.
LNaechIndZal:
                    Next H5PKonst.IndZal
                End If
            Next H5PKonst.IndWoh1
		End If
500:


        '###########################################################################
        '##### Mieter
        If H5PKonst.HEhtEM = "M" Then 'Mieter
            ' Tenant view: carry-forward from HEhtMVKGSMiete for the rent pair and from HEhtMVNK +
            ' HEhtMVHz for the NK pair, split into debit or credit as in the owner view.
            LVItemAnzeige = ListViewAnzeige.Items.Add(vbNullString)  '
            LVItemAnzeige.SubItems.Add(H5PKonst.HObjlNKAbr)    'Datum Spalte1
            LVItemAnzeige.SubItems.Add(vbNullString)         'Abrmonat Spalte2
            LVItemAnzeige.SubItems.Add("Vortrag")       'Text Spalte3
            LVItemAnzeige.SubItems.Add("|")

            'Miete unterscheiden, ob negativ oder positiv  e dann  Salden zu  ,   s dann Salden zu  immer  in +++++++ behandelt
            If H5PKonst.HEhtMVKGSMiete < 0 Then
                H5PKonst.HNumD = H5PKonst.HEhtMVKGSMiete * (-1)    'Vortrag in Belastung stellen
                LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))     'Spalte4  maske
                H5PKonst.HEhtSu1 = H5PKonst.HEhtSu1 + H5PKonst.HNumD     'Spalte6
                LVItemAnzeige.SubItems.Add(vbNullString)         'Spalte5
                'SaldoVJ zu lasten 
            Else
                LVItemAnzeige.SubItems.Add(vbNullString)         'Spalte4
                H5PKonst.HNumD = H5PKonst.HEhtMVKGSMiete    'Vortrag in Gutschrift stellen
                LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))     'Spalte5
                H5PKonst.HEhtSu2 = H5PKonst.HEhtSu2 + H5PKonst.HNumD     'Spalte6
            End If
            LVItemAnzeige.SubItems.Add("|")          'Spalte7

            '######
            If (H5PKonst.HEhtMVNK + H5PKonst.HEhtMVHz) < 0 Then
                H5PKonst.HNumD = (H5PKonst.HEhtMVNK + H5PKonst.HEhtMVHz) * (-1)    'Vortrag in Belastung stellen
                LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))     'Spalte8
                H5PKonst.HEhtSu3 = H5PKonst.HEhtSu3 + H5PKonst.HNumD     'Spalte10
                LVItemAnzeige.SubItems.Add(vbNullString)         'Spalte9
            Else
                LVItemAnzeige.SubItems.Add(vbNullString)
                H5PKonst.HNumD = H5PKonst.HEhtMVNK + H5PKonst.HEhtMVHz
                LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
                H5PKonst.HEhtSu4 = H5PKonst.HEhtSu4 + H5PKonst.HNumD     'Spalte11
            End If
            LVItemAnzeige.SubItems.Add("|")                   'Spalte12
            LVItemAnzeige.SubItems.Add(vbNullString)               'Spalte13
            LVItemAnzeige.SubItems.Add(vbNullString)               'Spalte14

            'Summe Vj_Saldo=========================================================

            '##### der Wohnung entsprechenden Eigentümerzahlungen raussuchen
            '##### aufbauen der Listview    LVItemAnzeige
596:
            ' Same record loop as the owner view, but with the rent parts HZalMKMiete/HZalMGSMiete
            ' and the NK parts HZalMNK/HZalMHz/HZalAusl.
            For H5PKonst.IndWoh1 = 1 To 500
597:
                If TWohZalSatzNr(H5PKonst.IndWoh1, 1001) = H5PKonst.HEhtNr1 And TWohZalSatzNr(H5PKonst.IndWoh1, 1002) = H5PKonst.HEhtNr2 Then
598:
                    For H5PKonst.IndZal = 1 To 1000
600:
                        If TWohZalSatzNr(H5PKonst.IndWoh1, H5PKonst.IndZal) = 0 Then
                        Else
610:
                            H5PKonst.HZalSatzNr = TWohZalSatzNr(H5PKonst.IndWoh1, H5PKonst.IndZal)
                            Call H5PALLG2.SubZal6Open()
                            Call H5PALLG2.SubZal6GetH()
                            Call VB.FileClose(H5PKonst.DNr6Zal)
                            If H5PKonst.HZalSKZ = "ZAL60" Then GoTo LNaechIndZalM    'falsche SKZ, bewirkt nächsten Suchsatzdurchlauf
                            H5PKonst.HZalAbMoDate = CDate(H5PKonst.HZalAbMo) 'Abrmonat wandeln und zweistellige Jahreszahlen groß behandeln
                            If H5PKonst.HZalAbMoDate < H5PKonst.HEingabeAbMoVonDate Then GoTo LNaechIndZalM
                            If H5PKonst.HZalAbMoDate > H5PKonst.HEingabeAbMoBisDate Then GoTo LNaechIndZalM

                            'Aufbau ListView mit allen Spalten
620:

                            H5PKonst.HNumI = VB.DateDiff(Microsoft.VisualBasic.DateInterval.Month, H5PKonst.HDate1900, CDate(H5PKonst.HZalAbMo), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

                            LVItemAnzeige = ListViewAnzeige.Items.Add(H5PALLG2.FunNumDru60(H5PKonst.HNumI))         'Spalte1
                            LVItemAnzeige.SubItems.Add(H5PKonst.HZalDat)       'Datum Spalte2
                            LVItemAnzeige.SubItems.Add(H5PKonst.HZalAbMo)      'Abrmonat Spalte3
                            LVItemAnzeige.SubItems.Add(H5PKonst.HZalText1)            'Text Spalte4
                            LVItemAnzeige.SubItems.Add("|")                    'Spalte5

                            If (H5PKonst.HZalMKMiete + H5PKonst.HZalMGSMiete) = 0 Then      'Der ZAlSatz hat nichts dazu , wenn beides 0
                                LVItemAnzeige.SubItems.Add(vbNullString)         'Spalte6  maske
                                LVItemAnzeige.SubItems.Add(vbNullString)         'Spalte7
                            Else  'mindestens einer mit Wert

650:
                                ' Both rent parts are negated for ZAL63; a ZAL63 booking with 250
                                ' and 50 becomes -300 and shows Belastung 300, added to HEhtSu1.
                                ' The sum is non-zero here, so the other branch takes only
                                ' positive sums.
                                If H5PKonst.HZalSKZ = "ZAL63" Then
                                    H5PKonst.HZalMKMiete = H5PKonst.HZalMKMiete * (-1)
                                    H5PKonst.HZalMGSMiete = H5PKonst.HZalMGSMiete * (-1)
                                End If

                                If (H5PKonst.HZalMKMiete + H5PKonst.HZalMGSMiete) < 0 Then    'Vortrag in Belastung stellen
                                    H5PKonst.HNumD = (H5PKonst.HZalMKMiete + H5PKonst.HZalMGSMiete) * (-1)
                                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))     'Spalte6  maske
                                    H5PKonst.HEhtSu1 = H5PKonst.HEhtSu1 + H5PKonst.HNumD     'Spalte8
                                    LVItemAnzeige.SubItems.Add(vbNullString)         'Spalte7
                                Else
660:
                                    LVItemAnzeige.SubItems.Add(vbNullString)
                                    H5PKonst.HNumD = H5PKonst.HZalMKMiete + H5PKonst.HZalMGSMiete
                                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
                                    H5PKonst.HEhtSu2 = H5PKonst.HEhtSu2 + H5PKonst.HNumD     'Spalte9
                                End If
                            End If
                            LVItemAnzeige.SubItems.Add("|")                   'Spalte10

                            If (H5PKonst.HZalMNK + H5PKonst.HZalMHz + H5PKonst.HZalAusl) = 0 Then
                                LVItemAnzeige.SubItems.Add(vbNullString)
                                LVItemAnzeige.SubItems.Add(vbNullString)
                            Else
                                ' As in the owner view, HZalAusl keeps its sign for ZAL63.
                                If H5PKonst.HZalSKZ = "ZAL63" Then
                                    H5PKonst.HZalMNK = H5PKonst.HZalMNK * (-1)
                                    H5PKonst.HZalMHz = H5PKonst.HZalMHz * (-1)
                                End If

                                If (H5PKonst.HZalMNK + H5PKonst.HZalMHz + H5PKonst.HZalAusl) < 0 Then
                                    H5PKonst.HNumD = (H5PKonst.HZalMNK + H5PKonst.HZalMHz + H5PKonst.HZalAusl) * (-1)
                                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
                                    H5PKonst.HEhtSu3 = H5PKonst.HEhtSu3 + H5PKonst.HNumD     'Spalte13
                                    LVItemAnzeige.SubItems.Add(vbNullString)
                                End If

                                If (H5PKonst.HZalMNK + H5PKonst.HZalMHz + H5PKonst.HZalAusl) > 0 Then    'Vortrag in Belastung stellen
                                    LVItemAnzeige.SubItems.Add(vbNullString)
                                    H5PKonst.HNumD = H5PKonst.HZalMNK + H5PKonst.HZalMHz + H5PKonst.HZalAusl
                                    LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
                                    H5PKonst.HEhtSu4 = H5PKonst.HEhtSu4 + H5PKonst.HNumD     'SpalteErstelldatum
                                End If

                            End If
                            LVItemAnzeige.SubItems.Add("|")

                            'Bankkonto Lastschriftmandat vorhanden ?
                            H5PKonst.HBK = H5PKonst.HZalBk
                            Call H5PALLG2.SubBkAkt16Teil4()
                            LVItemAnzeige.SubItems.Add(H5PKonst.HGewBkIBAN)

                            'Kontonr. Texte einsetzen
                            H5PKonst.HFunAnz1 = H5PKonst.HZalVKtoNr
                            ' Unlike the owner view, the account number is formatted even when it
                            ' is 0.
                            LVItemAnzeige.SubItems.Add(H5PALLG2.FunAnz3N(H5PKonst.HFunAnz1))

                            H5PKonst.HZwAlphaFeld = H5PKonst.HZalText2     'Text2 evtl. mehrzeig darstellen
                            If H5PALLG2.FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) Then
                                H5PKonst.HZalText2oder3 = H5PKonst.HZalText2
                                SubListViewAnzeigeAufbauText23()
                            End If

                            H5PKonst.HZwAlphaFeld = H5PKonst.HZalText3     'Text3 evtl. mehrzeilig darstellen
                            If H5PALLG2.FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) Then
                                H5PKonst.HZalText2oder3 = H5PKonst.HZalText3
                                SubListViewAnzeigeAufbauText23()
                            End If
                        End If
LNaechIndZalM:
                    Next H5PKonst.IndZal
                End If
            Next H5PKonst.IndWoh1
        End If
		Exit Sub
ERR_SubListViewAnzeigeAufbauAlle: 
		H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbauAlle !" & vbCrLf & "Fehlerzeile = " & VB.Information.Err.Erl
		Call H5PALLG2.SubFehlermeldung()
		Call VB.FileClose()
		End
	End Sub
	
	
	
	''' <summary>
	''' Adds a continuation row for the text in HZalText2oder3: the same month key as the booking,
	''' the text in the Text column, and all other cells empty, twelve sub-items in all. It reads
	''' HZalAbMo, so it must run while the current booking is still loaded.
	''' </summary>
	Private Sub SubListViewAnzeigeAufbauText23()
		On Error GoTo ERR_SubListViewAnzeigeAufbauText23
30:     'Fehlerzeile merken
        H5PKonst.HNumI = VB.DateDiff(Microsoft.VisualBasic.DateInterval.Month, H5PKonst.HDate1900, CDate(H5PKonst.HZalAbMo), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        LVItemAnzeige = ListViewAnzeige.Items.Add(H5PALLG2.FunNumDru60(H5PKonst.HNumI))         'Spalte1 Datum
        LVItemAnzeige.SubItems.Add(vbNullString)       'Datum Spalte2
        LVItemAnzeige.SubItems.Add(vbNullString)      'Abrmonat Spalte3
        LVItemAnzeige.SubItems.Add(H5PKonst.HZalText2oder3)            'Text Spalte4 Text1C
        LVItemAnzeige.SubItems.Add("|")                  'Spalte5
        LVItemAnzeige.SubItems.Add(vbNullString)         'Spalte6  maske Spalte6
        LVItemAnzeige.SubItems.Add(vbNullString)         'Spalte7
        LVItemAnzeige.SubItems.Add("|")                   'Spalte8
        LVItemAnzeige.SubItems.Add(vbNullString)         'Spalte9
        LVItemAnzeige.SubItems.Add(vbNullString)
        LVItemAnzeige.SubItems.Add("|")
        LVItemAnzeige.SubItems.Add(vbNullString)
        LVItemAnzeige.SubItems.Add(vbNullString)
        Exit Sub
ERR_SubListViewAnzeigeAufbauText23:
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbauText23 !" & vbCrLf & "Fehlerzeile = " & VB.Information.Err.Erl
        H5PALLG2.SubFehlermeldung()
        Call VB.FileClose()
        End

	End Sub
	
	''' <summary>
	''' Rebuilds the whole list (columns, caption row, rows from SubListViewAnzeigeAufbauAlle, three
	''' summary rows) and then sorts; items, columns and sums are cleared first, so a repeated call
	''' starts from scratch.
	''' </summary>
	Private Sub SubListViewAnzeigeAufbauStart()
		'Aufgabe auf- und nachbau
		'aktualisiert 20.11.2005
		On Error GoTo ERR_SubListViewAnzeigeAufbauStart
50:		'Fehlerzeile merken
		If H5PKonst.HTVKtoGeladen = False Then
			Call Microsoft.VisualBasic.Interaction.MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
			Exit Sub
		End If
		ListViewAnzeige.Items.Clear()
		ListViewAnzeige.Columns.Clear()
		
		'##### Eröffnen Listcolumns. 1 = hidden Sortierdaten
		ListViewAnzeige.Columns.Add(Nothing, 0)   'unsichtbar
		' Column 0 has width 0 and holds the sort key. With it there are thirteen columns: date,
		' billing month, text, separator, two amount columns, separator, two NK columns,
		' separator, IBAN and account.
		ListViewAnzeige.Columns.Add("Datum", H5PKonst.HW75, HorizontalAlignment.Left)   'Datum
		ListViewAnzeige.Columns.Add("Ab-Mo", H5PKonst.HW57 + H5PKonst.HW9, HorizontalAlignment.Left)   'Datum
		ListViewAnzeige.Columns.Add("Text", H5PKonst.HW126, HorizontalAlignment.Left)   'Text
		' The "|" columns are one pixel wide and only separate the amount groups.
		ListViewAnzeige.Columns.Add("|", 1, HorizontalAlignment.Center) 'Strich
		' Both headings of the first pair read Rücklagen EUR for owners and Miete EUR otherwise;
		' the caption row below tells debit from credit.
		If H5PKonst.HEhtEM = "E" Then
			ListViewAnzeige.Columns.Add("Rücklagen EUR", H5PKonst.HW105, HorizontalAlignment.Right)     'Rücklage Eählter Spalte1  - Vortrag
		Else
			ListViewAnzeige.Columns.Add("Miete EUR", H5PKonst.HW105, HorizontalAlignment.Right)     'Rückstellungen
		End If
		
		If H5PKonst.HEhtEM = "E" Then
			ListViewAnzeige.Columns.Add("Rücklagen EUR", H5PKonst.HW105, HorizontalAlignment.Right)         'Belastung Eählter Sp.4  Nur bei Miete, sonst EVJ Miete
		Else
			ListViewAnzeige.Columns.Add("Miete EUR", H5PKonst.HW105, HorizontalAlignment.Right)      'Gutschrift  Miete
		End If
		
		ListViewAnzeige.Columns.Add("|", 1, HorizontalAlignment.Center) 'Strich
		' The second pair is headed by the text in HTextBkOderNk7St.
		ListViewAnzeige.Columns.Add(H5PKonst.HTextBkOderNk7St & " EUR ", H5PKonst.HW105, HorizontalAlignment.Right)    'N/K   Miete   Hz     Spalte3
		ListViewAnzeige.Columns.Add(H5PKonst.HTextBkOderNk7St & " EUR ", H5PKonst.HW105, HorizontalAlignment.Right)    'gutschrift mehr Miete   Hz
		ListViewAnzeige.Columns.Add("|", 1, HorizontalAlignment.Center) 'Strich
		ListViewAnzeige.Columns.Add("IBAN", H5PKonst.HW176, HorizontalAlignment.Left)
		ListViewAnzeige.Columns.Add("Kto.", H5PKonst.HW45, HorizontalAlignment.Center)
		
        '##### erstzeile Überschrift ohne beschlagung
72:
		' Caption row with an empty key; an empty string compares lower than any non-empty key, so
		' it stays at the top after sorting.
		LVItemAnzeige = ListViewAnzeige.Items.Add(vbNullString) '
		LVItemAnzeige.BackColor = System.Drawing.Color.WhiteSmoke
		LVItemAnzeige.ForeColor = System.Drawing.Color.Black
		Dim i As Short
		For i = 1 To 3
			LVItemAnzeige.SubItems.Add(vbNullString)
		Next i
		LVItemAnzeige.SubItems.Add("|")
		LVItemAnzeige.SubItems.Add("Belastung")
		LVItemAnzeige.SubItems.Add("Gutschrift")
		LVItemAnzeige.SubItems.Add("|")
		LVItemAnzeige.SubItems.Add("Belastung")
		LVItemAnzeige.SubItems.Add("Gutschrift")
		LVItemAnzeige.SubItems.Add("|")
		LVItemAnzeige.SubItems.Add(vbNullString)
		LVItemAnzeige.SubItems.Add(vbNullString)
		
		'##### erstzeile Vortrag + zahlungszeilen
		'as direkte ausgabe, Summen zuweisen, SaldoVj festlegen
		
		H5PKonst.HEhtSu1 = 0
		' The four sums collect the debit/credit totals of both amount pairs and must be zero
		' before SubListViewAnzeigeAufbauAlle adds to them.
		H5PKonst.HEhtSu2 = 0
		H5PKonst.HEhtSu3 = 0
		H5PKonst.HEhtSu4 = 0
		
		' The picker value is turned into text and Mid(…, 4, 7) takes MM.yyyy from a dd.MM.yyyy
		' string, so only month and year define the bounds.
		H5PKonst.HEingabeAbMoVonDate = CDate(VB.Mid(DTPKontoAlleVon.Value, 4, 7))
		H5PKonst.HEingabeAbMoBisDate = CDate(VB.Mid(DTPKontoAlleBis.Value, 4, 7))
		' A reversed range stops here, leaving just the caption row and no sorter.
		If H5PKonst.HEingabeAbMoBisDate < H5PKonst.HEingabeAbMoVonDate Then
			Call Microsoft.VisualBasic.Interaction.MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information, H5PKonst.HProgBez)
			Exit Sub
		End If
        '##### listview über alle Fälle aufbauen aus Eigentümer/Mieter
        Call SubListViewAnzeigeAufbauAlle()
        '##### summenzeile
80:
		' The summary rows use HZwSortEndeString as key, so where they land after sorting depends
		' on how that string compares with the month keys. This first one shows the four raw sums.
		LVItemAnzeige = ListViewAnzeige.Items.Add(H5PKonst.HZwSortEndeString)
		LVItemAnzeige.BackColor = System.Drawing.Color.WhiteSmoke
		LVItemAnzeige.ForeColor = System.Drawing.Color.Black
		LVItemAnzeige.SubItems.Add(vbNullString) 'Spalte1  Datum
		LVItemAnzeige.SubItems.Add(vbNullString)
		LVItemAnzeige.SubItems.Add("Summe EUR  ")     'Insgesamt Gesamtsaldo EUR
		LVItemAnzeige.SubItems.Add("|")
		H5PKonst.HNumD = H5PKonst.HEhtSu1
		LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))            'Belastung Summe Altbestand  Killzeile
		H5PKonst.HNumD = H5PKonst.HEhtSu2
		LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
		LVItemAnzeige.SubItems.Add("|")
		H5PKonst.HNumD = H5PKonst.HEhtSu3
		LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))               'Muster ....Nebenkosten-Aufstellung
		H5PKonst.HNumD = H5PKonst.HEhtSu4
		LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
		LVItemAnzeige.SubItems.Add("|")
		LVItemAnzeige.SubItems.Add(vbNullString)
		LVItemAnzeige.SubItems.Add(vbNullString)
		
		'##### zeile Saldo
90:
		LVItemAnzeige = ListViewAnzeige.Items.Add(H5PKonst.HZwSortEndeString)
		LVItemAnzeige.BackColor = System.Drawing.Color.WhiteSmoke
		LVItemAnzeige.ForeColor = System.Drawing.Color.Black
		LVItemAnzeige.SubItems.Add(vbNullString) 'Spalte1  Datum
		LVItemAnzeige.SubItems.Add(vbNullString)
		LVItemAnzeige.SubItems.Add("Einzelsalden EUR   ") ' Saldoeigentümer
		LVItemAnzeige.SubItems.Add("|")
		' Balance row: each pair is netted to one side. Example: HEhtSu1 500 and HEhtSu2 800 give
		' Gutschrift 300; equal sums give a credit of 0.
		If H5PKonst.HEhtSu1 > H5PKonst.HEhtSu2 Then
			H5PKonst.HNumD = H5PKonst.HEhtSu1 - H5PKonst.HEhtSu2
			LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
			LVItemAnzeige.SubItems.Add(vbNullString)
		Else
			LVItemAnzeige.SubItems.Add(vbNullString)
			H5PKonst.HNumD = H5PKonst.HEhtSu2 - H5PKonst.HEhtSu1
			LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
		End If
		LVItemAnzeige.SubItems.Add("|")
		If H5PKonst.HEhtSu3 > H5PKonst.HEhtSu4 Then
			H5PKonst.HNumD = H5PKonst.HEhtSu3 - H5PKonst.HEhtSu4
			LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
			LVItemAnzeige.SubItems.Add(vbNullString)
		Else
			LVItemAnzeige.SubItems.Add(vbNullString)
			H5PKonst.HNumD = H5PKonst.HEhtSu4 - H5PKonst.HEhtSu3
			LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
		End If
		
		LVItemAnzeige.SubItems.Add("|")          'bez. welcher Ehts
		
		'neuer Bezug IBAN immer blick,wenn Zahlungen
		LVItemAnzeige.SubItems.Add(vbNullString)
		LVItemAnzeige.SubItems.Add(vbNullString)
		
		'##### zweiter Teil saldo wenn ehts-sallden größer, zweite zeile    Gesamtsaldo
		LVItemAnzeige = ListViewAnzeige.Items.Add(H5PKonst.HZwSortEndeString)
		LVItemAnzeige.BackColor = System.Drawing.Color.WhiteSmoke
		LVItemAnzeige.ForeColor = System.Drawing.Color.Black
		LVItemAnzeige.SubItems.Add(vbNullString) 'Spalte1  Datum
		Dim HEigeSaldoJE, HEigeSaldoJV As Decimal
		' Overall balance compares all debits (HEhtSu1 + HEhtSu3) with all credits (HEhtSu2 +
		' HEhtSu4). Exactly one branch runs and each adds four cells with the amount in the first
		' amount column; debits 150 against credits 120 give "Saldo zu" / "Ihren Lasten EUR" 30.
		HEigeSaldoJE = H5PKonst.HEhtSu1 + H5PKonst.HEhtSu3
		HEigeSaldoJV = H5PKonst.HEhtSu2 + H5PKonst.HEhtSu4
		If HEigeSaldoJE = HEigeSaldoJV Then
			LVItemAnzeige.SubItems.Add(vbNullString)
			LVItemAnzeige.SubItems.Add("Saldo EUR")
			LVItemAnzeige.SubItems.Add(vbNullString)
			H5PKonst.HNumD = 0
			LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
		End If
		If HEigeSaldoJE > HEigeSaldoJV Then
			LVItemAnzeige.SubItems.Add("Saldo zu")
			HGesSaldo = HEigeSaldoJE - HEigeSaldoJV
			H5PKonst.HNumD = HGesSaldo
			H5PKonst.HText1 = "Ihren Lasten EUR"
			LVItemAnzeige.SubItems.Add(H5PKonst.HText1)
			LVItemAnzeige.SubItems.Add(vbNullString)
			LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
		End If
		If HEigeSaldoJV > HEigeSaldoJE Then  'Guthaben Eigy
			LVItemAnzeige.SubItems.Add("Saldo zu")
			HGesSaldo = HEigeSaldoJV - HEigeSaldoJE
			H5PKonst.HNumD = HGesSaldo
			H5PKonst.HText1 = "Ihren Gunsten EUR"
			LVItemAnzeige.SubItems.Add(H5PKonst.HText1)
			LVItemAnzeige.SubItems.Add(vbNullString)
			LVItemAnzeige.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
		End If
		
		'###### spalten restliche leer
		LVItemAnzeige.SubItems.Add(vbNullString)
		' These trailing empty cells, seven counting the one just before, fill the row up to
		' twelve sub-items.
		LVItemAnzeige.SubItems.Add(vbNullString)
		LVItemAnzeige.SubItems.Add(vbNullString)
		LVItemAnzeige.SubItems.Add(vbNullString)
		LVItemAnzeige.SubItems.Add(vbNullString)
		LVItemAnzeige.SubItems.Add(vbNullString)
		LVItemAnzeige.SubItems.Add(vbNullString)
		' Setting the sorter sorts the list at once; CompareByColumnA reads HSortSpalte on every
		' comparison, so it is set first, here to the hidden month key.
		H5PKonst.HSortSpalte = 0
		ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
		Exit Sub
ERR_SubListViewAnzeigeAufbauStart: 
		H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbauStart !" & vbCrLf & "Fehlerzeile = " & VB.Information.Err.Erl
		Call H5PALLG2.SubFehlermeldung()
		Call VB.FileClose()
		End
	End Sub
	
	
	''' <summary>
	''' Compares two ListView rows by the text of sub-item H5PKonst.HSortSpalte using culture-aware
	''' String.Compare; index 0 is the item's own text, which holds the hidden key.
	''' </summary>
	Friend Class CompareByColumnA 
		Implements System.Collections.IComparer
		Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
			'sortiert nach Spalte 1
			On Error GoTo ERR_CompareByColumnA
22:
			Compare = String.Compare(CType(x, System.Windows.Forms.ListViewItem).SubItems(H5PKonst.HSortSpalte).Text, CType(y, System.Windows.Forms.ListViewItem).SubItems(H5PKonst.HSortSpalte).Text)
			Exit Function
ERR_CompareByColumnA: 
			' An error during a comparison ends the program like the other handlers.
			H5PKonst.HSubFehlerText1 = "Fehler in der Routine H5PKontoAnz.Sortierung Function Compare() !" & vbCrLf & "Fehlerzeile = " & VB.Information.Err.Erl
			Call H5PALLG2.SubFehlermeldung()
			Call VB.FileClose()
			End
		End Function
	End Class
	
	
	''' <summary>
	''' Closes every open file, then the form; Close raises FormClosing, which re-enables the
	''' calling form.
	''' </summary>
	Public Sub MnuKontoAnzEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuKontoAnzEnde.Click
		Call VB.FileClose()
		Me.Close()
	End Sub
	
	Private Sub H5PKontoAnz_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		On Error GoTo ERR_H5PKontoAnz_FormClosing
120:
		
		' die gestartete EinheitenUbersicht in Haupt- oder Untermaske sichtbar machen
133:
		' HAufrufKontoAnz names the form that opened this one; that form is enabled again, and its
		' statement menu item is hidden and shown again, ending visible.
		Select Case H5PKonst.HAufrufKontoAnz
			Case "Eht1"
				H5PEht1.Enabled = True
				H5PEht1.MnuAnzEhtKtoAuszug.Visible = False
				H5PEht1.MnuAnzEhtKtoAuszug.Visible = True
			Case "Solla"
				H5PSolla.Enabled = True
				H5PSolla.MnuAnzEhtKtoAuszug.Visible = False
				H5PSolla.MnuAnzEhtKtoAuszug.Visible = True
			Case "Sollm"
				H5PSollm.Enabled = True
				H5PSollm.MnuAnzEhtKtoAuszug.Visible = False
				H5PSollm.MnuAnzEhtKtoAuszug.Visible = True
			Case "SollO"
				H5PSollO.Enabled = True
				H5PSollO.MnuAnzEhtKtoAuszug.Visible = False
				H5PSollO.MnuAnzEhtKtoAuszug.Visible = True
			Case "Zahl"
				H5PZahl.Enabled = True
				H5PZahl.MnuAnzEhtKtoAuszug.Visible = False
				H5PZahl.MnuAnzEhtKtoAuszug.Visible = True
			Case "EinzE"
				H5PEinzE.Enabled = True
				H5PEinzE.MnuAnzEhtKtoAuszug.Visible = False
				H5PEinzE.MnuAnzEhtKtoAuszug.Visible = True
			Case "EinzM"
				H5PEinzM.Enabled = True
				H5PEinzM.MnuAnzEhtKtoAuszug.Visible = False
				H5PEinzM.MnuAnzEhtKtoAuszug.Visible = True
			Case "Ausl"
				H5PAusl.Enabled = True
				H5PAusl.MnuAnzEhtKtoAuszug.Visible = False
				H5PAusl.MnuAnzEhtKtoAuszug.Visible = True
			Case "Kaut"
				H5PKaut.Enabled = True
				H5PKaut.MnuAnzEhtKtoAuszug.Visible = False
				H5PKaut.MnuAnzEhtKtoAuszug.Visible = True
			Case "SaldogO"
				H5PSaldogO.Enabled = True
				H5PSaldogO.MnuAnzEhtKtoAuszug.Visible = False
				H5PSaldogO.MnuAnzEhtKtoAuszug.Visible = True
			Case "SaldoaO"
				H5PSaldoaO.Enabled = True
				H5PSaldoaO.MnuAnzEhtKtoAuszug.Visible = False
				H5PSaldoaO.MnuAnzEhtKtoAuszug.Visible = True
			Case "Mahn"
				H5PMahn.Enabled = True
				H5PMahn.MnuAnzEhtKtoAuszug.Visible = False
				H5PMahn.MnuAnzEhtKtoAuszug.Visible = True
			Case "Vermo"
				H5PVermo.Enabled = True
				H5PVermo.MnuAnzEhtKtoAuszug.Visible = False
				H5PVermo.MnuAnzEhtKtoAuszug.Visible = True
			Case Else
				' An unknown value only brings a message: no calling form is re-enabled, and the
				' close itself is not cancelled.
				Call Microsoft.VisualBasic.Interaction.MsgBox("Fehler:falsche Vorgabe für H5PKontoAnz, Vorgabe = " & H5PKonst.HAufrufKontoAnz, MsgBoxStyle.Critical, H5PKonst.HProgBez)
				Exit Sub
		End Select
		Exit Sub
ERR_H5PKontoAnz_FormClosing: 
		H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing" & vbCrLf & "Fehlerzeile = " & VB.Information.Err.Erl
		Call H5PALLG2.SubFehlermeldung()
		Call VB.FileClose()
		End
	End Sub
End Class
