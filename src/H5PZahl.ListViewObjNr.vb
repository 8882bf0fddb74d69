' Handles the payment form's house list and the lists that depend on it. Picking a house checks
' its number, reads its record and sets menus and labels by its type. It then fills the bank,
' unit, account and booking-text lists from the house's record files, opening and closing the file
' for every record it reads. Selecting rows in code raises those lists' own SelectedIndexChanged
' events, so choosing a bank sets the bank number and default dates. The routines pass data
' through shared variables, so their order matters, and any exception shows the last reached line
' label and ends the program.
Partial Friend Class H5PZahl
    Inherits System.Windows.Forms.Form

#Disable Warning IDE0044 ' Modifizierer "readonly" hinzufügen
#Enable Warning IDE0044 ' Modifizierer "readonly" hinzufügen


    Private Sub ListViewObjNr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewObjNr.SelectedIndexChanged
70:     Try

            ' SelectedIndexChanged also fires when a selection is removed, so an empty list or an
            ' event with nothing selected is ignored.
            If ListViewObjNr.Items.Count = 0 Then
                Exit Sub
            End If

            If ListViewObjNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            ' Column 0 holds only a marker: the selected row gets "►" and every other row is
            ' blanked.
            For Each LVItemObjNr In Me.ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

            ' The dependent lists are cleared first so no rows from the previously chosen house
            ' remain if a later check exits early.
            ListViewEhtNr.Items.Clear()
            ListViewVKtoNr.Items.Clear()
            ListViewBuTexte.Items.Clear()
            ListViewBanken.Items.Clear()

120:        For Each LVItemObjNr In Me.ListViewObjNr.SelectedItems

                ' A number that is not numeric or lies outside 1–999 stops processing before any
                ' file is opened.
                If Not IsNumeric(LVItemObjNr.SubItems(1).Text) Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                ' The file is opened, the record for H6ObjNr is read into shared variables such as
                ' HObjEM, and the file is closed again. HObjEM is only valid after this sequence.
                Call SubObj6Open()
                Call SubObj6GetH()
                FileClose(DNr6Obj)
140:            If HObjEM = "E" Then
                    ' Only "E" or "M" changes the menus. Any other value leaves the menu state
                    ' from the previous house in place.
                    Me.MnuAusEinzE.Enabled = True
                    Me.MnuAusEinzM.Enabled = False
                    Me.MnuAusKonto.Text = HMnuAusKontoTextE
                    Me.MnuAusVermo.Enabled = True
                End If
142:            If HObjEM = "M" Then
                    Me.MnuAusEinzE.Enabled = False
                    Me.MnuAusEinzM.Enabled = True
                    Me.MnuAusKonto.Text = HMnuAusKontoTextM
                    Me.MnuAusVermo.Enabled = False
                End If

                ' Unlike the menu block above, this is a two-way choice, so every value other than
                ' "E" gets the tenant texts.
                If HObjEM = "E" Then
                    Me.MnuAnzEhtKtoAuszug.Text = "Kontoauszug Eigentümer anzeigen"
                    Me.ButtonListViewEhtNr.Text = "Woh.-Eigentümer wählen"
                Else
                    Me.MnuAnzEhtKtoAuszug.Text = "Kontoauszug Mieter anzeigen"
                    Me.ButtonListViewEhtNr.Text = "Mieter wählen"
                End If

230:            Me.Cursor = Cursors.WaitCursor
                Call SubBkAkt16Teil1()
                Me.Cursor = Cursors.Default

                Me.Cursor = Cursors.Default
                ' If no bank rows result, the house cannot be processed and the handler stops.
                Call SubListViewBankenFuellen()

                If ListViewBanken.Items.Count = 0 Then
                    MsgBox("Die IBAN-Nr. für die markierte Bank fehlt !" & vbCrLf &
                           "siehe Stammdaten/Häuser bearbeiten!" & vbCrLf &
                           "Programmabbruch !", MsgBoxStyle.Exclamation, HProgBez)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Call SubBkBevBank16()
                ' HBkBevBank16 is used as a 1-based position, so a value of 2 selects the second
                ' bank row. Selecting it raises ListViewBanken_SelectedIndexChanged, which sets
                ' HBK and the date pickers.
                ListViewBanken.Items(HBkBevBank16 - 1).Selected = True

                ' These shared values are reset before the unit and account lists are rebuilt, so
                ' nothing from the previous house is carried over.
                HZahlOW = Space(1)
                HVKtoNr = 0
