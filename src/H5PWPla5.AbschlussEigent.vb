' Builds the closing rows of the owner's payment plan in the form and writes the resulting new
' advance payments back into the unit records. SubWPla5Einzelzeile adds one cost row at a time and
' adds its amounts into shared sums (HSuAlt, HSuNeu, HWSu1, HWSuENkHz, TVKtoAbr3).
' SubWPla5AbschlussEigent then reads those sums to append the total, period and "Hausgeld EUR"
' rows. It also stores the per-period amounts as text in columns 11 to 15 of the current
' ListViewEhtNr row. On closing, SubWPla5Ende can call SubWPla5AbschlaegeSpeichern, which reads
' those columns back into each unit record, so the closing rows must be built before saving.
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PWPla5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the plan is finished: it optionally stores the new advance payments per unit, then
    ''' always stores the object data.
    ''' </summary>
    Private Sub SubWPla5Ende()
80:
        Try
            ' The unit records are written only when RadioWPla5SpJ is checked and the user answers
            ' Yes. SubWPla5InternAlle always runs before the per-unit save, and answering No skips
            ' both calls.
            If RadioWPla5SpJ.Checked = True Then
                If MsgBox("neue Vorauszahlungen in den Wohnungen speichern ? ",
                    vbQuestion + vbYesNo, HProgBez) = vbYes Then
                    SubWPla5InternAlle()
                    SubWPla5AbschlaegeSpeichern()
                End If
            End If

            SubWPla5ObjSpeichern()
        Catch ex As Exception
            ' The numbered labels feed Erl, so the message names the last label passed. After the
            ' report all files are closed and End stops the whole application, so no caller ever
            ' sees the exception.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWPla5Ende!" & vbNewLine &
                "Fehlerzeile = " & VB.Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Gives every listed label, list, text box, group, radio button and button the font currently
    ''' held by Haus6Start.LblBsFontFelder, so changing that one control changes this form's field
    ''' font.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        LblWPla5Oben1.Font = Haus6Start.LblBsFontFelder.Font
        ListViewEhtNr.Font = Haus6Start.LblBsFontFelder.Font
        ListViewWPla.Font = Haus6Start.LblBsFontFelder.Font

        TxtWPla5Z1.Font = Haus6Start.LblBsFontFelder.Font
        TxtWPla5Z2.Font = Haus6Start.LblBsFontFelder.Font
        TxtWPla5Z3.Font = Haus6Start.LblBsFontFelder.Font
        TxtWPla5Z4.Font = Haus6Start.LblBsFontFelder.Font
        GroupWPla5IhrAnsprechDruJN.Font = Haus6Start.LblBsFontFelder.Font
        LblWPla5IhrAnsprechDruJN.Font = Haus6Start.LblBsFontFelder.Font
        RadioWPla5IhrAnsprechDruJ.Font = Haus6Start.LblBsFontFelder.Font
        RadioWPla5IhrAnsprechDruN.Font = Haus6Start.LblBsFontFelder.Font
        TxtWPla5IhrAnsprechZ1.Font = Haus6Start.LblBsFontFelder.Font
        TxtWPla5IhrAnsprechZ2.Font = Haus6Start.LblBsFontFelder.Font
        TxtWPla5IhrAnsprechZ3.Font = Haus6Start.LblBsFontFelder.Font
        GroupWPla5ZT.Font = Haus6Start.LblBsFontFelder.Font
        RadioWPla5ZTm.Font = Haus6Start.LblBsFontFelder.Font
        RadioWPla5ZTv.Font = Haus6Start.LblBsFontFelder.Font
        RadioWPla5ZTj.Font = Haus6Start.LblBsFontFelder.Font
        GroupWPla5SpJN.Font = Haus6Start.LblBsFontFelder.Font
        RadioWPla5SpJ.Font = Haus6Start.LblBsFontFelder.Font
        RadioWPla5SpN.Font = Haus6Start.LblBsFontFelder.Font
        LblWPla5Banken.Font = Haus6Start.LblBsFontFelder.Font
        CboWPla5Banken.Font = Haus6Start.LblBsFontFelder.Font
        LblListViewZus.Font = Haus6Start.LblBsFontFelder.Font
        ListViewZus.Font = Haus6Start.LblBsFontFelder.Font
        ButtonListViewZusEnde.Font = Haus6Start.LblBsFontFelder.Font
        ButtonWPla5Zurueck.Font = Haus6Start.LblBsFontFelder.Font
    End Sub


    ''' <summary>
    ''' Goes through every row of ListViewEhtNr and copies the amounts from columns 11 to 15, which
    ''' SubWPla5AbschlussEigent filled, into the matching unit record.
    ''' </summary>
    Private Sub SubWPla5AbschlaegeSpeichern()
        'Abschläge für Eigentümer in den Wohnungsstammdaten ändern!
        Try
