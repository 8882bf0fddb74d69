' Draws a portrait print page, measured in millimetres, from the record shown in the H5PEht1 form.
' The page has a header with the user's address block, a centred title with the date and a page
' number, and the house line, followed by ruled sections filled from the form's text boxes,
' labels, radio buttons and date pickers. PrintDocument1_PrintPage does all the drawing and passes
' each horizontal rule to SubDruLinie. Positions, the current text and the string format are
' shared fields of H5PKonst, so the handler moves one Y cursor down the page by HDruZeilenhoehe
' per row and reuses one text field for every string. SubDruVorbereitung is called before any
' coordinate is read, and an exception ends the whole application after an error message.
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Printing

Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

#Region "Drucken"

    ''' <summary>
    ''' Handles PrintPage for PrintDocument1 and draws the whole page through e.Graphics from top to
    ''' bottom. Control passes straight through the sections in order. It leaves early in three
    ''' places: the empty-list check, the height check after the header, and the Catch block. The
    ''' numbered labels from 20 to 100 mark the sections, so Err.Erl in the Catch can report which
    ''' section was entered last. Every row step uses HDruZeilenhoehe as it stands when the handler
    ''' runs.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
20:
        Try
            ' When ListViewEhtNr has no entries, a message box is shown and the handler returns
            ' before drawing anything. HasMorePages keeps its default of False, so the print job
            ' ends with this blank page. The check reads the list view, not the text boxes that
            ' the rest of the method prints.
            If ListViewEhtNr.Items.Count = 0 Then
                MsgBox("keine Wohnungen zum Druck vorhanden !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                Exit Sub
            End If
            ' Druck Einstellungen 
            PrintDocument1.DefaultPageSettings.Landscape = False
            ' Portrait is set in two places, on the document defaults and in the shared flag
            ' HDruckenLandscape. The flag is written before SubDruVorbereitung is called, so
            ' anything that call reads from it reflects portrait. The column positions further
            ' down are fixed millimetre values, so landscape would not widen the layout.
            H5PKonst.HDruckenLandscape = False
            ' Called before the shared margins, X and Y positions, line height and page dimensions
            ' are first read below. All of them are fields of H5PKonst, not locals of this
            ' handler.
            H5PALLG2.SubDruVorbereitung()
            ' From here on every coordinate, line height and pen width passed to e.Graphics is in
            ' millimetres. For example, an HDruZeilenhoehe of 5 moves the cursor 5 mm per row.
            ' Font sizes are not affected, because the fonts below are created with the default
            ' point unit.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter
            Dim TxtFontBold As System.Drawing.Font
            ' Builds a new bold font from the name, size and style of LblDruSchriftFontBold on
            ' Haus6Start instead of reusing that label's Font object. The Dispose calls later in
            ' the handler therefore free only these copies and leave the label's font alone. The
            ' normal font is built the same way.
            TxtFontBold = New Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
            Dim TxtFontNormal As System.Drawing.Font
            TxtFontNormal = New Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)
            ' ************ Anwenderdaten ***********************************
            e.Graphics.DrawString(H5PKonst.HAnwName1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            ' The user's address block has two columns. The name lines start at the current XPos,
            ' and postal code with town, street, telephone and e-mail start at a fixed 110 mm.
            ' YPos moves down one line height after each pair, which gives four rows.
            e.Graphics.DrawString(H5PKonst.HAnwPLZ & " " & H5PKonst.HAnwOrt, TxtFontNormal, Brushes.Black, 110, H5PKonst.YPos)
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwName2, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            e.Graphics.DrawString(H5PKonst.HAnwStr, TxtFontNormal, Brushes.Black, 110, H5PKonst.YPos)
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwName3, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            e.Graphics.DrawString(H5PKonst.HAnwTel, TxtFontNormal, Brushes.Black, 110, H5PKonst.YPos)
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwName4, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            e.Graphics.DrawString(H5PKonst.HAnwEMail, TxtFontNormal, Brushes.Black, 110, H5PKonst.YPos)


30:
            ' The title is kept in the shared HTextUeb1 because it is measured twice: once to
            ' centre it and once to size its underline. It sits two line heights below the address
            ' block.
            H5PKonst.HTextUeb1 = "Wohnungs-Stammdaten"
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe * 2
            ' Centres the bold title between the left margin and the date column. The measured
            ' width is subtracted from their sum, CLng rounds the result to a whole number, and
            ' integer division by 2 halves it. Example: XPosDatumSeite 170, HSysDruRandLinks 20
            ' and a width of 49.6 give 190 - 49.6 = 140.4, which rounds to 140 and halves to 70
            ' mm. GenericTypographic keeps the default padding out of the measurement.
            H5PKonst.XPos = CLng(H5PKonst.XPosDatumSeite + H5PKonst.HSysDruRandLinks - e.Graphics.MeasureString(H5PKonst.HTextUeb1, TxtFontBold, 0, StringFormat.GenericTypographic).Width) \ 2
            ' XPos1 keeps the title's left edge, because XPos is overwritten for the date next and
            ' the underline has to start exactly under the title.
            H5PKonst.XPos1 = H5PKonst.XPos
            e.Graphics.DrawString(H5PKonst.HTextUeb1, TxtFontBold, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.XPosDatumSeite
            ' The date goes on the title row at the date column XPosDatumSeite. It is taken
            ' ready-formatted from HTagesDatumTTMMJJJJ.
            e.Graphics.DrawString(H5PKonst.HTagesDatumTTMMJJJJ, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            ' The title width is stored in HDruStriWeite so the underline is exactly as long as
            ' the title. The measurement uses the same font and format as the centring step and
            ' gives the same value.
            H5PKonst.HDruStriWeite = e.Graphics.MeasureString(H5PKonst.HTextUeb1, TxtFontBold, 0, StringFormat.GenericTypographic).Width
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            ' Underlines the title one row lower, from XPos1 to XPos1 plus the title width. The
            ' pen is 0.4 mm, a little heavier than the 0.3 mm section rules used later.
            SubDruLinie(e.Graphics, CType(0.4, Single), H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.XPos1 + H5PKonst.HDruStriWeite, H5PKonst.YPos)
            ' The date column is used again one row lower for the page text, on the same row as
            ' the underline.
            H5PKonst.XPos = H5PKonst.XPosDatumSeite
            ' SZ is raised by one before it is printed after "Seite", so the printed number is one
            ' more than the value SZ held on entry. The field keeps its value between calls, and
            ' this handler never resets it.
            H5PKonst.SZ += 1
            e.Graphics.DrawString("Seite " & H5PKonst.SZ, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            ' From here on, the left margin HSysDruRandLinks is the base column for every section,
            ' not the position left over from the address block.
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            ' The house line joins the house number with postal code, town and street from shared
            ' fields, each separated by one space. Town and street are trimmed; the postal code is
            ' not.
            e.Graphics.DrawString("Haus Nr. " & H5PKonst.H6ObjNr & Space(1) & H5PKonst.HObjPLZ & Space(1) & Trim(H5PKonst.HObjOrt) & Space(1) & Trim(H5PKonst.HObjStr), TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            ' Full-width rule from the left margin to the margin plus HDruBlattWeiteGes. Every
            ' section rule in this method uses this width as the printable width.
            SubDruLinie(e.Graphics, CType(0.3, Single), H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)


            ' *********** Kopfdaten ***********
            H5PKonst.YPos = H5PKonst.YPos + 0.5
            ' After the header, YPos is checked against HDruBlattHoeheGes; it is the one height
            ' check in the handler. The 0.5 mm step just before it keeps the next text off the
            ' rule. If the header alone already passes the usable height, HasMorePages is set so
            ' PrintPage is raised again for a new page. The fonts are disposed here because this
            ' exit skips the disposal at the end.
            If H5PKonst.YPos > H5PKonst.HDruBlattHoeheGes Then
                e.HasMorePages = True
                TxtFontBold.Dispose()
                TxtFontNormal.Dispose()
                Exit Sub
            End If

            ' ************ Bereich Eht Stammdaten1 ***************************

            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            ' The unit number prints as its two parts joined by a slash, so parts 12 and 3 give
            ' "Wohnungs-Nr. 12/3 ". This row is drawn at the current YPos without stepping first,
            ' so it sits directly under the header rule.
            H5PKonst.HText1 = "Wohnungs-Nr. " & TxtEht1Tab0EhtNr1.Text & "/" & TxtEht1Tab0EhtNr2.Text & Space(1)
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.HText1 = "Lage  " & TxtEht1Tab0Lage.Text & " Wohnungsart = "
            ' HEhtArt selects the unit kind. The values 0 to 3 each append a fixed word padded to
            ' eight characters, so the vacancy text that follows starts after the same number of
            ' characters for those kinds. The value 4, or any other value, appends nothing, and
            ' the text ends with "Wohnungsart = ".
            Select Case H5PKonst.HEhtArt
                Case 0
                    H5PKonst.HText1 += "Wohnung "
                Case 1
                    H5PKonst.HText1 += "Garage  "
                Case 2
                    H5PKonst.HText1 += "Stellpl."
                Case 3
                    H5PKonst.HText1 += "Gewerbe "
                Case 4
            End Select
            ' Leerstand wird nur für Miete bearbeitet
            If H5PKonst.HEhtEM = "M" Then
                ' The vacancy flag is appended only when HEhtEM is "M"; for any other value the
                ' row ends after the unit kind. A checked RadioEht1Tab0LeerJ gives Ja, and any
                ' other state prints Nein.
                If RadioEht1Tab0LeerJ.Checked Then
                    H5PKonst.HText1 += " Leerstand = Ja"
                Else
                    H5PKonst.HText1 += " Leerstand = Nein"
                End If
            End If
            ' The location and kind row goes one line below the unit number. Each following field
            ' row repeats the same pattern: build HText1, move YPos down one line height, then
            ' draw at the left margin.
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            ' Name 1
            H5PKonst.HText1 = LblEht1Tab0Name1.Text & TxtEht1Tab0Name1.Text
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            ' These rows use the form label's own text as the caption, followed directly by the
            ' text box value with no separator. Renaming or retexting a label on the form
            ' therefore changes the printout too.
            H5PKonst.HText1 = LblEht1Tab0Name2.Text & TxtEht1Tab0Name2.Text
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.HText1 = LblEht1Tab0Str.Text & TxtEht1Tab0Str.Text
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.HText1 = "Land / PLZ / Ort  "
            ' The trimmed country is copied into the shared HZwAlphaFeld and passed to
            ' FunAlphaFeldPruefen. When that returns True, the country is printed before postal
            ' code and town with " - " between them, as in "Land - PLZ Ort"; otherwise only postal
            ' code and town appear. Postal code and town come from the shared HEhtPLZ and HEhtOrt,
            ' not from text boxes on this form.
            H5PKonst.HZwAlphaFeld = Trim(TxtEht1Tab0Land.Text)
            If H5PALLG2.FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) Then
                H5PKonst.HText1 = H5PKonst.HText1 & Trim(TxtEht1Tab0Land.Text) & " - " & H5PKonst.HEhtPLZ & Space(1) & H5PKonst.HEhtOrt
            Else
                H5PKonst.HText1 = H5PKonst.HText1 & H5PKonst.HEhtPLZ & Space(1) & H5PKonst.HEhtOrt
            End If
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.HText1 = LblEht1Tab0Anrede1.Text & TxtEht1Tab0Anrede1.Text
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.HText1 = LblEht1Tab0Anrede2.Text & TxtEht1Tab0Anrede2.Text
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            ' The phone, mobile and e-mail rows each join two trimmed fields with a single space.
            ' The caption is a fixed string padded with spaces rather than a label text, and the
            ' value follows it directly instead of sitting at a column position.
            H5PKonst.HText1 = "Telefon 1/2     " & Trim(TxtEht1Tab0Tele1.Text) & Space(1) & Trim(TxtEht1Tab0Tele2.Text)
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.HText1 = "Handy 1/2       " & Trim(TxtEht1Tab0Handy1.Text) & Space(1) & Trim(TxtEht1Tab0Handy2.Text)
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.HText1 = "E-Mail 1/2      " & Trim(TxtEht1Tab0EMail1.Text) & Space(1) & Trim(TxtEht1Tab0EMail2.Text)
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.HText1 = LblEht1Tab0AlphaCode.Text & TxtEht1Tab0AlphaCode.Text
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            ' The contract start is always printed. The end date is appended after "bis " only
            ' when its picker is checked; otherwise the row ends with "bis ". Both are Date values
            ' turned into text by concatenation, so their format follows the current culture and
            ' can include a time part.
            H5PKonst.HText1 = LblEht1Tab0VBeg.Text & DTPEht1Tab0VBeg.Value & " bis "
            If DTPEht1Tab0VEnd.Checked Then H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab0VEnd.Value
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)


            H5PKonst.HText1 = TxtEht1Tab0Bem1.Text
            ' After two spaces, the remark gets the first ten characters of the reminder date, but
            ' only when that picker is checked. With a dd.MM.yyyy culture format, those ten
            ' characters are the date without the time.
            If DTPEht1Tab0Termi1.Checked Then H5PKonst.HText1 = H5PKonst.HText1 & Space(2) & Strings.Left(DTPEht1Tab0Termi1.Value, 10)
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.HText1 = TxtEht1Tab0Bem2.Text
            If DTPEht1Tab0Termi2.Checked Then H5PKonst.HText1 = H5PKonst.HText1 & Space(2) & Strings.Left(DTPEht1Tab0Termi2.Value, 10)
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            ' trennlinie
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            ' Separator after the master data. YPos is moved down first, so the rule sits one line
            ' below the second remark.
            SubDruLinie(e.Graphics, CType(0.3, Single), H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)

            '*********************  Lastschrift ***************************
            H5PKonst.HText1 = LblEht1Tab1LastAbrJN.Text
            ' The direct-debit caption comes from the label and gets " Ja" when
            ' RadioEht1Tab1LastAbrJ is checked, or " Nein" for any other state.
            If RadioEht1Tab1LastAbrJ.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & " Ja"
            Else
                H5PKonst.HText1 = H5PKonst.HText1 & " Nein"
            End If
            ' The first direct-debit row starts only 0.6 mm below the separator instead of a full
            ' line height, so it sits just under the rule.
            H5PKonst.YPos = H5PKonst.YPos + 0.6
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.HText1 = "Bank  " & TxtEht1Tab1LastBkBez.Text
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            ' Bank name, IBAN and BIC are printed exactly as typed, with no trimming or grouping,
            ' each after a short fixed caption.
            H5PKonst.HText1 = "IBAN  " & TxtEht1Tab1LastBkIBAN.Text
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.HText1 = "BIC  " & TxtEht1Tab1LastBkBIC.Text
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            ' The account holder row puts two spaces between the label text and the value.
            H5PKonst.HText1 = LblEht1Tab1LastBkInh.Text & Space(2) & TxtEht1Tab1LastBkInh.Text
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

40:
            ' *********************  Mahnung ***************************
            H5PKonst.HText1 = LblEht1Tab1MahnJN.Text
            ' The reminder row puts the yes or no state of RadioEht1Tab1MahnJ, the fee label and
            ' the trimmed fee value on one line, with two spaces before the fee label.
            If RadioEht1Tab1MahnJ.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & "Ja"
            Else
                H5PKonst.HText1 = H5PKonst.HText1 & "Nein"
            End If
            H5PKonst.HText1 = H5PKonst.HText1 & Space(2) & LblEht1Tab1MahnGeb.Text & Space(1) & Trim(TxtEht1Tab1MahnGeb.Text)
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            ' *********************  Vorsteuer Einnahmen ************************
            If H5PKonst.HEhtEM = "E" Then
                ' The rows here are printed only when HEhtEM is "E". Each row resets XPos to the
                ' left margin and moves YPos down first, so the block grows downward under the
                ' reminder row. When HEhtEM is neither "E" nor "M", neither this block nor the
                ' rental block is drawn.
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                H5PKonst.HText1 = LblEht1Tab1EGewerbeVStJN.Text
                If RadioEht1Tab1MGewerbeMwStJ.Checked Then
                    H5PKonst.HText1 = H5PKonst.HText1 & " Ja"
                Else
                    H5PKonst.HText1 = H5PKonst.HText1 & " Nein"
                End If
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                ' Each row holds two label and value pairs. The left value is right-aligned to end
                ' at the margin plus 90 mm. The right label starts at the margin plus 100 mm, and
                ' its value ends 70 mm further on, at the margin plus 170 mm. With a 20 mm margin
                ' the two value columns end at 110 and 190 mm.
                H5PKonst.HText1 = LblEht1Tab1EVNK.Text
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.HText1 = TxtEht1Tab1EVNK.Text
                ' A StringFormat with Alignment Far makes DrawString treat the given X as the
                ' right end of the text, so numbers line up on their last digit. A fresh instance
                ' is stored in the shared SF before each right-aligned value.
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                ' XPos1 holds the right edge of the value, while XPos still holds the left edge of
                ' the label.
                H5PKonst.XPos1 = H5PKonst.XPos + 90
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                H5PKonst.HText1 = LblEht1Tab1ELNK.Text
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 100
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.HText1 = TxtEht1Tab1ELNK.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                H5PKonst.XPos1 = H5PKonst.XPos + 70
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                ' The four refund rows repeat the pattern of the row above, using the label and
                ' text box pairs numbered 1 to 4. Moving a column means changing the row above and
                ' all four of these rows in the same way.
                H5PKonst.HText1 = LblEht1Tab1EVRueck1.Text
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.HText1 = TxtEht1Tab1EVRueck1.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                H5PKonst.XPos1 = H5PKonst.XPos + 90
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                H5PKonst.HText1 = LblEht1Tab1ELRueck1.Text
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 100
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.HText1 = TxtEht1Tab1ELRueck1.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                H5PKonst.XPos1 = H5PKonst.XPos + 70
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                H5PKonst.HText1 = LblEht1Tab1EVRueck2.Text
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.HText1 = TxtEht1Tab1EVRueck2.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                H5PKonst.XPos1 = H5PKonst.XPos + 90
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                H5PKonst.HText1 = LblEht1Tab1ELRueck2.Text
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 100
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.HText1 = TxtEht1Tab1ELRueck2.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                H5PKonst.XPos1 = H5PKonst.XPos + 70
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                H5PKonst.HText1 = LblEht1Tab1EVRueck3.Text
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.HText1 = TxtEht1Tab1EVRueck3.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                H5PKonst.XPos1 = H5PKonst.XPos + 90
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                H5PKonst.HText1 = LblEht1Tab1ELRueck3.Text
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 100
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.HText1 = TxtEht1Tab1ELRueck3.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                H5PKonst.XPos1 = H5PKonst.XPos + 70
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                H5PKonst.HText1 = LblEht1Tab1EVRueck4.Text
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.HText1 = TxtEht1Tab1EVRueck4.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                H5PKonst.XPos1 = H5PKonst.XPos + 90
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                H5PKonst.HText1 = LblEht1Tab1ELRueck4.Text
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 100
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.HText1 = TxtEht1Tab1ELRueck4.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                H5PKonst.XPos1 = H5PKonst.XPos + 70
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            End If

50:
            ' *********************  Mietzeit ***************************
            If H5PKonst.HEhtEM = "M" Then
                ' The rows here are printed only when HEhtEM is "M". The first row puts its value
                ' right-aligned at the margin plus 90 mm. On the same row, at the margin plus 100
                ' mm, it prints the caption with Ja or Nein from RadioEht1Tab1MGewerbeMwStJ.
                H5PKonst.HText1 = LblEht1Tab1MUmlAusf.Text
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.HText1 = TxtEht1Tab1MUmlAusf.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                H5PKonst.XPos1 = H5PKonst.XPos + 90
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.HText1 = LblEht1Tab1MGewerbeMwStJN.Text
                If RadioEht1Tab1MGewerbeMwStJ.Checked Then
                    H5PKonst.HText1 = H5PKonst.HText1 & " Ja"
                Else
                    H5PKonst.HText1 = H5PKonst.HText1 & " Nein"
                End If
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 100
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                ' The second rental row reuses the paired layout of the income block, with value
                ' edges at the margin plus 90 and plus 170 mm.
                H5PKonst.HText1 = LblEht1Tab1MVNK.Text
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.HText1 = TxtEht1Tab1MVNK.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                H5PKonst.XPos1 = H5PKonst.XPos + 90
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                H5PKonst.HText1 = LblEht1Tab1MLNK.Text
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 100
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.HText1 = TxtEht1Tab1MLNK.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                H5PKonst.XPos1 = H5PKonst.XPos + 70
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                ' The total rent row has one value, right-aligned at the margin plus 90 mm, and
                ' leaves the right-hand column empty.
                H5PKonst.HText1 = LblEht1Tab1MVKGSMiete.Text
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.HText1 = TxtEht1Tab1MVKGSMiete.Text
                H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 90
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                ' Each graduated-rent row has five columns: the start at the margin, " bis " and
                ' the end at the margin plus 50 mm, and three amounts right-aligned to end at the
                ' margin plus 100, 120 and 150 mm. Mid(value, 4, 7) takes characters 4 to 10 of
                ' the date text, which is MM.yyyy in a dd.MM.yyyy format. Step 1 appends its start
                ' without checking its picker; steps 2 to 5 append their start only when checked.
                H5PKonst.HText1 = "Staffelmiete 1 von " & Mid(DTPEht1Tab1MMiete1Von.Value, 4, 7)
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 50
                H5PKonst.HText1 = " bis "
                ' The end month is appended only when the picker is checked; otherwise " bis " is
                ' printed on its own.
                If DTPEht1Tab1MMiete1Bis.Checked Then
                    H5PKonst.HText1 = H5PKonst.HText1 & Mid(DTPEht1Tab1MMiete1Bis.Value, 4, 7)
                End If
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 100
                ' The three amounts for a step come from that step's K, G and S text boxes and are
                ' printed unchanged. No sum or check is done here.
                H5PKonst.HText1 = TxtEht1Tab1MKMiete1.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 120
                H5PKonst.HText1 = TxtEht1Tab1MGMiete1.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 150
                H5PKonst.HText1 = TxtEht1Tab1MSMiete1.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                ' Steps 2 to 5 use the same layout as step 1. With the three rows above, the
                ' rental block is eight rows high.
                H5PKonst.HText1 = "Staffelmiete 2 von "
                If DTPEht1Tab1MMiete2Von.Checked Then
                    H5PKonst.HText1 = H5PKonst.HText1 & Mid(DTPEht1Tab1MMiete2Von.Value, 4, 7)
                End If
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 50
                H5PKonst.HText1 = " bis "
                If DTPEht1Tab1MMiete2Bis.Checked Then
                    H5PKonst.HText1 = H5PKonst.HText1 & Mid(DTPEht1Tab1MMiete2Bis.Value, 4, 7)
                End If
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 100
                H5PKonst.HText1 = TxtEht1Tab1MKMiete2.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 120
                H5PKonst.HText1 = TxtEht1Tab1MGMiete2.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 150
                H5PKonst.HText1 = TxtEht1Tab1MSMiete2.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                H5PKonst.HText1 = "Staffelmiete 3 von "
                If DTPEht1Tab1MMiete3Von.Checked Then
                    H5PKonst.HText1 = H5PKonst.HText1 & Mid(DTPEht1Tab1MMiete3Von.Value, 4, 7)
                End If
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 50
                H5PKonst.HText1 = " bis "
                If DTPEht1Tab1MMiete3Bis.Checked Then
                    H5PKonst.HText1 = H5PKonst.HText1 & Mid(DTPEht1Tab1MMiete3Bis.Value, 4, 7)
                End If
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 100
                H5PKonst.HText1 = TxtEht1Tab1MKMiete3.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 120
                H5PKonst.HText1 = TxtEht1Tab1MGMiete3.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 150
                H5PKonst.HText1 = TxtEht1Tab1MSMiete3.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                H5PKonst.HText1 = "Staffelmiete 4 von "
                If DTPEht1Tab1MMiete4Von.Checked Then
                    H5PKonst.HText1 = H5PKonst.HText1 & Mid(DTPEht1Tab1MMiete4Von.Value, 4, 7)
                End If
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 50
                H5PKonst.HText1 = " bis "
                If DTPEht1Tab1MMiete4Bis.Checked Then
                    H5PKonst.HText1 = H5PKonst.HText1 & Mid(DTPEht1Tab1MMiete4Bis.Value, 4, 7)
                End If
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 100
                H5PKonst.HText1 = TxtEht1Tab1MKMiete4.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 120
                H5PKonst.HText1 = TxtEht1Tab1MGMiete4.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 150
                H5PKonst.HText1 = TxtEht1Tab1MSMiete4.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                H5PKonst.HText1 = "Staffelmiete 5 von "
                If DTPEht1Tab1MMiete5Von.Checked Then
                    H5PKonst.HText1 = H5PKonst.HText1 & Mid(DTPEht1Tab1MMiete5Von.Value, 4, 7)
                End If
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 50
                H5PKonst.HText1 = " bis "
                If DTPEht1Tab1MMiete5Bis.Checked Then
                    H5PKonst.HText1 = H5PKonst.HText1 & Mid(DTPEht1Tab1MMiete5Bis.Value, 4, 7)
                End If
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 100
                H5PKonst.HText1 = TxtEht1Tab1MKMiete5.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 120
                H5PKonst.HText1 = TxtEht1Tab1MGMiete5.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 150
                H5PKonst.HText1 = TxtEht1Tab1MSMiete5.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            End If

            ' Closing rule for the income or rental section. It is drawn whatever HEhtEM holds, so
            ' for other values it comes directly under the reminder row.
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            SubDruLinie(e.Graphics, CType(0.3, Single), H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)

60:
            ' *********************  Wohnungsdaten ************************
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            ' The unit data block starts 0.5 mm below the rule. Its columns are fixed positions,
            ' not offsets from HSysDruRandLinks: values end at 70 mm, and when HObjEM is "E" a
            ' second label starts at 80 mm with its value ending at 120 mm. Changing the margin
            ' moves only the labels on the left.
            H5PKonst.YPos = H5PKonst.YPos + 0.5
            H5PKonst.HText1 = LblEht1Tab2EhtAnz.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 70
            H5PKonst.HText1 = TxtEht1Tab2EhtAnz.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            ' This branch tests HObjEM, not the HEhtEM used in the sections above, so the extra
            ' column follows a different shared field.
            If H5PKonst.HObjEM = "E" Then
                H5PKonst.XPos = 80
                H5PKonst.HText1 = LblEht1Tab2GA1.Text
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos1 = 120
                H5PKonst.HText1 = TxtEht1Tab2GA1.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            End If
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            H5PKonst.HText1 = LblEht1Tab2QM.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 70
            H5PKonst.HText1 = TxtEht1Tab2QM.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            If H5PKonst.HObjEM = "E" Then
                H5PKonst.XPos = 80
                H5PKonst.HText1 = LblEht1Tab2GA2.Text
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos1 = 120
                H5PKonst.HText1 = TxtEht1Tab2GA2.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            End If
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            H5PKonst.HText1 = LblEht1Tab2NFl.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 70
            H5PKonst.HText1 = TxtEht1Tab2NFl.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            If H5PKonst.HObjEM = "E" Then
                H5PKonst.XPos = 80
                H5PKonst.HText1 = LblEht1Tab2GA3.Text
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos1 = 120
                H5PKonst.HText1 = TxtEht1Tab2GA3.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            End If

            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            H5PKonst.HText1 = LblEht1Tab2GarAnz.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 70
            H5PKonst.HText1 = TxtEht1Tab2GarAnz.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            If H5PKonst.HObjEM = "E" Then
                H5PKonst.XPos = 80
                H5PKonst.HText1 = LblEht1Tab2GA4.Text
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos1 = 120
                H5PKonst.HText1 = TxtEht1Tab2GA4.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            End If

            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            H5PKonst.HText1 = LblEht1Tab2StpAnz.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 70
            H5PKonst.HText1 = TxtEht1Tab2StpAnz.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            If H5PKonst.HObjEM = "E" Then
                H5PKonst.XPos = 80
                H5PKonst.HText1 = LblEht1Tab2GA5.Text
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos1 = 120
                H5PKonst.HText1 = TxtEht1Tab2GA5.Text
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            End If

            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            ' The percentage row prints both pairs whatever HObjEM holds, using the same 70, 80
            ' and 120 mm positions.
            H5PKonst.HText1 = LblEht1Tab2Proz1.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 70
            H5PKonst.HText1 = TxtEht1Tab2Proz1.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            H5PKonst.XPos = 80
            H5PKonst.HText1 = LblEht1Tab2Proz2.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 120
            H5PKonst.HText1 = TxtEht1Tab2Proz2.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            '*********************************************
70:
            'Nachlaufzeiger 1
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            ' Five meter rows follow. Each caption comes from a shared HObjKBezZ field, not from
            ' this form. The columns are fixed: number at 33 mm, "Anfang" at 55 mm with its
            ' reading ending at 100 mm, "Ende" at 110 mm with its reading ending at 150 mm, and
            ' consumption ending at 180 mm.
            H5PKonst.HText1 = H5PKonst.HObjKBezZ1

            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = 33
            H5PKonst.HText1 = TxtEht1Tab2Z1Nr.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.XPos = 55
            H5PKonst.HText1 = "Anfang"
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 100
            H5PKonst.HText1 = TxtEht1Tab2Z1Anf.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            H5PKonst.XPos = 110
            H5PKonst.HText1 = "Ende"
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 150
            H5PKonst.HText1 = TxtEht1Tab2Z1End.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            H5PKonst.XPos1 = 180
            ' The consumption is read from a label's Text, not a text box, so it prints whatever
            ' that label shows. Nothing here works it out from the start and end readings.
            H5PKonst.HText1 = LblEht1Tab2Z1Verbrauch.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            '2
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            ' Rows 2 to 5 repeat this layout with their own caption field and controls, at the
            ' same column positions.
            H5PKonst.HText1 = H5PKonst.HObjKBezZ2

            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = 33
            H5PKonst.HText1 = TxtEht1Tab2Z2Nr.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.XPos = 55
            H5PKonst.HText1 = "Anfang"
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 100
            H5PKonst.HText1 = TxtEht1Tab2Z2Anf.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            H5PKonst.XPos = 110
            H5PKonst.HText1 = "Ende"
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 150
            H5PKonst.HText1 = TxtEht1Tab2Z2End.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            H5PKonst.XPos1 = 180
            H5PKonst.HText1 = LblEht1Tab2Z2Verbrauch.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            '3
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            H5PKonst.HText1 = H5PKonst.HObjKBezZ3

            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = 33
            H5PKonst.HText1 = TxtEht1Tab2Z3Nr.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.XPos = 55
            H5PKonst.HText1 = "Anfang"
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 100
            H5PKonst.HText1 = TxtEht1Tab2Z3Anf.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            H5PKonst.XPos = 110
            H5PKonst.HText1 = "Ende"
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 150
            H5PKonst.HText1 = TxtEht1Tab2Z3End.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            H5PKonst.XPos1 = 180
            H5PKonst.HText1 = LblEht1Tab2Z3Verbrauch.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            '4
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            H5PKonst.HText1 = H5PKonst.HObjKBezZ4

            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = 33
            H5PKonst.HText1 = TxtEht1Tab2Z4Nr.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.XPos = 55
            H5PKonst.HText1 = "Anfang"
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 100
            H5PKonst.HText1 = TxtEht1Tab2Z4Anf.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            H5PKonst.XPos = 110
            H5PKonst.HText1 = "Ende"
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 150
            H5PKonst.HText1 = TxtEht1Tab2Z4End.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            H5PKonst.XPos1 = 180
            H5PKonst.HText1 = LblEht1Tab2Z4Verbrauch.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            '5
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            H5PKonst.HText1 = H5PKonst.HObjKBezZ5

            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = 33
            H5PKonst.HText1 = TxtEht1Tab2Z5Nr.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.XPos = 55
            H5PKonst.HText1 = "Anfang"
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 100
            H5PKonst.HText1 = TxtEht1Tab2Z5Anf.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            H5PKonst.XPos = 110
            H5PKonst.HText1 = "Ende"
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 150
            H5PKonst.HText1 = TxtEht1Tab2Z5End.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            H5PKonst.XPos1 = 180
            H5PKonst.HText1 = LblEht1Tab2Z5Verbrauch.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            ' Rule under the five meter rows, one line below the last of them.
            SubDruLinie(e.Graphics, CType(0.3, Single), H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)


            ' Personnendaten

            '************ Personen 1
80:

            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            ' The persons block has three groups, each with a base count and two changes. The
            ' count is right-aligned at the margin plus 60 mm, " von " starts at plus 70 mm and "
            ' bis " at plus 100 mm. Dates are appended only for checked pickers and are the full
            ' Date turned into text, so their format follows the current culture.
            H5PKonst.YPos = H5PKonst.YPos + 0.5
            H5PKonst.HText1 = "Personenanzahl 1"
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 60
            H5PKonst.HText1 = TxtEht1Tab3Pers1aAnz.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 70
            H5PKonst.HText1 = " von "
            If DTPEht1Tab3Pers1aBeg.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers1aBeg.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 100
            H5PKonst.HText1 = " bis "
            If DTPEht1Tab3Pers1aEnd.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers1aEnd.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            ' Zusatzzeilen
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            ' Change rows use a fixed caption padded with spaces. The controls follow a suffix
            ' scheme: a for the base row, b for the first change and c for the second.
            H5PKonst.HText1 = "1. Änderung     "
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 60
            H5PKonst.HText1 = TxtEht1Tab3Pers1bAnz.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 70
            H5PKonst.HText1 = " von "
            If DTPEht1Tab3Pers1bBeg.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers1bBeg.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 100
            H5PKonst.HText1 = " bis "
            If DTPEht1Tab3Pers1bEnd.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers1bEnd.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            H5PKonst.HText1 = "2. Änderung     "
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 60
            H5PKonst.HText1 = TxtEht1Tab3Pers1cAnz.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 70
            H5PKonst.HText1 = " von "
            If DTPEht1Tab3Pers1cBeg.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers1cBeg.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 100
            H5PKonst.HText1 = " bis "
            If DTPEht1Tab3Pers1cEnd.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers1cEnd.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            '************ Personen 2
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            ' Group 2 repeats group 1 row for row, using the Pers2 controls.
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            H5PKonst.HText1 = "Personenanzahl 2"
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 60
            H5PKonst.HText1 = TxtEht1Tab3Pers2aAnz.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 70
            H5PKonst.HText1 = " von "
            If DTPEht1Tab3Pers2aBeg.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers2aBeg.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 100
            H5PKonst.HText1 = " bis "
            If DTPEht1Tab3Pers2aEnd.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers2aEnd.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            ' Zusatzzeilen
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            H5PKonst.HText1 = "1. Änderung     "
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 60
            H5PKonst.HText1 = TxtEht1Tab3Pers2bAnz.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 70
            H5PKonst.HText1 = " von "
            If DTPEht1Tab3Pers2bBeg.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers2bBeg.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 100
            H5PKonst.HText1 = " bis "
            If DTPEht1Tab3Pers2bEnd.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers2bEnd.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            H5PKonst.HText1 = "2. Änderung     "
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 60
            H5PKonst.HText1 = TxtEht1Tab3Pers2cAnz.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 70
            H5PKonst.HText1 = " von "
            If DTPEht1Tab3Pers2cBeg.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers2cBeg.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 100
            H5PKonst.HText1 = " bis "
            If DTPEht1Tab3Pers2cEnd.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers2cEnd.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            '************ Personen 3
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            ' Group 3 uses the Pers3 controls, which makes the persons block nine rows high.
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            H5PKonst.HText1 = "Personenanzahl 3"
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 60
            H5PKonst.HText1 = TxtEht1Tab3Pers3aAnz.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 70
            H5PKonst.HText1 = " von "
            If DTPEht1Tab3Pers3aBeg.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers3aBeg.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 100
            H5PKonst.HText1 = " bis "
            If DTPEht1Tab3Pers3aEnd.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers3aEnd.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            ' Zusatzzeilen
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            H5PKonst.HText1 = "1. Änderung     "
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 60
            H5PKonst.HText1 = TxtEht1Tab3Pers3bAnz.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 70
            H5PKonst.HText1 = " von "
            If DTPEht1Tab3Pers3bBeg.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers3bBeg.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 100
            H5PKonst.HText1 = " bis "
            If DTPEht1Tab3Pers3bEnd.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers3bEnd.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            H5PKonst.HText1 = "2. Änderung     "
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = H5PKonst.HSysDruRandLinks + 60
            H5PKonst.HText1 = TxtEht1Tab3Pers3cAnz.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 70
            H5PKonst.HText1 = " von "
            If DTPEht1Tab3Pers3cBeg.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers3cBeg.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks + 100
            H5PKonst.HText1 = " bis "
            If DTPEht1Tab3Pers3cEnd.Checked Then
                H5PKonst.HText1 = H5PKonst.HText1 & DTPEht1Tab3Pers3cEnd.Value
            End If
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            ' *********************  Trennlinie ***************************
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            ' Rule under the persons block, drawn from the left margin one line below the last
            ' change row.
            SubDruLinie(e.Graphics, CType(0.3, Single), H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)

100:
            ' ************ Zusatzfelder  ***************************
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            ' The extra fields sit in a three-column grid at fixed positions. Labels start at the
            ' margin, 70 and 130 mm, and values are right-aligned to end at 60, 120 and 180 mm.
            ' Rows 1 and 2 hold three fields each; row 3 holds only field 7.
            H5PKonst.YPos = H5PKonst.YPos + 0.5
            ' --------------------------------  Zeile 1
            H5PKonst.HText1 = LblEht1Tab4Zus1.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 60
            H5PKonst.HText1 = TxtEht1Tab4Zus1.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            H5PKonst.XPos = 70
            H5PKonst.HText1 = LblEht1Tab4Zus2.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 120
            H5PKonst.HText1 = TxtEht1Tab4Zus2.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            H5PKonst.XPos = 130
            H5PKonst.HText1 = LblEht1Tab4Zus3.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 180
            H5PKonst.HText1 = TxtEht1Tab4Zus3.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            ' ---------------------------------------  Zeile 2
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            H5PKonst.HText1 = LblEht1Tab4Zus4.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 60
            H5PKonst.HText1 = TxtEht1Tab4Zus4.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            H5PKonst.XPos = 70
            H5PKonst.HText1 = LblEht1Tab4Zus5.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 120
            H5PKonst.HText1 = TxtEht1Tab4Zus5.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            H5PKonst.XPos = 130
            H5PKonst.HText1 = LblEht1Tab4Zus6.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 180
            H5PKonst.HText1 = TxtEht1Tab4Zus6.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
            ' ---------------------------------------  Zeile 3
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            H5PKonst.HText1 = LblEht1Tab4Zus7.Text
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos1 = 60
            H5PKonst.HText1 = TxtEht1Tab4Zus7.Text
            H5PKonst.SF = New StringFormat
            H5PKonst.SF.Alignment = StringAlignment.Far
            e.Graphics.DrawString(H5PKonst.HText1, TxtFontNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

            ' *********************  Trennlinie  unten ***************************
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            ' Bottom rule with a 0.5 mm pen, heavier than the section rules. XPos is still the
            ' left margin set before row 3. This path never sets HasMorePages, so the document
            ' ends after this page.
            SubDruLinie(e.Graphics, CType(0.5, Single), H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
            ' Both fonts were created in this handler and are released here. The labels on
            ' Haus6Start keep their own Font objects.
            TxtFontBold.Dispose()
            TxtFontNormal.Dispose()

        Catch ex As Exception
            ' The message names the form and the handler and adds Err.Erl, the last numbered label
            ' passed before the failure. A failure in the unit data reports 60, and one in the
            ' address block reports 20.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1PrintPage !" & vbNewLine &
            "Fehlerzeile = " & Err.Erl
            ' SubFehlermeldung is called after HSubFehlerText1 is filled, so that shared text is
            ' ready before the call.
            H5PALLG2.SubFehlermeldung()
            ' FileClose without arguments closes every file opened through the Visual Basic
            ' FileOpen functions. The End statement after it stops the application at once, so a
            ' printing error does not return to the form.
            FileSystem.FileClose()   'Alle offenen Dateien schließen
            End
        End Try

    End Sub

    ''' <summary>
    ''' Draws one straight line between two points with a black pen of the given width. With
    ''' PageUnit set to millimetres, the width and coordinates are millimetres. The Using block
    ''' creates and disposes the pen on each call, so callers pass only the width and never hold a
    ''' Pen themselves.
    ''' </summary>
    Private Sub SubDruLinie(ByVal g As Graphics, ByVal breite As Single, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
        Using p As New Pen(Color.Black, breite)
            g.DrawLine(p, x1, y1, x2, y2)
        End Using
    End Sub

#End Region

End Class
