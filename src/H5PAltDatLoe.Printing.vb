' Prints the form's list view as a paged portrait report and rebuilds that list view's columns
' before it is filled. The print-page handler draws a header on every page: user address, a
' centred title taken from the checked radio option, the date, the page number and the property
' address. It then draws column headings and rows, scaling each column's pixel width to a share of
' the printable width. Paging depends on fields kept between calls: HDruZ2 is the first row for
' the next page, and SZ counts pages. Neither is reset here.
Imports System.Drawing.Printing
Partial Class H5PAltDatLoe
    Inherits System.Windows.Forms.Form

#Region "Drucken"

    ''' <summary>
    ''' Runs once per page. Each call redraws the whole header and then continues the rows from
    ''' HDruZ2.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim FontNormal As System.Drawing.Font = Nothing
        Dim FontFett As System.Drawing.Font = Nothing
        Try
12:         If ListViewAnzeige.Items.Count = 0 Then
                ' With no rows, nothing is drawn and HasMorePages stays false, so printing ends.
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
20:         PrintDocument1.DefaultPageSettings.Landscape = False
            ' Portrait is set on the document and in HDruckenLandscape before SubDruVorbereitung
            ' runs for this page.
            HDruckenLandscape = False
            SubDruVorbereitung()


            ' From here on, every position, width, pen thickness and offset such as +0.5 is in
            ' millimetres.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter
            HDruLVWeite = 0
            HDruFeldWeite = 0
            ' Sums the pixel widths of all columns, hidden ones included. Each field's printed
            ' width is its share of this total.
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1     'Gesamtweite des Auswertungsbildes ermitteln
                HDruLVWeite = HDruLVWeite + ListViewAnzeige.Columns.Item(Z1).Width
            Next

            ' The fonts are built from labels on Haus6Start, so printing uses the font settings
            ' chosen there. Finally disposes of them even on Exit Sub.
            FontFett = New Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
            FontNormal = New Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)

            'Anwenderdaten
30:         e.Graphics.DrawString(HAnwName1, FontNormal, Brushes.Black, XPos, YPos)
            ' The right-hand address block starts at a fixed 110 mm.
            e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, FontNormal, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName2, FontNormal, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwStr, FontNormal, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwTel, FontNormal, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwEMail, FontNormal, Brushes.Black, 110, YPos)
            'Auswertung Hauptüberschrift
            If RadioAlteZahl.Checked Then
                HTextUeb1 = RadioAlteZahl.Text & DTPAlteZahl.Value
            End If
            If RadioAlteSoll.Checked Then
                ' Mid takes 7 characters starting at the 4th of the date's text. For example,
                ' "15.03.2024" gives "03.2024", the month and year.
                HTextUeb1 = RadioAlteSoll.Text & Mid(DTPAlteSoll.Value, 4, 7)
            End If
            'Auswertung Hauptüberschrift
            YPos = YPos + HDruZeilenhoehe * 3
            ' Centres the title between the left margin and XPosDatumSeite. For example, (180 + 20
            ' - 60) \ 2 = 70, so a 60 mm title spans 70 to 130 around midpoint 100. The \ operator
            ' truncates to whole millimetres.
            XPos = CLng(XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUeb1, FontFett, 0, StringFormat.GenericTypographic).Width) \ 2
            ' XPos1 keeps the title's start for the underline drawn below it.
            XPos1 = XPos
            e.Graphics.DrawString(HTextUeb1, FontFett, Brushes.Black, XPos, YPos)

            'Linie unter der Überschrift drucken
            XPos = XPosDatumSeite
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, FontNormal, Brushes.Black, XPos, YPos)
            HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, FontFett, 0, StringFormat.GenericTypographic).Width
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(New Pen(Color.Black, 0.4), XPos1, YPos, XPos1 + HDruStriWeite, YPos)

            XPos = XPosDatumSeite
            'Seitennummerierung ermitteln und unter der Überschrift drucken
            SZ = SZ + 1
            ' SZ rises by one on each call, so it numbers the pages in order.
            e.Graphics.DrawString("Seite " & SZ, FontNormal, Brushes.Black, XPos, YPos)
            XPos = HSysDruRandLinks

            YPos = YPos + HDruZeilenhoehe * 2
            e.Graphics.DrawString("Haus Nr. " & H6ObjNr & Space(1) & HObjPLZ & Space(1) & Trim(HObjOrt) & Space(1) & Trim(HObjStr), FontNormal, Brushes.Black, XPos, YPos)


            'Spaltenüberschriften drucken
40:         XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(New Pen(Color.Black, 0.3), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos + 0.5
            XPos = HSysDruRandLinks

            XPos = HSysDruRandLinks
            ' Runs to Count - 2, so headings skip the last column. With the 24 columns built
            ' below, that column has width 0.
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 2 'Spaltenüberschriften ausgeben
                HText1 = ListViewAnzeige.Columns.Item(Z1).Text
                ' For example, a 90 px column out of 900 px is 10 %; on a 180 mm width it gets 18
                ' mm.
                HDruFeldWeite = ((ListViewAnzeige.Columns.Item(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)

                If ListViewAnzeige.Columns.Item(Z1).TextAlign = HorizontalAlignment.Right Then
                    SF = New StringFormat
                    SF.Alignment = StringAlignment.Far
                    ' Right-aligned text is drawn with Far alignment from the field's right edge,
                    ' so it ends at the field boundary. Centre-aligned columns take the Near
                    ' branch.
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, FontNormal, Brushes.Black, XPos1, YPos, SF)
                Else SF = New StringFormat
                    SF.Alignment = StringAlignment.Near
                    e.Graphics.DrawString(HText1, FontNormal, Brushes.Black, XPos, YPos, SF)
                End If

                XPos = XPos + HDruFeldWeite
            Next
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(New Pen(Color.Black, 0.3), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            ' The rule lies one line lower. YPos is stepped back so that the row loop's first
            ' increment puts row one just under that rule.
            YPos = YPos - HDruZeilenhoehe
            YPos = YPos + 0.5

            ' Starts at the row saved by the previous page, or at whatever HDruZ2 held when
            ' printing began.
            For HDruZ1 = HDruZ2 To ListViewAnzeige.Items.Count - 1
                YPos = YPos + HDruZeilenhoehe
                'Seitenlänge prüfen
                If YPos > HDruBlattHoeheGes + 8 Then
                    ' A row whose line would pass HDruBlattHoeheGes by more than 8 mm is not
                    ' printed. Its index is saved so the next page starts with it.
                    e.HasMorePages = True
                    HDruZ2 = HDruZ1
                    Exit Sub
                End If
120:            XPos = HSysDruRandLinks
                LVItemAnzeige = (ListViewAnzeige.Items(HDruZ1))
                ' Rows with a WhiteSmoke or Gainsboro background get a thin rule above them.
                ' Gainsboro rows also get a heavier rule below.
                If LVItemAnzeige.BackColor = Color.WhiteSmoke Or LVItemAnzeige.BackColor = Color.Gainsboro Then
                    XPos = HSysDruRandLinks
                    Using PenZeile As New Pen(Color.Black, 0.3)
                        e.Graphics.DrawLine(PenZeile, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                    End Using
                    YPos = YPos + 0.5
                End If
                'Aktuelle Ausgabezeile drucken
130:            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                    HText1 = LVItemAnzeige.SubItems.Item(Z1).Text
                    ' Index 8 is the Text column in the layout built below. It is cut to 25
                    ' characters so it stays inside its field.
                    If Z1 = 8 And Len(HText1) > 25 Then
                        HText1 = VB.Left(HText1, 25)
                    End If
                    HDruFeldWeite = ((ListViewAnzeige.Columns.Item(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100)
                    ' Zero-width hidden columns are skipped without moving XPos.
                    If HDruFeldWeite = 0 Then
                        Continue For
                    End If
                    If ListViewAnzeige.Columns.Item(Z1).TextAlign = HorizontalAlignment.Right Then
                        SF = New StringFormat
                        SF.Alignment = StringAlignment.Far
                        XPos1 = XPos + HDruFeldWeite
                        e.Graphics.DrawString(HText1, FontNormal, Brushes.Black, XPos1, YPos, SF)
                    Else SF = New StringFormat
                        SF.Alignment = StringAlignment.Near
                        e.Graphics.DrawString(HText1, FontNormal, Brushes.Black, XPos, YPos, SF)
                    End If
                    SF.Dispose()
                    XPos = XPos + HDruFeldWeite
                Next
                If LVItemAnzeige.BackColor = Color.Gainsboro Then
                    XPos = HSysDruRandLinks
                    ' The group rule lies one line below the row's text. The extra 1 mm keeps the
                    ' next row clear of it.
                    YPos = YPos + HDruZeilenhoehe
                    Using PenGruppe As New Pen(Color.Black, 0.5)
                        e.Graphics.DrawLine(PenGruppe, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                    End Using
                    YPos = YPos + 1
                End If
            Next
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            ' This closing rule is reached only after every row has fit, so it appears on the last
            ' page alone.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.4), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos - HDruZeilenhoehe
            YPos = YPos + 0.5

            'Zeilenanzahl ausgeben
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(LblAnzahl.Text, FontNormal, Brushes.Black, XPos, YPos)

        Catch ex As Exception
            ' Err.Erl reports the most recent numeric line label passed before the error, such as
            ' 20 or 120.
            HSubFehlerText1 = "Fehler In der Routine " & Me.Name & ".PrintDocument1.PrintPage!" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            ' FileClose closes every file opened with FileOpen. End then stops the whole
            ' application.
            FileClose()
            End
        Finally
            If FontFett IsNot Nothing Then FontFett.Dispose()
            If FontNormal IsNot Nothing Then FontNormal.Dispose()
        End Try
    End Sub
#End Region

#Region "ListViewAnzeige"
    ''' <summary>
    ''' Builds 24 columns. The named columns have widths from the HW fields, and the unnamed
    ''' zero-width columns between them are shown nowhere and printed nowhere. The printing code
    ''' depends on this order, for example on Text being index 8.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauStart()
        Try
            '1         2         3         4         5         6         7         8         9         0         1         2         3         4
            'Spaltenaufbau
20:         ListViewAnzeige.Columns.Clear()
            ListViewAnzeige.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add("Ab-Mo", HW75, HorizontalAlignment.Center)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add("IBAN", HW240, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add("Text", HW210, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add("Kto.", HW57, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ' The amount column is narrowed by HW9.
            ListViewAnzeige.Columns.Add("Betrag EUR", HW105 - HW9, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add("Woh.", HW75 - HW9, HorizontalAlignment.Center)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add("Alpha-Code ", HW105, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ' Items are cleared together with the columns, so if neither option is checked the
            ' list stays empty.
            ListViewAnzeige.Items.Clear()


30:         If RadioAlteZahl.Checked = True Then
                ' Exit Sub ensures that only one filler runs, even though both options are tested.
                SubListViewAnzeigeAufbauAlteZahl()
                Exit Sub
            End If
            If RadioAlteSoll.Checked = True Then
                SubListViewAnzeigeAufbauAlteSoll()
                Exit Sub
            End If

        Catch ex As Exception
            ' The same error path as printing: a message with the last line label, then all files
            ' are closed and the program ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAufbauStart!" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region

End Class
