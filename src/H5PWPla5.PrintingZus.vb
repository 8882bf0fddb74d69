' Partial form class that prints the supplementary evaluation shown in ListViewZus and handles the
' bank choice, the radio buttons, the keyboard and the entry fields of module 5.
' PrintDocumentZus_PrintPage draws a header block, then a heading row whose column widths are
' scaled from the list view's pixel widths to the printable width, then the rows; it is called
' once per page and resumes at row HDruZ2 until every row fits. The bank and radio handlers rerun
' SubWPla5Woh1 after the shared selection state changes. The numeric labels feed Err.Erl, and
' every Catch builds HSubFehlerText1, calls SubFehlermeldung and FileClose, and then ends the
' program with End.
Partial Class H5PWPla5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PrintDocumentZus_PrintPage sendet den Zusatztext an den Drucker
    ''' </summary>
    Private Sub PrintDocumentZus_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentZus.PrintPage

50:
        Try

            ' With an empty list nothing is drawn and HasMorePages keeps its default of False, so
            ' the print job ends after this call.
            If ListViewZus.Items.Count = 0 Then MsgBox("keine Zusatzauswertung angezeigt !" & vbNewLine & "Sie müssen zunächst die Anzeige der Zusatzauswertung aufrufen !", MsgBoxStyle.Information, HProgBez) : Exit Sub

            PrintDocumentZus.DefaultPageSettings.Landscape = False : HDruckenLandscape = False

            SubDruVorbereitung()

            ' Setting PageUnit to millimetres puts every later coordinate, line height and pen
            ' width (0.3 and 0.4) in millimetres.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter : HDruFeldWeite = Nothing

            ' Both fonts copy name, size and style from labels on Haus6Start, so the print fonts
            ' follow those labels; they are disposed at the page break or at the end.
            Dim drawFont As New Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)

            Dim StandardFont As New Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)
            Dim StiftD3 As New Pen(Color.Black, 0.3), StiftD4 As New Pen(Color.Black, 0.4)

            ' Each of the four address lines prints one name line at XPos and one contact field at
            ' a fixed 110 mm, then moves down one line height.
            e.Graphics.DrawString(HAnwName1, StandardFont, Brushes.Black, XPos, YPos) : e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, StandardFont, Brushes.Black, 110, YPos) : YPos += HDruZeilenhoehe

            e.Graphics.DrawString(HAnwName2, StandardFont, Brushes.Black, XPos, YPos) : e.Graphics.DrawString(HAnwStr, StandardFont, Brushes.Black, 110, YPos) : YPos += HDruZeilenhoehe

            e.Graphics.DrawString(HAnwName3, StandardFont, Brushes.Black, XPos, YPos) : e.Graphics.DrawString(HAnwTel, StandardFont, Brushes.Black, 110, YPos) : YPos += HDruZeilenhoehe

            ' The title is taken from the trimmed LblListViewZus text, and three line heights of
            ' space follow the address block.
            e.Graphics.DrawString(HAnwName4, StandardFont, Brushes.Black, XPos, YPos) : e.Graphics.DrawString(HAnwEMail, StandardFont, Brushes.Black, 110, YPos) : HTextUeb1 = Trim(LblListViewZus.Text) : YPos += HDruZeilenhoehe * 3

            ' The title is centred between the left margin and the date column; the operator \
            ' divides as integers, so with XPosDatumSeite 170, margin 20 and width 50 this gives
            ' (190 - 50) \ 2 = 70, which puts the title's centre at 95.
            XPos = (XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUeb1, drawFont, 0, StringFormat.GenericTypographic).Width) \ 2

            ' XPos1 keeps the title start so the underline drawn below begins exactly under the
            ' title.
            XPos1 = XPos

            e.Graphics.DrawString(HTextUeb1, drawFont, Brushes.Black, XPos, YPos)

            XPos = XPosDatumSeite

            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, StandardFont, Brushes.Black, XPos, YPos)

            ' The title width is measured again with the same typographic format, so the underline
            ' matches the title length.
            HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, drawFont, 0, StringFormat.GenericTypographic).Width

            YPos += HDruZeilenhoehe

            e.Graphics.DrawLine(StiftD4, XPos1, YPos, XPos1 + HDruStriWeite, YPos)

            ' The page text appears under the date, using the value of SZ after it is incremented;
            ' the 0.4 mm step keeps the following spacing apart from the underline.
            XPos = XPosDatumSeite : SZ += 1 : e.Graphics.DrawString("Seite " & SZ, StandardFont, Brushes.Black, XPos, YPos) : YPos += 0.4

            XPos = HSysDruRandLinks : YPos += HDruZeilenhoehe * 2 : e.Graphics.DrawString("Haus Nr. " & H6ObjNr & Space(1) & HObjPLZ & Space(1) & Trim(HObjOrt) & Space(1) & Trim(HObjStr), StandardFont, Brushes.Black, XPos, YPos)

            XPos = HSysDruRandLinks : YPos += HDruZeilenhoehe : e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos) : YPos += 1

            XPos = HSysDruRandLinks : e.Graphics.DrawString(HWPlaLblOben1, StandardFont, Brushes.Black, XPos, YPos)

            XPos = HSysDruRandLinks : YPos += HDruZeilenhoehe : e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)

            ' HDruLVWeite restarts from nothing and is summed over all columns so each column can
            ' be given its share of the printable width.
            YPos += 1 : HDruLVWeite = Nothing

            For Z1 = 0 To ListViewZus.Columns.Count - 1

                HDruLVWeite = HDruLVWeite + ListViewZus.Columns(Z1).Width

            Next

150:
            XPos = HSysDruRandLinks

            For Z1 = 0 To ListViewZus.Columns.Count - 1

                ' A column's print width is its share of the summed pixel widths times
                ' HDruBlattWeiteGes; with columns of 100 and 300 px and 180 mm of paper, 100 * 100
                ' / 400 * 1.8 = 45 mm.
                HText1 = ListViewZus.Columns(Z1).Text : HDruFeldWeite = ListViewZus.Columns(Z1).Width * 100 / HDruLVWeite * (HDruBlattWeiteGes / 100)

                If ListViewZus.Columns(Z1).TextAlign = HorizontalAlignment.Right Then

                    ' With Far alignment and a point location, DrawString ends the text at that
                    ' point, so XPos1 is set to the column's right edge to right-align the
                    ' heading.
                    SF = New StringFormat With {.Alignment = StringAlignment.Far} : XPos1 = XPos + HDruFeldWeite : e.Graphics.DrawString(HText1, StandardFont, Brushes.Black, XPos1, YPos, SF)

                Else

                    SF = New StringFormat With {.Alignment = StringAlignment.Near} : e.Graphics.DrawString(HText1, StandardFont, Brushes.Black, XPos, YPos, SF)

                End If
                SF.Dispose()

                XPos = XPos + HDruFeldWeite

            Next

            ' YPos is moved down to draw the rule under the headings and then moved back, so the
            ' first row step in the loop lands on the rule.
            XPos = HSysDruRandLinks : YPos += HDruZeilenhoehe : e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos) : YPos -= HDruZeilenhoehe

            YPos += 0.5

            ' The loop starts at HDruZ2, which the page-break branch sets to the first row that
            ' did not fit, so the next PrintPage call continues from that row.
            For HDruZ1 = HDruZ2 To ListViewZus.Items.Count - 1

                YPos += HDruZeilenhoehe

                ' YPos is advanced before this test, so a row that would pass HDruBlattHoeheGes is
                ' not drawn; its index is stored and the resources are released before leaving
                ' with HasMorePages set.
                If YPos > HDruBlattHoeheGes Then

                    e.HasMorePages = True

                    HDruZ2 = HDruZ1

                    drawFont.Dispose() : StandardFont.Dispose() : StiftD3.Dispose() : StiftD4.Dispose()
                    Exit Sub

                End If

320:
                XPos = HSysDruRandLinks

                LVItemZus = ListViewZus.Items.Item(HDruZ1)

                ' Rows with a WhiteSmoke or Gainsboro background get a rule above them and an
                ' extra 0.5 mm of space.
                If LVItemZus.BackColor = Color.WhiteSmoke Or LVItemZus.BackColor = Color.Gainsboro Then

                    XPos = HSysDruRandLinks : e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos) : YPos += 0.5

                End If

330:
                For Z1 = 1 To ListViewZus.Columns.Count - 1

                    HText1 = LVItemZus.SubItems(Z1).Text : HDruFeldWeite = ListViewZus.Columns(Z1).Width * 100 / HDruLVWeite * (HDruBlattWeiteGes / 100)

350:
                    ' Right-aligned columns are placed at their right edge with Far alignment, the
                    ' same way the headings are.
                    If ListViewZus.Columns(Z1).TextAlign = HorizontalAlignment.Right Then

                        SF = New StringFormat With {.Alignment = StringAlignment.Far} : XPos1 = XPos + HDruFeldWeite

                        e.Graphics.DrawString(HText1, StandardFont, Brushes.Black, XPos1, YPos, SF)

352:
                    Else

                        SF = New StringFormat With {.Alignment = StringAlignment.Near}
353:
                        e.Graphics.DrawString(HText1, StandardFont, Brushes.Black, XPos, YPos, SF)

                    End If
                    SF.Dispose()

                    ' XPos advances by the scaled width whichever alignment was used, so the
                    ' columns stay on the same grid as the headings.
                    XPos = XPos + HDruFeldWeite

354:
                Next

355:
                ' Rows with a Gainsboro or LightGray background get a rule one line height below
                ' them; Gainsboro rows therefore get rules both above and below.
                If LVItemZus.BackColor = Color.Gainsboro Or LVItemZus.BackColor = Color.LightGray Then

                    XPos = HSysDruRandLinks

                    YPos += HDruZeilenhoehe

                    e.Graphics.DrawLine(StiftD3, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)

                    ' YPos is set back after the lower rule so the next row step starts from the
                    ' row, plus 0.5 mm of space.
                    YPos -= HDruZeilenhoehe

                    YPos += 0.5

                End If

358:
            Next
            ' Reached only after the last row; HasMorePages stays False, so the job ends here.
            drawFont.Dispose() : StandardFont.Dispose() : StiftD3.Dispose() : StiftD4.Dispose()

        Catch ex As Exception

            ' Err.Erl reports the last numeric label that was passed, which shows how far the
            ' routine got.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocumentZus.PrintPage !" & vbNewLine & "Fehlerzeile = " & Err.Erl

            ' After the message, FileClose closes every file opened with FileOpen, and End stops
            ' the application at once.
            SubFehlermeldung() : FileClose() : End

        End Try

    End Sub

    ''' <summary>
    ''' MnuWPla5ZusKontrolleSu_Click ruft die Routine SubWPla5InternAlle und die Routine SubWPla5ZusKontrolleSummen auf
    ''' </summary>
    Private Sub MnuWPla5ZusKontrolleSu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuWPla5ZusKontrolleSu.Click

        ' SubWPla5InternAlle runs first and SubWPla5ZusKontrolleSummen second, both on the same
        ' click.
        SubWPla5InternAlle() : SubWPla5ZusKontrolleSummen()

    End Sub

    ''' <summary>
    ''' CboWPla5Banken_SelectedIndexChanged prüft, ob die IBAN fehlt
    ''' </summary>
    Private Sub CboWPla5Banken_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboWPla5Banken.SelectedIndexChanged

44:
        Try

            ' Only the first ten characters of the selected entry are passed to
            ' FunAlphaFeldPruefen.
            HZwAlphaFeld = Strings.Left(CboWPla5Banken.Items.Item(CboWPla5Banken.SelectedIndex), 10)

            ' A failed check only shows a warning; the bank selection is still applied below.
            If Not CBool(FunAlphaFeldPruefen(HZwAlphaFeld)) Then MsgBox("IBAN fehlt in der gewählten Bank, siehe Stammdaten / Häuser / Banken ! ", MsgBoxStyle.Critical, HProgBez)

            ' HBK holds a 1-based index, so the first entry (index 0) gives 1.
            HBK = CboWPla5Banken.SelectedIndex + 1

            ' SubBkAkt16Teil4 runs after HBK is set and before SubWPla5Woh1 rebuilds the view.
            SubBkAkt16Teil4() : SubWPla5Woh1()

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".CboWPla5Banken !" & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung() : FileClose() : End

        End Try

    End Sub

    ''' <summary>
    ''' ButtonWPla5Zurueck_Click schließt das Modul 5 und zeigt das Modul 1 an
    ''' </summary>
    Private Sub ButtonWPla5Zurueck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWPla5Zurueck.Click

