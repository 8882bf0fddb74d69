' Builds one ListView row of balances for the unit identified by HEhtNr1 and HEhtNr2, using shared
' form-level fields that the caller must set first. For "E" units it sums return and side-cost
' amounts, and for "M" units it sums rent and side-cost plus heating amounts. It starts from the
' unit's carried values and then adds each matching payment record read from file. Negative and
' positive parts go into separate sums, which are netted into two balances. HEhtSuSaldo1 and
' HEhtSuSaldo2 are never reset here, so they accumulate over successive calls.
Option Explicit On

Imports System.Drawing.Drawing2D

Partial Friend Class H5PSaldogO
    Inherits System.Windows.Forms.Form

    Private Sub SubListViewAnzeigeAufbauNurVortraege()
        Try
            ' The four sums hold magnitudes only. Su1 and Su3 collect negative amounts made
            ' positive, and Su2 and Su4 collect positive amounts, so all four start at zero for
            ' each unit.
            HEhtSu1 = 0
            HEhtSu2 = 0
            HEhtSu3 = 0
            HEhtSu4 = 0
10:
            If HEhtEM = "E" Then
                ' The carried values are counted before any payment records, so the unit's
                ' starting position is part of the balance.
                HEhtERueck1234 = HEhtEVRueck1 + HEhtEVRueck2 + HEhtEVRueck3 + HEhtEVRueck4
                If HEhtERueck1234 < 0 Then
                    HNumD = HEhtERueck1234 * -1
                    HEhtSu1 = HEhtSu1 + HNumD
                End If
                If HEhtERueck1234 > 0 Then
                    HNumD = HEhtERueck1234
                    HEhtSu2 = HEhtSu2 + HNumD
                End If
                If HEhtEVNK < 0 Then
                    HNumD = HEhtEVNK * -1
                    HEhtSu3 = HEhtSu4 + HNumD
                End If
                If HEhtEVNK > 0 Then
                    HNumD = HEhtEVNK
                    HEhtSu4 = HEhtSu4 + HNumD
                End If
180:
                ' Columns 1001 and 1002 of each table row hold a unit's two numbers, and columns 1
                ' to 1000 hold its payment record numbers. Every row matching both numbers is
                ' scanned, not just the first.
                For IndWoh1 = 1 To 500
                    If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then
                        For IndZal = 1 To 1000
                            ' Here any nonzero entry counts as a record number, while the "M"
                            ' branch below takes only positive entries.
                            If TWohZalSatzNr(IndWoh1, IndZal) <> 0 Then
                                HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                                ' Each record is read through a fresh open, read and close. This
                                ' leaves DNr6Zal closed again before the next iteration or any
                                ' later file use.
                                SubZal6Open()
                                SubZal6GetH()
                                FileClose(DNr6Zal)
                                ' Only records with key "ZAL62" are counted. They must also have
                                ' an account whose TVKtoVer value is 31 and a month inside the
                                ' entered range.
                                If HZalSKZ = "ZAL62" Then
                                    HVKtoVer = TVKtoVer(HZalVKtoNr)
                                    If HVKtoVer <> 31 Then
                                        ' Continue For moves on to the next IndZal entry of the
                                        ' same table row, so a rejected record only drops itself.
                                        Continue For
                                    End If
                                    'ab 24.03.2019
                                    HZalAbMoDate = CDate(HZalAbMo)
                                    If HZalAbMoDate < HEingabeAbMoVonDate Then
                                        Continue For
                                    End If
                                    If HZalAbMoDate > HEingabeAbMoBisDate Then
                                        Continue For
                                    End If
200:
250:
                                    HEhtERueck1234 = HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4
                                    If HEhtERueck1234 < 0 Then
                                        HNumD = HEhtERueck1234 * -1
                                        HEhtSu1 = HEhtSu1 + HNumD
                                    End If
                                    If HEhtERueck1234 > 0 Then
                                        HNumD = HEhtERueck1234
                                        HEhtSu2 = HEhtSu2 + HNumD
                                    End If
                                    ' Side costs and heating are netted before the sign test. For
                                    ' example, NK = -30 and Hz = 10 give 20 added to Su3.
                                    If HZalENK + HZalEHz < 0 Then
                                        HNumD = (HZalENK + HZalEHz) * -1
                                        HEhtSu3 = HEhtSu3 + HNumD
                                    End If
260:
                                    If HZalENK + HZalEHz > 0 Then
                                        HNumD = HZalENK + HZalEHz
                                        HEhtSu4 = HEhtSu4 + HNumD
                                    End If
270:
                                End If
                            End If
                        Next
                    End If
                Next
            End If
            ' "M" units are handled the same way as "E" units, but rent replaces returns and
            ' heating is added to the carried side costs. A unit code other than "E" or "M" leaves
            ' all four sums at zero.
            If HEhtEM = "M" Then
400:
                If HEhtMVKGSMiete < 0 Then
                    HNumD = HEhtMVKGSMiete * -1
                    HEhtSu1 = HEhtSu1 + HNumD
                End If
                If HEhtMVKGSMiete > 0 Then
                    HNumD = HEhtMVKGSMiete
                    HEhtSu2 = HEhtSu2 + HNumD
                End If
                If HEhtMVNK + HEhtMVHz < 0 Then
                    HNumD = (HEhtMVNK + HEhtMVHz) * -1
                    HEhtSu3 = HEhtSu3 + HNumD
                End If
                If HEhtMVNK + HEhtMVHz > 0 Then
                    HNumD = HEhtMVNK + HEhtMVHz
                    HEhtSu4 = HEhtSu4 + HNumD
                End If
