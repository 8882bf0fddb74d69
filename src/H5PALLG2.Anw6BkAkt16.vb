' Loads and saves the first record of a numbered random-access file, totals payment records into
' six running sums with their earliest and latest dates, picks bank details and a preferred bank
' index, and builds the address lines for printing. All routines share their inputs and results
' through module-level variables rather than parameters. SubAnw6Open must run first, because
' SubAnw6GetH and SubAnw6PutH read and write through the file number it stores in DNr6Anw. Every
' routine handles an exception the same way: it sets an error text, calls SubFehlermeldung, closes
' every open file and ends the program.
Option Strict Off
Option Explicit On
Partial Module H5PALLG2
	
	
	Public Sub SubAnw6GetH()
		
80:		Try
			
			' Only record 1 is read, so this file is used as a single settings record, and its
			' fields are copied into the H variables.
			FileGet(DNr6Anw, H6DAnwSatz, 1)
			
			HAnwSKZ = H6DAnwSatz.AnwSKZ
			HAnwName1 = H6DAnwSatz.AnwName1
			HAnwName2 = H6DAnwSatz.AnwName2
			HAnwPLZ = H6DAnwSatz.AnwPLZ
			HAnwOrt = H6DAnwSatz.AnwOrt
			HAnwStr = H6DAnwSatz.AnwStr
			HAnwTel = H6DAnwSatz.AnwTel
			HAnwWEGBez = H6DAnwSatz.AnwWEGBez
			HAnwBkNk = H6DAnwSatz.AnwBkNk
			HAnwEMail = H6DAnwSatz.AnwEMail
			HAnwDruBriefbogen = H6DAnwSatz.AnwDruBriefbogen
			HAnwDruZeitJN = H6DAnwSatz.AnwDruZeitJN
			HAnwName3 = H6DAnwSatz.AnwName3
			HAnwName4 = H6DAnwSatz.AnwName4
			HAnwFrei1 = H6DAnwSatz.AnwFrei1
			
			' Only the first character of HAnwBkNk decides the labels: "B" selects the three
			' Betriebskosten variants (short, two-letter and full), and any other value selects
			' the Nebenkosten variants.
			Select Case Left(HAnwBkNk, 1)
				Case "B"
					HTextBkOderNk7St = "Betr.K."
					HTextBkOderNk2St = "BK"
					HTextBkOderNkVoll = "Betriebskosten"
				Case Else
					HTextBkOderNk7St = "Nebenk."
					HTextBkOderNk2St = "NK"
					HTextBkOderNkVoll = "Nebenkosten"
			End Select
			
		Catch ex As Exception
			' FileClose without arguments closes every file opened with FileOpen, and End then
			' stops the whole program, so a failure here never returns to the caller.
			HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubAnw6GetH !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
		
	End Sub
	
	Public Sub SubAnw6Open()
		
100:	Try
			
			' Accepts only numbers 1 to 99; any other value shows a message and returns without
			' opening a file or changing DNr6Anw.
			If H6AnwNr < 1 Or H6AnwNr > 99 Then
				MsgBox("Fehler im Feld H6AnwNr in der Vorgabe zur Routine SubAnw6Open !")
				Exit Sub
			End If
			
			HDatei1 = H6AnwNr
			' HDatei36 is module-level, and SubBkAkt16Teil1 also builds a file path from it.
			HDatei36 = FunDatei6Name(HDatei1)
			DNr6Anw = FreeFile()
			
			' The extension is characters 4 to 6 of HDatei36, and Random mode with H6AnwSatzLen
			' lets record numbers map to fixed byte offsets.
			FileOpen(DNr6Anw, Haus6DatenLw & "H6DANW." & Mid(HDatei36, 4, 3), OpenMode.Random, OpenAccess.ReadWrite, , H6AnwSatzLen)
			
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubAnw6Open !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
		
	End Sub
	
	Public Sub SubAnw6PutH()
		