170:
            For ZEht1 = 0 To ListViewEhtNr.Items.Count - 1
                LVItemEhtNr = ListViewEhtNr.Items(ZEht1)
                ' Column 7 holds the record number used as HEhtSatzNr to locate the unit record.
                HText1 = LVItemEhtNr.SubItems(7).Text

                ' A non-numeric record number stops the whole loop after closing all files. Rows
                ' already processed stay saved, and the final confirmation is not shown.
                If IsNumeric(HText1) = False Then
                    MsgBox("hier interner Fehler in SubWPla5AbschlaegeSpeichern",
                           vbOKOnly)
                    FileClose()
                    Exit Sub
                End If
                HEhtSatzNr = HText1

                ' Each row opens the file, reads record HEhtSatzNr, changes fields, writes the
                ' record back and closes DNr6Eht again before the next row.
                SubEht6Open()
                SubEht6GetH()

                If HEhtEM = "E" Then
                    ' If a cell is not numeric, such as an empty column from a zero amount, the
                    ' field keeps the value just read from the record.
                    If IsNumeric(LVItemEhtNr.SubItems(11).Text) = True Then
                        HEhtELNK = LVItemEhtNr.SubItems(11).Text
                    End If
                    ' For owner units ("E") the heating field is always reset to 0, whatever the
                    ' list shows.
                    HEhtELHz = 0
                    If IsNumeric(LVItemEhtNr.SubItems(12).Text) = True Then
                        HEhtELRueck1 = LVItemEhtNr.SubItems(12).Text
                    End If
                    If IsNumeric(LVItemEhtNr.SubItems(13).Text) = True Then
                        HEhtELRueck2 = LVItemEhtNr.SubItems(13).Text
                    End If
                    If IsNumeric(LVItemEhtNr.SubItems(14).Text) = True Then
                        HEhtELRueck3 = LVItemEhtNr.SubItems(14).Text
                    End If
                    If IsNumeric(LVItemEhtNr.SubItems(15).Text) = True Then
                        HEhtELRueck4 = LVItemEhtNr.SubItems(15).Text
                    End If
                End If
                ' For "M" units only column 11 is taken over. Rows with any other HEhtEM value are
                ' written back unchanged.
                If HEhtEM = "M" Then
                    If IsNumeric(LVItemEhtNr.SubItems(11).Text) = True Then
                        HEhtMLNK = LVItemEhtNr.SubItems(11).Text
                    End If
                    HEhtMLHz = 0
                End If

                SubEht6PutH()
                FileClose(DNr6Eht)

            Next ZEht1

            MsgBox("Die neuen Vorauszahlungen wurden in den Stammdaten der " &
                   "Wohnungen gespeichert !", vbOKOnly + vbInformation, HProgBez)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWPla5AbschlaegeSpeichern!" & vbNewLine &
                "Fehlerzeile = " & VB.Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Appends one cost row to ListViewWPla: the label, six amount columns and HText2. It also adds
    ''' the row's amounts into the running sums that SubWPla5AbschlussEigent later prints.
    ''' </summary>
    Private Sub SubWPla5Einzelzeile()
        ' öpla5 U-BewjE Einzelzeile Wohnung, Eigentümer
        Try