500:
                For IndWoh1 = 1 To 500
                    If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then
                        For IndZal = 1 To 1000
                            If TWohZalSatzNr(IndWoh1, IndZal) > 0 Then
                                HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                                SubZal6Open()
                                SubZal6GetH()
                                FileClose(DNr6Zal)
                                If HZalSKZ = "ZAL62" Then
                                    HVKtoVer = TVKtoVer(HZalVKtoNr)
                                    If HVKtoVer <> 31 Then
                                        Continue For
                                    End If
                                    'ab 24.03.2019
                                    HZalAbMoDate = CDate(HZalAbMo)
                                    If HZalAbMoDate < HEingabeAbMoVonDate Then
                                        Continue For
                                    End If
                                    If HZalAbMoDate > HEingabeAbMoBisDate Then
                                        Continue For
                                    End If
520:
                                    ' Both rent parts are netted before the sign decides which sum
                                    ' gets the amount.
                                    If HZalMKMiete + HZalMGSMiete < 0 Then
                                        HNumD = (HZalMKMiete + HZalMGSMiete) * -1
                                        HEhtSu1 = HEhtSu1 + HNumD
                                    End If
560:
                                    If HZalMKMiete + HZalMGSMiete > 0 Then
                                        HNumD = HZalMKMiete + HZalMGSMiete
                                        HEhtSu2 = HEhtSu2 + HNumD
                                    End If
570:
                                    If HZalMNK + HZalMHz < 0 Then
                                        HNumD = (HZalMNK + HZalMHz) * -1
                                        HEhtSu3 = HEhtSu3 + HNumD
                                    End If
                                    If HZalMNK + HZalMHz > 0 Then
                                        HNumD = HZalMNK + HZalMHz
                                        HEhtSu4 = HEhtSu4 + HNumD
                                    End If
                                End If
                            End If
                        Next
                    End If
                Next
            End If
650:
            ' Each balance is positive minus negative. For example, Su2 = 150 and Su1 = 40 give
            ' Saldo1 = 110, while Su4 = 20 and Su3 = 80 give Saldo2 = -60. The total Hilf6 is then
            ' 50.
            HEhtSaldo1 = HEhtSu2 - HEhtSu1
            HEhtSaldo2 = HEhtSu4 - HEhtSu3
            Hilf6 = HEhtSaldo1 + HEhtSaldo2
            ' With the "only negative" option selected, the row in the example above is not added,
            ' because Hilf6 = 50 is not below zero.
            If RadioSaldogOAlleEht.Checked _
            Or (RadioSaldogONurMinEht.Checked And Hilf6 < 0) Then
                HFunAnz1 = HEhtNr1
                HFunAnz2 = HEhtNr2
                HText1 = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
                ' The unit number and the alpha code each fill two columns.
                LVItemAnzeige.SubItems.Add(HText1)
                'ab 15.02.2024
                LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))

                HNumD = HEhtSaldo1
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                HNumD = HEhtSaldo2
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                ' The running totals grow only for rows that are actually shown.
                HEhtSuSaldo1 = HEhtSuSaldo1 + HEhtSaldo1
                HEhtSuSaldo2 = HEhtSuSaldo2 + HEhtSaldo2

                HNumD = HEhtSaldo1 + HEhtSaldo2
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                HSortBetrAuf = HEhtSaldo1
                ' SubSortBetrAuf and SubSortBetrAb return their result through
                ' HSortBetrAusgabeStr, so that field is read right after each call.
                SubSortBetrAuf(HSortBetrAuf)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                HSortBetrAuf = HEhtSaldo2
                SubSortBetrAuf(HSortBetrAuf)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                HSortBetrAuf = HEhtSaldo1 + HEhtSaldo2
                SubSortBetrAuf(HSortBetrAuf)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                ' Subtracting from 1000 and 100 makes higher unit numbers give lower values. For
                ' example, unit 5/3 gives 995/97 and unit 6/1 gives 994/99, which reverses their
                ' order in this column.
                HFunAnz1 = 1000 - HEhtNr1
                HFunAnz2 = 100 - HEhtNr2
                LVItemAnzeige.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))

                HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                'ab 07.10.2023
                HSortBetrAb = HEhtSaldo1
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                HSortBetrAb = HEhtSaldo2
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                HSortBetrAb = HEhtSaldo1 + HEhtSaldo2
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                ' The last column holds the unit's record number.
                LVItemAnzeige.SubItems.Add(HEhtSatzNr.ToString())

            End If
        Catch ex As Exception
            ' Err.Erl gives the most recent numeric label passed (10, 180, 400 and so on), which
            ' shows which section failed.
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name & _
                ".SubListViewAnzeigeAufbauNurVortraege !" + vbCrLf & _
                "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            ' FileClose without arguments closes every open file before End stops the application.
            FileClose()
            End
        End Try
    End Sub

End Class