111:
        Try

            ' The form is closed first and H5PWPla1 is shown afterwards.
            Me.Close() : H5PWPla1.Show()

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonWPla5Zurueck!" & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung() : FileClose() : End

        End Try

    End Sub

    ''' <summary>
    ''' H5PWPla5_KeyPress steuert die Anwender-Tastenbedienung im Modul 5
    ''' </summary>
    Private Sub H5PWPla5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

111:
        Try

            Select Case Asc(e.KeyChar) '<ESC> = 27 / <ENTER> = 13

                Case 27 '<ESC>-Taste

                    ' Esc first collapses ListViewEhtNr when it is at full height, keeping its
                    ' selected row in view; only when it is already small does Esc hide the
                    ' supplementary list together with its button and label.
                    If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then

                        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein : ListViewEhtNr.BackColor = Haus6Start.LblColorLeave.BackColor

                        If ListViewEhtNr.SelectedItems.Count > 0 Then

410:
                            HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                            ' The index check runs only after a selection is known to exist.
                            If HListViewEhtNrIndex >= 0 Then
412:
                                ListViewEhtNr.Items.Item(HListViewEhtNrIndex).EnsureVisible()
                            End If

                        End If

                    Else

                        If ListViewZus.Visible = True Then ButtonListViewZusEnde.Visible = False : LblListViewZus.Visible = False : ListViewZus.Visible = False

                    End If

                Case 13 '<ENTER>-Taste

                    ' Enter is consumed by clearing the key and marking it handled, and a TAB
                    ' keystroke is sent instead, so focus moves to the next control.
                    e.KeyChar = ChrW(0) : e.Handled = True : SendKeys.Send("{TAB}")

            End Select

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung() : FileClose() : End

        End Try

    End Sub

    ''' <summary>
    ''' RadioWPla5ZTj_CheckedChanged aktiviert die Routine SubWPla5Woh1
    ''' </summary>
    Private Sub RadioWPla5ZTj_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioWPla5ZTj.CheckedChanged

        ' CheckedChanged fires for the button being cleared and for the one being set; the test on
        ' the late-bound Checked property makes SubWPla5Woh1 run once per switch.
        If sender.Checked = True Then SubWPla5Woh1()

    End Sub

    ''' <summary>
    ''' RadioWPla5ZTm_CheckedChanged aktiviert die Routine SubWPla5Woh1
    ''' </summary>
    Private Sub RadioWPla5ZTm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioWPla5ZTm.CheckedChanged

        ' Same guard as the other radio buttons, so only the newly checked button triggers the
        ' refresh.
        If sender.Checked = True Then SubWPla5Woh1()

    End Sub

    ''' <summary>
    ''' RadioWPla5ZTv_CheckedChanged aktiviert die Routine SubWPla5Woh1
    ''' </summary>
    Private Sub RadioWPla5ZTv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioWPla5ZTv.CheckedChanged

        If sender.Checked = True Then SubWPla5Woh1()

    End Sub

    ''' <summary>
    ''' TxtWPla5IhrAnsprechZ1_Enter entfernt die Leerzeichen in der 1. Ansprechzeile und bestimmt bei Eintritt in die 1. Ansprechzeile die Hintergrundfarbe
    ''' </summary>
    Private Sub TxtWPla5IhrAnsprechZ1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWPla5IhrAnsprechZ1.Enter

        ' Trimming on entry removes leading and trailing blanks before editing starts, and the
        ' background colour is taken from LblColorEnter on Haus6Start.
        TxtWPla5IhrAnsprechZ1.Text = Trim(TxtWPla5IhrAnsprechZ1.Text) : TxtWPla5IhrAnsprechZ1.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    ''' <summary>
    ''' TxtWPla5IhrAnsprechZ2_Enter entfernt die Leerzeichen in der 2. Ansprechzeile und bestimmt bei Eintritt in die 2. Ansprechzeile die Hintergrundfarbe
    ''' </summary>
    Private Sub TxtWPla5IhrAnsprechZ2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWPla5IhrAnsprechZ2.Enter

        TxtWPla5IhrAnsprechZ2.Text = Trim(TxtWPla5IhrAnsprechZ2.Text) : TxtWPla5IhrAnsprechZ2.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    ''' <summary>
    ''' TxtWPla5IhrAnsprechZ3_Enter entfernt die Leerzeichen in der 3. Ansprechzeile und bestimmt bei Eintritt in die 3. Ansprechzeile die Hintergrundfarbe
    ''' </summary>
    Private Sub TxtWPla5IhrAnsprechZ3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWPla5IhrAnsprechZ3.Enter

        TxtWPla5IhrAnsprechZ3.Text = Trim(TxtWPla5IhrAnsprechZ3.Text) : TxtWPla5IhrAnsprechZ3.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    ''' <summary>
    ''' TxtWPla5Z1_Enter entfernt die Leerzeichen in der 1. Zeile und bestimmt bei Eintritt in die 1. Zeile die Hintergrundfarbe
    ''' </summary>
    Private Sub TxtWPla5Z1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWPla5Z1.Enter

        ' The four text line fields use the same pattern as the contact line fields: trim the
        ' text, then apply the entry colour.
        TxtWPla5Z1.Text = Trim(TxtWPla5Z1.Text) : TxtWPla5Z1.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    ''' <summary>
    ''' TxtWPla5Z2_Enter entfernt die Leerzeichen in der 2. Zeile und bestimmt bei Eintritt in die 2. Zeile die Hintergrundfarbe
    ''' </summary>
    Private Sub TxtWPla5Z2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWPla5Z2.Enter

        TxtWPla5Z2.Text = Trim(TxtWPla5Z2.Text) : TxtWPla5Z2.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    ''' <summary>
    ''' TxtWPla5Z3_Enter entfernt die Leerzeichen in der 3. Zeile und bestimmt bei Eintritt in die 3. Zeile die Hintergrundfarbe
    ''' </summary>
    Private Sub TxtWPla5Z3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWPla5Z3.Enter

        TxtWPla5Z3.Text = Trim(TxtWPla5Z3.Text) : TxtWPla5Z3.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    ''' <summary>
    ''' TxtWPla5Z4_Enter entfernt die Leerzeichen in der 4. Zeile und bestimmt bei Eintritt in die 4. Zeile die Hintergrundfarbe
    ''' </summary>
    Private Sub TxtWPla5Z4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWPla5Z4.Enter

        TxtWPla5Z4.Text = Trim(TxtWPla5Z4.Text) : TxtWPla5Z4.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

End Class