170:
            LVItemWPla = ListViewWPla.Items.Add(HTextSpalte1)

            ' HNumD is the shared input for the FunNumDru formatters, so it is set before each
            ' formatted column.
            HNumD = HWBa
            LVItemWPla.SubItems.Add(FunNumDru72(HNumD))

            'öpla vorf
            HSuAlt += HWBa

            HNumD = HWB1
            LVItemWPla.SubItems.Add(FunNumDru72(HNumD))
            'öpla neuf
            HSuNeu += HWB1

            HNumD = HWB2
            LVItemWPla.SubItems.Add(FunNumDru73(HNumD))
            LVItemWPla.SubItems.Add(HText2)

            HNumD = HWB3
            LVItemWPla.SubItems.Add(FunNumDru73(HNumD))
            HNumD = HWB5
            LVItemWPla.SubItems.Add(FunNumDru72(HNumD))

            HWSu1 += HWB5
            ' Only while HWSuAdditionENkHz is True does the amount count toward HWSuENkHz, the
            ' base of the new advance payment in SubWPla5AbschlussEigent.
            If HWSuAdditionENkHz = True Then HWSuENkHz += HWB5
            'öpla UmSteBtr Su Krpe
            TVKtoAbr3(Z2) += HWB5

            'öpla TVKtoEht()
260:
            ' The loop keeps overwriting Z3, so it ends as the last selected index. With no
            ' selection, Z3 keeps whatever value it had before.
            EnumEhtNr = ListViewEhtNr.SelectedIndices.GetEnumerator
270:
            While EnumEhtNr.MoveNext
280:
                Z3 = EnumEhtNr.Current
            End While
290:
            ' This assigns rather than adds, so a second row with the same Z2 and Z3 replaces the
            ' value, whereas TVKtoAbr3(Z2) above accumulates.
            TVKtoEht(Z2, Z3) = HWB5

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWPla5Einzelzeile!" & vbNewLine &
                "Fehlerzeile = " & VB.Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Computes a unit's share HFRe4 as HFRe1 divided by HFRe2, times HFRe5, rounded to cents. Only
    ''' the value is set here; the caller does any output.
    ''' </summary>
    Private Sub SubWPla5BetrAntWoh()
    ' öpla4 echter BetrAnt Wohn.
    ' nur Summe berechnen; jede Ausgabe erst am Satzende
        Try
