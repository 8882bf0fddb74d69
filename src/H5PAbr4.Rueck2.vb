Option Strict Off
Option Explicit On

Partial Friend Class H5PAbr4
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Builds the reserve-fund table for the selected unit: contribution, payments and balance,
	''' then the fund's development, then the owner's shares of withdrawals, interest, taxes and
	''' other income.
	''' </summary>
	Private Sub SubAbr4Rueck2()
		
12:		On Error GoTo SubAbr4Rueck2_Error
		
		LblListViewRueck2.Text = "Abrechnung und Entwicklung für " & Trim(HObjRueckBez2)
		ListViewRueck2.Columns.Clear()
		ListViewRueck2.Items.Clear()
		' The sorter stays off while rows are added and is set again at the end, which sorts all
		' rows once.
		ListViewRueck2.ListViewItemSorter = Nothing
		' Hidden column 0 holds each row's sort key, passed as the Items.Add text.
		ListViewRueck2.Columns.Add("", 0)
		ListViewRueck2.Columns.Add("", HW90 - HW6, HorizontalAlignment.Left)
		ListViewRueck2.Columns.Add("Abrechnung der Rücklage", HW176, HorizontalAlignment.Left)
		ListViewRueck2.Columns.Add("Summe EUR", HW90 + HW6, HorizontalAlignment.Right)
		ListViewRueck2.Columns.Add("Basis", HW90, HorizontalAlignment.Right)
		ListViewRueck2.Columns.Add("Kurzbez.", HW75, HorizontalAlignment.Right)
		ListViewRueck2.Columns.Add("Ihr Anteil", HW90, HorizontalAlignment.Right)
		ListViewRueck2.Columns.Add("Tage", HW57, HorizontalAlignment.Right)
		ListViewRueck2.Columns.Add("Betrag EUR", HW90, HorizontalAlignment.Right)
		
		HWSuAbrBetrag = 0
		
		'Rücklagen Zuführung
		HWB1 = HAbr2RueckSu2 * -1
		HVKtoAus = HWB1
		HFRe1 = HWB1
		HVKtoVSt = 0
		' CShort raises an overflow outside -32768 to 32767, which ends in the error handler.
		HVKtoVer = CShort(HRueckAuft2)
		HText1 = HObjRueckBez2
		SubAbr4Aufteilung()
		
		LVItemRueck2 = ListViewRueck2.Items.Add("")
		LVItemRueck2.SubItems.Add("")
		
170:	LVItemRueck2.SubItems.Add("Zuführung ")
		
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft HNumD ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
		HNumD = HWB1
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		
		' Ausgabe Betrag
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft HNumD ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
173:	HNumD = HWB2
174:	LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		
		' Anteil drucken
175:	LVItemRueck2.SubItems.Add(HTextTK8)
		
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft HNumD ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
		HNumD = HWB3
176:	LVItemRueck2.SubItems.Add(FunNumDru73(HNumD))
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft HFunAnz1 ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
177:	HFunAnz1 = HWB4
178:	LVItemRueck2.SubItems.Add(FunAnz3N(HFunAnz1))
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft HNumD ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
		HNumD = HWB5
180:	LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		
182:	HWSuAbrBetrag = HWB5
		
		' Z3 ends as the last selected index; with nothing selected it keeps its earlier value.
		EnumEhtNr = ListViewEhtNr.SelectedIndices.GetEnumerator
190:	Do While EnumEhtNr.MoveNext
200:		Z3 = EnumEhtNr.Current
		Loop 
		'UPGRADE_PENDING: Die Standardeigenschaft des Objekt TVKtoEht() kann geändert werden. '"000428BE-35E5-48EC-8A33-3F236FFD6A4B"'
		'UPGRADE_PENDING: Die Standardeigenschaft des Objekt TVKtoAbr3() kann geändert werden. '"000428BE-35E5-48EC-8A33-3F236FFD6A4B"'
210:	TVKtoEht(102, Z3) = HWB5
		' TVKtoAbr3(102) accumulates, so each run of this routine adds the share once more.
		TVKtoAbr3(102) = TVKtoAbr3(102) + HWB5
		
		LVItemRueck2 = ListViewRueck2.Items.Add("")
		LVItemRueck2.SubItems.Add("")
		
250:	HText1 = "abzgl. Ihre Einzahlungen"
		LVItemRueck2.SubItems.Add(HText1)
		
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft Z4 ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
		For Z4 = 3 To 7
			' Fills columns 3 to 7 so the amount lands in column 8, Betrag EUR.
			LVItemRueck2.SubItems.Add("")
		Next Z4
		
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft HNumD ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
		HNumD = HWEinzELRueck2
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		
		HWSuAbrBetrag = HWSuAbrBetrag + HWEinzELRueck2
		
260:	LVItemRueck2 = ListViewRueck2.Items.Add("")
		LVItemRueck2.BackColor = Color.Gainsboro
		LVItemRueck2.SubItems.Add("")
		' Zero counts as Guthaben; a share of -600.00 and payments of 500.00 give -100.00, shown
		' as Nachzahlung.
		If HWSuAbrBetrag < 0 Then
			HText1 = "Nachzahlung "
		Else 
			HText1 = "Guthaben "
		End If
		LVItemRueck2.SubItems.Add(HText1)
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft Z4 ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
		For Z4 = 3 To 7
			LVItemRueck2.SubItems.Add("")
		Next Z4
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft HNumD ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
		HNumD = HWSuAbrBetrag
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		' LVItemEhtNr must point at a row with at least 35 cells; ToString uses the current
		' culture.
		LVItemEhtNr.SubItems(34).Text = HWSuAbrBetrag.ToString
		LVItemRueck2 = ListViewRueck2.Items.Add("")
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft Z4 ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
		For Z4 = 1 To 8
			LVItemRueck2.SubItems.Add("")
		Next Z4
		
		LVItemRueck2 = ListViewRueck2.Items.Add("")
		LVItemRueck2.BackColor = Color.Gainsboro
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("Entwicklung der Rücklage")
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft Z4 ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
		For Z4 = 3 To 8
			LVItemRueck2.SubItems.Add("")
		Next Z4
		
		LVItemRueck2 = ListViewRueck2.Items.Add("")
		LVItemRueck2.BackColor = Color.LightGray
		LVItemRueck2.SubItems.Add("Datum")
		LVItemRueck2.SubItems.Add("Buchungen")
		LVItemRueck2.SubItems.Add("Betrag EUR")
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft Z4 ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
		For Z4 = 4 To 8
			LVItemRueck2.SubItems.Add("")
		Next Z4
		
300:	HAbr4RueckEnd2 = 0
		
320:	LVItemRueck2 = ListViewRueck2.Items.Add(HSORTVonDatumRueck1234String)
		LVItemRueck2.SubItems.Add(HAbrVonDatumString)
		LVItemRueck2.SubItems.Add("Vortrag ")
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft HNumD ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
		HNumD = HObjRueckAnf2
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		' End balance is the sum of opening balance, both payment lines and the listed bookings,
		' e.g. 10,000 + 500 + 6,000 - 2,000 = 14,500.
		HAbr4RueckEnd2 = HAbr4RueckEnd2 + HObjRueckAnf2
		For Z4 = 4 To 8
			LVItemRueck2.SubItems.Add("")
		Next Z4
		
		LVItemRueck2 = ListViewRueck2.Items.Add(HSORTVonDatumRueck1234String)
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("Einzahlungen für Vorjahr ")
		HNumD = HEinzRueckSu2VorJ
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		HAbr4RueckEnd2 = HAbr4RueckEnd2 + HEinzRueckSu2VorJ
		For Z4 = 4 To 8
			LVItemRueck2.SubItems.Add("")
		Next Z4
		
		LVItemRueck2 = ListViewRueck2.Items.Add(HSORTVonDatumRueck1234String)
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("Einzahlungen für Abr-Jahr ")
		HNumD = HEinzRueckSu2AbrJ
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		HAbr4RueckEnd2 = HAbr4RueckEnd2 + HEinzRueckSu2AbrJ
		For Z4 = 4 To 8
			LVItemRueck2.SubItems.Add("")
		Next Z4
		
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft IndZalEnd ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
330:	IndZalEnd = 1000
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft IndZalAnf ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
		For IndZalAnf = 1 To IndZalEnd
			'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft HZalSatzNr ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
			HZalSatzNr = TAusR1234ZalSatzNr(IndZalAnf)
			' A zero record number skips to the next index; the loop still runs through all 1000
			' entries.
			If HZalSatzNr = 0 Then
				GoTo AAA80
			End If
			
			Call SubZal6Open()
			Call SubZal6GetH()
			' Each record's file is closed before the next one is read; on an error the handler
			' closes all files.
			FileClose(DNr6Zal)
			
			'UPGRADE_PENDING: Die Standardeigenschaft des Objekt TVKtoVer() kann geändert werden. '"000428BE-35E5-48EC-8A33-3F236FFD6A4B"'
			HVKtoVer = TVKtoVer(HZalVKtoNr)
			' Only bookings whose account maps to one of these keys are listed and added to the
			' end balance.
			If HVKtoVer = 43 Or HVKtoVer = 44 Or HVKtoVer = 52 Then
				'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft HNumI ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
				HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
				LVItemRueck2 = ListViewRueck2.Items.Add(FunNumDru60(HNumI))
				LVItemRueck2.SubItems.Add(HZalDat)
				LVItemRueck2.SubItems.Add(Trim(HZalText1) & Space(2) & Trim(HZalText2) & Space(1) & Trim(HZalText3))
				'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft HNumD ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
				HNumD = HZalAus
				LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
				HAbr4RueckEnd2 = HAbr4RueckEnd2 + HZalAus
				For Z4 = 4 To 8
					LVItemRueck2.SubItems.Add("")
				Next Z4
			End If
AAA80: 
		Next IndZalAnf
		
		LVItemRueck2 = ListViewRueck2.Items.Add(HSORTBisDatumRueck1234String)
		LVItemRueck2.BackColor = Color.Gainsboro
		LVItemRueck2.ForeColor = Color.Black
		LVItemRueck2.SubItems.Add(HAbrBisDatumString)
		LVItemRueck2.SubItems.Add("Endstand ")
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft HNumD ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
		HNumD = HAbr4RueckEnd2
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		For Z4 = 4 To 8
			LVItemRueck2.SubItems.Add("")
		Next Z4
		
		LVItemRueck2 = ListViewRueck2.Items.Add(HSORTBisDatumRueck1234String)
		' Columns.Count - 1 blanks after column 0 give an empty separator row.
		For Z4 = 1 To ListViewRueck2.Columns.Count - 1
			LVItemRueck2.SubItems.Add("")
		Next Z4
		
		'Zinsgutschriften und Einbehalte
350:	LVItemRueck2 = ListViewRueck2.Items.Add(HSORTBisDatumRueck1234String)
		LVItemRueck2.BackColor = Color.Gainsboro
		LVItemRueck2.ForeColor = Color.Black
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("Ihre Anteile")
		LVItemRueck2.SubItems.Add("Summe EUR")
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("Ihr Anteil EUR")
		LVItemRueck2.SubItems.Add("")
		If HEhtEGewerbeVStJN = True Then
			LVItemRueck2.SubItems.Add("Vorst. EUR")
		Else
			LVItemRueck2.SubItems.Add("")
		End If
		
		' Hausbesitzer
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft HVKto_Ver ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
360:	HVKtoVer = CShort(HRueckAuft2)
		' A zero key falls back to 10 only for these shares; the contribution above uses
		' HRueckAuft2 unchanged.
		If HVKtoVer = 0 Then
			HVKtoVer = 10
		End If
		SubAbr4Aufteilung()
		HFRe1 = HSuRueckEnt2 * -1
		HFRe3 = HWohAbrTT
		Call SubAbr4BetrAnteilEht()
		HWAntRe = HFRe4
		' HWAntReVSt is only refreshed for commercial units and only printed under the same
		' condition.
		If HEhtEGewerbeVStJN = True Then
			HFRe1 = HSuRueckEnt2Vst
			Call SubAbr4BetrAnteilEht()
			HWAntReVSt = HFRe4
		End If
		
		LVItemRueck2 = ListViewRueck2.Items.Add(HSORTBisDatumRueck1234String)
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("Entnahme aus Rücklage")
		LVItemRueck2.BackColor = Color.LightGray
		'UPGRADE_WARNING: Der Datentyp der nicht unterstützten Eigenschaft HNumD ist unbestimmt. '"8933A3C0-D124-4B6F-ADAD-AB146AACC33A"'
		HNumD = HSuRueckEnt2
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("")
		HNumD = HWAntRe
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		LVItemRueck2.SubItems.Add("")
		If HEhtEGewerbeVStJN = True Then
			HNumD = HWAntReVSt
			LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		Else
			LVItemRueck2.SubItems.Add("")
		End If
		
		LVItemRueck2 = ListViewRueck2.Items.Add(HSORTBisDatumRueck1234String)
		For Z4 = 1 To ListViewRueck2.Columns.Count - 1
			LVItemRueck2.SubItems.Add("")
		Next Z4
		
380:	Call SubAbr4Aufteilung()
		' Gross interest is rebuilt from interest plus both taxes, e.g. 73.63 + 25.00 + 1.37 =
		' 100.00.
		HFRe1 = HSuZiErtr2 + HSuKESt2 + HSuSoli2
		HFRe3 = HWohAbrTT
		Call SubAbr4BetrAnteilEht()
		LVItemRueck2 = ListViewRueck2.Items.Add(HSORTBisDatumRueck1234String)
		LVItemRueck2.BackColor = Color.WhiteSmoke
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("Zinserträge brutto")
		HNumD = HFRe1
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("")
		HNumD = HFRe4
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("")
		
		Call SubAbr4Aufteilung()
		HFRe1 = HSuKESt2
		HFRe3 = HWohAbrTT
		Call SubAbr4BetrAnteilEht()
		LVItemRueck2 = ListViewRueck2.Items.Add(HSORTBisDatumRueck1234String)
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("abzgl. Kapitalertragsteuer")
		HNumD = HFRe1
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("")
		HNumD = HFRe4
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("")
		
400:	Call SubAbr4Aufteilung()
		HFRe1 = HSuSoli2
		HFRe3 = HWohAbrTT
		Call SubAbr4BetrAnteilEht()
		LVItemRueck2 = ListViewRueck2.Items.Add(HSORTBisDatumRueck1234String)
		LVItemRueck2.BackColor = Color.LightGray
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("abzgl. Solidaritätszuschlag")
		HNumD = HFRe1
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("")
		HNumD = HFRe4
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("")
		
		LVItemRueck2 = ListViewRueck2.Items.Add(HSORTBisDatumRueck1234String)
		For Z4 = 1 To ListViewRueck2.Columns.Count - 1
			LVItemRueck2.SubItems.Add("")
		Next Z4
		
		Call SubAbr4Aufteilung()
		HFRe1 = HSuSoErtr2
		HFRe3 = HWohAbrTT
		Call SubAbr4BetrAnteilEht()
		LVItemRueck2 = ListViewRueck2.Items.Add(HSORTBisDatumRueck1234String)
		LVItemRueck2.BackColor = Color.Gainsboro
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("sonstige Erträge")
		HNumD = HFRe1
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("")
		HNumD = HFRe4
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("")
		
		LVItemRueck2 = ListViewRueck2.Items.Add(HSORTBisDatumRueck1234String)
		For Z4 = 1 To ListViewRueck2.Columns.Count - 1
			LVItemRueck2.SubItems.Add("")
		Next Z4
		
		Call SubAbr4Aufteilung()
		' The withdrawal is negated before subtracting, so a stored -2,000 lowers the balance by
		' 2,000.
		Hilf1 = HObjRueckAnf2 + HEinzRueckSu2VorJ + HEinzRueckSu2AbrJ - (HSuRueckEnt2 * -1) + HSuZiErtr2 + HSuSoErtr2
		HFRe1 = Hilf1
		HFRe3 = HWohAbrTT
		Call SubAbr4BetrAnteilEht()
		LVItemRueck2 = ListViewRueck2.Items.Add(HSORTBisDatumRueck1234String)
		LVItemRueck2.BackColor = Color.Gainsboro
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("Endstand ")
		HNumD = HFRe1
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("")
		HNumD = HFRe4
		LVItemRueck2.SubItems.Add(FunNumDru72(HNumD))
		LVItemRueck2.SubItems.Add("")
		LVItemRueck2.SubItems.Add("")
		
		HSortSpalte = 0
		' Setting the sorter sorts at once by column 0, the keys written through Items.Add.
		ListViewRueck2.ListViewItemSorter = New CompareByColumnA

		Exit Sub
SubAbr4Rueck2_Error: 
		' Erl gives the last numeric label passed, not the exact failing line, which is why steps
		' carry labels.
		HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4Rueck2! " & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
		Call SubFehlermeldung()
		
		' FileClose without arguments closes every open file before End stops the application.
		FileClose()
		End
		
	End Sub
End Class
