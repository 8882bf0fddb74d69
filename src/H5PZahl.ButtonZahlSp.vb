' Validates a payment booking entered on the form and writes it as a new record at the end of the
' payment file. It then updates the house record, both house lists, the booking-text list and the
' running balance of the chosen bank. Control runs from top to bottom through numbered sections:
' selection checks, account and bank lookup, date and billing-month checks, amount checks, and
' then checks that depend on the booking kind. A failed check shows a message and leaves the
' method before any file is written. The booking kind is stored once in the shared field HZahlOW,
' and every later branch tests it. Any exception ends the whole program after an error message.
Option Strict Off
Option Explicit On
Partial Friend Class H5PZahl
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Runs when the save button is clicked. It reads many shared fields filled elsewhere, such as
	''' HObjlNKAbr, HEhtEM, HObjEM, HTagesDatumTTMMJJJJ and the bank balances. The order of steps
	''' matters: the payment record must be written and its record number known before the per-bank
	''' history of record numbers can be shifted.
	''' </summary>
	Private Sub ButtonZahlSp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonZahlSp.Click
		Dim c As Short
		Dim ak As String
		Dim bw As String
		
		' The numeric labels before each section are what Err.Erl reports in the Catch block, so
		' the error message names the section that failed.
		Try
			
20:
			'Prüfungen vor Speicherung
			If ListViewVKtoNr.Items.Count = 0 Then
				' The first five checks only test that the account, house and apartment lists are
				' filled and that an account and a house are marked. Each of them resets the
				' cursor before leaving.
				MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
				Me.Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			If ListViewVKtoNr.SelectedItems.Count = 0 Then
				MsgBox("Hier fehlt die Markierung für das Haus6-Konto !", MsgBoxStyle.Critical, HProgBez)
				Me.Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			If ListViewObjNr.Items.Count = 0 Then
				MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
				Me.Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			If ListViewObjNr.SelectedItems.Count = 0 Then
				MsgBox("Hier fehlt die Markierung für das Haus !", MsgBoxStyle.Critical, HProgBez)
				Me.Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			If ListViewEhtNr.Items.Count = 0 Then
				MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
				Me.Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
30:
			' Each marked house's number in column 1 must be numeric and within 1 to 999. The
			' numeric test comes first so that CShort is never given text. H6ObjNr keeps the last
			' number read and is used later to find the house in both house lists.
			For	Each LVItemObjNr In ListViewObjNr.SelectedItems
				If IsNumeric(LVItemObjNr.SubItems(1).Text) = False Then
					MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
					Exit Sub
				End If
				H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
				If H6ObjNr < 1 Or H6ObjNr > 999 Then
					MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
					Exit Sub
				End If
			Next LVItemObjNr
40:
			' HText1 ends up holding column 1 of the last marked account item. It is a shared
			' scratch field that is reused further down for message text.
			For Each LVItemVKtoNr In ListViewVKtoNr.SelectedItems
				HText1 = LVItemVKtoNr.SubItems(1).Text
			Next LVItemVKtoNr
			' A non-numeric account number, or one outside 1 to 99, is reported as an internal
			' error. HVKtoNr is cleared to 0 before leaving so that no stale account number stays
			' in the shared field.
			If IsNumeric(HText1) Then
				HVKtoNr = CShort(HText1)
			Else
				HVKtoNr = 0
				MsgBox("Interner Fehler in der Routine " & Me.Name & ".ButtonZahlSp, Feld HVKtoNr")
				Exit Sub
			End If
			'ViKtoNr von 1 - 99
			If HVKtoNr < 1 Or HVKtoNr > 99 Then
				HVKtoNr = 0
				MsgBox("Interner Fehler in der Routine " & Me.Name & ".ButtonZahlSp, Feld HVKtoNr")
				Exit Sub
			End If
			' The account number indexes TVKtoVer to get the processing code, and the Select turns
			' that code into one letter. Every later branch tests only this letter, so a code
			' without its own Case, for example 50, is booked as an ordinary expense (O).
			HVKtoVer = TVKtoVer(HVKtoNr)
			'Merker bilden wg. der unterschiedlichen Verarbeitungen
			Select Case HVKtoVer
				Case 31, 32 ' Wohnungsmiete/Kaution, Anfangsbestsätze usw.
					HZahlOW = "W"
				Case 33 ' Kaution einbehalten und zusätzlich Gebrauchsabgabe
					HZahlOW = "K"
				Case 30 ' Ausgelegte Arbeitskosten bei Mieter/Eigentümer
					HZahlOW = "A"
				Case 48, 49 ' Überweisung an das Finanzamt / Umsatzsteuer, Anfangsbestsätze usw.
					HZahlOW = "U"
				Case 41, 43, 45, 54 ' Privat-Entnahme, Privat-Einlage, Privat-Zuschuss, Einlagenanteil
					HZahlOW = "E"
				Case Else ' Ausgaben
					HZahlOW = "O"
			End Select