580:            Me.Cursor = Cursors.WaitCursor
                ListViewEhtNr.Items.Clear()
                ListViewEhtNr.ListViewItemSorter = Nothing
                Call SubListViewEhtNrFuellen()
                If ListViewEhtNr.Items.Count > 0 Then
                    ' Selecting the first unit row raises that list's SelectedIndexChanged event.
                    ' An empty list means the house has no unit master data, so processing stops.
                    ListViewEhtNr.Items(0).Selected = True
                    Me.Cursor = Cursors.Default
                Else
                    MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbCrLf &
                           "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Information, HProgBez)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Call SubListViewVKtoNrFuellen()
600:            If ListViewVKtoNr.Items.Count = 0 Then
610:                MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbCrLf &
                           "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

620:            ListViewVKtoNr.Items(0).Selected = True

                Me.Cursor = Cursors.WaitCursor
                ListViewBuTexte.Columns.Clear()
                ' The visible column spans the list width minus HW24 and ends with the descending
                ' arrow. The zero-width second column holds each text's sort key.
                ListViewBuTexte.Columns.Add("alte Buchungstexte übernehmen, Klick hier" & HPfeilSortAb, ListViewBuTexte.Width - HW24, HorizontalAlignment.Left)
                ListViewBuTexte.Columns.Add(Nothing, 0)
                ListViewBuTexte.Items.Clear()
                ListViewBuTexte.ListViewItemSorter = Nothing
300:            Call SubZal6Open()
                ' The record count is the file length divided by the record length, truncated; for
                ' example, 4500 bytes at 150 bytes per record gives 30 records.
                IndZalEnd = CInt(Int(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen))
                FileClose(DNr6Zal)
320:            For IndZalAnf = 1 To IndZalEnd
                    ' Each record is read by number with its own open, read and close, which
                    ' leaves the file closed between iterations.
                    HZalSatzNr = IndZalAnf
                    Call SubZal6Open()
                    Call SubZal6GetH()
                    FileClose(DNr6Zal)
330:                If HZalSKZ = "ZAL61" Or HZalSKZ = "ZAL62" Then
                        HBuTextSp = True
                        HZwString1 = HZalText1 & HZalText2 & HZalText3
340:                    If Asc(VB.Left(HZwString1, 1)) < 32 Then   '.......................Leerzeichen o. NullString
                            ' A first character below code 32, such as a null byte, marks the text
                            ' as unused, so it is not offered.
                            HBuTextSp = False
                        Else
350:                        If HZwString1 = Space(45) Then '.......................Leerzeichen o. NullString
                                HBuTextSp = False
                            Else
360:                            For IndBuTexte = 0 To CShort(ListViewBuTexte.Items.Count - 1)
                                    LVItemBuTexte = ListViewBuTexte.Items.Item(IndBuTexte)
                                    HZwString2 = LVItemBuTexte.SubItems(0).Text
                                    If Asc(VB.Left(HZwString2, 1)) < 32 Then   '.......................Leerzeichen o. NullString
                                        HBuTextSp = False
                                    Else
370:                                    If HZwString2 = Space(45) Then '.......................Leerzeichen o. NullString
                                            HBuTextSp = False
                                        Else
                                            If HZwString1 = HZwString2 Then
                                                HBuTextSp = False
                                                Exit For
                                            End If
                                        End If
                                    End If
                                Next
                                ' A text that passes every check is added, with the output of
                                ' SubSortAlphaFeldAb stored in the hidden column for sorting.
                                If HBuTextSp = True Then
400:                                LVItemBuTexte = ListViewBuTexte.Items.Add(HZwString1)
410:                                HSortAlphaFeldAbVorgabe = HZwString1
                                    Call SubSortAlphaFeldAb()
                                    LVItemBuTexte.SubItems.Add(HSortAlphaFeldAbAusgabe)
                                End If
                            End If
                        End If
                    End If
                Next

420:            HMarkierteSpalte = 0
                ' HMarkierteSpalte is 0 here. The header was created ending in the descending
                ' arrow, so the sort routine sorts by the visible column 0 and switches the arrow
                ' to ascending.
                Call SubListViewBuTexteSORT()
                Me.Cursor = Cursors.Default

            Next

        Catch ex As Exception
            ' Err.Erl returns the most recent numeric line label reached, such as 320, which
            ' narrows down where the error occurred. FileClose() with no arguments closes all open
            ' files before End terminates the program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & vbCrLf &
                                                       "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
    Private Sub ListViewBanken_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewBanken.SelectedIndexChanged

