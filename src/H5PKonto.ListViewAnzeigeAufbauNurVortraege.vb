' Fills ListViewAnzeige with carried-forward amounts and the matching payments for one unit, as
' the owner variant when HEhtEM is "E" or the tenant variant when it is "M". Each variant first
' adds up to two summary rows built from the unit's HEhtEV… or HEhtMV… fields. It then searches
' TWohZalSatzNr for the unit identified by HEhtNr1/HEhtNr2 and reads each listed payment record
' through SubZal6Open/SubZal6GetH. A payment is shown only if it passes the record-type,
' account-type and month-range checks. Every row has the same thirteen sub-items with "|"
' separators, and each shown amount is added to one of HEhtSu1 to HEhtSu4.
Option Strict Off
Option Explicit On

#Region "Imports"

Imports VB = Microsoft.VisualBasic

Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.Compatibility

Imports System.Windows.Forms.ListView
Imports System.Data.SqlClient


Imports System.Web.Mail

#End Region

Partial Friend Class H5PKonto
	Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

	Private Sub SubListViewAnzeigeAufbauNurVortraege()

		'Anzeige Vortragwerte aus Entnahmetransaktion
		'============================================
		Try

			' The sorter is removed before adding rows, so each Items.Add call does not re-sort
			' the list while it is being filled.
			ListViewAnzeige.ListViewItemSorter = Nothing

5:
			'Sub-Entnahme Vortrag Eigentümer
			'-------------------------------
			If HEhtEM = "E" Then

				'Vortrag Rückstellungen
				HEhtERueck1234 = HEhtEVRueck1 + HEhtEVRueck2 + HEhtEVRueck3 + HEhtEVRueck4
				' A summary row appears only when the four reserve carry-forwards do not cancel to
				' zero. For example, 100, -250, 0 and 0 give -150, so a row is added.
				If HEhtERueck1234 <> 0 Then


					'Vortrag in Listview
					HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjlNKAbr))
					' The first column holds the day count from HDate1900 to HObjlNKAbr, formatted
					' by FunNumDru60, rather than the date text. The date text itself goes in the
					' next sub-item.
					LVItemAnzeige = ListViewAnzeige.Items.Add(FunNumDru60(HNumI))
					LVItemAnzeige.SubItems.Add(HObjlNKAbr)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add("Vortrag Rückl.")
					LVItemAnzeige.SubItems.Add("|")
					' A negative sum is shown as its absolute value in the left amount column and
					' added to HEhtSu1. With the sum of -150 above, 150 is shown and HEhtSu1 grows
					' by 150.
					If HEhtERueck1234 < 0 Then
						HNumD = HEhtERueck1234 * (-1)
						LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
						HEhtSu1 = HEhtSu1 + HNumD
						LVItemAnzeige.SubItems.Add(vbNullString)
					End If
					' A positive sum goes in the right amount column and into HEhtSu2. Exactly one
					' of the two branches runs, so the pair always adds two sub-items.
					If HEhtERueck1234 > 0 Then
						LVItemAnzeige.SubItems.Add(vbNullString)
						HNumD = HEhtERueck1234
						LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
						HEhtSu2 = HEhtSu2 + HNumD
					End If
					' The remaining empty columns pad the row to the same thirteen sub-items that
					' payment rows have. This keeps the columns aligned.
					LVItemAnzeige.SubItems.Add("|")
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add("|")
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)

				End If

				'Vortrag Nebenkosten oder Heizungskosten
				'---------------------------------------
10:

				' Service and heating carry-forwards are combined into one row. Its amounts fill
				' the second column pair and feed HEhtSu3 and HEhtSu4 instead of the first two
				' totals.
				If HEhtEVNK + HEhtEVHz <> 0 Then


					'Vortrag in Listview
					HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjlNKAbr))
					LVItemAnzeige = ListViewAnzeige.Items.Add(FunNumDru60(HNumI))
					LVItemAnzeige.SubItems.Add(HObjlNKAbr)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add("Vortrag " + HTextBkOderNk7St)
					LVItemAnzeige.SubItems.Add("|")
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add("|")
					If HEhtEVNK + HEhtEVHz < 0 Then
						HNumD = (HEhtEVNK + HEhtEVHz) * (-1)
						LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
						HEhtSu3 = HEhtSu3 + HNumD
						LVItemAnzeige.SubItems.Add(vbNullString)
					End If
					If HEhtEVNK + HEhtEVHz > 0 Then
						LVItemAnzeige.SubItems.Add(vbNullString)
						HNumD = HEhtEVNK + HEhtEVHz
						LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
						HEhtSu4 = HEhtSu4 + HNumD
					End If
					LVItemAnzeige.SubItems.Add("|")
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)

				End If

				'Sub-Program Aufbau der Zahlungen
				'================================