230:	Try
			
			' The type marker is always written as "ANW61", whatever value was read into HAnwSKZ.
			H6DAnwSatz.AnwSKZ = "ANW61"
			H6DAnwSatz.AnwName1 = HAnwName1
			H6DAnwSatz.AnwName2 = HAnwName2
			H6DAnwSatz.AnwStr = HAnwStr
			H6DAnwSatz.AnwPLZ = HAnwPLZ
			H6DAnwSatz.AnwOrt = HAnwOrt
			H6DAnwSatz.AnwTel = HAnwTel
			H6DAnwSatz.AnwWEGBez = HAnwWEGBez
			H6DAnwSatz.AnwBkNk = HAnwBkNk
			H6DAnwSatz.AnwEMail = HAnwEMail
			H6DAnwSatz.AnwDruBriefbogen = HAnwDruBriefbogen
			H6DAnwSatz.AnwDruZeitJN = HAnwDruZeitJN
			H6DAnwSatz.AnwName3 = HAnwName3
			H6DAnwSatz.AnwName4 = HAnwName4
			H6DAnwSatz.AnwFrei1 = HAnwFrei1
			
			' Overwrites record 1, the same record SubAnw6GetH reads.
			FilePut(DNr6Anw, H6DAnwSatz, 1)
			
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubAnw6PutH !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
		
	End Sub
	
	Public Sub SubBkAkt16Teil1()
		
40:		Try
			
			' Ten-space strings stay in place for any bank slot that receives no matching payment.
			HBkVonDatumZahl1String = Space(10)
			HBkVonDatumZahl2String = Space(10)
			HBkVonDatumZahl3String = Space(10)
			HBkVonDatumZahl4String = Space(10)
			HBkVonDatumZahl5String = Space(10)
			HBkVonDatumZahl6String = Space(10)
			Dim WZSumme As Decimal
			' Sentinel dates: the earliest date starts late and the latest date starts early, so
			' the first payment in a slot replaces both.
			Dim Zalvondatum1 As Date = CDate("31.12.2100")
			Dim Zalvondatum2 As Date = Zalvondatum1
			Dim Zalvondatum3 As Date = Zalvondatum1
			Dim Zalvondatum4 As Date = Zalvondatum1
			Dim Zalvondatum5 As Date = Zalvondatum1
			Dim Zalvondatum6 As Date = Zalvondatum1
			HBkBisDatumZahl1String = Space(10)
			HBkBisDatumZahl2String = Space(10)
			HBkBisDatumZahl3String = Space(10)
			HBkBisDatumZahl4String = Space(10)
			HBkBisDatumZahl5String = Space(10)
			HBkBisDatumZahl6String = Space(10)
			Dim Zalbisdatum1 As Date = CDate("01.01.1901")
			Dim Zalbisdatum2 As Date = Zalbisdatum1
			Dim Zalbisdatum3 As Date = Zalbisdatum1
			Dim Zalbisdatum4 As Date = Zalbisdatum1
			Dim Zalbisdatum5 As Date = Zalbisdatum1
			Dim Zalbisdatum6 As Date = Zalbisdatum1
			
			
			' Each total starts from its HObjBkAnf value, so every result is the opening amount
			' plus the summed payments.
			HBkAkt1 = HObjBkAnf1
			
			HBkAkt2 = HObjBkAnf2
			
			HBkAkt3 = HObjBkAnf3
			
			HBkAkt4 = HObjBkAnf4
			
			HBkAkt5 = HObjBkAnf5
			
			HBkAkt6 = HObjBkAnf6
			
			SubZal6Open()
			
			' Record count is file length divided by record length, and Int drops a trailing
			' partial record; for example, 2050 bytes with 200-byte records gives 10.
			IndZalEnd = Int(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen)
			FileClose(DNr6Zal)
			
			For IndZalAnf = 1 To IndZalEnd
				
				HZalSatzNr = IndZalAnf
				
				' The file is opened and closed again for every record, with the record number
				' placed in HZalSatzNr before the read.
				SubZal6Open()
				
				SubZal6GetH()
				
				FileClose(DNr6Zal)
				
				
				' Only records marked ZAL61 or ZAL62 are counted; all others are skipped.
				If HZalSKZ = "ZAL61" Or HZalSKZ = "ZAL62" Then
					
					HZalDatumDate = HZalDat
					' All thirteen amount fields are added with the same sign into one sum per
					' record.
					WZSumme = HZalAus + HZalENK + HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4 + HZalEHz + HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz + HZalAusl + HZalKaut
					
					' HZalBk chooses the slot, and values outside 1 to 6 add nothing. Because the
					' comparisons are strict, a tie keeps the text of the first record seen; for
					' example, payments dated 05.03 and 05.03 leave the first one's HZalDat
					' stored.
					Select Case HZalBk
						Case 1
							HBkAkt1 = HBkAkt1 + WZSumme
							If HZalDatumDate < Zalvondatum1 Then
								HBkVonDatumZahl1String = HZalDat
								Zalvondatum1 = HZalDatumDate
							End If
							If HZalDatumDate > Zalbisdatum1 Then
								HBkBisDatumZahl1String = HZalDat
								Zalbisdatum1 = HZalDatumDate
							End If
						Case 2
							HBkAkt2 = HBkAkt2 + WZSumme
							If HZalDatumDate < Zalvondatum2 Then
								HBkVonDatumZahl2String = HZalDat
								Zalvondatum2 = HZalDatumDate
							End If
							If HZalDatumDate > Zalbisdatum2 Then
								HBkBisDatumZahl2String = HZalDat
								Zalbisdatum2 = HZalDatumDate
							End If
						Case 3
							HBkAkt3 = HBkAkt3 + WZSumme
							If HZalDatumDate < Zalvondatum3 Then
								HBkVonDatumZahl3String = HZalDat
								Zalvondatum3 = HZalDatumDate
							End If
							If HZalDatumDate > Zalbisdatum3 Then
								HBkBisDatumZahl3String = HZalDat
								Zalbisdatum3 = HZalDatumDate
							End If
						Case 4
							HBkAkt4 = HBkAkt4 + WZSumme
							If HZalDatumDate < Zalvondatum4 Then
								HBkVonDatumZahl4String = HZalDat
								Zalvondatum4 = HZalDatumDate
							End If
							If HZalDatumDate > Zalbisdatum4 Then
								HBkBisDatumZahl4String = HZalDat
								Zalbisdatum4 = HZalDatumDate
							End If
						Case 5
							HBkAkt5 = HBkAkt5 + WZSumme
							If HZalDatumDate < Zalvondatum5 Then
								HBkVonDatumZahl5String = HZalDat
								Zalvondatum5 = HZalDatumDate
							End If
							If HZalDatumDate > Zalbisdatum5 Then
								HBkBisDatumZahl5String = HZalDat
								Zalbisdatum5 = HZalDatumDate
							End If
						Case 6
							HBkAkt6 = HBkAkt6 + WZSumme
							If HZalDatumDate < Zalvondatum6 Then
								HBkVonDatumZahl6String = HZalDat
								Zalvondatum6 = HZalDatumDate
							End If
							If HZalDatumDate > Zalbisdatum6 Then
								HBkBisDatumZahl6String = HZalDat
								Zalbisdatum6 = HZalDatumDate
							End If
					End Select
					
				End If
				
			Next
			
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubBkAkt16Teil1 !" & vbCrLf & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
		
	End Sub
	
	Public Sub SubBkAkt16Teil4()
		