20:
            ' A zero in either factor gives 0 and avoids dividing by HFRe2 = 0. For example, 120 /
            ' 1000 * 2500 gives 300.
            If HFRe1 = 0 Or HFRe2 = 0 Then
                HFRe4 = 0
            Else
                HFRe4 = HFRe1 / HFRe2 * HFRe5
                ' Math.Round with two digits uses its default to-even rule for exact midpoints.
                HFRe4 = Math.Round(HFRe4, 2)
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWPla5BetrAntWoh !" & vbNewLine &
                "Fehlerzeile = " & VB.Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Appends the sum row, a blank row, the period heading, one row per new payment part and the
    ''' "Hausgeld EUR" total. The period amounts go into ListViewEhtNr columns 11 to 15 for the
    ''' later save.
    ''' </summary>
    Private Sub SubWPla5AbschlussEigent()
    ' alle Z1 Wposition
        Try
170:
            'Summenzeile Wohnungen mit Einheitsname
            LVItemWPla = ListViewWPla.Items.Add("Summe EUR")
            ' The sum row mirrors the cost-row layout: old and new sums in columns 1 and 2, three
            ' blanks, then HWSu1 in the last amount column.
            LVItemWPla.BackColor = Color.Gainsboro
            LVItemWPla.ForeColor = Color.Black
            'öpla vorf
            HNumD = HSuAlt
            LVItemWPla.SubItems.Add(FunNumDru72(HNumD))
            'öpla neuf
            HNumD = HSuNeu
            LVItemWPla.SubItems.Add(FunNumDru72(HNumD))
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            'öpla UmSteBtr Su Krpe Spe. Su
            HNumD = HWSu1
            LVItemWPla.SubItems.Add(FunNumDru72(HNumD))

            '2. Leerzeile Gemeinschaftslasten
300:
            ' This blank row gets one empty subitem per remaining column, however many columns the
            ' list has.
            LVItemWPla = ListViewWPla.Items.Add("")

            'Gemeinschaftslasten Zwischentexte Leerzeilen
            For Z4 = 1 To ListViewWPla.Columns.Count - 1
                LVItemWPla.SubItems.Add(vbNullString)
            Next Z4

            '3. Hinweiszeile Text Monatliches Hausgeld ..
            If RadioWPla5ZTm.Checked = True Then
                ' Exactly one period text is expected. If no radio button is checked, HText1 keeps
                ' whatever text it held before.
                HText1 = "monatlich"
            End If
            If RadioWPla5ZTv.Checked = True Then
                HText1 = "vierteljährlich"
            End If
            If RadioWPla5ZTj.Checked = True Then
                HText1 = "jährlich"
            End If
380:
            LVItemWPla = ListViewWPla.Items.Add("Die neuen Vorauszahlungen " & HText1 & ":")
            LVItemWPla.BackColor = Color.Gainsboro
            LVItemWPla.ForeColor = Color.Black
            'öpla vorf
            LVItemWPla.SubItems.Add(vbNullString)
            'öpla neuf
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)

            ' Hilf2 collects every new period amount added below, giving the figure in the
            ' "Hausgeld EUR" row.
            Hilf2 = 0

            HText2 = HTextBkOderNkVoll & " EUR "

400:
            LVItemWPla = ListViewWPla.Items.Add(HText2)

            ' Converts the period sum HWSuENkHz to the chosen period. For example, 2500 over
            ' HMonateAnzahl = 12 gives 208.333 per month, or 625 per quarter.
            If RadioWPla5ZTm.Checked = True Then
                'um WW; HWSuENkHz punktgenau !
                HWNkHzjE = HWSuENkHz / HMonateAnzahl
            End If
            If RadioWPla5ZTv.Checked = True Then
                HWNkHzjE = (HWSuENkHz / HMonateAnzahl) * 3
            End If
            If RadioWPla5ZTj.Checked = True Then
                HWNkHzjE = HWSuENkHz
            End If

            ' Rounding to cents first stops a tiny floating remainder on an exact amount from
            ' being pushed up by the following step. Any amount with cents is then raised to the
            ' next whole euro, so 208.33 becomes 209 while 625.00 stays 625.
            HWNkHzjE = Math.Round(HWNkHzjE, 2)

            'für Ganzzahlen nach oben runden

            If HWNkHzjE <> Int(HWNkHzjE) Then
                'Aufrunung
                HWNkHzjE = Int(HWNkHzjE) + 1
            End If

            HNumD = HWNkHzjE
            LVItemWPla.SubItems.Add(FunNumDru72(HNumD))
            'öpla Spalte aktuelles Hausgeld ist noch frei und wird vom Hausbesorger veändert
            Hilf2 += HWNkHzjE
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            ' This writes into whichever ListViewEhtNr row LVItemEhtNr currently refers to.
            ' SubWPla5AbschlaegeSpeichern later reads this column as the new HEhtELNK or HEhtMLNK.
            LVItemEhtNr.SubItems(11).Text = HWNkHzjE.ToString

            ' A zero part adds no row, adds nothing to Hilf2 and leaves column 12 with its
            ' previous text.
            If HWRueck1 <> 0 Then
                If RadioWPla5ZTm.Checked = True Then
                    'um WW; HWRueck1 punktgenau
                    HWRueck1jE = HWRueck1 / HMonateAnzahl
                End If
                If RadioWPla5ZTv.Checked = True Then
                    ' Dividing by HMonateAnzahl / 3 equals multiplying the monthly value by 3. For
                    ' example, 600 over 12 months gives 150 per quarter. Unlike the amount above,
                    ' these parts are kept to the cent and not raised to whole euros.
                    HWRueck1jE = (HWRueck1 / (HMonateAnzahl / 3))
                End If
                If RadioWPla5ZTj.Checked = True Then
                    HWRueck1jE = HWRueck1
                End If
                HWRueck1jE = Math.Round(HWRueck1jE, 2)
                LVItemWPla = ListViewWPla.Items.Add(Trim(HObjRueckBez1) & " EUR")
                HNumD = HWRueck1jE
                LVItemWPla.SubItems.Add(FunNumDru72(HNumD))
                'öpla Spalte aktuelles Hausgeld ist noch frei und wird vom Hausbesorger veändert
                Hilf2 += HWRueck1jE
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)

                LVItemEhtNr.SubItems(12).Text = HWRueck1jE.ToString
            End If

500:
            ' The second to fourth parts follow the same steps and fill columns 13, 14 and 15.
            If HWRueck2 <> 0 Then
                If RadioWPla5ZTm.Checked = True Then
                    'um WW; HWRueck2 punktgenau
                    HWRueck2jE = HWRueck2 / HMonateAnzahl
                End If
                If RadioWPla5ZTv.Checked = True Then
                    HWRueck2jE = (HWRueck2 / (HMonateAnzahl / 3))
                End If
                If RadioWPla5ZTj.Checked = True Then
                    HWRueck2jE = HWRueck2
                End If
                HWRueck2jE = Math.Round(HWRueck2jE, 2)
                LVItemWPla = ListViewWPla.Items.Add(Trim(HObjRueckBez2) & " EUR")
                HNumD = HWRueck2jE
                LVItemWPla.SubItems.Add(FunNumDru72(HNumD))
                'öpla Spalte aktuelles Hausgeld ist noch frei und wird vom Hausbesorger veändert
                Hilf2 += HWRueck2jE
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)

                LVItemEhtNr.SubItems(13).Text = HWRueck2jE.ToString
            End If

550:
            If HWRueck3 <> 0 Then
                If RadioWPla5ZTm.Checked = True Then
                    'um WW; HWRueck3 punktgenau
                    HWRueck3jE = HWRueck3 / HMonateAnzahl
                End If
                If RadioWPla5ZTv.Checked = True Then
                    HWRueck3jE = (HWRueck3 / (HMonateAnzahl / 3))
                End If
                If RadioWPla5ZTj.Checked = True Then
                    HWRueck3jE = HWRueck3
                End If
                HWRueck3jE = Math.Round(HWRueck3jE, 2)
                LVItemWPla = ListViewWPla.Items.Add(Trim(HObjRueckBez3) & " EUR")
                HNumD = HWRueck3jE
                LVItemWPla.SubItems.Add(FunNumDru72(HNumD))
                'öpla Spalte aktuelles Hausgeld ist noch frei und wird vom Hausbesorger veändert
                Hilf2 += HWRueck3jE
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)

                LVItemEhtNr.SubItems(14).Text = HWRueck3jE.ToString

            End If

600:
            If HWRueck4 <> 0 Then
                If RadioWPla5ZTm.Checked = True Then
                    'um WW; HWRueck4 punktgenau
                    HWRueck4jE = HWRueck4 / HMonateAnzahl
                End If
                If RadioWPla5ZTv.Checked = True Then
                    HWRueck4jE = (HWRueck4 / (HMonateAnzahl / 3))
                End If
                If RadioWPla5ZTj.Checked = True Then
                    HWRueck4jE = HWRueck4
                End If
                HWRueck4jE = Math.Round(HWRueck4jE, 2)
                LVItemWPla = ListViewWPla.Items.Add(Trim(HObjRueckBez4) & " EUR")
                HNumD = HWRueck4jE
                LVItemWPla.SubItems.Add(FunNumDru72(HNumD))
                'öpla Spalte aktuelles Hausgeld ist noch frei und wird vom Hausbesorger veändert
                Hilf2 += HWRueck4jE
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)
                LVItemWPla.SubItems.Add(vbNullString)

                LVItemEhtNr.SubItems(15).Text = HWRueck4jE.ToString

            End If

            ' The total row shows Hilf2, the sum of the rounded period amounts actually displayed,
            ' not a recomputation from the unrounded sums.
            LVItemWPla = ListViewWPla.Items.Add("Hausgeld EUR")
            LVItemWPla.BackColor = Color.Gainsboro
            LVItemWPla.ForeColor = Color.Black

            'öpla vorf
            HNumD = Hilf2
            LVItemWPla.SubItems.Add(FunNumDru72(HNumD))
            'öpla neuf
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)
            LVItemWPla.SubItems.Add(vbNullString)

            ' Control passes on to SubWPla5AbschlussEMZahlung only after all payment rows exist
            ' and columns 11 to 15 are filled.
            SubWPla5AbschlussEMZahlung()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWPla5AbschlussEigent!" & vbNewLine &
                "Fehlerzeile = " & VB.Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