180:

				'Plausi für Wohnungen durchführen
				'================================
				For IndWoh1 = 1 To 500 Step 1

					' Index 1001 and 1002 of each row in TWohZalSatzNr hold the unit's two key
					' numbers. Slots 1 to 1000 hold payment record numbers. Only the row matching
					' both HEhtNr1 and HEhtNr2 is scanned.
					If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And _
					   TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then

						'Plausi für Zahlungen durchführen
						'================================
						For IndZal = 1 To 1000 Step 1

200:
							' A zero slot means no record is stored there, so it is skipped
							' without reading the file.
							If TWohZalSatzNr(IndWoh1, IndZal) <> 0 Then

210:
								HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)

								'Zahlung gelesen
								SubZal6Open()
								' SubZal6GetH reads the record at HZalSatzNr into the HZal…
								' fields. The file is closed right after each read, so every
								' payment opens it again.
								SubZal6GetH()
								FileClose(DNr6Zal)

								'prüfen ob vorhanden und ob angezeigt werden soll
								'================================================
								If HZalSKZ = "ZAL62" Then
									' The payment is shown only if its record type is ZAL62 and
									' the account type looked up in TVKtoVer for its account
									' number is 31.
									HVKtoVer = TVKtoVer(HZalVKtoNr)
									If HVKtoVer = 31 Then
										HZalAbMoDate = CDate(HZalAbMo)
										' The billing month must lie between HEingabeAbMoVonDate
										' and HEingabeAbMoBisDate, both ends included. Continue
										' For moves straight to the next payment slot.
										If HZalAbMoDate < HEingabeAbMoVonDate Then
											Continue For
										End If
										If HZalAbMoDate > HEingabeAbMoBisDate Then
											Continue For
										End If
										'I.O -> Anzeigen

										'Vortrag: Ausgabe in Listview
										'============================
220:
										' Payment rows use the same day-count key as the summary
										' rows, based on the payment date, and are followed by the
										' billing month and first text line.
										HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
										HZwZalDatSortAuf = FunNumDru60(HNumI)
										LVItemAnzeige = ListViewAnzeige.Items.Add(HZwZalDatSortAuf)
										LVItemAnzeige.SubItems.Add(HZalDat)
										LVItemAnzeige.SubItems.Add(HZalAbMo)
										LVItemAnzeige.SubItems.Add(HZalText1)
										LVItemAnzeige.SubItems.Add("|")

										HEhtERueck1234 = HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4
										' A zero reserve total still adds two empty sub-items, so
										' the later columns stay in place.
										If HEhtERueck1234 = 0 Then

											LVItemAnzeige.SubItems.Add(vbNullString)
											LVItemAnzeige.SubItems.Add(vbNullString)

										Else

											If HEhtERueck1234 < 0 Then

												HNumD = HEhtERueck1234 * (-1)
												LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
												HEhtSu1 = HEhtSu1 + HNumD
												LVItemAnzeige.SubItems.Add(vbNullString)

											End If
											If HEhtERueck1234 > 0 Then

												LVItemAnzeige.SubItems.Add(vbNullString)
												HNumD = HEhtERueck1234
												LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
												HEhtSu2 = HEhtSu2 + HNumD

											End If

										End If


										' The separator after each column pair is added in every
										' case. This keeps the IBAN, account number and record
										' number in fixed columns.
										LVItemAnzeige.SubItems.Add("|")


										' The service-plus-heating amount follows the same sign
										' rule: negative goes left into HEhtSu3, and positive goes
										' right into HEhtSu4.
										If HZalENK + HZalEHz = 0 Then

											LVItemAnzeige.SubItems.Add(vbNullString)
											LVItemAnzeige.SubItems.Add(vbNullString)

										Else

250:
											If HZalENK + HZalEHz < 0 Then

												HNumD = (HZalENK + HZalEHz) * (-1)
												LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
												HEhtSu3 = HEhtSu3 + HNumD
												LVItemAnzeige.SubItems.Add(vbNullString)

											End If