100:	Try
			
			' HBK values outside 1 to 6 clear all four bank fields to Nothing.
			Select Case HBK
				Case 1 'Objektbankdaten 1
					HGewBkBez = Trim(HObjBkBez1)
					HGewBkKtoInh = Trim(HObjBkKtoInh1)
					HGewBkIBAN = Trim(HObjBkIBAN1)
					HGewBkBIC = Trim(HObjBkBIC1)
				Case 2 'Objektbankdaten 2
					HGewBkBez = Trim(HObjBkBez2)
					HGewBkKtoInh = Trim(HObjBkKtoInh2)
					HGewBkIBAN = Trim(HObjBkIBAN2)
					HGewBkBIC = Trim(HObjBkBIC2)
				Case 3 'Objektbankdaten 3
					HGewBkBez = Trim(HObjBkBez3)
					HGewBkKtoInh = Trim(HObjBkKtoInh3)
					HGewBkIBAN = Trim(HObjBkIBAN3)
					HGewBkBIC = Trim(HObjBkBIC3)
				Case 4 'Objektbankdaten 4
					HGewBkBez = Trim(HObjBkBez4)
					HGewBkKtoInh = Trim(HObjBkKtoInh4)
					HGewBkIBAN = Trim(HObjBkIBAN4)
					HGewBkBIC = Trim(HObjBkBIC4)
				Case 5 'Objektbankdaten 5
					HGewBkBez = Trim(HObjBkBez5)
					HGewBkKtoInh = Trim(HObjBkKtoInh5)
					HGewBkIBAN = Trim(HObjBkIBAN5)
					HGewBkBIC = Trim(HObjBkBIC5)
				Case 6 'Objektbankdaten 6
					HGewBkBez = Trim(HObjBkBez6)
					HGewBkKtoInh = Trim(HObjBkKtoInh6)
					HGewBkIBAN = Trim(HObjBkIBAN6)
					HGewBkBIC = Trim(HObjBkBIC6)
				Case Else
					HGewBkBez = Nothing
					HGewBkKtoInh = Nothing
					HGewBkIBAN = Nothing
					HGewBkBIC = Nothing
			End Select
			
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubBkAkt16Teil4 !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
		
	End Sub
	
	Public Sub SubBkBevBank16()
		