111:    Try

            If ListViewBanken.Items.Count = 0 Then
                Exit Sub
            End If

            ' As with the house list, the event also fires on deselection, and that case is
            ' ignored.
            If ListViewBanken.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            For Each LVItemBanken In Me.ListViewBanken.Items
                If LVItemBanken.Selected = False Then
                    LVItemBanken.SubItems(0).Text = Nothing
                Else
                    LVItemBanken.SubItems(0).Text = "►"
                End If
            Next

            ' HBK is cleared first, so any early exit below leaves no bank chosen.
            HBK = 0
            For Each LVItemBanken In Me.ListViewBanken.SelectedItems
                ' Sub-item 2 holds the IBAN. If FunAlphaFeldPruefen rejects it, no bank number is
                ' set.
                HZwAlphaFeld = LVItemBanken.SubItems(2).Text
                If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then
                    MsgBox("Die IBAN-Nr. für die markierte Bank fehlt !" & vbCrLf &
                           "Keine Buchungen möglich!", MsgBoxStyle.Question, HProgBez)
                    Exit Sub
                End If
                HText1 = LVItemBanken.SubItems(1).Text
                If Not IsNumeric(HText1) Then
                    MsgBox("Falsche Bank-Nr., interner Fehler in der Routine " & Me.Name & ".ListViewBanken_SelectedIndexChanged")
                    Exit Sub
                End If
                ' The bank number in sub-item 1 must be numeric and between 1 and 6. Otherwise,
                ' processing stops with an internal-error message.
                HBK = CShort(HText1)
                If HBK < 1 Or HBK > 6 Then
                    MsgBox("Falsche Bank-Nr., interner Fehler in der Routine " & Me.Name & ".ListViewBanken_SelectedIndexChanged")
                    Exit Sub
                End If

                Call SubBkAkt16Teil4()

                ' Ten blanks act as the "no date" value. If SubListViewZahlAltFuellenStart leaves
                ' a valid date here, it becomes the default payment date. Otherwise, today's date
                ' is used.
                HDTPVorgabeDatum = Space(10)
                Call SubListViewZahlAltFuellenStart()
                If IsDate(HDTPVorgabeDatum) Then
                    DTPZahlDatum.Value = CDate(HDTPVorgabeDatum)
                    ' For a value in TT.MM.JJJJ form, Mid from position 4 for 7 characters yields
                    ' MM.JJJJ, which CDate turns into a date in that month for the month picker.
                    DTPZahlAbMo.Value = CDate(Mid(HDTPVorgabeDatum, 4, 7))
                Else
                    DTPZahlDatum.Value = CDate(HTagesDatumTTMMJJJJ)
                    DTPZahlAbMo.Value = CDate(Mid(HTagesDatumTTMMJJJJ, 4, 7))
                End If
            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewBanken.Selected !" & vbCrLf &
                                                       "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
    Private Sub ListViewZahlAlt_KeyDown(sender As Object, e As KeyEventArgs) Handles ListViewZahlAlt.KeyDown
        ' Only the Delete key acts, and SubZahlLoe decides what it removes.
        If e.KeyCode = Keys.Delete Then
            Call SubZahlLoe()
        End If
    End Sub

    Private Sub LblZahlERueck1Hilfe_Click(sender As Object, e As EventArgs) Handles LblZahlERueck1Hilfe.Click
        ' The popup is shown only when HEhtEM is "E". For any other value, the click does nothing.
        If HEhtEM = "E" Then
            Hilfe = "Angezeigt wird je Wohnungseigentümer der zu zahlende Betrag für diese Rücklage."
            Hilfe = Hilfe & vbCrLf & "Der Betrag wird aus den Wohnungs-Stammdaten entnommen."
            Hilfe = Hilfe & vbCrLf & vbCrLf & "Die Summe aus " & HTextBkOderNkVoll & " und Rücklagen muss den Zahlungsbetrag ergeben."
            Hilfe = Hilfe & vbCrLf & "Wenn der tatsächliche Zahlungsbetrag nicht der erwarteten Zahlung entspricht, "
            Hilfe = Hilfe & vbCrLf & "werden die Betragsfelder von Ihnen verändert, anschließend wird die Zahlung gespeichert."
            Hilfe = Hilfe & vbCrLf & "Die Veränderungen bei abweichender Zahlung beziehen sich nur auf diesen"
            Hilfe = Hilfe & vbCrLf & "Zahlungsvorgang und lassen die Stammdaten unberührt."
            ' The point (100, 20) is relative to TxtZahlERueck1 and is converted to screen
            ' coordinates, so the popup appears next to that text box.
            Help.ShowPopup(Me, Hilfe, TxtZahlERueck1.PointToScreen(New Point(100, 20)))
        End If
    End Sub

    Private Sub SubListViewBuTexteSORT()
        Try

            ' For a numeric variable, Nothing compares as zero, so sorting continues only when the
            ' marked column is 0.
            If HMarkierteSpalte <> Nothing Then
                Exit Sub
            End If