260:
											If HZalENK + HZalEHz > 0 Then

												LVItemAnzeige.SubItems.Add(vbNullString)
												HNumD = HZalENK + HZalEHz
												LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
												HEhtSu4 = HEhtSu4 + HNumD

											End If

										End If

										LVItemAnzeige.SubItems.Add("|")

										'Kontoinhaber anzeigen
										'=====================
										HBK = HZalBk
										' SubBkAkt16Teil4 is given the payment's bank key through
										' HBK and fills HGewBkIBAN, which becomes the holder
										' column.
										SubBkAkt16Teil4()
										LVItemAnzeige.SubItems.Add(HGewBkIBAN)

										' Account numbers of zero or less are shown as an empty
										' column rather than formatted by FunAnz3N.
										If HZalVKtoNr > 0 Then
											HFunAnz1 = HZalVKtoNr
											LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
										Else
											LVItemAnzeige.SubItems.Add(vbNullString)
										End If

330:
										' The record number is stored as the last column, so the
										' row can be traced back to its payment record.
										LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)

										HZwAlphaFeld = HZalText2
										If FunAlphaFeldPruefen(HZwAlphaFeld) Then
											HZalText2oder3 = HZalText2
											SubListViewAnzeigeAufbauText23()
										End If

										HZwAlphaFeld = HZalText3
										If FunAlphaFeldPruefen(HZwAlphaFeld) Then
											HZalText2oder3 = HZalText3
											SubListViewAnzeigeAufbauText23()
										End If

									End If
								End If

							End If

						Next

					End If

				Next

			End If


			'Sub-Entnahme Vortrag Mieter
			'----------------------------
500:
			' The tenant branch mirrors the owner branch. Here the first column pair carries rent,
			' from HEhtMVKGSMiete and the MK plus MGS rent fields, and the second pair carries
			' service and heating costs.
			If HEhtEM = "M" Then

				'Vortrag Miete
				'-------------
				If HEhtMVKGSMiete <> 0 Then

					'Vortrag in Listview
					HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjlNKAbr))
					LVItemAnzeige = ListViewAnzeige.Items.Add(FunNumDru60(HNumI))
					LVItemAnzeige.SubItems.Add(HObjlNKAbr)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add("Vortrag Miete")
					LVItemAnzeige.SubItems.Add("|")
					' Rent shown in the left column is the negated negative carry-forward. For
					' example, -80 shows as 80 and adds 80 to HEhtSu1.
					If HEhtMVKGSMiete < 0 Then
						HNumD = HEhtMVKGSMiete * (-1)
						LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
						HEhtSu1 = HEhtSu1 + HNumD
						LVItemAnzeige.SubItems.Add(vbNullString)
					End If
					If HEhtMVKGSMiete > 0 Then
						LVItemAnzeige.SubItems.Add(vbNullString)
						HNumD = HEhtMVKGSMiete
						LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
						HEhtSu2 = HEhtSu2 + HNumD
					End If
					LVItemAnzeige.SubItems.Add("|")
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add("|")
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)

				End If

				'Vortrag Nebenkosten oder Heizungskosten
				'---------------------------------------
				If HEhtMVNK + HEhtMVHz <> 0 Then

					'Vortrag in Listview
					HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjlNKAbr))
					LVItemAnzeige = ListViewAnzeige.Items.Add(FunNumDru60(HNumI))
					LVItemAnzeige.SubItems.Add(HObjlNKAbr)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add("Vortrag " + HTextBkOderNk7St)
					LVItemAnzeige.SubItems.Add("|")
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add("|")
					If HEhtMVNK + HEhtMVHz < 0 Then
						HNumD = (HEhtMVNK + HEhtMVHz) * (-1)
						LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
						HEhtSu3 = HEhtSu3 + HNumD
						LVItemAnzeige.SubItems.Add(vbNullString)
					End If
					If HEhtMVNK + HEhtMVHz > 0 Then
						LVItemAnzeige.SubItems.Add(vbNullString)
						HNumD = HEhtMVNK + HEhtMVHz
						LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
						HEhtSu4 = HEhtSu4 + HNumD
					End If
					LVItemAnzeige.SubItems.Add("|")
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)
					LVItemAnzeige.SubItems.Add(vbNullString)

				End If

				'Sub-Program Aufbau der Zahlungen
				'================================
580:

				'Plausi für Wohnungen durchführen
				'================================
596:
				' The unit search and the per-payment filters match the owner branch. Only the
				' amount fields read from each record differ.
				For IndWoh1 = 1 To 500 Step 1

597:
					If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And _
					   TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then

						'Plausi für Zahlungen durchführen
						'================================
598:
						For IndZal = 1 To 1000 Step 1

600:
							If TWohZalSatzNr(IndWoh1, IndZal) <> 0 Then