80:		Try
			
			'BevBank
			'=======
			HBkBevBank16 = 0
			' Checks run from 1 to 6, so the last true flag wins; with flags 2 and 5 set, the
			' result is 5.
			If HObjBevBank1JN = True Then
				HBkBevBank16 = 1
			End If
			If HObjBevBank2JN = True Then
				HBkBevBank16 = 2
			End If
			If HObjBevBank3JN = True Then
				HBkBevBank16 = 3
			End If
			If HObjBevBank4JN = True Then
				HBkBevBank16 = 4
			End If
			If HObjBevBank5JN = True Then
				HBkBevBank16 = 5
			End If
			If HObjBevBank6JN = True Then
				HBkBevBank16 = 6
			End If
			' If no flag is set, the value stays 0 and falls back to bank 1.
			If HBkBevBank16 < 1 Or HBkBevBank16 > 6 Then
				HBkBevBank16 = 1
			End If
			
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubBevBank16 !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
		
	End Sub
	
	Public Sub SubDruAnschriftWohBilden()
		
200:	Try
			
			'Empfänger
			HDruAnschriftLi1 = HEhtName1
			HDruAnschriftLi1 = Trim(HDruAnschriftLi1)
			HDruAnschriftLi2 = HEhtName2
			HDruAnschriftLi2 = Trim(HDruAnschriftLi2)
			HDruAnschriftLi3 = HEhtStr
			HDruAnschriftLi3 = Trim(HDruAnschriftLi3)
			
			HZwAlphaFeld = Trim(HEhtLand)
			' When FunAlphaFeldPruefen accepts the trimmed country, it is prefixed, giving "Land -
			' PLZ Ort"; otherwise only the postcode and town are used.
			If FunAlphaFeldPruefen(HZwAlphaFeld) Then
				HDruAnschriftLi4 = Trim(HEhtLand) & " - " & HEhtPLZ & Space(1) & HEhtOrt
			Else
				HDruAnschriftLi4 = HEhtPLZ & Space(1) & HEhtOrt
			End If
			HDruAnschriftLi4 = Trim(HDruAnschriftLi4)
			
			'Objekt
			HDruAnschriftObjNrRe1 = "Haus Nr. " & H6ObjNr
			HDruAnschriftObjStrRe2 = HObjStr
			HDruAnschriftObjStrRe2 = Trim(HDruAnschriftObjStrRe2)
			HDruAnschriftObjPLZOrtRe3 = HObjPLZ & Space(1) & HObjOrt
			HDruAnschriftObjPLZOrtRe3 = Trim(HDruAnschriftObjPLZOrtRe3)
			' The labels are padded to eight characters, but the trim that follows removes the
			' padding before the number is appended.
			Select Case HEhtArt
				Case 0
					HDruAnschriftEhtNr12LageRe4 = "Wohnung "
				Case 1
					HDruAnschriftEhtNr12LageRe4 = "Garage  "
				Case 2
					HDruAnschriftEhtNr12LageRe4 = "Stellpl."
				Case 3
					HDruAnschriftEhtNr12LageRe4 = "Gewerbe "
				Case Else
					HDruAnschriftEhtNr12LageRe4 = "Einheit"
			End Select
			HDruAnschriftEhtNr12LageRe4 = Trim(HDruAnschriftEhtNr12LageRe4)
			' For example, a garage with numbers 3 and 2 on floor EG becomes "Garage Nr. 3/2 EG".
			HDruAnschriftEhtNr12LageRe4 = HDruAnschriftEhtNr12LageRe4 & " Nr. " & HEhtNr1 & "/" & HEhtNr2 & Space(1) & HEhtLage
			HDruAnschriftEhtNr12LageRe4 = Trim(HDruAnschriftEhtNr12LageRe4)
			' These two lines are not trimmed, so any padding in HObjAbrTT, HWAbrVon or HWAbrBis
			' reaches the output.
			HDruAnschriftGesTageRe5 = "Gesamtabrechnungstage:" & HObjAbrTT
			HDruAnschriftIhrZeitrRe6 = "Ihr Zeitraum " & HWAbrVon & " - " & HWAbrBis
			
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubDruAnschriftWohBilden !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlermeldung()
			FileClose()
			End
		End Try
		
	End Sub
End Module