3:          HColTextGes = ListViewBuTexte.Columns(HMarkierteSpalte).Text

4:          HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)

5:          HColZeichenRechts = VB.Right(HColTextGes, 1)


12:         Select Case HColZeichenRechts   '............................................Sort-Pfeil heruntersetzen
                ' Each case sets HSortSpalte before assigning a new comparer, because assigning
                ' ListViewItemSorter sorts the list at once. An ascending arrow switches to column
                ' 1, the hidden key, and the arrow turns descending.
                Case HPfeilSortAuf
                    HSortSpalte = 1
                    ListViewBuTexte.ListViewItemSorter = New CompareByColumnA()
                    HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                Case HPfeilSortAb
                    HSortSpalte = 0
                    ListViewBuTexte.ListViewItemSorter = New CompareByColumnA()
                    HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                ' A header without an arrow is sorted by column 0 and given the ascending arrow.
                ' The arrow is appended rather than replacing a character.
                Case Else
                    HSortSpalte = 0
                    ListViewBuTexte.ListViewItemSorter = New CompareByColumnA()
                    HColTextGes = HColTextGes & HPfeilSortAuf
            End Select


            ListViewBuTexte.Columns(0).Text = HColTextGes


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewBuTexteSort !" & vbCrLf &
                                                       "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
    Private Sub SubListViewEhtNrFuellen()
78:     Try
            ' Ten columns are built: a marker column, four visible columns and five zero-width
            ' columns. The hidden columns hold the inverted number, three sort keys and the record
            ' number.
            ListViewEhtNr.Columns.Clear()

            ListViewEhtNr.Columns.Add(Nothing, HW18)
            ListViewEhtNr.Columns.Add("Woh.", HW75 - HW9, HorizontalAlignment.Right)
            ListViewEhtNr.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Name", HW300 + HW3, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Lage", HW105, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)

            ListViewEhtNr.Items.Clear()
            ListViewEhtNr.ListViewItemSorter = Nothing

            Me.Cursor = Cursors.WaitCursor
            Call SubEht6Open()
            ' The record count is the file length divided by the record length. With zero records,
            ' the list is left empty, and the caller reports the missing unit data.
            HEhtSatzAnz = CInt(Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen))
            FileClose(DNr6Eht)

            If HEhtSatzAnz = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            For IndEhtAnf = 1 To CShort(HEhtSatzAnz)

                HEhtSatzNr = IndEhtAnf
130:            Call SubEht6Open()
                Call SubEht6GetH()
                FileClose(DNr6Eht)

                ' Only EHT61 records become rows. Other record types in the file are skipped.
                If HEhtSKZ = "EHT61" Then
170:                LVItemEhtNr = ListViewEhtNr.Items.Add(vbNullString)
                    HFunAnz1 = HEhtNr1
                    HFunAnz2 = HEhtNr2
                    LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                    LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                    LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
                    LVItemEhtNr.SubItems.Add(Trim(HEhtLage))

                    ' The inverted pair is stored as a hidden key. For example, numbers 12 and 3
                    ' give 988 and 97, so larger unit numbers yield smaller values.
                    HFunAnz1 = 1000 - HEhtNr1
                    HFunAnz2 = 100 - HEhtNr2
                    LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))

                    ' Each visible text gets a hidden key built by SubSortAlphaFeldAb, in the same
                    ' column order as the visible columns.
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    Call SubSortAlphaFeldAb()
                    LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    HSortAlphaFeldAbVorgabe = Trim(HEhtName1) & Space(1) & Trim(HEhtName2)
                    Call SubSortAlphaFeldAb()
                    LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                    Call SubSortAlphaFeldAb()
                    LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    ' The record number is kept in the last hidden column so a row can be tied
                    ' back to its record in the file.
                    LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString)

                End If
            Next


            ' The list starts sorted by the unit column, and the ascending arrow is appended to
            ' that header to show it.
            HSortSpalte = 1
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & HPfeilSortAuf
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" & vbCrLf &
                                                       "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


End Class