610:
								HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)

								'Zahlung gelesen
								SubZal6Open()
								SubZal6GetH()
								FileClose(DNr6Zal)

								'prüfen ob vorhanden und ob angezeigt werden soll
								'================================================
								If HZalSKZ = "ZAL62" Then
									HVKtoVer = TVKtoVer(HZalVKtoNr)
									If HVKtoVer = 31 Then
										HZalAbMoDate = CDate(HZalAbMo)
										If HZalAbMoDate < HEingabeAbMoVonDate Then
											Continue For
										End If
										If HZalAbMoDate > HEingabeAbMoBisDate Then
											Continue For
										End If
										'I.O -> Anzeigen

										'Vortrag: Ausgabe in Listview
										'============================
620:
										HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
										HZwZalDatSortAuf = FunNumDru60(HNumI)
										LVItemAnzeige = ListViewAnzeige.Items.Add(HZwZalDatSortAuf)
										LVItemAnzeige.SubItems.Add(HZalDat)
										LVItemAnzeige.SubItems.Add(HZalAbMo)
										LVItemAnzeige.SubItems.Add(HZalText1)
										LVItemAnzeige.SubItems.Add("|")

										'Miete
										'------
										If HZalMKMiete + HZalMGSMiete = 0 Then

											LVItemAnzeige.SubItems.Add(vbNullString)
											LVItemAnzeige.SubItems.Add(vbNullString)

										Else

650:
											' Rent from a payment is the sum of its two rent
											' parts. For example, 300 and -300 give zero and two
											' empty columns, while 300 and 50 give 350 in the
											' right column.
											If HZalMKMiete + HZalMGSMiete < 0 Then
												HNumD = (HZalMKMiete + HZalMGSMiete) * (-1)
												LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
												HEhtSu1 = HEhtSu1 + HNumD
												LVItemAnzeige.SubItems.Add(vbNullString)
											End If

660:
											If HZalMKMiete + HZalMGSMiete > 0 Then
												LVItemAnzeige.SubItems.Add(vbNullString)
												HNumD = HZalMKMiete + HZalMGSMiete
												LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
												HEhtSu2 = HEhtSu2 + HNumD
											End If

										End If

										LVItemAnzeige.SubItems.Add("|")

										'NK/HZG
										'------
670:
										' The tenant's service and heating amounts feed HEhtSu3
										' and HEhtSu4, like the owner's combined service and
										' heating values.
										If HZalMNK + HZalMHz = 0 Then

											LVItemAnzeige.SubItems.Add(vbNullString)
											LVItemAnzeige.SubItems.Add(vbNullString)

										Else

											If HZalMNK + HZalMHz < 0 Then
												HNumD = (HZalMNK + HZalMHz) * (-1)
												LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
												HEhtSu3 = HEhtSu3 + HNumD
												LVItemAnzeige.SubItems.Add(vbNullString)
											End If
											If HZalMNK + HZalMHz > 0 Then
												LVItemAnzeige.SubItems.Add(vbNullString)
												HNumD = HZalMNK + HZalMHz
												LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
												HEhtSu4 = HEhtSu4 + HNumD
											End If

										End If

										LVItemAnzeige.SubItems.Add("|")

										'Kontoinhaber anzeigen
										'=====================
										HBK = HZalBk
										' The holder lookup and trailing columns are the same as
										' in the owner branch, so both variants produce rows of
										' equal width.
										SubBkAkt16Teil4()
										LVItemAnzeige.SubItems.Add(HGewBkIBAN)

700:
										If HZalVKtoNr > 0 Then
											HFunAnz1 = HZalVKtoNr
											LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
										Else
											LVItemAnzeige.SubItems.Add(vbNullString)
										End If

										LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)

										HZwAlphaFeld = HZalText2
										If FunAlphaFeldPruefen(HZwAlphaFeld) Then
											HZalText2oder3 = HZalText2
											SubListViewAnzeigeAufbauText23()
										End If

										HZwAlphaFeld = HZalText3
										If FunAlphaFeldPruefen(HZwAlphaFeld) Then
											HZalText2oder3 = HZalText3
											SubListViewAnzeigeAufbauText23()
										End If

									End If
								End If

							End If

						Next

					End If

				Next

			End If

		Catch ex As Exception

			' Err.Erl reports the last numeric label passed before the error, such as 210 or 620.
			' This narrows down where in the method it failed.
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbauNurVortraege !" & vbCrLf & "Fehler Zeile = " & CStr(Err.Erl)
			' After the message is shown, all open files are closed and End stops the whole
			' application. Nothing is returned to the caller.
			SubFehlermeldung()

			'Beim letzten Fehler hier herausspringen
			FileClose()
			End

		End Try

	End Sub
End Class