50:
			' Bankkontonummer von 1 - 6 lesen
			HBK = 0
			' Each marked bank must have text in its IBAN column (column 2), as judged by
			' FunAlphaFeldPruefen, and column 1 supplies the bank number. HBK starts at 0 and
			' keeps the last numeric value. If no bank is marked or the number is not numeric, HBK
			' stays 0 and fails the 1 to 6 range test below.
			For	Each LVItemBanken In ListViewBanken.SelectedItems
				HZwAlphaFeld = LVItemBanken.SubItems(2).Text
				If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then
					MsgBox("Die IBAN-Nr. für die markierte Bank fehlt !" & vbCrLf & "Keine Buchungen möglich!", MsgBoxStyle.Question, HProgBez)
					Exit Sub
				End If
				HText1 = LVItemBanken.SubItems(1).Text
				If IsNumeric(HText1) Then
					HBK = CShort(HText1)
				End If
			Next LVItemBanken
            'BkNr von 1 - 6
            If HBK < 1 Or HBK > 6 Then
                MsgBox("Die Stammdaten für die Banken fehlen! Keine Buchung möglich!" & vbCrLf & "Beachten Sie bitte den Bildschirm 'Stammdaten / Bankkonten' !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
			End If
60:
			' Druckdatum
			' Prüfung, ob Buchungsdatum größer als heute
			HDateHilfTTMMJJJJ = CDate(HTagesDatumTTMMJJJJ)
			' Left(...,10) keeps only the date part of the picker value before CDate. A booking
			' date later than HTagesDatumTTMMJJJJ only asks for confirmation; it does not block
			' the save.
			HEingabeDatumDate = CDate(Microsoft.VisualBasic.Left(DTPZahlDatum.Value, 10))
			If HEingabeDatumDate > HDateHilfTTMMJJJJ Then
				If MsgBox("Warnung ! Buchungsdatum richtig ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, HProgBez) = MsgBoxResult.No Then
					Exit Sub
				End If
			End If
70:
			' Abrechnungsmonat < Abrechnungsmonat Neubeginn prüfen
			HEingabeAbMoDate = CDate(Mid(DTPZahlAbMo.Value, 4, 7))
			' The billing month is taken with Mid from position 4 for 7 characters, which drops
			' the day from a day.month.year text. It is compared with the day after the house's
			' settlement date HObjlNKAbr. If that date is the last day of a month, adding one day
			' gives the first of the next month, so with the month read as its first day that next
			' month passes and every earlier month is refused.
			HDateHilfTTMMJJJJ = DateAdd(Microsoft.VisualBasic.DateInterval.Day, 1, CDate(HObjlNKAbr))
			If HEingabeAbMoDate < HDateHilfTTMMJJJJ Then ' Aufpassen wegen Datums-Satz + 1 Tag !!!
				HText1 = "Abrechnungsmonat nicht zugelassen! "
				' The message wording depends on the kind and, for W, on whether HEhtEM marks the
				' apartment as owner (E) or tenant (M). Every branch that shows a message also
				' leaves the method.
				If HZahlOW = "W" Then ' Je nach Merker Jahre mit übergeben wg. Initialisierung
					If HEhtEM = "E" Then
						MsgBox(HText1 & vbCrLf & LblZahlENK.Text & " bereits abgerechnet per " & HObjlNKAbr & " !" & vbCrLf & "siehe Stammdaten/Häuser bearbeiten!", MsgBoxStyle.Critical, HProgBez)
						Exit Sub
					Else
						If HEhtEM = "M" Then
							MsgBox(HText1 & vbCrLf & "Miete/" & HTextBkOderNkVoll & " bereits abgerechnet per " & HObjlNKAbr & " !" & vbCrLf & "siehe Stammdaten/Häuser bearbeiten!", MsgBoxStyle.Critical, HProgBez)
							Exit Sub
						End If
					End If
				End If
				If HZahlOW = "U" Or HZahlOW = "E" Or HZahlOW = "K" Or HZahlOW = "A" Then
					MsgBox(HText1 & vbCrLf & "Konto bereits abgerechnet per " & HObjlNKAbr & " !" & vbCrLf & "siehe Stammdaten/Häuser bearbeiten!", MsgBoxStyle.Critical, HProgBez)
					Exit Sub
				Else
					If HZahlOW = "O" Then
						MsgBox(HText1 & vbCrLf & "Ausgaben-Konto bereits abgerechnet per " & HObjlNKAbr & " !" & vbCrLf & "siehe Stammdaten/Häuser bearbeiten!", MsgBoxStyle.Critical, HProgBez)
						Exit Sub
					End If
				End If
			End If
80:
			' The amount must be numeric and accepted by FunDecOk. It is then rewritten in display
			' format by FunNumDru72, and every later CDec of this field reads the rewritten text.
			' A zero amount is refused because there is nothing to book.
			If IsNumeric(TxtZahlBetr.Text) AndAlso FunDecOk(TxtZahlBetr.Text) Then
                HNumD = CDec(TxtZahlBetr.Text)
                TxtZahlBetr.Text = FunNumDru72(HNumD)
			Else
				MsgBox(LblZahlBetr.Text & " prüfen !", MsgBoxStyle.Information, HProgBez)
				Exit Sub
			End If
            If CDec(TxtZahlBetr.Text) = 0 Then
                MsgBox(LblZahlBetr.Text & " = Null ?", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            ' Zusätzliche Betragsprüfung wegen Datei-Satzlänge
            If CDec(TxtZahlBetr.Text) < -9999999.99D Or CDec(TxtZahlBetr.Text) > 9999999.99D Then
                MsgBox("Betrag zu groß !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            ' The value-added-tax amount gets the same numeric check. Its range limit is one digit
            ' shorter, ±999,999.99, against ±9,999,999.99 for the payment amount.
            If IsNumeric(TxtZahlVStBetr.Text) = False OrElse Not FunDecOk(TxtZahlVStBetr.Text) Then
                MsgBox(LblZahlVStBetr.Text & " prüfen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
90:
            ' Zusätzliche Betragsprüfung wegen Datei-Satzlänge
            If CDec(TxtZahlVStBetr.Text) < -999999.99D Or CDec(TxtZahlVStBetr.Text) > 999999.99D Then
                MsgBox("Betrag zu groß !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
			End If
100:
			' Kinds W, K and A are tied to an apartment, so one must be marked. For each marked
			' apartment the record number is read from the last column, and the apartment file is
			' opened, read by SubEht6GetH and closed again within the same pass.
			If HZahlOW = "W" Or HZahlOW = "K" Or HZahlOW = "A" Then
				If ListViewEhtNr.SelectedItems.Count = 0 Then
					MsgBox("Hier fehlt die Markierung für die Wohnung !", MsgBoxStyle.Critical, HProgBez)
					Exit Sub
				End If
				For	Each LVItemEhtNr In ListViewEhtNr.SelectedItems
					HEhtSatzNr = CInt(LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text)
					SubEht6Open()
					SubEht6GetH()
					FileClose(DNr6Eht)
				Next LVItemEhtNr
120:
                ' Only for code 32: if the end date of the tenancy or ownership is before the
                ' booking date, the user is asked to confirm, with the message naming the
                ' apartment as HEhtNr1/HEhtNr2 and giving the end date. Answering No cancels the
                ' save. If HEhtEM is neither E nor M, HText1 keeps its earlier text.
                If HVKtoVer = 32 Then
                    ' prüfen, ob der Mieter noch in der Wohnung ist
                    If IsDate(HEhtVEnd) Then
                        If CDate(HEhtVEnd) < CDate(Microsoft.VisualBasic.Left(DTPZahlDatum.Value, 10)) Then
                            If HEhtEM = "E" Then
                                HText1 = "Eigentümer bis "
                            End If
                            If HEhtEM = "M" Then
                                HText1 = "Mieter bis "
                            End If
                            If MsgBox("Warnung ! Buchungsdatum richtig ?" & vbCrLf & "Wohnung Nr. " & HEhtNr1 & "/" & HEhtNr2 & vbCrLf & HText1 & HEhtVEnd, MsgBoxStyle.Question + MsgBoxStyle.YesNo, HProgBez) = MsgBoxResult.No Then Exit Sub
                        End If
                    End If
                End If
130:
                ' All apartment split fields are checked for every W, K or A booking, whether or
                ' not the occupant type uses them. An empty field is not numeric and is refused,
                ' which is why the reset after saving writes a formatted zero into each field.
                ak = vbCrLf & " Eingabefeld prüfen !"
                If IsNumeric(TxtZahlENK.Text) = False OrElse Not FunDecOk(TxtZahlENK.Text) Then
                    MsgBox(LblZahlENK.Text & ak, MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
                If IsNumeric(TxtZahlERueck1.Text) = False OrElse Not FunDecOk(TxtZahlERueck1.Text) Then
                    MsgBox(LblZahlERueck1.Text & ak, MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
                If IsNumeric(TxtZahlERueck2.Text) = False OrElse Not FunDecOk(TxtZahlERueck2.Text) Then
                    MsgBox(LblZahlERueck2.Text & ak, MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
                If IsNumeric(TxtZahlERueck3.Text) = False OrElse Not FunDecOk(TxtZahlERueck3.Text) Then
                    MsgBox(LblZahlERueck3.Text & ak, MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
                If IsNumeric(TxtZahlERueck4.Text) = False OrElse Not FunDecOk(TxtZahlERueck4.Text) Then
                    MsgBox(LblZahlERueck4.Text & ak, MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
140:
                If IsNumeric(TxtZahlMKMiete.Text) = False OrElse Not FunDecOk(TxtZahlMKMiete.Text) Then
                    MsgBox(LblZahlMKMiete.Text & ak, MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
                If IsNumeric(TxtZahlMGSMiete.Text) = False OrElse Not FunDecOk(TxtZahlMGSMiete.Text) Then
                    MsgBox(LblZahlMGSMiete.Text & ak, MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
142:
                If IsNumeric(TxtZahlMNK.Text) = False OrElse Not FunDecOk(TxtZahlMNK.Text) Then
                    MsgBox(LblZahlMNK.Text & ak, MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
                If IsNumeric(TxtZahlMMwStBetr.Text) = False OrElse Not FunDecOk(TxtZahlMMwStBetr.Text) Then
                    MsgBox(LblZahlMMwStBetr.Text & ak, MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
150:
                If IsNumeric(TxtZahlArbeit2.Text) = False OrElse Not FunDecOk(TxtZahlArbeit2.Text) Then
                    MsgBox(LblZahlArbeit2.Text & ak, MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
                If IsNumeric(TxtZahlArbeit3.Text) = False OrElse Not FunDecOk(TxtZahlArbeit3.Text) Then
                    MsgBox(LblZahlArbeit3.Text & ak, MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
                If IsNumeric(TxtZahlArbeit4.Text) = False OrElse Not FunDecOk(TxtZahlArbeit4.Text) Then
                    MsgBox(LblZahlArbeit4.Text & ak, MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
160:
                'Prüfung Aufteilung auf Eigentümer/Mieter
                If HZahlOW = "W" And HEhtEM = "E" Then
                    ' For owner-occupied rent, the payment amount must equal the owner split total
                    ' in LblZahlESummeBetr. For tenant-occupied rent, it must equal
                    ' LblZahlMSummeBetr. For example, 500.00 paid against a split of 480.00 shows
                    ' a difference of 20.00 and stops the save.
                    HNumD = CDec(TxtZahlBetr.Text) - CDec(LblZahlESummeBetr.Text)
                    If HNumD <> 0 Then
                        MsgBox("Aufteilung prüfen !" & vbCrLf & "Differenz = EUR" & FunNumDru72(HNumD) & vbCrLf & LblZahlBetr.Text & " und " & LblZahlESummeText.Text & " müssen gleich sein !", MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                End If
                If HZahlOW = "W" And HEhtEM = "M" Then
                    HNumD = CDec(TxtZahlBetr.Text) - CDec(LblZahlMSummeBetr.Text)
                    If HNumD <> 0 Then
                        MsgBox("Aufteilung prüfen !" & vbCrLf & "Differenz = EUR" & FunNumDru72(HNumD) & vbCrLf & LblZahlBetr.Text & " und " & LblZahlMSummeText.Text & " müssen gleich sein !", MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                End If
                'Prüfung Aufteilung E/U auf Konto-Ver 2., z.B. VKoNr 59 - VerNr 53
                If HZahlOW = "A" And HObjEM = "E" Then
                    HVKtoE1M2 = TVKtoE1M2(HVKtoNr)
                    If HVKtoE1M2 = 1 And HEhtEM = "M" Then
                        MsgBox("Konto-Nr. " & HVKtoNr & " gilt nur für Woh.-Eigentümer-Auslagen !", MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                    If HVKtoE1M2 = 2 And HEhtEM = "E" Then
                        MsgBox("Konto-Nr. " & HVKtoNr & " gilt nur für Mieter-Auslagen !", MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                End If
			End If
170:
			' KESt-Betrag prüfen
			If HZahlOW = "E" And HObjEM = "E" Then
				' For private movements in houses whose HObjEM is E, the KESt and Soli fields must
				' be numeric and must not have the opposite sign to the payment amount. With a
				' positive amount neither may be negative, and with a negative amount neither may
				' be positive. Zero is accepted in both cases.
				If IsNumeric(TxtZahlKESt.Text) = False OrElse Not FunDecOk(TxtZahlKESt.Text) Then
					MsgBox(LblZahlKESt.Text & " prüfen !", MsgBoxStyle.Information, HProgBez)
					Exit Sub
				End If
180:
				If IsNumeric(TxtZahlSoli.Text) = False OrElse Not FunDecOk(TxtZahlSoli.Text) Then
					MsgBox(LblZahlSoli.Text & " prüfen !", MsgBoxStyle.Information, HProgBez)
					Exit Sub
				End If
				'---- Prüfung, ob Vorzeichen richtig eingegeben wurde
                If CDec(TxtZahlBetr.Text) > 0 Then ' Betrag positiv
                    If CDec(TxtZahlKESt.Text) < 0 Then
                        MsgBox("falsches Vorzeichen im Feld " & LblZahlKESt.Text, MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                    If CDec(TxtZahlSoli.Text) < 0 Then
                        MsgBox("falsches Vorzeichen im Feld " & LblZahlSoli.Text, MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                End If
                If CDec(TxtZahlBetr.Text) < 0 Then ' Betrag negativ
                    If CDec(TxtZahlKESt.Text) > 0 Then
                        MsgBox("falsches Vorzeichen im Feld " & LblZahlKESt.Text, MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                    If CDec(TxtZahlSoli.Text) > 0 Then
                        MsgBox("falsches Vorzeichen im Feld " & LblZahlSoli.Text, MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                End If
			End If
200:
			' Ausgaben prüfen
			If HZahlOW = "O" Then
				' For ordinary expenses, the three labour-share fields are checked. Z1 counts how
				' many of them are non-zero, and each non-zero field must have the same sign as
				' the payment amount. For example, an amount of 119.00 with 40.00 in one field and
				' 10.00 in another counts two and is refused. An amount of -119.00 with 40.00 in a
				' single field is refused because of its sign.
				If IsNumeric(TxtZahlArbeit2.Text) = False OrElse Not FunDecOk(TxtZahlArbeit2.Text) Then
					MsgBox(LblZahlArbeit2.Text & " prüfen !", MsgBoxStyle.Information, HProgBez)
					Exit Sub
				End If
                If IsNumeric(TxtZahlArbeit3.Text) = False OrElse Not FunDecOk(TxtZahlArbeit3.Text) Then
                    MsgBox(LblZahlArbeit3.Text & " prüfen !", MsgBoxStyle.Information, HProgBez)
					Exit Sub
				End If
                If IsNumeric(TxtZahlArbeit4.Text) = False OrElse Not FunDecOk(TxtZahlArbeit4.Text) Then
                    MsgBox(LblZahlArbeit4.Text & " prüfen !", MsgBoxStyle.Information, HProgBez)
					Exit Sub
				End If
                'Ausgaben incl. Lohnanteil dürfen nur einmal gesplittet werden
                'Ansonsten stimmt die Kumulation in den Auswertungen nicht.
                'Anzahl von Z1 darf nur einmal größer Null sein
                Z1 = 0
                bw = " muss das gleiche Vorzeichen tragen wie der Zahlungsbetrag !"
                If CDec(TxtZahlArbeit2.Text) <> 0 Then
                    Z1 = Z1 + 1
                    If CDec(TxtZahlBetr.Text) < 0 And CDec(TxtZahlArbeit2.Text) > 0 Then
                        MsgBox("Betrag " & LblZahlArbeit2.Text & bw, MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                    If CDec(TxtZahlBetr.Text) > 0 And CDec(TxtZahlArbeit2.Text) < 0 Then
                        MsgBox("Betrag " & LblZahlArbeit2.Text & bw, MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                End If
                If CDec(TxtZahlArbeit3.Text) <> 0 Then
                    Z1 = Z1 + 1
                    If CDec(TxtZahlBetr.Text) < 0 And CDec(TxtZahlArbeit3.Text) > 0 Then
                        MsgBox("Betrag " & LblZahlArbeit3.Text & bw, MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                    If CDec(TxtZahlBetr.Text) > 0 And CDec(TxtZahlArbeit3.Text) < 0 Then
                        MsgBox("Betrag " & LblZahlArbeit3.Text & bw, MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                End If
                If CDec(TxtZahlArbeit4.Text) <> 0 Then
                    Z1 = Z1 + 1
                    If CDec(TxtZahlBetr.Text) < 0 And CDec(TxtZahlArbeit4.Text) > 0 Then
                        MsgBox("Betrag " & LblZahlArbeit4.Text & bw, MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                    If CDec(TxtZahlBetr.Text) > 0 And CDec(TxtZahlArbeit4.Text) < 0 Then
                        MsgBox("Betrag " & LblZahlArbeit4.Text & bw, MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                End If
                If Z1 > 1 Then
                    MsgBox("Der Lohnanteil darf nicht in mehreren Feldern erfasst werden !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
			End If
            ' SubZal6Form runs only after every check has passed and before the kind-specific
            ' fields are set. Each block below fills only the record fields of its own kind, and
            ' the fields common to all kinds follow after them.
            SubZal6Form()
340:

            ' Apartment-related kinds (W, K, A) get record code ZAL62 and the apartment number
            ' pair; U, E and O get ZAL61 without an apartment. Owner rent stores the owner's split
            ' fields, while tenant rent stores the tenant's fields and sets HZalMHz to 0.
            If HZahlOW = "W" And HEhtEM = "E" Then
                ' Wohnungsmiete
                HZalSKZ = "ZAL62"
                HZalEhtNr1 = HEhtNr1
                HZalEhtNr2 = HEhtNr2
                HZalENK = CDec(TxtZahlENK.Text)
                HZalERueck1 = CDec(TxtZahlERueck1.Text)
                HZalERueck2 = CDec(TxtZahlERueck2.Text)
                HZalERueck3 = CDec(TxtZahlERueck3.Text)
                HZalERueck4 = CDec(TxtZahlERueck4.Text)
            End If
            If HZahlOW = "W" And HEhtEM = "M" Then
                ' Wohnungsmiete
                HZalSKZ = "ZAL62"
                HZalEhtNr1 = HEhtNr1
                HZalEhtNr2 = HEhtNr2
                HZalMKMiete = CDec(TxtZahlMKMiete.Text)
                HZalMGSMiete = CDec(TxtZahlMGSMiete.Text)
                HZalMNK = CDec(TxtZahlMNK.Text)
                HZalMHz = 0
                HZalMMwSt = CDec(TxtZahlMMwStBetr.Text)
            End If
440:

            If HZahlOW = "K" Then
                ' Wohnungskaution bei Einzug
                HZalSKZ = "ZAL62"
                HZalEhtNr1 = HEhtNr1
                HZalEhtNr2 = HEhtNr2
                ' A deposit stores the whole payment amount as HZalKaut.
                HZalKaut = CDec(TxtZahlBetr.Text)
            End If
            If HZahlOW = "A" Then
                ' Auslage evtl. incl. Lohnanteil
                ' Zusätzliche Zuordnung zu einer Wohnung, um Kostentrennung nach Wohnungen zu erreichen
                HZalSKZ = "ZAL62"
                HZalEhtNr1 = HEhtNr1
                HZalEhtNr2 = HEhtNr2
                ' Expenses laid out for an apartment store the same amount, tax and three
                ' labour-share fields as ordinary expenses, but together with the apartment number
                ' pair.
                HZalAusl = CDec(TxtZahlBetr.Text)
                HZalAusVSt = CDec(TxtZahlVStBetr.Text)
                HZalArbeit2 = CDec(TxtZahlArbeit2.Text)
                HZalArbeit3 = CDec(TxtZahlArbeit3.Text)
                HZalArbeit4 = CDec(TxtZahlArbeit4.Text)
            End If
            If HZahlOW = "U" Then
                ' Überweisung an das Finanzamt
                HZalSKZ = "ZAL61"
                'HZalEhtNr1 und HZalEhtNr2 nicht zugeordnet, ohne Eigentümer
                HZalAus = CDec(TxtZahlBetr.Text)
            End If
            If HZahlOW = "E" Then
                ' Privatentnahme / z.B. Privat-Einlage
                HZalSKZ = "ZAL61"
                'HZalEhtNr1 und HZalEhtNr2 nicht zugeordnet, ohne Eigentümer
                HZalAus = CDec(TxtZahlBetr.Text)
                HZalKESt = CDec(TxtZahlKESt.Text)
                HZalSoli = CDec(TxtZahlSoli.Text)
            End If
            If HZahlOW = "O" Then
                ' Ausgabe evtl. incl. Lohnanteil
                'Zusätzliche Zuordnung zu einer Wohnung, um Kostentrennung nach Wohnungen zu erreichen
                HZalSKZ = "ZAL61"
                'HZalEhtNr1 und HZalEhtNr2 nicht zugeordnet, ohne Eigentümer
                HZalAus = CDec(TxtZahlBetr.Text)
                HZalAusVSt = CDec(TxtZahlVStBetr.Text)
                HZalArbeit2 = CDec(TxtZahlArbeit2.Text)
                HZalArbeit3 = CDec(TxtZahlArbeit3.Text)
                HZalArbeit4 = CDec(TxtZahlArbeit4.Text)
            End If
            ' These fields are set for every kind: the account number, the three text lines, the
            ' first 10 characters of the booking date, the billing month as month and year, and
            ' the bank number.
            HZalVKtoNr = HVKtoNr
            HZalText1 = TxtZahlText1.Text
            HZalText2 = TxtZahlText2.Text
            HZalText3 = TxtZahlText3.Text
            HZalDat = Microsoft.VisualBasic.Left(DTPZahlDatum.Value, 10)
            HZalAbMo = Mid(DTPZahlAbMo.Value, 4, 7)
            HZalBk = HBK
            HZalAbgeltung = 0 ' NUR für EST-Wohnung = 4 für Staffelzahlung, nur für initialisieren

450:
            SubZal6Open()
            ' The new record number is the file length divided by the record length, plus one.
            ' With ten full records it is 11, so the record is appended after the last one.
            ' DNr6Zal is closed right after writing.
            HZalSatzNr = CInt(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen + 1)
	        SubZal6PutH()
	        FileClose(DNr6Zal)

	        ' The label confirms the save to the user.
	        LblZahlSpEnde.Visible = True
	        LblZahlSpEnde.Text = "Zahlung gespeichert !"

	        ZKeyPress = 0
			
	        ' Erschütterung für Druck von Grenztexten mit substring
460:
            ' The three text lines are joined into one booking text, with each line padded to the
            ' next 15-character boundary. A first line of 6 characters gets 9 spaces, so the
            ' second line starts at position 16. A line longer than its slot is not cut: after a
            ' 20-character first line the second starts at position 21, and the total can exceed
            ' 45 characters.
            HZwString1 = TxtZahlText1.Text
            If Len(HZwString1) < 15 Then
                HZwString1 = HZwString1 & Space(15 - Len(HZwString1))
            End If
462:
            HZwString1 = HZwString1 & TxtZahlText2.Text
            If Len(HZwString1) < 30 Then
                HZwString1 = HZwString1 & Space(30 - Len(HZwString1))
            End If
464:
            HZwString1 = HZwString1 & TxtZahlText3.Text
            If Len(HZwString1) < 45 Then
                HZwString1 = HZwString1 & Space(45 - Len(HZwString1))
            End If
            'ZahlText immer gleich BuchungsText
475:
            ' The joined text goes into the booking-text list. HMarkierteSpalte is reset to 0
            ' before that list is sorted.
            SubBuTextEintragen(ListViewBuTexte, HZwString1)
            HMarkierteSpalte = 0
            SubListViewBuTexteSORT()
            'Datum lfd. Zahlung in die Haus-Initialisierung übertragen
480:
            ' The house record is read again, its last-payment date HObjlZahl is set to this
            ' booking's date, and the record is written back before the house file is closed.
            SubObj6Open()
            SubObj6GetH()
            HObjlZahl = HZalDat
            SubObj6PutH()
            FileClose(DNr6Obj)
            c = 0
            ' z.Z. markiertes Haus muss in ListViewItem-Liste dargestellt werden 
            ' und die Haus-Nummer muss in ListViewItem-Liste wieder gefunden werden
            ' dabei handelt es sich um unterschiedliche Haus-Nummern, es müssen
            ' jedoch beide den gleichen Satz bearbeiten
490:
            ' Finds the saved house in this form's house list by comparing column 1 with H6ObjNr.
            ' It writes the new payment date into column 5, the days since HDate1900 into column
            ' 10 and the days left until HDate2100 into column 16, so a later date raises the
            ' first count and lowers the second. The payment is already written when the
            ' non-numeric branch here can leave.
            For ZObj1 = 0 To ListViewObjNr.Items.Count - 1
                LVItemObjNr = ListViewObjNr.Items.Item(ZObj1)
                If IsNumeric(LVItemObjNr.SubItems(1).Text) Then
                    c = CShort(LVItemObjNr.SubItems(1).Text)
                Else
                    MsgBox("interner Fehler in Routine ButtonZahlSp")
                    Exit Sub
                End If
                If c = H6ObjNr Then
                    LVItemObjNr.SubItems(5).Text = HObjlZahl
                    HNumI = CInt(DateDiff(Microsoft.VisualBasic.DateInterval.Day, HDate1900, CDate(HObjlZahl)))
                    LVItemObjNr.SubItems(10).Text = FunNumDru60(HNumI)
                    HNumI = CInt(DateDiff(Microsoft.VisualBasic.DateInterval.Day, CDate(HObjlZahl), HDate2100))
                    LVItemObjNr.SubItems(16).Text = FunNumDru60(HNumI)
                    Exit For
                End If
            Next ZObj1
            'Aktuelle Hausliste aus dem Initialisierungsbildschirm
495:
            ' The same three columns are updated in Haus6Start's house list. That list is
            ' separate, so its row for the same house has to be changed as well.
            For ZObj1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Item(ZObj1)
                c = CShort(Haus6Start.LVItemObjNr.SubItems(1).Text)
                If CShort(Haus6Start.LVItemObjNr.SubItems(1).Text) = H6ObjNr Then
                    Haus6Start.LVItemObjNr.SubItems(5).Text = HObjlZahl
                    HNumI = CInt(DateDiff(Microsoft.VisualBasic.DateInterval.Day, HDate1900, CDate(HObjlZahl)))
                    Haus6Start.LVItemObjNr.SubItems(10).Text = FunNumDru60(HNumI)
                    HNumI = CInt(DateDiff(Microsoft.VisualBasic.DateInterval.Day, CDate(HObjlZahl), HDate2100))
                    Haus6Start.LVItemObjNr.SubItems(16).Text = FunNumDru60(HNumI)
                    Exit For
                End If
            Next ZObj1
            'Hausinitialisierung ZahlDat/KtoSsSum mit dem Zahlsatz vergleichen
500:
            ' If SubZahlVergleichObj sets HFehlKzSubZahlVergleichObj to False, HFehlText is shown
            ' only as a warning and processing continues.
            SubZahlVergleichObj()
            If HFehlKzSubZahlVergleichObj = False Then
                MsgBox(HFehlText, MsgBoxStyle.Exclamation, HProgBez)
            End If
            'Häuser und Konten-Initialisierung vervollständigen, letzter vorher aktuelle Buchugssatz
            'AKTUELLEN Zahlungssatz an den Haussatz anhängen, um einen Kontoblick im ErschüBilschirm zeigen zu können
            'Am Jahresende wird der BkAlt auf BK zurückgesetzt.
            'Jetzt wird AktuellSatzNr auf BkAlt gestellt als Vorschlag, um einfach die Buchungen zu starten
            If HZalSatzNr < 32000 Then  '0 / 255 werden OmegaFelder verwendet
                ' The record number is stored through CShort. Keeping it below the Short maximum
                ' of 32767 stops that conversion from overflowing; above the limit the history is
                ' left unchanged.
                SubObj6Open()
                SubObj6GetH()
510:
                ' Each bank keeps its last five payment record numbers in five slots. The values
                ' shift down one slot, the oldest is dropped, and the new number goes into slot 5.
                ' For example, 10, 11, 12, 13, 14 become 11, 12, 13, 14 and the new number. Only
                ' the selected bank's slots change before the house record is written back.
                Select Case HBK
                    Case 1
                        HObjBk1AltZahl1SatzNr = HObjBk1AltZahl2SatzNr
                        HObjBk1AltZahl2SatzNr = HObjBk1AltZahl3SatzNr
                        HObjBk1AltZahl3SatzNr = HObjBk1AltZahl4SatzNr
                        HObjBk1AltZahl4SatzNr = HObjBk1AltZahl5SatzNr
                        HObjBk1AltZahl5SatzNr = CShort(HZalSatzNr)
                    Case 2
                        HObjBk2AltZahl1SatzNr = HObjBk2AltZahl2SatzNr
                        HObjBk2AltZahl2SatzNr = HObjBk2AltZahl3SatzNr
                        HObjBk2AltZahl3SatzNr = HObjBk2AltZahl4SatzNr
                        HObjBk2AltZahl4SatzNr = HObjBk2AltZahl5SatzNr
                        HObjBk2AltZahl5SatzNr = CShort(HZalSatzNr)
                    Case 3
                        HObjBk3AltZahl1SatzNr = HObjBk3AltZahl2SatzNr
                        HObjBk3AltZahl2SatzNr = HObjBk3AltZahl3SatzNr
                        HObjBk3AltZahl3SatzNr = HObjBk3AltZahl4SatzNr
                        HObjBk3AltZahl4SatzNr = HObjBk3AltZahl5SatzNr
                        HObjBk3AltZahl5SatzNr = CShort(HZalSatzNr)
                    Case 4
                        HObjBk4AltZahl1SatzNr = HObjBk4AltZahl2SatzNr
                        HObjBk4AltZahl2SatzNr = HObjBk4AltZahl3SatzNr
                        HObjBk4AltZahl3SatzNr = HObjBk4AltZahl4SatzNr
                        HObjBk4AltZahl4SatzNr = HObjBk4AltZahl5SatzNr
                        HObjBk4AltZahl5SatzNr = CShort(HZalSatzNr)
                    Case 5
                        HObjBk5AltZahl1SatzNr = HObjBk5AltZahl2SatzNr
                        HObjBk5AltZahl2SatzNr = HObjBk5AltZahl3SatzNr
                        HObjBk5AltZahl3SatzNr = HObjBk5AltZahl4SatzNr
                        HObjBk5AltZahl4SatzNr = HObjBk5AltZahl5SatzNr
                        HObjBk5AltZahl5SatzNr = CShort(HZalSatzNr)
                    Case 6
                        HObjBk6AltZahl1SatzNr = HObjBk6AltZahl2SatzNr
                        HObjBk6AltZahl2SatzNr = HObjBk6AltZahl3SatzNr
                        HObjBk6AltZahl3SatzNr = HObjBk6AltZahl4SatzNr
                        HObjBk6AltZahl4SatzNr = HObjBk6AltZahl5SatzNr
                        HObjBk6AltZahl5SatzNr = CShort(HZalSatzNr)
                End Select
570:
                SubObj6PutH()
                FileClose(DNr6Obj)
            End If
            ' Freimachen des Anzeigebildschirms in den Initialisierungslisten
            SubListViewZahlAltFuellenStart() ' sortiert das Anzeigefenster der 6 vorletzten Buchungen
			'Aktuellen Kontostand aufrechnen
580:
			' The payment amount is added to the running balance of the selected bank. HNumD takes
			' the new balance, which the next loop shows in column 3 of each marked bank row.
			Select Case HBK
				Case 1
					HBkAkt1 = HBkAkt1 + CDec(TxtZahlBetr.Text)
					HNumD = HBkAkt1 ' Zahl ländereinstellungsgerecht formatiert ausgeben
				Case 2
					HBkAkt2 = HBkAkt2 + CDec(TxtZahlBetr.Text)
					HNumD = HBkAkt2 ' Zahl ländereinstellungsgerecht formatiert ausgeben
				Case 3
					HBkAkt3 = HBkAkt3 + CDec(TxtZahlBetr.Text)
					HNumD = HBkAkt3 ' Zahl ländereinstellungsgerecht formatiert ausgeben
				Case 4
					HBkAkt4 = HBkAkt4 + CDec(TxtZahlBetr.Text)
					HNumD = HBkAkt4 ' Zahl ländereinstellungsgerecht formatiert ausgeben
				Case 5
					HBkAkt5 = HBkAkt5 + CDec(TxtZahlBetr.Text)
					HNumD = HBkAkt5 ' Zahl ländereinstellungsgerecht formatiert ausgeben
				Case 6
					HBkAkt6 = HBkAkt6 + CDec(TxtZahlBetr.Text)
					HNumD = HBkAkt6 ' Zahl ländereinstellungsgerecht formatiert ausgeben
			End Select
610:
			' Aktuellen Kontostand im Listview anzeigen
			For Each LVItemBanken In ListViewBanken.SelectedItems
613:
				LVItemBanken.SubItems(3).Text = FunNumDru72(HNumD)
			Next LVItemBanken
			' After a save, the text lines are emptied and every amount field is set to a
			' formatted zero. HZahlOW is set to a single space and HVKtoNr to 0, so the next entry
			' starts with no values from this one. Focus then returns to the booking date.
			TxtZahlText1.Text = vbNullString ' ok nach dem Speichern
			TxtZahlText2.Text = vbNullString ' ok nach dem Speichern
			TxtZahlText3.Text = vbNullString ' ok nach dem Speichern
			HNumD = 0
			TxtZahlBetr.Text = FunNumDru72(HNumD)
			TxtZahlVStProz.Text = FunNumDru22(HNumD)
			TxtZahlVStBetr.Text = FunNumDru72(HNumD)
			TxtZahlENK.Text = FunNumDru72(HNumD)
			TxtZahlERueck1.Text = FunNumDru72(HNumD)
			TxtZahlERueck2.Text = FunNumDru72(HNumD)
			TxtZahlERueck3.Text = FunNumDru72(HNumD)
			TxtZahlERueck4.Text = FunNumDru72(HNumD)
			TxtZahlMKMiete.Text = FunNumDru72(HNumD)
			TxtZahlMGSMiete.Text = FunNumDru72(HNumD)
			TxtZahlMNK.Text = FunNumDru72(HNumD)
			TxtZahlMMwStBetr.Text = FunNumDru72(HNumD)
			TxtZahlKESt.Text = FunNumDru72(HNumD)
			TxtZahlSoli.Text = FunNumDru72(HNumD)
			TxtZahlArbeit2.Text = FunNumDru72(HNumD)
			TxtZahlArbeit3.Text = FunNumDru72(HNumD)
			TxtZahlArbeit4.Text = FunNumDru72(HNumD)
			LblZahlESummeBetr.Text = FunNumDru72(HNumD)
            LblZahlMSummeBetr.Text = FunNumDru72(HNumD)
            HZahlOW = Space(1)
            HVKtoNr = 0

            DTPZahlDatum.Focus()

        Catch ex As Exception
			
			' Err.Erl gives the last numeric label that was passed. FileClose without arguments
			' closes every file opened with FileOpen, and End then terminates the program, so no
			' booking continues after an error.
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonZahlSp !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			SubFehlermeldung()
			FileClose()
			End
			
		End Try
	End Sub
End Class
